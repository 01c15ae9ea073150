Imports System.Data.SqlClient
Imports AppGlobals
Imports AppGlobals.GlobalState
Imports DataAccess2
Imports DataAccess2.ServerRegistry.Database
Imports StringTable.StringTable
Imports Mqtt.Bridge
Imports My.MyProject

Namespace App.Configuration
    Partial Module RecordLoader

        Public Sub WaitAndLogStatus(ByVal gsSdt As String, ByVal lnguoimuha As Long)
            Dim cnResult As New SqlConnection
            Dim drResult As SqlDataReader = Nothing
            On Error Resume Next
            Dim sqlTB1 As String
            Dim topicText As String
            Dim g_lnguoimuha As String = Trim(Str(lnguoimuha))

            Dim nn1 As Integer
            For nn1 = 0 To 5
                If MqttService.IsSendTinNhanNext() = True Then
                    Exit For
                End If
                System.Threading.Thread.Sleep(1000)
            Next
            topicText = StringTable.StringTable.GetResourceString(1348112) & g_lnguoimuha
            sqlTB1 = StringTable.StringTable.GetResourceString(1348134) & g_lnguoimuha & StringTable.StringTable.GetResourceString(1348154) & gsSdt & StringTable.StringTable.GetResourceString(1348166)
            MqttService.PublishMessage(topicText, sqlTB1)

            ServerRegistry.Database.CloseReader(cnResult, drResult)
        End Sub

        Public Sub InsertAuditRecord(ByVal keyText As String, ByVal userText As String, ByVal noteText As String, ByRef refText As String)
            Dim sql As String = ""
            sql = sql & StringTable.StringTable.GetResourceString(1348178)
            sql = sql & StringTable.StringTable.GetResourceString(1348228)
            sql = sql & StringTable.StringTable.GetResourceString(1348308)
            sql = sql & StringTable.StringTable.GetResourceString(1348334) & refText & StringTable.StringTable.GetResourceString(1348340)
            sql = sql & StringTable.StringTable.GetResourceString(1348348) & keyText & StringTable.StringTable.GetResourceString(1348354)
            sql = sql & StringTable.StringTable.GetResourceString(1348362) & keyText & StringTable.StringTable.GetResourceString(1348368)
            sql = sql & StringTable.StringTable.GetResourceString(1348376) & userText & StringTable.StringTable.GetResourceString(1348382)
            sql = sql & StringTable.StringTable.GetResourceString(1348390)
            sql = sql & StringTable.StringTable.GetResourceString(1348402)
            sql = sql & StringTable.StringTable.GetResourceString(1348418)
            sql = sql & StringTable.StringTable.GetResourceString(1348430) & noteText & StringTable.StringTable.GetResourceString(1348436)
            sql = sql & StringTable.StringTable.GetResourceString(1348442)
            If ExecuteSQL(sql) = -1 Then Exit Sub
        End Sub

        Public Sub ExportFieldFiles()
            FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1348448), OpenMode.Output)
            Write(1, CurrentUser)
            Write(1, UserField2)
            Write(1, UserField3)
            Write(1, UserField4)
            Write(1, UserField5)
            Write(1, UserField6)
            Write(1, UserField7)
            Write(1, UserField8)
            Write(1, UserField9)
            Write(1, UserField10)
            Write(1, UserField11)
            Write(1, UserField12)
            Write(1, UserField13)
            Write(1, UserField14)
            Write(1, UserField15)
            FileClose(1)
            FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1348480) & FileSuffix, OpenMode.Output)
            Write(1, CurrentUser)
            Write(1, UserField2)
            Write(1, UserField3)
            Write(1, UserField4)
            Write(1, UserField5)
            Write(1, UserField6)
            Write(1, UserField7)
            Write(1, UserField8)
            Write(1, UserField9)
            Write(1, UserField10)
            Write(1, UserField11)
            Write(1, UserField12)
            Write(1, UserField13)
            Write(1, UserField14)
            Write(1, UserField15)
            FileClose(1)

            If HiddenCode Is Nothing Then HiddenCode = ""
            FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(1348496), OpenMode.Output)
            Write(1, HiddenCode)
            FileClose(1)
        End Sub

        Public Sub RecordFirstLogin(ByVal firstText As String, ByVal secondText As String, ByVal firstNumber As Integer, ByVal secondNumber As Integer)
            SqlText = StringTable.StringTable.GetResourceString(1348530) & firstNumber & StringTable.StringTable.GetResourceString(1348590) & secondNumber & StringTable.StringTable.GetResourceString(1348620)
            SqlText = SqlText & StringTable.StringTable.GetResourceString(1348628) & firstText & StringTable.StringTable.GetResourceString(1348672) & secondText & StringTable.StringTable.GetResourceString(1348702)
            If ExecuteSQL(SqlText) = -1 Then Exit Sub
        End Sub

        Public Sub SetGridInternalProperty(ByVal m_Grid As DataGridView, ByVal iscrollbar As Boolean)
            Dim t As Type = m_Grid.GetType()
            Dim objProperty As System.Reflection.PropertyInfo = t.GetProperty(StringTable.StringTable.GetResourceString(1348710), System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
            objProperty.SetValue(m_Grid, iscrollbar, Nothing)
        End Sub

        Public Sub InsertLogEntry(ByVal accountName As String, ByVal userName As String, ByVal title As String, ByVal content As String)
            On Error Resume Next
            Dim ngaysua As String = GetSqlDateTime2()
            content = Replace(content, StringTable.StringTable.GetResourceString(1348742), StringTable.StringTable.GetResourceString(1348748))
            SqlText = ""
            SqlText = StringTable.StringTable.GetResourceString(1348754)
            SqlText = SqlText & StringTable.StringTable.GetResourceString(1348848) & accountName & StringTable.StringTable.GetResourceString(1348872)
            SqlText = SqlText & StringTable.StringTable.GetResourceString(1348882) & userName & StringTable.StringTable.GetResourceString(1348890)
            SqlText = SqlText & StringTable.StringTable.GetResourceString(1348900) & title & StringTable.StringTable.GetResourceString(1348908)
            SqlText = SqlText & StringTable.StringTable.GetResourceString(1348918) & content & StringTable.StringTable.GetResourceString(1348926)
            If ExecuteSQL(SqlText) = -1 Then
                Exit Sub
            End If
        End Sub

        Public Sub LoadStateRecord(ByVal firstKey As String, ByVal secondKey As String, ByRef firstValue As Integer, ByRef secondValue As Integer)
            Dim found As Boolean = False
            Dim cn As SqlConnection
            Dim recordId As Integer
            Dim dr As SqlDataReader
            Dim sql As String
            Dim kind As String
            Dim currentTime As String = GetSqlDateTime()
            dr = Nothing
            cn = New SqlConnection
            On Error Resume Next
            StateCounter1 = 0
            StateCounter2 = 0
            StateCounter3 = 0
            StateCounter3 = 0
            StateCounter4 = 0
            StateLevel = 0
            StateNumber = 0
            CompanyKey = ""
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1348936)
            sql = sql & StringTable.StringTable.GetResourceString(1349078)
            sql = sql & StringTable.StringTable.GetResourceString(1349120)
            sql = sql & StringTable.StringTable.GetResourceString(1349172)
            sql = sql & StringTable.StringTable.GetResourceString(1349246)
            sql = sql & StringTable.StringTable.GetResourceString(1349322)
            sql = sql & StringTable.StringTable.GetResourceString(1349342)
            sql = sql & StringTable.StringTable.GetResourceString(1349380) & secondKey & StringTable.StringTable.GetResourceString(1349416) & firstKey & StringTable.StringTable.GetResourceString(1349442)
            ServerRegistry.Database.GetReader(cn, sql, dr)
            If dr.Read Then
                CompanyKey = StringTable.StringTable.GetResourceString(1349448)
                CompanyName = CStr(dr(StringTable.StringTable.GetResourceString(1349456)))
                kind = CStr(dr(StringTable.StringTable.GetResourceString(1349466)))
                recordId = CInt(dr(StringTable.StringTable.GetResourceString(1349478)))
                CompanyAddress = "" & dr(StringTable.StringTable.GetResourceString(1349488))
                CompanyTaxCode = "" & dr(StringTable.StringTable.GetResourceString(1349500))
                CompanyPhone = Val("" & dr(StringTable.StringTable.GetResourceString(1349512)))
                StateCode = Val(StringTable.StringTable.GetResourceString(1349530) & dr(StringTable.StringTable.GetResourceString(1349536)))
                StateText = "" & dr(StringTable.StringTable.GetResourceString(1349548))
                StateLevel = Val(StringTable.StringTable.GetResourceString(1349560) & dr(StringTable.StringTable.GetResourceString(1349566)))
                StateNumber = Val(StringTable.StringTable.GetResourceString(1349574) & dr(StringTable.StringTable.GetResourceString(1349580)))
                StateValueText = Val(StringTable.StringTable.GetResourceString(1349592) & dr(StringTable.StringTable.GetResourceString(1349598)))
                BaseDelayLevel = Val(StringTable.StringTable.GetResourceString(1349614) & dr(StringTable.StringTable.GetResourceString(1349620)))
                If kind = StringTable.StringTable.GetResourceString(1349632) Then
                    IsStateMatch = True
                Else
                    IsStateMatch = False
                End If
                firstValue = Val(StringTable.StringTable.GetResourceString(1349640) & dr(StringTable.StringTable.GetResourceString(1349646)))
                secondValue = Val(StringTable.StringTable.GetResourceString(1349666) & dr(StringTable.StringTable.GetResourceString(1349672)))
                StateLongValue = Val(StringTable.StringTable.GetResourceString(1349692) & dr(StringTable.StringTable.GetResourceString(1349698)))
            End If
            ServerRegistry.Database.CloseReader(cn, dr)
        End Sub
    End Module
End Namespace
