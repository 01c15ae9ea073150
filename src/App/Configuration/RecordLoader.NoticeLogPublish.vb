' Records a log entry in the database and announces it over MQTT. The entry's text values are
' spliced into a SQL statement assembled from resource strings, and that statement is executed. A
' message naming the current database and the server time is then published, and a final statement
' held in a resource string is run.
Namespace App.Configuration
Partial Module RecordLoader


    Public Sub WriteLogEntry(e As String, g As String, m As Long)
        Dim z1, z2 As String
        ' Server time is read once, before the insert, so the published message carries the time
        ' taken at the start of the call.
        Dim h As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383040)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383090)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383172)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383198)
        ' Doubling single quotes keeps the value inside its SQL string literal; for example O'Neil
        ' becomes O''Neil. The same treatment applies to g below and to e again further down.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(1383228) & Replace(e, "'", "''") & StringTable.StringTable.GetResourceString(1383234)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383242)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(1383258) & Replace(g, "'", "''") & StringTable.StringTable.GetResourceString(1383264)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383276)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383288)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383302)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(1383316) & Replace(e, "'", "''") & StringTable.StringTable.GetResourceString(1383322)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1383328)
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
        End If
        ' The topic is a resource prefix followed by the current database name.
        z1 = StringTable.StringTable.GetResourceString(1383334) & CStr(AppGlobals.GlobalState.DatabaseName)
        z2 = ""

        z2 = StringTable.StringTable.GetResourceString(1383356) & CStr(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(1383382) & h & StringTable.StringTable.GetResourceString(1383416)
        Mqtt.Bridge.MqttService.Publish(z1, z2)
        DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(1383428))


    End Sub

End Module
End Namespace
