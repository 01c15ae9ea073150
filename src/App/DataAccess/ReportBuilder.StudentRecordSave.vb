Imports System.Web
Imports AppGlobals
Imports DataAccess2
Namespace App.DataAccess
Partial Module ReportBuilder
    ''' <summary>
    ''' Builds SQL statements as text from numbered StringTable entries and runs them on
    ''' ServerRegistry.Server01. Each method first assigns GlobalState.SqlQuery, discarding whatever
    ''' an earlier call left there, then appends fragments in a fixed order with caller values
    ''' spliced between them. String values pass through Replace, which doubles each apostrophe,
    ''' while Long values go in through CStr. SaveRecord shows a critical message box when
    ''' ExecuteSQL returns -1, and SaveRecordWithResult hands the converted result back through rc.
    ''' Both methods build in the same shared global, so one statement must be executed before the
    ''' other method starts writing.
    ''' </summary>
    Public Sub SaveRecord(ByVal recordKey As String, ByVal recordName As String)
        ' Plain assignment rather than += starts the statement fresh on each call; every later
        ' line only appends, so the order of the GetResourceString calls is the order of text in
        ' the final statement.
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(86378)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86408)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86454)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86510)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86536)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86572)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86598)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86632)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86722)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86758)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86780)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86842)
        ' recordKey has each apostrophe doubled before it is spliced in, e.g. O'Hara becomes
        ' O''Hara, so the value stays inside one quoted literal; the same key is spliced twice
        ' more below with identical escaping.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86902) + Replace(recordKey, "'", "''") + StringTable.StringTable.GetResourceString(86952)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(86962)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87024)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87056)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87106)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87132)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87196)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87254)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87324)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87380)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87466)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87498)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87560)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87588)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87614)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87640)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87732)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87764)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87790)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87848)
        ' Second splice of recordKey, escaped the same way as the first so both places carry the
        ' same literal text.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87908) + Replace(recordKey, "'", "''") + StringTable.StringTable.GetResourceString(87962)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(87972)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88036)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88068)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88114)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88140)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88202)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88262)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88332)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88388)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88478)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88512)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88574)
        ' recordName reaches the SQL only here, escaped; the message box further down uses the raw
        ' value because it is display text, not SQL.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88614) + Replace(recordName, "'", "''") + StringTable.StringTable.GetResourceString(88658)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88668) + Replace(recordKey, "'", "''") + StringTable.StringTable.GetResourceString(88708)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88718)

        ' Only a result of exactly -1 leads to the error message; any other value, including 0,
        ' returns without notice.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlQuery) <> -1 Then
            Return
        Else
            ' The record name is wrapped between two resource fragments and shown with vbCritical,
            ' so the user sees which record failed.
            MsgBox(StringTable.StringTable.GetResourceString(88754) + recordName + StringTable.StringTable.GetResourceString(88842), vbCritical)
        End If

    End Sub
#Region "PHUC KHAO"
    ''' <summary>
    ''' Assembles one statement from the appeal fields and writes the converted ExecuteSQL result
    ''' into the ByRef rc, so the caller can inspect it after the call.
    ''' </summary>
    Public Sub SaveRecordWithResult(ByVal ID As Long, ByVal MaSV As String, ByVal LopGiangVien As Long, ByVal GiangVien As String, ByVal LyDoPK As String, ByVal Note As String, ByVal DienThoaiGV As String, _
                                   ByVal Detail As String, ByVal NgayNhanDon As Long, ByVal GioNhanDon As Long, ByRef NguoiNhanDon As String, ByVal NgayTraDon As Long, ByRef rc As Integer)

        ' Same fresh start as in SaveRecord: assignment replaces any text left in the shared
        ' global.
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(88852)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(88910)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89130)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89178)
        ' MaSV is escaped here for the SQL, but the branch below compares the raw, unescaped
        ' value.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89206) + Replace(MaSV, "'", "''") + StringTable.StringTable.GetResourceString(89212)
        ' CStr of a Long yields only digits and an optional minus sign, e.g. 1024 becomes "1024",
        ' so no apostrophe doubling is needed; ID is spliced again in the branch and near the end.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89222) + CStr(ID) + StringTable.StringTable.GetResourceString(89228)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89236) + Replace(GiangVien, "'", "''") + StringTable.StringTable.GetResourceString(89242)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89254) + CStr(LopGiangVien) + StringTable.StringTable.GetResourceString(89260)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89268) + Replace(LyDoPK, "'", "''") + StringTable.StringTable.GetResourceString(89274)
        ' The user name comes from GlobalState.CurrentUser, not from a parameter, and is escaped
        ' like the other text values.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89282) + Replace(GlobalState.CurrentUser, "'", "''") + StringTable.StringTable.GetResourceString(89288)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89296)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89338) + Replace(Detail, "'", "''") + StringTable.StringTable.GetResourceString(89344)
        ' MaSV is compared with a resource string to choose between two fragment pairs; both embed
        ' ID, only the surrounding text differs.
        If MaSV = StringTable.StringTable.GetResourceString(89358) Then
            GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89364) + CStr(ID) + StringTable.StringTable.GetResourceString(89410)
        Else
            GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89420) + CStr(ID) + StringTable.StringTable.GetResourceString(89466)
        End If
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89476)
        ' LyDoPK is spliced a second time here and a third time further down, each with the same
        ' apostrophe doubling.
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89598) + Replace(LyDoPK, "'", "''") + StringTable.StringTable.GetResourceString(89756)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89772)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89802)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89812)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89848)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89898)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89950)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(89994)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(90008) + Replace(LyDoPK, "'", "''") + StringTable.StringTable.GetResourceString(90046)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(90054) + CStr(ID) + StringTable.StringTable.GetResourceString(90114)
        GlobalState.SqlQuery += StringTable.StringTable.GetResourceString(90168)

        ' CInt narrows the ExecuteSQL result to Integer; a value outside the Integer range raises
        ' OverflowException before rc is assigned, and otherwise the caller sees the value, e.g.
        ' 1.
        rc = CInt(ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlQuery))
        If rc = 1 Then
            Return
        End If

    End Sub

#End Region



End Module
End Namespace
