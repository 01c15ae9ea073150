Imports App.Configuration
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification
Imports Localization
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Dim _agentCode As String
    Dim _detailStatusCode As Integer

#Region "HandleSaveClick"
    Private Sub HandleSaveClick(sender As Object, e As System.EventArgs)
        On Error Resume Next
        _isMonitoring = True
        감시상태변경()
        Dim LK_level As Integer = CInt(Val(_rowValues(24)))
        If LK_level > 1 Then
            MsgBox(StringTable.StringTable.GetResourceString(735802), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If

        If _branchCode.Length = 7 And _rowValues(5) = "C" Then
        Else
            Return
        End If

        Dim app_key As Long
        app_key = Val(_rowValues(LastLabelIndex))


        Dim LK_aaaa As String = ""

        LK_aaaa = StringTable.StringTable.GetResourceString(735870)
        LK_aaaa += StringTable.StringTable.GetResourceString(735910)
        LK_aaaa += StringTable.StringTable.GetResourceString(735938)
        LK_aaaa += StringTable.StringTable.GetResourceString(735966)
        LK_aaaa += StringTable.StringTable.GetResourceString(736008)
        LK_aaaa += StringTable.StringTable.GetResourceString(736042)
        LK_aaaa += StringTable.StringTable.GetResourceString(736092)
        LK_aaaa += StringTable.StringTable.GetResourceString(736210) & app_key & StringTable.StringTable.GetResourceString(736250)

        If ServerRegistry.Database.ExecuteSQL(LK_aaaa) = 1 Then
        Else
        End If

        Dim 시스템_LK_c_bojung_num As String = StringTable.StringTable.GetResourceString(736258)
        Dim 시스템_LK_c_doc_status As String = StringTable.StringTable.GetResourceString(736274)
        Dim 시스템_LK_bojung_sub_num As String = StringTable.StringTable.GetResourceString(736294)
        Dim 시스템_LK_bunhal_sub_num As String = StringTable.StringTable.GetResourceString(736310)
        Dim bc_time As String
        Dim ret As String = StringTable.StringTable.GetResourceString(736328)
        Call RecordLoader.InsertLogEntry(시스템_LK_c_bojung_num, 시스템_LK_c_doc_status, 시스템_LK_bojung_sub_num, 시스템_LK_bunhal_sub_num, app_key, ret)
        If _accountLevel = 2 And _branchCode.Length = 7 And _driverStatus = StringTable.StringTable.GetResourceString(736342) Then
            LK_aaaa = ""
            LK_aaaa = StringTable.StringTable.GetResourceString(736358)
            LK_aaaa += StringTable.StringTable.GetResourceString(736398)
            LK_aaaa += StringTable.StringTable.GetResourceString(736426)
            LK_aaaa += StringTable.StringTable.GetResourceString(736454)
            LK_aaaa += StringTable.StringTable.GetResourceString(736484)
            LK_aaaa += StringTable.StringTable.GetResourceString(736518)
            LK_aaaa += StringTable.StringTable.GetResourceString(736568)
            LK_aaaa += StringTable.StringTable.GetResourceString(736684) & _branchCode & StringTable.StringTable.GetResourceString(736724)

            If ServerRegistry.Database.ExecuteSQL(LK_aaaa) = 1 Then
            Else
            End If
        End If


        bc_time = ServerRegistry.Database.GetSqlDateTime2()

        ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(736732))

        ItemNotifier.NotifyItems(bc_time)

        _callWaitState = 0

        전표가들어왔을경우_2023()
    End Sub

#End Region

#Region "HandleConfirmClick"
    Private Sub HandleConfirmClick(sender As Object, e As System.EventArgs)
        Dim LK_branch_num, LK_agent_num As Long
        Dim LK_cc, LK_bb, LK_time, LK_bc, LK_msg, LK_topic, ap_time As String
        If MsgBox(StringTable.StringTable.GetResourceString(736894) & GlobalState.branchName & " - " & RowRemarkText & StringTable.StringTable.GetResourceString(736930), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        On Error Resume Next
        _isMonitoring = True
        감시상태변경()
        If _selectedStatusCode <> 2 Then
            MsgBox(StringTable.StringTable.GetResourceString(736978), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If

        If Not _branchCode = "" And _branchCode.Length = 7 Then
        Else
            Return
        End If

        LK_cc = ""
        ap_time = ServerRegistry.Database.GetSqlDateTime2()
        LK_time = Format(Now, StringTable.StringTable.GetResourceString(737046))
        LK_cc = StringTable.StringTable.GetResourceString(737064)
        LK_cc += StringTable.StringTable.GetResourceString(737104)
        LK_cc += StringTable.StringTable.GetResourceString(737146) & LK_time & StringTable.StringTable.GetResourceString(737172)
        LK_cc += StringTable.StringTable.GetResourceString(737180)
        LK_cc += StringTable.StringTable.GetResourceString(737208)
        LK_cc += StringTable.StringTable.GetResourceString(737242)
        LK_cc += StringTable.StringTable.GetResourceString(737292) & _branchCode & _agentName & StringTable.StringTable.GetResourceString(737326)
        LK_cc += StringTable.StringTable.GetResourceString(737410) & _branchCode & StringTable.StringTable.GetResourceString(737450)

        If ServerRegistry.Database.ExecuteSQL(LK_cc) = 1 Then
        Else
        End If

        LK_bb = StringTable.StringTable.GetResourceString(737572)
        LK_bb += StringTable.StringTable.GetResourceString(737660) & _agentCode & StringTable.StringTable.GetResourceString(737694) & _agentName & StringTable.StringTable.GetResourceString(737722)
        LK_branch_num = Long.Parse(StringTable.StringTable.GetResourceString(737732) & ServerRegistry.Database.GetOneValue(LK_bb))

        LK_bc = StringTable.StringTable.GetResourceString(737738)
        LK_bc += StringTable.StringTable.GetResourceString(737826) & _agentCode & StringTable.StringTable.GetResourceString(737858)
        LK_agent_num = Long.Parse(StringTable.StringTable.GetResourceString(737868) & ServerRegistry.Database.GetOneValue(LK_bc))

        GlobalState.SqlText = ""
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(737874)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(737924)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738006)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738032) & ap_time & StringTable.StringTable.GetResourceString(738038)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738046) & _agentCode & StringTable.StringTable.GetResourceString(738052)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738060) & _agentName & StringTable.StringTable.GetResourceString(738066)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738074) & RowRemarkText & StringTable.StringTable.GetResourceString(738106)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738118)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738130)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738144)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738158) & _agentCode & StringTable.StringTable.GetResourceString(738164)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(738170)

        If Not ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
        Else
        End If

        LK_topic = StringTable.StringTable.GetResourceString(738176) & GlobalState.CompanyId
        LK_msg = ""
        LK_msg = StringTable.StringTable.GetResourceString(738198) & LK_agent_num & StringTable.StringTable.GetResourceString(738224) & LK_branch_num & StringTable.StringTable.GetResourceString(738236) & ap_time & StringTable.StringTable.GetResourceString(738250)

        MqttService.Publish(LK_topic, LK_msg)

        ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(738262))

        ItemNotifier.NotifyItems(ap_time)

        _callWaitState = 0

        전표가들어왔을경우_2023()
    End Sub

#End Region

#Region "HandleMainGridCellClick"
    Private Sub HandleMainGridCellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        _isMonitoring = True
        Dim LK_bb As String

        If e.RowIndex = -1 Then
            _columnOrderChanged = True
        End If

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        _amount = 0
        _selectedRowIndex2 = 0
        _selectedColumnIndex = 0
        _selectedStatusCode = 0
        _driverStatus = ""
        _branchCode = ""
        _agentName = ""
        _accountLevel = 0

        _selectedRowIndex2 = e.RowIndex
        _selectedColumnIndex = e.ColumnIndex

        _amount = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738424)).Value

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738438)).Value Is Nothing Then
            _driverStatus = ""
        Else
            _driverStatus = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738460)).Value.ToString.Trim
        End If

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738482)).Value Is Nothing Then
            _branchCode = ""
        Else
            _branchCode = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738498)).Value.ToString.Trim
        End If

        _selectedStatusCode = Val(GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738514)).Value.ToString.Trim)

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738528)).Value Is Nothing Then
            _agentName = ""
        Else
            _agentName = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738542)).Value.ToString.Trim
        End If

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738556)).Value Is Nothing Then
            _agentName = ""
        Else
            _agentName = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738570)).Value.ToString.Trim
        End If

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738584)).Value Is Nothing Then
            _agentCode = ""
        Else
            _agentCode = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738600)).Value.ToString.Trim
        End If

        If GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738616)).Value Is Nothing Then
            _pendingUpdateCount = 0
        Else
            _pendingUpdateCount = CInt(GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738636)).Value)
        End If

        If _branchCode <> "" And _branchCode.Length = 7 Then
            LK_bb = StringTable.StringTable.GetResourceString(738656) & _branchCode & StringTable.StringTable.GetResourceString(738760)

            _accountLevel = Val(" " & ServerRegistry.Database.GetOneValue(LK_bb))

        End If
    End Sub

#End Region

#Region "HandleDetailGridCellClick"
    Private Sub HandleDetailGridCellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        _isMonitoring = True    '마우스 클릭은 발생 

        Dim LK_found As Boolean
        Dim LK_row, i As Integer
        Dim LK_bbb As String

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        _slipNumber2 = 0
        _detailRowIndex = 0
        _detailColumnIndex = 0
        _detailStatusCode = 0
        _detailItemCode = ""
        _dealerCode = ""
        _selectedRowName = ""
        _assignMode = 0

        _detailRowIndex = e.RowIndex
        _detailColumnIndex = e.ColumnIndex

        LK_row = 0
        LK_found = False

        _slipNumber2 = CLng(SummaryGrid3.Rows(_detailRowIndex).Cells(StringTable.StringTable.GetResourceString(738806)).Value.ToString.Trim)

        For i = 0 To GetAccountGrid().RowCount - 1
            If CDbl(GetAccountGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(738818)).Value.ToString.Trim) = _slipNumber2 Then
                LK_found = True
                LK_row = i
                Exit For
            End If
        Next

        If LK_found Then
        Else
            Return
        End If

        _detailItemCode = GetAccountGrid().Rows(LK_row).Cells(StringTable.StringTable.GetResourceString(738832)).Value.ToString.Trim
        _dealerCode = GetAccountGrid().Rows(LK_row).Cells(StringTable.StringTable.GetResourceString(738854)).Value.ToString.Trim
        _detailStatusCode = CInt(Val(GetAccountGrid().Rows(LK_row).Cells(StringTable.StringTable.GetResourceString(738870)).Value.ToString.Trim))
        _selectedRowName = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738884)).Value.ToString.Trim
        _partnerCode = GetAccountGrid().Rows(_selectedRowIndex2).Cells(StringTable.StringTable.GetResourceString(738898)).Value.ToString.Trim

        If _dealerCode <> "" And _dealerCode.Length = 7 Then
            LK_bbb = StringTable.StringTable.GetResourceString(738914) & _dealerCode & StringTable.StringTable.GetResourceString(739018)
            _assignMode = CInt(Val(StringTable.StringTable.GetResourceString(739058) & ServerRegistry.Database.GetOneValue(LK_bbb)))
        End If

        _isMonitoring = False
    End Sub

#End Region

End Class
End Namespace
