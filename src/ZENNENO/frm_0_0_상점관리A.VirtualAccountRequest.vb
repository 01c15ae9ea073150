' Handles the confirm action that asks the All_BaNkGw form for a virtual account and then records
' the outcome in the database. It clears a shared tick counter, calls the form, and continues only
' if that counter is positive afterward. Two SQL statements are then built in the shared
' GlobalState.Query buffer, with branches on Defaults.ServerPort, and run on Server01. For ports 2
' and 3 a record is read back and compared against Defaults.ServerVersion, and SqlText escapes the
' text values placed into the statements.
Imports AppSettings
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits Form


    '// 처리 : 해당은행 가상계좌번호 할당 ------------------------------------------------------------
    Private Sub ConfirmClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The category text is set before the call because it is the argument passed to the form
        ' and is later copied into NameLabel and Defaults.ServerRegion.
        CategoryComboBox.Text = StringTable.StringTable.GetResourceString(417956)

        ' Clearing the counter means a positive value can come only from the call below or from
        ' what it triggers, so a value left over from an earlier run cannot pass the check that
        ' follows.
        Defaults.LastUpdateTicks = 0

        ' Only ports 2 and 3 go on. Port 2 also records the current operator as ProxyUser, and
        ' that value is later written into the SQL and used for the lookup.
        Select Case Defaults.ServerPort
            Case 1
                Exit Sub
            Case 2
                Defaults.ProxyUser = OperatorId
            Case 3
            Case Else
                Exit Sub
        End Select

        Dim status As String
        Dim count1 As Integer
        Dim result1 As String
        Dim count2 As Integer
        Dim result2 As String

        ' The URL joins the site prefix, store code, the current time in a resource-defined
        ' format, a resource fragment and the port number. It is also the prefix of the error
        ' message shown below.
        Defaults.UpdateUrl = GlobalState.SitePrefix & StoreCode & Format(Now, StringTable.StringTable.GetResourceString(417968)) & StringTable.StringTable.GetResourceString(418018) & Defaults.ServerPort

        My.Forms.All_BaNkGw.WC_해당은행_가상계좌번호_할당하기(CategoryComboBox.Text)

        ' A counter still at zero means nothing was allocated, and the handler ends without
        ' touching the database.
        If Defaults.LastUpdateTicks > 0 Then
            DateLabel.Text = Defaults.ServerVersion
            AccountLabel.Text = Defaults.ServerVersion

            NameLabel.Text = CategoryComboBox.Text
            Defaults.ServerRegion = CategoryComboBox.Text

            ' GlobalState.Query is a shared buffer. Each statement is fully rebuilt in it before
            ' it is executed, so the first statement must run before the second one starts.
            GlobalState.Query = StringTable.StringTable.GetResourceString(418024) & Format(Now, StringTable.StringTable.GetResourceString(418128)) & StringTable.StringTable.GetResourceString(418166)

            Select Case Defaults.ServerPort
                Case 1
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418174) & SqlText(StoreCode) & StringTable.StringTable.GetResourceString(418204)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418212)
                Case 2
                    Defaults.ProxyUser = OperatorId
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418278) & SqlText(StoreCode) & StringTable.StringTable.GetResourceString(418308)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418316)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418352) & SqlText(Defaults.ProxyUser) & StringTable.StringTable.GetResourceString(418380)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418390)
                Case 3
                Case Else
                    Exit Sub
            End Select

            ' The result of this first statement is not checked, and the handler goes on to the
            ' second statement either way.
            DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.Query)

            ' The second statement is built from a fixed head and tail. Only ports 1 and 2 add
            ' values in between, and port 3 gets the head and tail alone.
            GlobalState.Query = StringTable.StringTable.GetResourceString(418426)
            GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418510)
            GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418566)
            GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418686)
            GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418712)

            status = ""
            status = StringTable.StringTable.GetResourceString(418732)

            Select Case Defaults.ServerPort
                Case 1
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418742) & SqlText(Defaults.ServerRegion) & StringTable.StringTable.GetResourceString(418748)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418762) & SqlText(Defaults.ServerVersion) & StringTable.StringTable.GetResourceString(418768)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418782) & SqlText(StoreCode) & StringTable.StringTable.GetResourceString(418788)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418802)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418820)
                    ' The price is not escaped because Val turns the comma-free text into a
                    ' number. For example "12,500" becomes 12500, and text with no leading digits
                    ' becomes 0.
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418836) & Val(PriceInput.TextNoComma) & StringTable.StringTable.GetResourceString(418842)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418856) & status & StringTable.StringTable.GetResourceString(418862)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418876)
                Case 2
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418894) & SqlText(Defaults.ServerRegion) & StringTable.StringTable.GetResourceString(418900)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418914) & SqlText(Defaults.ServerVersion) & StringTable.StringTable.GetResourceString(418920)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418934) & SqlText(StoreCode) & StringTable.StringTable.GetResourceString(418940)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418954) & SqlText(Defaults.ProxyUser) & StringTable.StringTable.GetResourceString(418960)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418974)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(418990) & Val(PriceInput.TextNoComma) & StringTable.StringTable.GetResourceString(418996)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(419010) & status & StringTable.StringTable.GetResourceString(419016)
                    GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(419030)
            End Select

            GlobalState.Query = GlobalState.Query & StringTable.StringTable.GetResourceString(419046)

            ' A return of -1 from ExecuteSQL ends the handler, leaving ListPanel2 as it was and
            ' skipping the read-back check.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.Query) <> -1 Then
                ListPanel2.Visible = False
            Else
                Exit Sub
            End If

            Select Case Defaults.ServerPort
                Case 1
                Case 2
                    count1 = 0
                    result1 = ""
                    ' QueryRecord fills the listed fields by reference, including _colorCode,
                    ' which the next line compares. The count and result locals are reset first so
                    ' that no earlier values are passed in.
                    App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(419058), _isEnabledAll, _colorCode, _companyName, Defaults.ProxyUser, "", count1, _ownerName, _branchName, _accountNumber, result1, _openingBalance, 0, _capacityValue, Defaults.Checksum)

                    ' A mismatch only shows an error and does not undo the rows already written.
                    If _colorCode <> Defaults.ServerVersion Then
                        MsgBox(Defaults.UpdateUrl & StringTable.StringTable.GetResourceString(419066), MsgBoxStyle.Critical)
                    End If
                Case 3
                    count2 = 0
                    result2 = ""
                    App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(419158), _isEnabledAll, _colorCode, _companyName, Defaults.ProxyUser, "", count2, _ownerName, _branchName, _accountNumber, result2, _openingBalance, 0, _capacityValue, Defaults.Checksum)

                    If _colorCode <> Defaults.ServerVersion Then
                        MsgBox(Defaults.UpdateUrl & StringTable.StringTable.GetResourceString(419166), MsgBoxStyle.Critical)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Doubling each single quote lets the value sit inside a SQL string literal, so O'Neil becomes
    ''' O''Neil. Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

End Class
End Namespace
