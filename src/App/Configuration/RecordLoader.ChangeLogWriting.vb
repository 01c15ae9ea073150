Imports DataAccess2
Imports StringTable.StringTable

Namespace App.Configuration
Partial Module RecordLoader
    Public Sub LoadRecordDetails(ByRef foundKey As String, ByRef filterValue As String, ByRef keyValue As String)
        Dim connection As SqlClient.SqlConnection
        Dim reader As SqlClient.SqlDataReader
        Dim sql As String
        Dim serverTime As String
        serverTime = ServerRegistry.Database.GetSqlDateTime()
        reader = Nothing
        connection = New SqlClient.SqlConnection
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1352452)
        sql = sql + StringTable.StringTable.GetResourceString(1352638)
        sql = sql + StringTable.StringTable.GetResourceString(1352712)
        sql = sql + StringTable.StringTable.GetResourceString(1352788) + filterValue + StringTable.StringTable.GetResourceString(1352824) + keyValue + StringTable.StringTable.GetResourceString(1352856)
        On Error Resume Next
        ServerRegistry.Database.GetReader(connection, sql, reader)
        If (reader.Read = True) Then
            AppGlobals.GlobalState.DatabaseName = CStr(reader.Item(StringTable.StringTable.GetResourceString(1352862)))
            AppGlobals.GlobalState.RecordNumber = CLng(Val(reader.Item(StringTable.StringTable.GetResourceString(1352882))))
            AppGlobals.GlobalState.RecordCategory = CStr(reader.Item(StringTable.StringTable.GetResourceString(1352898)))
            AppGlobals.GlobalState.RecordDescription = CStr(reader.Item(StringTable.StringTable.GetResourceString(1352912)))
            foundKey = keyValue
        End If
        ServerRegistry.Database.CloseReader(connection, reader)
    End Sub
    Public Sub WriteLogEntry(ByVal recordId As Long, ByVal action As String, ByVal referenceId As Long, ByVal description As String, ByVal tableName As String, ByVal keyValue As String)

        AppGlobals.GlobalState.SqlText = ""

        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(1352930)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1352982)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353084)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353110) + tableName + StringTable.StringTable.GetResourceString(1353118)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353150) + action + StringTable.StringTable.GetResourceString(1353158)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353168) + CStr(recordId) + StringTable.StringTable.GetResourceString(1353174)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353182) + description + StringTable.StringTable.GetResourceString(1353188)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353196) + CStr(referenceId) + StringTable.StringTable.GetResourceString(1353202)

        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353210) + keyValue + StringTable.StringTable.GetResourceString(1353216)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353224) + AppGlobals.GlobalState.CurrentUser + StringTable.StringTable.GetResourceString(1353230)

        If (action = StringTable.StringTable.GetResourceString(1353238)) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353244) + CStr(recordId) + StringTable.StringTable.GetResourceString(1353318)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353360) + CStr(recordId) + StringTable.StringTable.GetResourceString(1353434)
        End If
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353476) + tableName + StringTable.StringTable.GetResourceString(1353522) + keyValue + StringTable.StringTable.GetResourceString(1353552)

        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353692) + tableName + StringTable.StringTable.GetResourceString(1353732)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353802)

        If (ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1) Then

        Else
            Exit Sub
        End If


    End Sub

    Public Sub WriteErrorLog(ByVal recordId As Long, ByVal action As String, ByVal referenceId As Long, ByVal description As String, ByVal tableName As String, ByVal keyValue As String)

        AppGlobals.GlobalState.SqlText = ""

        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(1353810)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353866)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353968)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1353996) + keyValue + StringTable.StringTable.GetResourceString(1354004) + action + StringTable.StringTable.GetResourceString(1354036)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354044) + CStr(recordId) + StringTable.StringTable.GetResourceString(1354050)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354058) + Replace(Left(description, 200), StringTable.StringTable.GetResourceString(1354064), StringTable.StringTable.GetResourceString(1354070)) + StringTable.StringTable.GetResourceString(1354078)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354086) + CStr(referenceId) + StringTable.StringTable.GetResourceString(1354092)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354100) + tableName + StringTable.StringTable.GetResourceString(1354106)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354114) + AppGlobals.GlobalState.CurrentUser + StringTable.StringTable.GetResourceString(1354120)

        If (action = StringTable.StringTable.GetResourceString(1354128)) Then
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354134) + CStr(recordId) + StringTable.StringTable.GetResourceString(1354208)
        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354254) + CStr(recordId) + StringTable.StringTable.GetResourceString(1354328)
        End If
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354374) + keyValue + StringTable.StringTable.GetResourceString(1354420) + tableName + StringTable.StringTable.GetResourceString(1354450)

        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354590) + keyValue + StringTable.StringTable.GetResourceString(1354630)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText + StringTable.StringTable.GetResourceString(1354700)

        If (ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1) Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(1354708) + ServerRegistry.Database.GetLastErrorString() + StringTable.StringTable.GetResourceString(1354762) + AppGlobals.GlobalState.SqlText, MsgBoxStyle.Critical)
        End If

    End Sub

    Public Sub FillComboBox(ByRef target As ComboBox, ByVal filterValue As String)
        Dim connection As SqlClient.SqlConnection
        Dim rowCount As Integer
        Dim reader As SqlClient.SqlDataReader
        reader = Nothing
        connection = New SqlClient.SqlConnection
        rowCount = 0
        Dim sql As String
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1354770)
        If AppGlobals.GlobalState.UserMode = StringTable.StringTable.GetResourceString(1354860) Then
            If (filterValue = "") Then

            Else
                sql = sql + StringTable.StringTable.GetResourceString(1354870) + filterValue + StringTable.StringTable.GetResourceString(1354908)
            End If
        Else
            sql = sql + StringTable.StringTable.GetResourceString(1354916) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1354954)
        End If
        sql = sql + StringTable.StringTable.GetResourceString(1354962)
        Dim itemText As String
        target.Items.Clear()


        Try

            ServerRegistry.Database.GetReader(connection, sql, reader)
            While (reader.Read() = True)

                itemText = "" & reader.Item(StringTable.StringTable.GetResourceString(1355002))

                If Trim(itemText) <> "" Then
                    target.Items.Add(itemText)

                End If
            End While
            ServerRegistry.Database.CloseReader(connection, reader)
        Catch ex As Exception
            ServerRegistry.Database.CloseReader(connection, reader)
        End Try
    End Sub

    Public Sub FillComboBoxFiltered(ByRef target As ComboBox, ByVal filterValue As String)
        Dim connection As SqlClient.SqlConnection
        Dim rowCount As Integer
        Dim reader As SqlClient.SqlDataReader
        reader = Nothing
        connection = New SqlClient.SqlConnection
        rowCount = 0
        Dim sql As String
        sql = ""
        sql = StringTable.StringTable.GetResourceString(1355016)
        If AppGlobals.GlobalState.UserMode = StringTable.StringTable.GetResourceString(1355098) Then
            If (filterValue = "") Then

            Else
                sql = sql + StringTable.StringTable.GetResourceString(1355108) + filterValue + StringTable.StringTable.GetResourceString(1355140)
            End If
        Else
            sql = sql + StringTable.StringTable.GetResourceString(1355148) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(1355180)
        End If
        If AppGlobals.GlobalState.FilterByCategory Then
            sql = sql + StringTable.StringTable.GetResourceString(1355188) + AppGlobals.GlobalState.RecordCategory + StringTable.StringTable.GetResourceString(1355218)
        End If
        sql = sql + StringTable.StringTable.GetResourceString(1355226)
        Dim itemText As String
        target.Items.Clear()


        Try

            ServerRegistry.Database.GetReader(connection, sql, reader)
            While (reader.Read() = True)

                itemText = "" & reader.Item(StringTable.StringTable.GetResourceString(1355260))

                If Trim(itemText) <> "" Then
                    target.Items.Add(itemText)

                End If
            End While
            ServerRegistry.Database.CloseReader(connection, reader)
        Catch ex As Exception
            ServerRegistry.Database.CloseReader(connection, reader)
        End Try
    End Sub

End Module
End Namespace
