' Edits a set of per-dealer numeric values and a three-way option on the form, saves changes to
' the database, logs each changed value, and reads the dealer's area count and contact details.
' Typed values pass through Val and CInt parsing and are compared field by field with the matching
' Previous* fields. Any difference is logged, and the values are written by one query built in the
' shared AppGlobals.GlobalState.QueryText and run on Server01, followed by a call to 기본자료읽기. The
' area check calls DB_대리점_영역_DB열기 to point Server08 at its database before reading from it. Every
' query is keyed by _dealerKey, with single quotes doubled before it is embedded.
Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Private Sub OnSaveAmountsClick(sender As Object, e As EventArgs)

        ' Each input's comma-free text is appended to a resource prefix, read by Val (which stops
        ' at the first non-numeric character) and converted by CInt (which rounds fractions and
        ' throws OverflowException outside Int32 range). Inputs and fields do not pair by
        ' position: ThirdNumberInput feeds CountryCode, and SecondNumberInput feeds AreaCode with
        ' no prefix.
        CountryCode = CInt(Val(StringTable.StringTable.GetResourceString(281602) & Me.ThirdNumberInput().TextNoComma))
        AreaCode = CInt(Val(Me.SecondNumberInput().TextNoComma))
        BranchCode = CInt(Val(StringTable.StringTable.GetResourceString(281608) & Me.FourthNumberInput().TextNoComma))
        RegionCode = CInt(Val(StringTable.StringTable.GetResourceString(281614) & Me.GetNinthNumberInput().TextNoComma))
        Discount = CInt(Val(StringTable.StringTable.GetResourceString(281620) & Me.GetPerformanceInput().TextNoComma))
        Bonus = CInt(Val(StringTable.StringTable.GetResourceString(281626) & Me.GetOtherAmountInput().TextNoComma))

        ' Set by any of the six comparisons below, so that one database write covers every change.
        Dim System_Change_Ok As Boolean = False

        ' Each block pairs a new value with its own Previous* field (here BranchCode with
        ' PreviousCardFeeRate) and logs the old value first, then the new one, both as text.
        If Me.PreviousCardFeeRate <> Me.BranchCode Then
            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281632)

            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousCardFeeRate), CStr(Me.BranchCode), _
                                                    StringTable.StringTable.GetResourceString(281652), 0, _
                                                    StringTable.StringTable.GetResourceString(281664), "")

            System_Change_Ok = True
        End If

        ' AreaCode is compared with PreviousCashFeeRate.
        If Me.PreviousCashFeeRate <> Me.AreaCode Then
            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281684)
            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousCashFeeRate), CStr(Me.AreaCode), _
                                                    StringTable.StringTable.GetResourceString(281706), 0, _
                                                    StringTable.StringTable.GetResourceString(281720), "")

            System_Change_Ok = True
        End If

        ' CountryCode is compared with PreviousTransferFee.
        If Me.PreviousTransferFee <> Me.CountryCode Then

            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281742)
            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousTransferFee), CStr(Me.CountryCode), _
                                                    StringTable.StringTable.GetResourceString(281766), 0, _
                                                    StringTable.StringTable.GetResourceString(281782), "")

            System_Change_Ok = True
        End If

        ' RegionCode is compared with PreviousSurcharge.
        If Me.RegionCode <> Me.PreviousSurcharge Then

            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281806)

            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousSurcharge), CStr(Me.RegionCode), _
                                                    StringTable.StringTable.GetResourceString(281832), 0, _
                                                    StringTable.StringTable.GetResourceString(281850), "")

            System_Change_Ok = True
        End If

        If Me.Discount <> Me.PreviousDiscount Then

            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281876)

            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousDiscount), CStr(Me.Discount), _
                                                    StringTable.StringTable.GetResourceString(281906), 0, _
                                                    StringTable.StringTable.GetResourceString(281936), "")

            System_Change_Ok = True
        End If

        If Me.Bonus <> Me.PreviousBonus Then

            Dim log_message1 As String = StringTable.StringTable.GetResourceString(281966)

            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                    log_message1, CStr(Me.PreviousBonus), CStr(Me.Bonus), _
                                                    StringTable.StringTable.GetResourceString(282000), 0, _
                                                    StringTable.StringTable.GetResourceString(282034), "")

            System_Change_Ok = True
        End If

        ' The query always writes all six values, even if only one changed. For example, if only
        ' Bonus goes from 100 to 150, there is one log entry ("100", "150"), and the query still
        ' carries BranchCode, AreaCode, CountryCode, RegionCode, Discount and Bonus.
        If System_Change_Ok = True Then
            AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(282068)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282108) & CStr(Me.BranchCode) & StringTable.StringTable.GetResourceString(282138)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282150) & CStr(Me.AreaCode) & StringTable.StringTable.GetResourceString(282182)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282192) & CStr(Me.CountryCode) & StringTable.StringTable.GetResourceString(282230)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282240) & CStr(Me.RegionCode) & StringTable.StringTable.GetResourceString(282280)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282292) & CStr(Me.Discount) & StringTable.StringTable.GetResourceString(282336)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282346) & CStr(Me.Bonus) & StringTable.StringTable.GetResourceString(282386)
            ' Single quotes in the dealer key are doubled, so A'B is embedded as A''B and still
            ' ends the SQL literal correctly.
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282394) & Replace(Me._dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(282428)

            ' The write must run before 기본자료읽기 so that the call follows the saved values. If
            ' nothing changed, neither the write nor that call happens.
            DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.QueryText)

            기본자료읽기()
        End If

    End Sub

    ''' <summary>
    ''' Uses the reverse of the save handler's input-to-field mapping, so showing and then saving
    ''' with no edits leaves every comparison equal. Integer fields are assigned to Text through
    ''' implicit conversion.
    ''' </summary>
    Public Sub 대리점_추가옵션_표시하기_2024()

        GetExtraOptionsBox().Visible = True

        Me.ThirdNumberInput().Text = Me.CountryCode
        Me.SecondNumberInput().Text = Me.AreaCode
        Me.FourthNumberInput().Text = Me.BranchCode
        Me.GetNinthNumberInput().Text = Me.RegionCode
        Me.GetPerformanceInput().Text = Me.Discount
        Me.GetOtherAmountInput().Text = Me.Bonus

    End Sub


    Private Sub OnOptionChanged(sender As Object, e As EventArgs)

        Dim change_매니저유무 As String = SecondComboBox().Text

        ' The two listed combo texts map to 1 and 2 and tick the check box. Any other text,
        ' including an empty one, maps to 0 and clears it.
        If change_매니저유무 = "사용" Then

            Me.ClassCode2 = 1
            GetFirstCheckBox().Checked = True

        ElseIf change_매니저유무 = "미사용" Then

            Me.ClassCode2 = 2
            GetFirstCheckBox().Checked = True

        Else

            Me.ClassCode2 = 0
            GetFirstCheckBox().Checked = False

        End If

        ' The database is written and a log entry recorded only when the code differs from
        ' PreviousClassCode2. The check box is updated on every change either way.
        If Me.PreviousClassCode2 <> Me.ClassCode2 Then

            AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(282466)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282506) & CStr(Me.ClassCode2) & StringTable.StringTable.GetResourceString(282536)
            AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(282544) & Replace(Me._dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(282578)

            DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.QueryText)

            Dim log_message1 As String = StringTable.StringTable.GetResourceString(282586)
            App.Configuration.RecordLoader.InsertLogEntryWithPrefix( _
                                                log_message1, CStr(Me.PreviousClassCode2), CStr(Me.ClassCode2), _
                                                StringTable.StringTable.GetResourceString(282612), 0, _
                                                StringTable.StringTable.GetResourceString(282638), "")


            기본자료읽기()
        End If
    End Sub

    ''' <summary>
    ''' Counts area settings for the current dealer into _areaCount by reading from Server08 after
    ''' it has been configured.
    ''' </summary>
    Public Sub 대리점_구역설정이_있는지검사한다()


        Dim myConn1 As SqlClient.SqlConnection
        Dim jj1 As SqlClient.SqlDataReader
        Dim Query As String = ""

        ' Reset first so that a query returning no rows leaves 0. A failure before the first row
        ' is read also leaves 0.
        _areaCount = 0

        '대리점 정보DB 여는 부분
        Call DB_대리점_영역_DB열기()

        '순서를 꼭 지켜야 한다. 

        jj1 = Nothing


        myConn1 = New SqlClient.SqlConnection

        Query = ""
        Query = Query & StringTable.StringTable.GetResourceString(282664)

        ' Users in either of two group codes get a fixed clause. Every other user gets a clause
        ' filtered by their own group code, with quotes doubled.
        If AppGlobals.GlobalState.UserGroupCode = StringTable.StringTable.GetResourceString(282756) Or AppGlobals.GlobalState.UserGroupCode = StringTable.StringTable.GetResourceString(282768) Then
            Query = Query & StringTable.StringTable.GetResourceString(282788)
        Else


            Query = Query & StringTable.StringTable.GetResourceString(282880) & Replace(AppGlobals.GlobalState.UserGroupCode, "'", "''") & StringTable.StringTable.GetResourceString(282910)

        End If

        Query = Query & StringTable.StringTable.GetResourceString(282918) & Replace(Me._dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(282946)
        ' CompanyNumber is appended directly as the last part of the query.
        Query = Query & StringTable.StringTable.GetResourceString(282954) & AppGlobals.GlobalState.CompanyNumber

        Try


            DataAccess2.ServerRegistry.Server08.GetReader(myConn1, Query, jj1)

            ' Each row overwrites _areaCount, so the last row read wins. The column value goes
            ' through the same prefix, Val and CInt parsing as the form inputs.
            Do While jj1.Read()
                _areaCount = CInt(Val(StringTable.StringTable.GetResourceString(282984) & jj1(StringTable.StringTable.GetResourceString(282990))))

            Loop

            DataAccess2.ServerRegistry.Server01.CloseReader(myConn1, jj1)

        Catch ex As Exception

            ' Reaching this point closes the reader and shows a critical message box. _areaCount
            ' keeps whatever was assigned before the exception.
            DataAccess2.ServerRegistry.Server01.CloseReader(myConn1, jj1)
            MsgBox("대리점구역설정없음", MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Points Server08 at a server and database whose names are joined from resource fragments,
    ''' using port 1433 unless a marker file exists.
    ''' </summary>
    Public Sub DB_대리점_영역_DB열기()

        ' DbPort, DbServer and DbName stay changed in global state after this method returns. Only
        ' DbPassword is put back.
        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ""

        Dim serverPart1 As Object = StringTable.StringTable.GetResourceString(283052)
        Dim serverPart2 As Object = StringTable.StringTable.GetResourceString(283060)
        Dim serverPart3 As Object = StringTable.StringTable.GetResourceString(283068)
        AppGlobals.GlobalState.DbServer = serverPart1 & serverPart2 & serverPart3

        Dim namePart1 As Object = StringTable.StringTable.GetResourceString(283078)
        Dim namePart2 As Object = StringTable.StringTable.GetResourceString(283090)
        Dim namePart3 As Object = StringTable.StringTable.GetResourceString(283106)
        Dim namePart4 As Object = StringTable.StringTable.GetResourceString(283120)
        AppGlobals.GlobalState.DbName = namePart1 & namePart2 & namePart3 & namePart4

        ' The global password is swapped only for the SetServer call and restored afterward, so
        ' later code that reads DbPassword sees its earlier value.
        Dim savedPassword As String = AppGlobals.GlobalState.DbPassword
        AppGlobals.GlobalState.DbPassword = StringTable.StringTable.GetResourceString(283130)

        ' If the file at the resource path exists, port 5606 replaces the default 1433.
        If System.IO.File.Exists(StringTable.StringTable.GetResourceString(283164)) Then AppGlobals.GlobalState.DbPort = 5606

        ' DbUser is passed through unchanged from global state.
        DataAccess2.ServerRegistry.Server08.SetServer(AppGlobals.GlobalState.DbServer, AppGlobals.GlobalState.DbName, AppGlobals.GlobalState.DbUser, AppGlobals.GlobalState.DbPassword, AppGlobals.GlobalState.DbPort)

        AppGlobals.GlobalState.DbPassword = savedPassword

    End Sub

    Private Sub OnOpenInfoFolderClick(sender As Object, e As EventArgs)

        ' Writes the dealer grid to a file in the application's install directory, with the path
        ' suffix taken from the string table.
        App.Configuration.RecordLoader.SaveGridToFile(GetDealerGrid(), My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(283184), True)

    End Sub

    ''' <summary>
    ''' Loads contact and extra-option text for the dealer from Server01 into form fields.
    ''' </summary>
    Public Sub 카드수수료_읽어오기()



        Dim tt1 As SqlClient.SqlDataReader
        Dim myConn As SqlClient.SqlConnection

        tt1 = Nothing
        myConn = New SqlClient.SqlConnection


        ' Defaults are set first so that a query with no rows leaves known values.
        ' ExtraOptionsEnabled is not reset here and keeps its previous value in that case.
        Me.ContactName2 = StringTable.StringTable.GetResourceString(283204)
        Me.ContactPhone = ""
        Me.ContactStatus = ""
        Me.ExtraOptionOne = ""
        Me.ExtraOptionTwo = ""
        Me.ExtraOptionThree = ""
        Me.ExtraOptionFour = ""


        Dim Query As String = ""
        Query = StringTable.StringTable.GetResourceString(283214)
        ' The dealer key is embedded twice, with quotes doubled each time.
        Query = Query & StringTable.StringTable.GetResourceString(283462) & Replace(Me._dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(283496) & Replace(Me._dealerKey, "'", "''") & StringTable.StringTable.GetResourceString(283524)


        Try

            DataAccess2.ServerRegistry.Server01.GetReader(myConn, Query, tt1)



            ' Each row overwrites every field, so with several rows the last one wins.
            Do While tt1.Read()

                Me.ExtraOptionsEnabled = CInt(Val(StringTable.StringTable.GetResourceString(283562) & tt1(StringTable.StringTable.GetResourceString(283568))))
                ' CStr throws on a database null. The catch below then reports the error, and
                ' fields assigned earlier in that row keep their new values.
                Me.ContactName2 = CStr(tt1(StringTable.StringTable.GetResourceString(283582)))
                Me.ContactPhone = CStr(tt1(StringTable.StringTable.GetResourceString(283598)))
                Me.ContactStatus = CStr(tt1(StringTable.StringTable.GetResourceString(283622)))
                Me.ExtraOptionOne = CStr(tt1(StringTable.StringTable.GetResourceString(283640)))
                Me.ExtraOptionTwo = CStr(tt1(StringTable.StringTable.GetResourceString(283656)))
                Me.ExtraOptionThree = CStr(tt1(StringTable.StringTable.GetResourceString(283680)))
                Me.ExtraOptionFour = CStr(tt1(StringTable.StringTable.GetResourceString(283696)))


            Loop

            DataAccess2.ServerRegistry.Server01.CloseReader(myConn, tt1)
        Catch ex As Exception
            ' The reader is closed after the message box is dismissed, on the error path as well
            ' as on normal completion.
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Server01.CloseReader(myConn, tt1)
        End Try



    End Sub

    Private Sub OnPlaceholderEvent(sender As Object, e As EventArgs)

    End Sub


End Class
End Namespace
