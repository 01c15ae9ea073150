Namespace ServerLauncher
''' <summary>
''' Points the servers of DataAccess2.ServerRegistry at the database named by the application's
''' settings (DatabaseHost, DatabasePort, DatabaseName, DatabaseUser, DatabasePassword in
''' App.config; this machine by default). The screens call Configure after choosing a server or
''' agency; every choice reaches the one database of the settings.
''' </summary>
Module ServerSetup

    Private Function Setting(ByVal key As String, ByVal defaultValue As String) As String
        Dim value As String = System.Configuration.ConfigurationManager.AppSettings(key)
        If value Is Nothing OrElse value.Trim = "" Then Return defaultValue
        Return value.Trim
    End Function

    Public Function DatabaseHost() As String
        Return Setting("DatabaseHost", "127.0.0.1")
    End Function

    Private Function DatabasePort() As Integer
        Return CInt(Val(Setting("DatabasePort", "1433")))
    End Function

    ''' <summary>
    ''' Sets the user, password, database, address and port of every server. DBClass builds a
    ''' trusted connection for an empty user, so the user and password come from the settings.
    ''' </summary>
    Public Sub Configure()
        Dim servers As ZENNENO.DBClass() = {DataAccess2.ServerRegistry.Server01, DataAccess2.ServerRegistry.Server02, DataAccess2.ServerRegistry.Server03, DataAccess2.ServerRegistry.Server04,
                                    DataAccess2.ServerRegistry.Server05, DataAccess2.ServerRegistry.Server06, DataAccess2.ServerRegistry.Server07, DataAccess2.ServerRegistry.Server08,
                                    DataAccess2.ServerRegistry.Server09, DataAccess2.ServerRegistry.Server10, DataAccess2.ServerRegistry.Server11, DataAccess2.ServerRegistry.Server12,
                                    DataAccess2.ServerRegistry.Server13, DataAccess2.ServerRegistry.Server14, DataAccess2.ServerRegistry.Server15, DataAccess2.ServerRegistry.Server16,
                                    DataAccess2.ServerRegistry.Server17, DataAccess2.ServerRegistry.Server18, DataAccess2.ServerRegistry.Server19, DataAccess2.ServerRegistry.Server20,
                                    DataAccess2.ServerRegistry.Server21, DataAccess2.ServerRegistry.Server22, DataAccess2.ServerRegistry.Server23, DataAccess2.ServerRegistry.Server24}
        For Each server As ZENNENO.DBClass In servers
            server.SetServer(DatabaseHost(), Setting("DatabaseName", "delivery"), Setting("DatabaseUser", "app"), Setting("DatabasePassword", "app"), DatabasePort())
        Next
    End Sub

    ''' <summary>
    ''' Lists the servers that can be chosen: the one database server of the settings.
    ''' </summary>
    Public Sub PopulateServerList(ByVal combo As ComboBox)
        combo.Items.Clear()
        combo.Items.Add(DatabaseHost())
    End Sub

    ''' <summary>
    ''' Replaces the host and port that a screen prepared in GlobalState with the preset server,
    ''' the database server of the settings.
    ''' </summary>
    Public Sub ResolveServerPreset()
        AppGlobals.GlobalState.ServerHost = DatabaseHost()
        AppGlobals.GlobalState.ServerPort = DatabasePort()
    End Sub

End Module
End Namespace
