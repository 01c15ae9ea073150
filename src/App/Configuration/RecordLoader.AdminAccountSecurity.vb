Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports AppGlobals
Imports DataAccess2

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub SaveRecord(ByVal column As String, ByVal NewData As String, ByVal Password As String, ByVal UnitID As String, ByVal Suffix As String)
        Dim HashedValue As String
        Dim TempVal As String = UnitID & Suffix
        HashedValue = ComputeSha256Hash(TempVal)

        GlobalState.SQLString = StringTable.StringTable.GetResourceString(1380240)
        If column = StringTable.StringTable.GetResourceString(1380282) Then
            GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380290) & EscapeSqlText(NewData) & StringTable.StringTable.GetResourceString(1380326) & EscapeSqlText(Password) & StringTable.StringTable.GetResourceString(1380358)
        ElseIf column = StringTable.StringTable.GetResourceString(1380366) Then
            GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380374) & EscapeSqlText(NewData) & StringTable.StringTable.GetResourceString(1380410) & EscapeSqlText(Password) & StringTable.StringTable.GetResourceString(1380442)
        ElseIf column = StringTable.StringTable.GetResourceString(1380450) Then
            GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380460) & EscapeSqlText(NewData) & StringTable.StringTable.GetResourceString(1380496)
        Else
            Exit Sub
        End If
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SQLString) <> True Then
        Else
            Exit Sub
        End If

        GlobalState.SQLString = ""
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380560)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380606)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380740)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380766) & EscapeSqlText(UnitID) & StringTable.StringTable.GetResourceString(1380772)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380780) & HashedValue & StringTable.StringTable.GetResourceString(1380786)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380794)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380806)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380836) & EscapeSqlText(column) & StringTable.StringTable.GetResourceString(1380842)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380850) & EscapeSqlText(NewData) & StringTable.StringTable.GetResourceString(1380856)

        Select Case column
            Case StringTable.StringTable.GetResourceString(1380868)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380876) & EscapeSqlText(Password) & StringTable.StringTable.GetResourceString(1380882)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380890)
            Case StringTable.StringTable.GetResourceString(1380904)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380912)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380926) & EscapeSqlText(Password) & StringTable.StringTable.GetResourceString(1380932)
            Case StringTable.StringTable.GetResourceString(1380940)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380950)
                GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380964)
        End Select

        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380978)
        GlobalState.SQLString = GlobalState.SQLString & StringTable.StringTable.GetResourceString(1380986)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SQLString) <> True Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(1380992), MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub RecordExists(ByVal LoginName As String, ByRef Flag As Boolean)
        Dim SQLString As String
        Dim SQLReader As SqlDataReader = Nothing
        Dim SQLConnection As SqlConnection = New SqlConnection
        Flag = False

        SQLString = ""
        SQLString = StringTable.StringTable.GetResourceString(1381002)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1381092) & EscapeSqlText(LoginName) & StringTable.StringTable.GetResourceString(1381124)

        ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)
        If SQLReader.Read = True Then
            Flag = True
        Else
            Flag = False

        End If
        ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
    End Sub

    Public Function ComputeSha256Hash(ByVal input As String) As String
        Using hash As SHA256 = SHA256.Create()

            Dim byteInput = Encoding.UTF8.GetBytes(input)
            Dim byteHash = hash.ComputeHash(byteInput)

            Dim output = New StringBuilder()

            For Each singleByte In byteHash
                output.Append(singleByte.ToString(StringTable.StringTable.GetResourceString(1381138)))
            Next

            Return output.ToString()
        End Using
    End Function

    Public Sub LoadRecordCount(ByVal AdminCode As String)
        Dim SQLString As String
        Dim SQLReader As SqlDataReader = Nothing
        Dim SQLConnection As SqlConnection = New SqlConnection
        GlobalState.AdminValue = 0
        GlobalState.AdminPic = ""

        SQLString = ""
        SQLString = StringTable.StringTable.GetResourceString(1381146)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1381250) & EscapeSqlText(AdminCode) & StringTable.StringTable.GetResourceString(1381284)

        Try
            ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)

            While SQLReader.Read
                GlobalState.AdminValue = Val(StringTable.StringTable.GetResourceString(1381292) & SQLReader(StringTable.StringTable.GetResourceString(1381298)))
                GlobalState.AdminPic = SQLReader(StringTable.StringTable.GetResourceString(1381310))
            End While

            ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
        End Try

    End Sub

    Public Sub CheckPermission(ByVal CheckColumn As String, ByVal Caller As String)
        Dim SQLString As String
        Dim SQLReader As SqlDataReader = Nothing
        Dim SQLConnection As SqlConnection = New SqlConnection
        GlobalState.ExistingAdminName = False
        Select Case Caller
            Case StringTable.StringTable.GetResourceString(1381328)

                SQLString = ""
                SQLString = StringTable.StringTable.GetResourceString(1381336)
                SQLString = SQLString & StringTable.StringTable.GetResourceString(1381418) & EscapeSqlText(CheckColumn) & StringTable.StringTable.GetResourceString(1381444)
                ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)
                If SQLReader.Read = True Then
                    GlobalState.ExistingAdminName = True
                Else
                    GlobalState.ExistingAdminName = False
                End If

            Case StringTable.StringTable.GetResourceString(1381452)

                SQLString = ""
                SQLString = StringTable.StringTable.GetResourceString(1381462)
                SQLString = SQLString & StringTable.StringTable.GetResourceString(1381548) & EscapeSqlText(CheckColumn) & StringTable.StringTable.GetResourceString(1381576)
                ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)
                If SQLReader.Read = True Then
                    GlobalState.ExistingAdminName = True
                Else
                    GlobalState.ExistingAdminName = False
                End If

            Case StringTable.StringTable.GetResourceString(1381584)

                SQLString = ""
                SQLString = StringTable.StringTable.GetResourceString(1381600)
                SQLString = SQLString & StringTable.StringTable.GetResourceString(1381684) & EscapeSqlText(CheckColumn) & StringTable.StringTable.GetResourceString(1381710)
                ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)
                If SQLReader.Read = True Then
                    GlobalState.ExistingAdminName = True
                Else
                    GlobalState.ExistingAdminName = False
                End If

            Case StringTable.StringTable.GetResourceString(1381718)

                SQLString = ""
                SQLString = StringTable.StringTable.GetResourceString(1381730)
                SQLString = SQLString & StringTable.StringTable.GetResourceString(1381862) & EscapeSqlText(CheckColumn) & StringTable.StringTable.GetResourceString(1381892)
                ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)
                If SQLReader.Read = True Then
                    GlobalState.ExistingAdminName = True
                Else
                    GlobalState.ExistingAdminName = False
                End If
        End Select

        ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
    End Sub

    Public Sub LoadSettings()
        Dim SQLString As String
        Dim SQLReader As SqlDataReader = Nothing
        Dim SQLConnection As SqlConnection = New SqlConnection


        SQLString = StringTable.StringTable.GetResourceString(1381900)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1381982)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382050)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382114)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382252)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382360) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1382396)

        ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)

        GlobalState.extSettingsAdminRanks = 0
        GlobalState.extSettingsDefaultIcon = ""

        If SQLReader.Read = True Then
            GlobalState.extSettingsAdminRanks = Val(SQLReader(StringTable.StringTable.GetResourceString(1382404)))
            GlobalState.extSettingsDefaultIcon = SQLReader(StringTable.StringTable.GetResourceString(1382426))
        End If

        ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
    End Sub

    Public Sub LoadDetails()
        Dim SQLString As String
        Dim SQLReader As SqlDataReader = Nothing
        Dim SQLConnection As SqlConnection = New SqlConnection


        SQLString = StringTable.StringTable.GetResourceString(1382442)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382578)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382646)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382710)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382774)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382846)
        SQLString = SQLString & StringTable.StringTable.GetResourceString(1382886) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1382922)

        ServerRegistry.Database.GetReader(SQLConnection, SQLString, SQLReader)

        GlobalState.extProtectQuestion = ""
        GlobalState.extProtectAnswer = ""
        GlobalState.extProtectEmail = ""
        GlobalState.extProtectHour = 0
        GlobalState.extProtectMin = 0
        GlobalState.extProtectSec = 0

        If SQLReader.Read = True Then
            GlobalState.extProtectQuestion = SQLReader(StringTable.StringTable.GetResourceString(1382930))
            GlobalState.extProtectAnswer = SQLReader(StringTable.StringTable.GetResourceString(1382942))
            GlobalState.extProtectEmail = SQLReader(StringTable.StringTable.GetResourceString(1382954))
            GlobalState.extProtectHour = Val(StringTable.StringTable.GetResourceString(1382970) & SQLReader(StringTable.StringTable.GetResourceString(1382976)))
            GlobalState.extProtectMin = Val(StringTable.StringTable.GetResourceString(1382992) & SQLReader(StringTable.StringTable.GetResourceString(1382998)))
            GlobalState.extProtectSec = Val(StringTable.StringTable.GetResourceString(1383014) & SQLReader(StringTable.StringTable.GetResourceString(1383020)))
        End If

        ServerRegistry.Database.CloseReader(SQLConnection, SQLReader)
    End Sub


End Module
End Namespace
