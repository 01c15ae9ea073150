' Designer code of Frm_0_0_설정_관제묶음콜_대기콜_설정하기: its files declare its controls but no InitializeComponent was kept, so
' this one creates each control that the code uses, sets the names the code reads, puts each where the code
' expects it, lays them out plainly and hooks the handlers that nothing else wires.
Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MovablePanelFirst = New MovablePanel()
        Me.MovablePanelSecond = New MovablePanel()
        Me.MovablePanelThird = New MovablePanel()
        Me.MovablePanelFourth = New MovablePanel()
        Me.Panel_관제아이콘_말풍선 = New MovablePanel()
        Me.PanelGroupTwo = New System.Windows.Forms.Panel()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.Panel_대기리스트작업_채움 = New System.Windows.Forms.Panel()
        Me.HostPanel = New System.Windows.Forms.Panel()
        Me.MessagePanel = New System.Windows.Forms.Panel()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.GroupCallGrid = New System.Windows.Forms.DataGridView()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.SearchTextBox = New TextBoxHint()
        Me.NumberTextBox = New TextBoxHint()
        Me.FilterTextBox = New TextBoxHint()
        Me.AgencyComboBox = New System.Windows.Forms.ComboBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DispatchRoundLabel = New System.Windows.Forms.Label()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me._countLabel = New System.Windows.Forms.Label()
        Me.SpecialCallCountLabel = New System.Windows.Forms.Label()
        Me.WaitingCallGrid = New System.Windows.Forms.DataGridView()
        Me.PanelWaitCall = New System.Windows.Forms.Panel()
        Me.MapBrowser = New System.Windows.Forms.WebBrowser()
        Me.ChromiumBrowser = New CefSharp.WinForms.WebView("", New CefSharp.BrowserSettings())
        Me.CallListGrid = New System.Windows.Forms.DataGridView()
        Me.CallGrid = New System.Windows.Forms.DataGridView()
        Me.MessageContentBox = New System.Windows.Forms.RichTextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.SendMessageButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.SettingsPanel = New System.Windows.Forms.Panel()
        Me.SettingsPanel2 = New System.Windows.Forms.Panel()
        Me.PriorityPanel = New System.Windows.Forms.Panel()
        Me.GroupPanel = New System.Windows.Forms.Panel()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoAssignCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoAssignCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ManualCallCheckBox = New System.Windows.Forms.CheckBox()
        Me.AcceptCheckBox = New System.Windows.Forms.CheckBox()
        Me.RejectCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoClickCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWaitCall = New System.Windows.Forms.CheckBox()
        Me.GroupCallCheckBox = New System.Windows.Forms.CheckBox()
        Me.MinDistanceSettingInput = New NumberInputControl.NumberInput()
        Me.MaxDistanceSettingInput = New NumberInputControl.NumberInput()
        Me.MinDistanceInput = New NumberInputControl.NumberInput()
        Me.MaxDistanceInput = New NumberInputControl.NumberInput()
        Me.PriorityCheckBox = New System.Windows.Forms.CheckBox()
        Me.DistanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.PriorityInput = New NumberInputControl.NumberInput()
        Me.WaitingCallCountInput = New NumberInputControl.NumberInput()
        Me.WaitingCallCountSettingInput = New NumberInputControl.NumberInput()
        Me.ReserveCheckBox = New System.Windows.Forms.CheckBox()
        Me.HoldCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.SlipContentTextBox = New System.Windows.Forms.TextBox()
        Me.AgencyMarkerGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me._components = New System.ComponentModel.Container()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.WaitingCallMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveUpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveDownMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_UIStart_B2_콜묶음_설정_잡기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.RefreshTimer2 = New System.Windows.Forms.Timer(Me._components)
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.PollTimer2 = New System.Windows.Forms.Timer(Me._components)
        Me.StatusTimer = New System.Windows.Forms.Timer(Me._components)
        Me.Tim_지도크기변경2초 = New System.Windows.Forms.Timer(Me._components)
        Me.tim_지도클릭_상점기사선택 = New System.Windows.Forms.Timer(Me._components)
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.DispatchWorker = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        ' MovablePanelFirst
        '
        Me.MovablePanelFirst.Location = New System.Drawing.Point(8, 8)
        Me.MovablePanelFirst.Name = "MovablePanelFirst"
        Me.MovablePanelFirst.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.MovablePanelFirst)
        '
        ' MovablePanelSecond
        '
        Me.MovablePanelSecond.Location = New System.Drawing.Point(436, 8)
        Me.MovablePanelSecond.Name = "MovablePanelSecond"
        Me.MovablePanelSecond.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.MovablePanelSecond)
        '
        ' MovablePanelThird
        '
        Me.MovablePanelThird.Location = New System.Drawing.Point(864, 8)
        Me.MovablePanelThird.Name = "MovablePanelThird"
        Me.MovablePanelThird.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.MovablePanelThird)
        '
        ' MovablePanelFourth
        '
        Me.MovablePanelFourth.Location = New System.Drawing.Point(8, 296)
        Me.MovablePanelFourth.Name = "MovablePanelFourth"
        Me.MovablePanelFourth.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.MovablePanelFourth)
        '
        ' Panel_관제아이콘_말풍선
        '
        Me.Panel_관제아이콘_말풍선.Location = New System.Drawing.Point(436, 296)
        Me.Panel_관제아이콘_말풍선.Name = "Panel_관제아이콘_말풍선"
        Me.Panel_관제아이콘_말풍선.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.Panel_관제아이콘_말풍선)
        '
        ' PanelGroupTwo
        '
        Me.PanelGroupTwo.Location = New System.Drawing.Point(8, 8)
        Me.PanelGroupTwo.Name = "PanelGroupTwo"
        Me.PanelGroupTwo.Size = New System.Drawing.Size(400, 250)
        Me.MovablePanelFirst.Controls.Add(Me.PanelGroupTwo)
        '
        ' PanelButtons
        '
        Me.PanelButtons.Location = New System.Drawing.Point(8, 8)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(400, 250)
        Me.MovablePanelSecond.Controls.Add(Me.PanelButtons)
        '
        ' Panel_대기리스트작업_채움
        '
        Me.Panel_대기리스트작업_채움.Location = New System.Drawing.Point(8, 8)
        Me.Panel_대기리스트작업_채움.Name = "Panel_대기리스트작업_채움"
        Me.Panel_대기리스트작업_채움.Size = New System.Drawing.Size(400, 250)
        Me.MovablePanelThird.Controls.Add(Me.Panel_대기리스트작업_채움)
        '
        ' HostPanel
        '
        Me.HostPanel.Location = New System.Drawing.Point(8, 8)
        Me.HostPanel.Name = "HostPanel"
        Me.HostPanel.Size = New System.Drawing.Size(400, 250)
        Me.Panel_관제아이콘_말풍선.Controls.Add(Me.HostPanel)
        '
        ' MessagePanel
        '
        Me.MessagePanel.Location = New System.Drawing.Point(864, 296)
        Me.MessagePanel.Name = "MessagePanel"
        Me.MessagePanel.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.MessagePanel)
        '
        ' DetailPanel
        '
        Me.DetailPanel.Location = New System.Drawing.Point(8, 584)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.DetailPanel)
        '
        ' RightPanel
        '
        Me.RightPanel.Location = New System.Drawing.Point(436, 584)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.RightPanel)
        '
        ' GroupCallGrid
        '
        Me.GroupCallGrid.Location = New System.Drawing.Point(8, 8)
        Me.GroupCallGrid.Name = "GroupCallGrid"
        Me.GroupCallGrid.Size = New System.Drawing.Size(380, 190)
        Me.PanelGroupTwo.Controls.Add(Me.GroupCallGrid)
        '
        ' ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(8, 206)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(110, 28)
        Me.ButtonApply.Text = "묶음"
        Me.PanelGroupTwo.Controls.Add(Me.ButtonApply)
        '
        ' SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(8, 8)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(150, 22)
        Me.PanelButtons.Controls.Add(Me.SearchTextBox)
        '
        ' NumberTextBox
        '
        Me.NumberTextBox.Location = New System.Drawing.Point(166, 8)
        Me.NumberTextBox.Name = "NumberTextBox"
        Me.NumberTextBox.Size = New System.Drawing.Size(150, 22)
        Me.PanelButtons.Controls.Add(Me.NumberTextBox)
        '
        ' FilterTextBox
        '
        Me.FilterTextBox.Location = New System.Drawing.Point(8, 38)
        Me.FilterTextBox.Name = "FilterTextBox"
        Me.FilterTextBox.Size = New System.Drawing.Size(150, 22)
        Me.PanelButtons.Controls.Add(Me.FilterTextBox)
        '
        ' AgencyComboBox
        '
        Me.AgencyComboBox.Location = New System.Drawing.Point(166, 38)
        Me.AgencyComboBox.Name = "AgencyComboBox"
        Me.AgencyComboBox.Size = New System.Drawing.Size(150, 22)
        Me.PanelButtons.Controls.Add(Me.AgencyComboBox)
        '
        ' ButtonPanel
        '
        Me.ButtonPanel.Location = New System.Drawing.Point(8, 68)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(380, 60)
        Me.PanelButtons.Controls.Add(Me.ButtonPanel)
        '
        ' StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(8, 136)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(170, 20)
        Me.StatusLabel.Text = "StatusLabel"
        Me.PanelButtons.Controls.Add(Me.StatusLabel)
        '
        ' DispatchRoundLabel
        '
        Me.DispatchRoundLabel.Location = New System.Drawing.Point(186, 136)
        Me.DispatchRoundLabel.Name = "DispatchRoundLabel"
        Me.DispatchRoundLabel.Size = New System.Drawing.Size(170, 20)
        Me.DispatchRoundLabel.Text = "ModeLabel"
        Me.PanelButtons.Controls.Add(Me.DispatchRoundLabel)
        '
        ' RangeLabel
        '
        Me.RangeLabel.Location = New System.Drawing.Point(8, 164)
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeLabel.Size = New System.Drawing.Size(170, 20)
        Me.RangeLabel.Text = "RangeLabel"
        Me.PanelButtons.Controls.Add(Me.RangeLabel)
        '
        ' NoticeLabel
        '
        Me.NoticeLabel.Location = New System.Drawing.Point(186, 164)
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.NoticeLabel.Size = New System.Drawing.Size(170, 20)
        Me.NoticeLabel.Text = "NoticeLabel"
        Me.PanelButtons.Controls.Add(Me.NoticeLabel)
        '
        ' _countLabel
        '
        Me._countLabel.Location = New System.Drawing.Point(8, 192)
        Me._countLabel.Name = "_countLabel"
        Me._countLabel.Size = New System.Drawing.Size(170, 20)
        Me._countLabel.Text = "_countLabel"
        Me.PanelButtons.Controls.Add(Me._countLabel)
        '
        ' SpecialCallCountLabel
        '
        Me.SpecialCallCountLabel.Location = New System.Drawing.Point(186, 192)
        Me.SpecialCallCountLabel.Name = "SpecialCallCountLabel"
        Me.SpecialCallCountLabel.Size = New System.Drawing.Size(170, 20)
        Me.SpecialCallCountLabel.Text = "HeaderLabel"
        Me.PanelButtons.Controls.Add(Me.SpecialCallCountLabel)
        '
        ' WaitingCallGrid
        '
        Me.WaitingCallGrid.Location = New System.Drawing.Point(8, 8)
        Me.WaitingCallGrid.Name = "WaitingCallGrid"
        Me.WaitingCallGrid.Size = New System.Drawing.Size(380, 150)
        Me.Panel_대기리스트작업_채움.Controls.Add(Me.WaitingCallGrid)
        '
        ' PanelWaitCall
        '
        Me.PanelWaitCall.Location = New System.Drawing.Point(8, 166)
        Me.PanelWaitCall.Name = "PanelWaitCall"
        Me.PanelWaitCall.Size = New System.Drawing.Size(380, 60)
        Me.Panel_대기리스트작업_채움.Controls.Add(Me.PanelWaitCall)
        '
        ' MapBrowser
        '
        Me.MapBrowser.Location = New System.Drawing.Point(8, 8)
        Me.MapBrowser.Name = "MapBrowser"
        Me.MapBrowser.Size = New System.Drawing.Size(380, 180)
        Me.HostPanel.Controls.Add(Me.MapBrowser)
        '
        ' ChromiumBrowser
        '
        Me.ChromiumBrowser.Location = New System.Drawing.Point(8, 196)
        Me.ChromiumBrowser.Name = "ChromiumBrowser"
        Me.ChromiumBrowser.Size = New System.Drawing.Size(380, 40)
        Me.HostPanel.Controls.Add(Me.ChromiumBrowser)
        '
        ' CallListGrid
        '
        Me.CallListGrid.Location = New System.Drawing.Point(8, 8)
        Me.CallListGrid.Name = "CallListGrid"
        Me.CallListGrid.Size = New System.Drawing.Size(400, 120)
        Me.MovablePanelFourth.Controls.Add(Me.CallListGrid)
        '
        ' CallGrid
        '
        Me.CallGrid.Location = New System.Drawing.Point(8, 136)
        Me.CallGrid.Name = "CallGrid"
        Me.CallGrid.Size = New System.Drawing.Size(400, 120)
        Me.MovablePanelFourth.Controls.Add(Me.CallGrid)
        '
        ' MessageContentBox
        '
        Me.MessageContentBox.Location = New System.Drawing.Point(8, 8)
        Me.MessageContentBox.Name = "MessageContentBox"
        Me.MessageContentBox.Size = New System.Drawing.Size(400, 120)
        Me.MessagePanel.Controls.Add(Me.MessageContentBox)
        '
        ' CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 136)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox1.Text = "CheckBox1"
        Me.MessagePanel.Controls.Add(Me.CheckBox1)
        '
        ' CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(186, 136)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox2.Text = "CheckBox2"
        Me.MessagePanel.Controls.Add(Me.CheckBox2)
        '
        ' SendMessageButton
        '
        Me.SendMessageButton.Location = New System.Drawing.Point(8, 166)
        Me.SendMessageButton.Name = "SendMessageButton"
        Me.SendMessageButton.Size = New System.Drawing.Size(110, 28)
        Me.SendMessageButton.Text = "전송"
        Me.MessagePanel.Controls.Add(Me.SendMessageButton)
        '
        ' ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(126, 166)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(110, 28)
        Me.ResetButton.Text = "삭제"
        Me.MessagePanel.Controls.Add(Me.ResetButton)
        '
        ' SettingsPanel
        '
        Me.SettingsPanel.Location = New System.Drawing.Point(8, 8)
        Me.SettingsPanel.Name = "SettingsPanel"
        Me.SettingsPanel.Size = New System.Drawing.Size(200, 130)
        Me.DetailPanel.Controls.Add(Me.SettingsPanel)
        '
        ' SettingsPanel2
        '
        Me.SettingsPanel2.Location = New System.Drawing.Point(8, 146)
        Me.SettingsPanel2.Name = "SettingsPanel2"
        Me.SettingsPanel2.Size = New System.Drawing.Size(200, 130)
        Me.DetailPanel.Controls.Add(Me.SettingsPanel2)
        '
        ' PriorityPanel
        '
        Me.PriorityPanel.Location = New System.Drawing.Point(8, 284)
        Me.PriorityPanel.Name = "PriorityPanel"
        Me.PriorityPanel.Size = New System.Drawing.Size(200, 130)
        Me.DetailPanel.Controls.Add(Me.PriorityPanel)
        '
        ' GroupPanel
        '
        Me.GroupPanel.Location = New System.Drawing.Point(8, 422)
        Me.GroupPanel.Name = "GroupPanel"
        Me.GroupPanel.Size = New System.Drawing.Size(200, 130)
        Me.DetailPanel.Controls.Add(Me.GroupPanel)
        '
        ' SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(216, 422)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(110, 28)
        Me.SaveButton.Text = "저장"
        Me.DetailPanel.Controls.Add(Me.SaveButton)
        '
        ' CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(8, 560)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(110, 28)
        Me.CloseButton.Text = "닫기"
        Me.DetailPanel.Controls.Add(Me.CloseButton)
        '
        ' EnableCheckBox
        '
        Me.EnableCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.EnableCheckBox.Name = "EnableCheckBox"
        Me.EnableCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.EnableCheckBox.Text = "EnableCheckBox"
        Me.SettingsPanel.Controls.Add(Me.EnableCheckBox)
        '
        ' AutoAssignCheckBox
        '
        Me.AutoAssignCheckBox.Location = New System.Drawing.Point(8, 38)
        Me.AutoAssignCheckBox.Name = "AutoAssignCheckBox"
        Me.AutoAssignCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.AutoAssignCheckBox.Text = "AutoAssignCheckBox"
        Me.SettingsPanel.Controls.Add(Me.AutoAssignCheckBox)
        '
        ' AutoAssignCheckBox2
        '
        Me.AutoAssignCheckBox2.Location = New System.Drawing.Point(8, 68)
        Me.AutoAssignCheckBox2.Name = "AutoAssignCheckBox2"
        Me.AutoAssignCheckBox2.Size = New System.Drawing.Size(170, 22)
        Me.AutoAssignCheckBox2.Text = "AutoAssignCheckBox2"
        Me.SettingsPanel.Controls.Add(Me.AutoAssignCheckBox2)
        '
        ' ManualCallCheckBox
        '
        Me.ManualCallCheckBox.Location = New System.Drawing.Point(8, 98)
        Me.ManualCallCheckBox.Name = "ManualCallCheckBox"
        Me.ManualCallCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.ManualCallCheckBox.Text = "ManualCallCheckBox"
        Me.SettingsPanel.Controls.Add(Me.ManualCallCheckBox)
        '
        ' AcceptCheckBox
        '
        Me.AcceptCheckBox.Location = New System.Drawing.Point(8, 128)
        Me.AcceptCheckBox.Name = "AcceptCheckBox"
        Me.AcceptCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.AcceptCheckBox.Text = "AcceptCheckBox"
        Me.SettingsPanel.Controls.Add(Me.AcceptCheckBox)
        '
        ' RejectCheckBox
        '
        Me.RejectCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.RejectCheckBox.Name = "RejectCheckBox"
        Me.RejectCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.RejectCheckBox.Text = "RejectCheckBox"
        Me.SettingsPanel2.Controls.Add(Me.RejectCheckBox)
        '
        ' AutoClickCheckBox
        '
        Me.AutoClickCheckBox.Location = New System.Drawing.Point(8, 38)
        Me.AutoClickCheckBox.Name = "AutoClickCheckBox"
        Me.AutoClickCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.AutoClickCheckBox.Text = "AutoClickCheckBox"
        Me.SettingsPanel2.Controls.Add(Me.AutoClickCheckBox)
        '
        ' CheckBoxWaitCall
        '
        Me.CheckBoxWaitCall.Location = New System.Drawing.Point(8, 68)
        Me.CheckBoxWaitCall.Name = "CheckBoxWaitCall"
        Me.CheckBoxWaitCall.Size = New System.Drawing.Size(170, 22)
        Me.CheckBoxWaitCall.Text = "CheckBoxWaitCall"
        Me.SettingsPanel2.Controls.Add(Me.CheckBoxWaitCall)
        '
        ' GroupCallCheckBox
        '
        Me.GroupCallCheckBox.Location = New System.Drawing.Point(8, 98)
        Me.GroupCallCheckBox.Name = "GroupCallCheckBox"
        Me.GroupCallCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.GroupCallCheckBox.Text = "GroupCallCheckBox"
        Me.SettingsPanel2.Controls.Add(Me.GroupCallCheckBox)
        '
        ' MinDistanceSettingInput
        '
        Me.MinDistanceSettingInput.Location = New System.Drawing.Point(8, 128)
        Me.MinDistanceSettingInput.Name = "MinDistanceSettingInput"
        Me.MinDistanceSettingInput.Size = New System.Drawing.Size(90, 22)
        Me.SettingsPanel2.Controls.Add(Me.MinDistanceSettingInput)
        '
        ' MaxDistanceSettingInput
        '
        Me.MaxDistanceSettingInput.Location = New System.Drawing.Point(8, 158)
        Me.MaxDistanceSettingInput.Name = "MaxDistanceSettingInput"
        Me.MaxDistanceSettingInput.Size = New System.Drawing.Size(90, 22)
        Me.SettingsPanel2.Controls.Add(Me.MaxDistanceSettingInput)
        '
        ' MinDistanceInput
        '
        Me.MinDistanceInput.Location = New System.Drawing.Point(8, 188)
        Me.MinDistanceInput.Name = "MinDistanceInput"
        Me.MinDistanceInput.Size = New System.Drawing.Size(90, 22)
        Me.SettingsPanel2.Controls.Add(Me.MinDistanceInput)
        '
        ' MaxDistanceInput
        '
        Me.MaxDistanceInput.Location = New System.Drawing.Point(8, 218)
        Me.MaxDistanceInput.Name = "MaxDistanceInput"
        Me.MaxDistanceInput.Size = New System.Drawing.Size(90, 22)
        Me.SettingsPanel2.Controls.Add(Me.MaxDistanceInput)
        '
        ' PriorityCheckBox
        '
        Me.PriorityCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.PriorityCheckBox.Name = "PriorityCheckBox"
        Me.PriorityCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.PriorityCheckBox.Text = "PriorityCheckBox"
        Me.PriorityPanel.Controls.Add(Me.PriorityCheckBox)
        '
        ' DistanceCheckBox
        '
        Me.DistanceCheckBox.Location = New System.Drawing.Point(8, 38)
        Me.DistanceCheckBox.Name = "DistanceCheckBox"
        Me.DistanceCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.DistanceCheckBox.Text = "DistanceCheckBox"
        Me.PriorityPanel.Controls.Add(Me.DistanceCheckBox)
        '
        ' PriorityInput
        '
        Me.PriorityInput.Location = New System.Drawing.Point(8, 68)
        Me.PriorityInput.Name = "PriorityInput"
        Me.PriorityInput.Size = New System.Drawing.Size(90, 22)
        Me.PriorityPanel.Controls.Add(Me.PriorityInput)
        '
        ' WaitingCallCountInput
        '
        Me.WaitingCallCountInput.Location = New System.Drawing.Point(8, 98)
        Me.WaitingCallCountInput.Name = "WaitingCallCountInput"
        Me.WaitingCallCountInput.Size = New System.Drawing.Size(90, 22)
        Me.PriorityPanel.Controls.Add(Me.WaitingCallCountInput)
        '
        ' WaitingCallCountSettingInput
        '
        Me.WaitingCallCountSettingInput.Location = New System.Drawing.Point(8, 128)
        Me.WaitingCallCountSettingInput.Name = "WaitingCallCountSettingInput"
        Me.WaitingCallCountSettingInput.Size = New System.Drawing.Size(90, 22)
        Me.PriorityPanel.Controls.Add(Me.WaitingCallCountSettingInput)
        '
        ' ReserveCheckBox
        '
        Me.ReserveCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.ReserveCheckBox.Name = "ReserveCheckBox"
        Me.ReserveCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.ReserveCheckBox.Text = "ReserveCheckBox"
        Me.GroupPanel.Controls.Add(Me.ReserveCheckBox)
        '
        ' HoldCheckBox
        '
        Me.HoldCheckBox.Location = New System.Drawing.Point(8, 38)
        Me.HoldCheckBox.Name = "HoldCheckBox"
        Me.HoldCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.HoldCheckBox.Text = "HoldCheckBox"
        Me.GroupPanel.Controls.Add(Me.HoldCheckBox)
        '
        ' ShowAllCheckBox
        '
        Me.ShowAllCheckBox.Location = New System.Drawing.Point(8, 68)
        Me.ShowAllCheckBox.Name = "ShowAllCheckBox"
        Me.ShowAllCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.ShowAllCheckBox.Text = "ShowAllCheckBox"
        Me.GroupPanel.Controls.Add(Me.ShowAllCheckBox)
        '
        ' SlipContentTextBox
        '
        Me.SlipContentTextBox.Location = New System.Drawing.Point(8, 98)
        Me.SlipContentTextBox.Name = "SlipContentTextBox"
        Me.SlipContentTextBox.Size = New System.Drawing.Size(150, 22)
        Me.GroupPanel.Controls.Add(Me.SlipContentTextBox)
        '
        ' AgencyMarkerGrid
        '
        Me.AgencyMarkerGrid.Location = New System.Drawing.Point(8, 8)
        Me.AgencyMarkerGrid.Name = "AgencyMarkerGrid"
        Me.AgencyMarkerGrid.Size = New System.Drawing.Size(400, 120)
        Me.RightPanel.Controls.Add(Me.AgencyMarkerGrid)
        '
        ' HistoryGrid
        '
        Me.HistoryGrid.Location = New System.Drawing.Point(8, 136)
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.HistoryGrid.Size = New System.Drawing.Size(400, 120)
        Me.RightPanel.Controls.Add(Me.HistoryGrid)
        '
        ' RowContextMenu
        '
        Me.RowContextMenu.Name = "RowContextMenu"
        '
        ' WaitingCallMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.WaitingCallMenuItem)
        Me.WaitingCallMenuItem.Name = "WaitingCallMenuItem"
        Me.WaitingCallMenuItem.Text = "WaitingCallMenuItem"
        '
        ' ResetMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.ResetMenuItem)
        Me.ResetMenuItem.Name = "ResetMenuItem"
        Me.ResetMenuItem.Text = "ResetMenuItem"
        '
        ' RemoveMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.RemoveMenuItem)
        Me.RemoveMenuItem.Name = "RemoveMenuItem"
        Me.RemoveMenuItem.Text = "RemoveMenuItem"
        '
        ' MoveUpMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.MoveUpMenuItem)
        Me.MoveUpMenuItem.Name = "MoveUpMenuItem"
        Me.MoveUpMenuItem.Text = "MoveUpMenuItem"
        '
        ' MoveDownMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.MoveDownMenuItem)
        Me.MoveDownMenuItem.Name = "MoveDownMenuItem"
        Me.MoveDownMenuItem.Text = "MoveDownMenuItem"
        '
        ' SelectAllMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.SelectAllMenuItem)
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Text = "SelectAllMenuItem"
        '
        ' ClearMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.ClearMenuItem)
        Me.ClearMenuItem.Name = "ClearMenuItem"
        Me.ClearMenuItem.Text = "ClearMenuItem"
        '
        ' PrintMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.PrintMenuItem)
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Text = "PrintMenuItem"
        '
        ' ImportMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.ImportMenuItem)
        Me.ImportMenuItem.Name = "ImportMenuItem"
        Me.ImportMenuItem.Text = "ImportMenuItem"
        '
        ' ExportMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.ExportMenuItem)
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Text = "ExportMenuItem"
        '
        ' PasteMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.PasteMenuItem)
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Text = "PasteMenuItem"
        '
        ' RefreshMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.RefreshMenuItem)
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Text = "RefreshMenuItem"
        '
        ' HelpMenuItem
        '
        Me.RowContextMenu.Items.Add(Me.HelpMenuItem)
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Text = "HelpMenuItem"
        '
        ' MenuItem2
        '
        Me.RowContextMenu.Items.Add(Me.MenuItem2)
        Me.MenuItem2.Name = "MenuItem2"
        Me.MenuItem2.Text = "MenuItem2"
        '
        ' Btn_UIStart_B2_콜묶음_설정_잡기
        '
        Me.RowContextMenu.Items.Add(Me.Btn_UIStart_B2_콜묶음_설정_잡기)
        Me.Btn_UIStart_B2_콜묶음_설정_잡기.Name = "Btn_UIStart_B2_콜묶음_설정_잡기"
        Me.Btn_UIStart_B2_콜묶음_설정_잡기.Text = "Btn_UIStart_B2_콜묶음_설정_잡기"
        '
        ' RefreshTimer
        '
        '
        ' RefreshTimer2
        '
        '
        ' PollTimer
        '
        '
        ' PollTimer2
        '
        '
        ' StatusTimer
        '
        '
        ' Tim_지도크기변경2초
        '
        '
        ' tim_지도클릭_상점기사선택
        '
        '
        ' LoadWorker
        '
        '
        ' DispatchWorker
        '
        '
        ' Frm_0_0_설정_관제묶음콜_대기콜_설정하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1300, 900)
        Me.Name = "Frm_0_0_설정_관제묶음콜_대기콜_설정하기"
        Me.Text = "관제묶음콜 대기콜 설정"
        '
        ' The handlers its files hold for these controls
        '
        AddHandler Me.Load, AddressOf Frm_0_0_설정_관제묶음콜_대기콜_설정하기_Load
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.Shown, AddressOf OnFormShown
        AddHandler Me.FormClosing, AddressOf SaveWindowLayout
        AddHandler Me.FormClosed, AddressOf OnFormClosing
        AddHandler Me.KeyDown, AddressOf OnHotkeyPressed
        AddHandler Me.Resize, AddressOf OnMapResizeRequested
        AddHandler Me.ResizeEnd, AddressOf OnMapResizeEnded
        AddHandler LoadWorker.DoWork, AddressOf LoadWaitingCalls
        AddHandler LoadWorker.RunWorkerCompleted, AddressOf OnLoadCompleted
        AddHandler DispatchWorker.DoWork, AddressOf LoadDataInBackground
        AddHandler DispatchWorker.RunWorkerCompleted, AddressOf OnDataWorkerCompleted
        AddHandler RefreshTimer.Tick, AddressOf RefreshDriverMap
        AddHandler RefreshTimer2.Tick, AddressOf OnMapTimerTick
        AddHandler PollTimer.Tick, AddressOf OnPollTick
        AddHandler PollTimer2.Tick, AddressOf OnRefreshTick
        AddHandler StatusTimer.Tick, AddressOf OnRefreshTimerTick
        AddHandler MapBrowser.DocumentCompleted, AddressOf StartPolling
        AddHandler AutoAssignCheckBox.CheckedChanged, AddressOf OnSuspendChanged
        AddHandler ManualCallCheckBox.CheckedChanged, AddressOf OnManualCallChangedGroupPanel
        AddHandler ManualCallCheckBox.CheckedChanged, AddressOf OnManualCallChangedPriorityPanel
        AddHandler EnableCheckBox.CheckedChanged, AddressOf OnCheckboxEnableChanged
        AddHandler SearchTextBox.KeyUp, AddressOf OnSearchKeyUp
        AddHandler NumberTextBox.KeyUp, AddressOf OnCallSearchKeyUp
        AddHandler FilterTextBox.KeyUp, AddressOf OnDriverSearchKeyUp
        AddHandler AgencyComboBox.TextChanged, AddressOf OnSearchTextChanged
        AddHandler WaitingCallGrid.CellMouseDown, AddressOf OnCellMouseDownShowMenu
        AddHandler WaitingCallGrid.CurrentCellDirtyStateChanged, AddressOf OnCurrentCellDirtyStateChanged
        AddHandler WaitingCallGrid.CellClick, AddressOf OnGridCellClick
        AddHandler GroupCallGrid.CurrentCellDirtyStateChanged, AddressOf OnCurrentCellDirtyChanged
        AddHandler GroupCallGrid.CellClick, AddressOf HandleGridCellClick
        AddHandler GroupCallGrid.MouseDown, AddressOf OnGridMouseDown
        AddHandler GroupCallGrid.CellMouseClick, AddressOf OnGridCellMouseClick
        AddHandler ButtonApply.Click, AddressOf OnBundleCallClick
        AddHandler MovablePanelFirst.MouseEnter, AddressOf OnFirstPanelMouseEnter
        AddHandler MovablePanelFirst.MouseLeave, AddressOf OnFirstPanelMouseLeave
        AddHandler MovablePanelSecond.MouseEnter, AddressOf OnSecondPanelMouseEnter
        AddHandler MovablePanelSecond.MouseLeave, AddressOf OnSecondPanelMouseLeave
        AddHandler MovablePanelThird.MouseEnter, AddressOf OnThirdPanelMouseEnter
        AddHandler MovablePanelThird.MouseLeave, AddressOf OnThirdPanelMouseLeave
        AddHandler MovablePanelFourth.MouseEnter, AddressOf OnFourthPanelMouseEnter
        AddHandler MovablePanelFourth.MouseLeave, AddressOf OnFourthPanelMouseLeave
        AddHandler GroupCallGrid.CellMouseClick, AddressOf OnCallGridCellClick
        AddHandler WaitingCallGrid.CellMouseClick, AddressOf OnAgencyGridCellClick
        AddHandler SaveButton.Click, AddressOf OnSaveSettingsClick
        AddHandler CloseButton.Click, AddressOf OnHideDetailPanel
        AddHandler SendMessageButton.Click, AddressOf OnSubmitClick
        AddHandler ResetButton.Click, AddressOf btn_삭제_Click
        AddHandler WaitingCallMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler WaitingCallMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler ResetMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler ResetMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler RemoveMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler RemoveMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler MoveUpMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler MoveUpMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler MoveDownMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler MoveDownMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler SelectAllMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler SelectAllMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler ClearMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler ClearMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler PrintMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler PrintMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler ImportMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler ImportMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler ExportMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler ExportMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler PasteMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler PasteMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler RefreshMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler RefreshMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler HelpMenuItem.Click, AddressOf HandleSubMenuClick
        AddHandler HelpMenuItem.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler MenuItem2.Click, AddressOf HandleSubMenuClick
        AddHandler MenuItem2.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        AddHandler Btn_UIStart_B2_콜묶음_설정_잡기.Click, AddressOf HandleSubMenuClick
        AddHandler Btn_UIStart_B2_콜묶음_설정_잡기.DropDownOpening, AddressOf SortMenuItem_DropDownOpening
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
