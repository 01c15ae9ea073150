' Members that the code of Frm_0_0_설정_관제묶음콜_대기콜_설정하기 uses under names that its files do not declare: each accessor
' points a name at the control it stands for, the fields below are the controls that stand nowhere else,
' and the few handlers below forward to the handler of the same job under its other name.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기

    Friend WithEvents MovablePanelFirst As MovablePanel
    Friend WithEvents MovablePanelSecond As MovablePanel
    Friend WithEvents MovablePanelThird As MovablePanel
    Friend WithEvents MovablePanelFourth As MovablePanel
    Friend WithEvents Panel_관제아이콘_말풍선 As MovablePanel
    Friend WithEvents PanelGroupTwo As System.Windows.Forms.Panel
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents Panel_대기리스트작업_채움 As System.Windows.Forms.Panel
    Friend WithEvents PanelWaitCall As System.Windows.Forms.Panel
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsPanel2 As System.Windows.Forms.Panel
    Friend WithEvents PriorityPanel As System.Windows.Forms.Panel
    Friend WithEvents MapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ChromiumBrowser As CefSharp.WinForms.WebView
    Friend WithEvents RefreshTimer2 As System.Windows.Forms.Timer
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents PollTimer2 As System.Windows.Forms.Timer
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer
    Friend WithEvents DispatchWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ManualCallCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AutoAssignCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWaitCall As System.Windows.Forms.CheckBox
    Friend WithEvents AutoClickCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AcceptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RejectCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupCallCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DistanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SlipContentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WaitingCallCountInput As NumberInputControl.NumberInput
    Friend WithEvents MinDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents MaxDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents MinDistanceSettingInput As NumberInputControl.NumberInput
    Friend WithEvents MaxDistanceSettingInput As NumberInputControl.NumberInput
    Friend WithEvents WaitingCallCountSettingInput As NumberInputControl.NumberInput
    Friend WithEvents PriorityInput As NumberInputControl.NumberInput
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_UIStart_B2_콜묶음_설정_잡기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents DispatchRoundLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents SpecialCallCountLabel As System.Windows.Forms.Label

    ' The map script runs through eval; the marker label follows the row number unless set.
    Private jsfunctionname As String = "eval"
    Private _useGroupNumber As Boolean = False

    Private Function GetAcceptCheckBox() As System.Windows.Forms.CheckBox
        Return AcceptCheckBox
    End Function

    Private Function GetAutoAssignCheckBox() As System.Windows.Forms.CheckBox
        Return AutoAssignCheckBox
    End Function

    Private Function GetAutoAssignCheckBox2() As System.Windows.Forms.CheckBox
        Return AutoAssignCheckBox2
    End Function

    Private Function GetAutoClickCheckBox() As System.Windows.Forms.CheckBox
        Return AutoClickCheckBox
    End Function

    Private Function GetButtonApply() As System.Windows.Forms.Button
        Return ButtonApply
    End Function

    Friend Function GetCallGrid() As System.Windows.Forms.DataGridView
        Return CallGrid
    End Function

    Private Function GetCheckBoxWaitCall() As System.Windows.Forms.CheckBox
        Return CheckBoxWaitCall
    End Function

    Private Function GetChromiumBrowser() As CefSharp.WinForms.WebView
        Return ChromiumBrowser
    End Function

    Private Function GetContextMenuGrid() As System.Windows.Forms.ContextMenuStrip
        Return RowContextMenu
    End Function

    Private Function GetCountLabel() As System.Windows.Forms.Label
        Return _countLabel
    End Function

    Private Function GetDetailPanel() As System.Windows.Forms.Panel
        Return DetailPanel
    End Function

    Private Function GetDispatchWorker() As System.ComponentModel.BackgroundWorker
        Return DispatchWorker
    End Function

    Private Function GetDistanceCheckBox() As System.Windows.Forms.CheckBox
        Return DistanceCheckBox
    End Function

    Private Function GetWaitingCallCountInput() As NumberInputControl.NumberInput
        Return WaitingCallCountInput
    End Function

    Private Function GetEnableCheckBox() As System.Windows.Forms.CheckBox
        Return EnableCheckBox
    End Function

    Private Function GetGroupCallCheckBox() As System.Windows.Forms.CheckBox
        Return GroupCallCheckBox
    End Function

    Private Function GetGroupPanel() As System.Windows.Forms.Panel
        Return GroupPanel
    End Function

    Private Function GetWaitingCallCountSettingInput() As NumberInputControl.NumberInput
        Return WaitingCallCountSettingInput
    End Function

    Private Function GetSpecialCallCountLabel() As System.Windows.Forms.Label
        Return SpecialCallCountLabel
    End Function

    Private Function GetManualCallCheckBox() As System.Windows.Forms.CheckBox
        Return ManualCallCheckBox
    End Function

    Private Function GetMapBrowser() As System.Windows.Forms.WebBrowser
        Return MapBrowser
    End Function

    Private Function GetMaxDistanceInput() As NumberInputControl.NumberInput
        Return MaxDistanceInput
    End Function

    Private Function GetMenuItemExport() As System.Windows.Forms.ToolStripMenuItem
        Return ExportMenuItem
    End Function

    Private Function GetMenuItemImport() As System.Windows.Forms.ToolStripMenuItem
        Return ImportMenuItem
    End Function

    Private Function GetMenuItemPaste() As System.Windows.Forms.ToolStripMenuItem
        Return PasteMenuItem
    End Function

    Private Function GetMenuItemRefresh() As System.Windows.Forms.ToolStripMenuItem
        Return RefreshMenuItem
    End Function

    Private Function GetMenuItemSelectAll() As System.Windows.Forms.ToolStripMenuItem
        Return SelectAllMenuItem
    End Function

    Private Function GetMinDistanceInput() As NumberInputControl.NumberInput
        Return MinDistanceInput
    End Function

    Private Function GetDispatchRoundLabel() As System.Windows.Forms.Label
        Return DispatchRoundLabel
    End Function

    Private Function GetMovablePanelFirst() As MovablePanel
        Return MovablePanelFirst
    End Function

    Private Function GetMovablePanelFourth() As MovablePanel
        Return MovablePanelFourth
    End Function

    Private Function GetMovablePanelSecond() As MovablePanel
        Return MovablePanelSecond
    End Function

    Private Function GetMovablePanelThird() As MovablePanel
        Return MovablePanelThird
    End Function

    Private Function GetNoticeLabel() As System.Windows.Forms.Label
        Return NoticeLabel
    End Function

    Private Function GetPanelButtons() As System.Windows.Forms.Panel
        Return PanelButtons
    End Function

    Private Function GetPanelGroupTwo() As System.Windows.Forms.Panel
        Return PanelGroupTwo
    End Function

    Private Function GetPanelWaitCall() As System.Windows.Forms.Panel
        Return PanelWaitCall
    End Function

    Private Function GetPollTimer() As System.Windows.Forms.Timer
        Return PollTimer
    End Function

    Private Function GetPollTimer2() As System.Windows.Forms.Timer
        Return PollTimer2
    End Function

    Private Function GetPriorityCheckBox() As System.Windows.Forms.CheckBox
        Return PriorityCheckBox
    End Function

    Private Function GetPriorityInput() As NumberInputControl.NumberInput
        Return PriorityInput
    End Function

    Private Function GetPriorityPanel() As System.Windows.Forms.Panel
        Return PriorityPanel
    End Function

    Private Function GetRangeLabel() As System.Windows.Forms.Label
        Return RangeLabel
    End Function

    Private Function GetRefreshTimer() As System.Windows.Forms.Timer
        Return RefreshTimer
    End Function

    Private Function GetRefreshTimer2() As System.Windows.Forms.Timer
        Return RefreshTimer2
    End Function

    Private Function GetRejectCheckBox() As System.Windows.Forms.CheckBox
        Return RejectCheckBox
    End Function

    Private Function GetRightPanel() As System.Windows.Forms.Panel
        Return RightPanel
    End Function

    Private Function GetSettingsPanel() As System.Windows.Forms.Panel
        Return SettingsPanel
    End Function

    Private Function GetSettingsPanel2() As System.Windows.Forms.Panel
        Return SettingsPanel2
    End Function

    Private Function GetSlipContentTextBox() As System.Windows.Forms.TextBox
        Return SlipContentTextBox
    End Function

    Private Function GetStatusTimer() As System.Windows.Forms.Timer
        Return StatusTimer
    End Function

    Private Function GetMaxDistanceSettingInput() As NumberInputControl.NumberInput
        Return MaxDistanceSettingInput
    End Function

    Private Function GetMinDistanceSettingInput() As NumberInputControl.NumberInput
        Return MinDistanceSettingInput
    End Function

    Private Function get_AutoAssignCheckBox() As System.Windows.Forms.CheckBox
        Return AutoAssignCheckBox
    End Function

    Private Function get_CallListGrid() As System.Windows.Forms.DataGridView
        Return CallListGrid
    End Function

    Private Function get_FilterTextBox() As TextBoxHint
        Return FilterTextBox
    End Function

    Private Function get_GroupCallGrid() As System.Windows.Forms.DataGridView
        Return GroupCallGrid
    End Function

    Private Function get_LoadWorker() As System.ComponentModel.BackgroundWorker
        Return LoadWorker
    End Function

    Private Function get_NumberTextBox() As TextBoxHint
        Return NumberTextBox
    End Function

    Private Function get_SearchTextBox() As TextBoxHint
        Return SearchTextBox
    End Function

    Private Function get_WaitingCallGrid() As System.Windows.Forms.DataGridView
        Return WaitingCallGrid
    End Function

    ' The sub-items of the status menu carry the call key in their Tag, as MenuItem_atCall_Click reads it.
    Private Sub BranchMenuItem_Click(sender As Object, e As EventArgs)
        MenuItem_atCall_Click(sender, e)
    End Sub

    ' The driver sub-items carry the driver's vehicle number in their Tag, as OnStatusMenuItemClick reads it.
    Private Sub OnDriverMenuItemClick(sender As Object, e As EventArgs)
        OnStatusMenuItemClick(sender, e)
    End Sub

    ' Hovering an item of the right-click menu fills its driver sub-items.
    Private Sub CMS_UIStart_묶을콜_마우스우측클릭_ContextMenuStrip_ItemClickingS(sender As Object, e As EventArgs)
        OnContextMenuItemMouseEnter(sender, e)
    End Sub

    ' Bundles the calls checked in the group grid (F6 or the bundle button): each checked slip is rewritten
    ' as a call of the bundle whose id is the first checked slip's number. Fewer than two make no bundle.
    Private Sub 묶음호출하기()
        대기콜_채크선택갯수_파악하기()
        If CheckedCallCount < 2 Then Exit Sub

        Dim 묶음콜ID As String = CheckedCallIds(1).ToString
        For i As Integer = 1 To Math.Min(CheckedCallCount, UBound(CheckedCallIds))
            If 전표내용변경_D_묶음콜_20241018(묶음콜ID, CheckedCallIds(i).ToString) = False Then Exit For
        Next
        관제_대기콜_읽어그리드에_넣기_20250626("", "")
    End Sub

    ' Assigns each call checked in the group grid (F10 or the map timer) to the driver checked in the driver grid.
    Private Sub 선택전표_기사배정하기_20250631()
        DBG_기사명_선택기사_갯수확인하기()
        If AnyDriverSelected = 0 Then Exit Sub
        대기콜_채크선택갯수_파악하기()
        If CheckedCallCount < 1 Then Exit Sub

        Dim 기사명 As String = ""
        For Each row As DataGridViewRow In WaitingCallGrid.Rows
            If row.Cells(0).Value = True Then 기사명 = row.Cells("기사명").Value.ToString.Trim
        Next
        For i As Integer = 1 To Math.Min(CheckedCallCount, UBound(CheckedCallIds))
            기사배정하기_20250631(기사명, "", SelectedDriverRecNo, CheckedCallIds(i).ToString)
        Next
    End Sub

End Class
End Namespace
