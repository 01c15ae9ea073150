Imports System.Data.SqlClient
Imports AppGlobals

Namespace App.DataAccess
Partial Module ReportBuilder
    Public Sub InsertLogEntry(ByVal e As String, ByVal g As Long, ByVal m As String, ByVal o As String, ByVal z As String)
        m = Replace(m, "'", "''")
        z = Replace(z, "'", "''")
        o = Replace(o, "'", "''")
        GlobalState.SQL94 = StringTable.StringTable.GetResourceString(96920)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97072)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97198)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97278)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97460)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97590) & m & StringTable.StringTable.GetResourceString(97598)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97606) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(97644)
        If e = StringTable.StringTable.GetResourceString(97694) Then
            GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97700)
        Else
            GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97712)
        End If
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97724)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97784) & z & StringTable.StringTable.GetResourceString(97790)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(97804)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98038)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98246)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98310)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98352)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98384)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98400) & o & StringTable.StringTable.GetResourceString(98436)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98590)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98616)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98682)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98718)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98736)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98878)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98918) & o & StringTable.StringTable.GetResourceString(98958)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98968)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(98992)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99056)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99090)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99108) & o & StringTable.StringTable.GetResourceString(99144)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99208)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99260)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99340)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99366)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99430)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99464)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99480) & o & StringTable.StringTable.GetResourceString(99520)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99612)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99640)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(99704) & g & StringTable.StringTable.GetResourceString(99744)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.SQL94) = -1 Then Exit Sub
    End Sub

    Public Sub ReadLongValue(ByRef e As Long, ByVal g As String)
        Dim m As New SqlConnection
        Dim o As Integer
        Dim z As SqlDataReader = Nothing
        On Error Resume Next
        o = 0

        Dim aa As String = ""

        aa = StringTable.StringTable.GetResourceString(99752)
        aa = aa & StringTable.StringTable.GetResourceString(99876) & Replace(g, "'", "''") & StringTable.StringTable.GetResourceString(99906)
        aa = aa & StringTable.StringTable.GetResourceString(99916)
        e = 0

        DataAccess2.ServerRegistry.Database.GetReader(m, aa, z)

        If z.Read Then
            e = z(StringTable.StringTable.GetResourceString(99964))
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(m, z)
    End Sub

    Public Sub BuildReportText(ByVal e As String, ByVal g As Integer, ByRef m As String, ByRef o As Long)
        Dim z As New SqlClient.SqlConnection
        Dim aa As SqlClient.SqlDataReader = Nothing

        Dim ab As String = StringTable.StringTable.GetResourceString(99982)
        ab = ab & StringTable.StringTable.GetResourceString(100114) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(100148)
        e = Replace(e, "'", "''")

        Select Case g
            Case 2
                ab = ab & StringTable.StringTable.GetResourceString(100156) & e & StringTable.StringTable.GetResourceString(100182)
            Case 3
                ab = ab & StringTable.StringTable.GetResourceString(100260) & e & StringTable.StringTable.GetResourceString(100286)
        End Select

        Dim idate = Format(Now, StringTable.StringTable.GetResourceString(100362))


        ab = ab _
            & StringTable.StringTable.GetResourceString(100386) & idate & StringTable.StringTable.GetResourceString(100422) _
            & idate & StringTable.StringTable.GetResourceString(100460)

        Dim sql_sonuc_miktar As Long
        Dim sql_sonuc_stokkodu As String
        Dim sql_sonuc_serino As String
        Dim sql_sonuc_stoktipi As String
        Dim sql_sonuc_depokodu As String

        sql_sonuc_miktar = 0
        sql_sonuc_stokkodu = ""
        sql_sonuc_serino = ""
        sql_sonuc_stoktipi = ""
        sql_sonuc_depokodu = ""

        o = 0

        m = ""

        Try

            DataAccess2.ServerRegistry.Database.GetReader(z, ab, aa)

            While aa.Read

                sql_sonuc_stokkodu = aa(StringTable.StringTable.GetResourceString(100468))
                sql_sonuc_serino = aa(StringTable.StringTable.GetResourceString(100480))
                sql_sonuc_stoktipi = aa(StringTable.StringTable.GetResourceString(100492))
                sql_sonuc_depokodu = aa(StringTable.StringTable.GetResourceString(100500))

                sql_sonuc_miktar = Val(StringTable.StringTable.GetResourceString(100514) & aa(StringTable.StringTable.GetResourceString(100520)))
                o = o + sql_sonuc_miktar

                If sql_sonuc_miktar > 0 Or sql_sonuc_depokodu <> "" Then

                    If m.Trim.Length > 0 Then
                        m = m & StringTable.StringTable.GetResourceString(100532)
                    End If

                    m = m & Mid(StringTable.StringTable.GetResourceString(100540) & Format(sql_sonuc_miktar, StringTable.StringTable.GetResourceString(100552)), 1, 9) & StringTable.StringTable.GetResourceString(100576) & sql_sonuc_stokkodu.Trim & StringTable.StringTable.GetResourceString(100584) & sql_sonuc_serino & StringTable.StringTable.GetResourceString(100590) & sql_sonuc_stoktipi

                    If Val(sql_sonuc_depokodu) <> 0 Then
                        m = m & StringTable.StringTable.GetResourceString(100598) & sql_sonuc_depokodu.Trim & StringTable.StringTable.GetResourceString(100606)
                    End If

                End If

            End While

            DataAccess2.ServerRegistry.Database.CloseReader(z, aa)
            Exit Sub

        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(z, aa)
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(100616), StringTable.StringTable.GetResourceString(100632), GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(100672), 0, StringTable.StringTable.GetResourceString(100688))
        End Try
    End Sub

    Public Sub SaveRecord(ByVal e As Long, ByVal g As String, ByVal m As Long, ByVal o As String, ByVal z As String, ByVal aa As String, ByVal ab As String)
        If AppSettings.Defaults.RetryCount = 1 Then Exit Sub
        z = Replace(z, "'", "''")
        o = Replace(o, "'", "''")
        aa = Replace(aa, "'", "''")
        ab = Replace(ab, "'", "''")

        GlobalState.SQL94 = ""
        GlobalState.SQL94 = StringTable.StringTable.GetResourceString(100704)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100754)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100860)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100886) & z & StringTable.StringTable.GetResourceString(100894)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100926) & Replace(g, "'", "''") & StringTable.StringTable.GetResourceString(100934)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100944) & e & StringTable.StringTable.GetResourceString(100950)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100958) & o & StringTable.StringTable.GetResourceString(100964)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100972) & m & StringTable.StringTable.GetResourceString(100978)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(100986) & aa & StringTable.StringTable.GetResourceString(100992)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101000) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(101006)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101014) & ab & StringTable.StringTable.GetResourceString(101020)
        If g = StringTable.StringTable.GetResourceString(101028) Then
            GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101034) & e & StringTable.StringTable.GetResourceString(101108)
        Else
            GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101148) & e & StringTable.StringTable.GetResourceString(101222)
        End If

        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101262) & z & StringTable.StringTable.GetResourceString(101308) & aa & StringTable.StringTable.GetResourceString(101334)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101444) & z & StringTable.StringTable.GetResourceString(101480)
        GlobalState.SQL94 = GlobalState.SQL94 & StringTable.StringTable.GetResourceString(101560)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.SQL94) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(101568) & DataAccess2.ServerRegistry.Database.GetLastErrorString & StringTable.StringTable.GetResourceString(101624) & GlobalState.SQL94, MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

End Module
End Namespace
