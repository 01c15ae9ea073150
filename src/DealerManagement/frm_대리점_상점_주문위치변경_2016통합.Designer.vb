Namespace ZENNENO
Partial Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_대리점_상점_주문위치변경_2016통합))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridMain = New System.Windows.Forms.DataGridView
        Me.DataGridDetail = New System.Windows.Forms.DataGridView
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.TextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusLabel2 = New System.Windows.Forms.Label
        Me.SaveButton = New System.Windows.Forms.Button
        Me.CodeMaskBox = New System.Windows.Forms.MaskedTextBox
        Me.ConfirmButton2 = New System.Windows.Forms.Button
        Me.CancelButton2 = New System.Windows.Forms.Button
        Me.FilterPanel = New System.Windows.Forms.Panel
        Me.ExportButton2 = New System.Windows.Forms.Button
        Me.PrintButton = New System.Windows.Forms.Button
        Me.ResetButton = New System.Windows.Forms.Button
        Me.RefreshButton2 = New System.Windows.Forms.Button
        Me.SearchButton = New System.Windows.Forms.Button
        Me.AddButton = New System.Windows.Forms.Button
        Me.EditButton = New System.Windows.Forms.Button
        Me.DeleteButton2 = New System.Windows.Forms.Button
        Me.MoveUpButton = New System.Windows.Forms.Button
        Me.MoveDownButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.He15Button = New System.Windows.Forms.Button
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.HelpButton = New System.Windows.Forms.Button
        Me.NextButton2 = New System.Windows.Forms.Button
        Me.PrevButton = New System.Windows.Forms.Button
        Me.CopyButton = New System.Windows.Forms.Button
        Me.PasteButton = New System.Windows.Forms.Button
        Me.SelectButton = New System.Windows.Forms.Button
        Me.UndoButton = New System.Windows.Forms.Button
        Me.GetButton01 = New System.Windows.Forms.Button
        Me.GetButton02 = New System.Windows.Forms.Button
        Me.GetButton03 = New System.Windows.Forms.Button
        Me.GetButton04 = New System.Windows.Forms.Button
        Me.GetButton05 = New System.Windows.Forms.Button
        Me.GetButton06 = New System.Windows.Forms.Button
        Me.Button07 = New System.Windows.Forms.Button
        Me.GetButton08 = New System.Windows.Forms.Button
        Me.GetButton09 = New System.Windows.Forms.Button
        Me.GetButton10 = New System.Windows.Forms.Button
        Me.GetButton11 = New System.Windows.Forms.Button
        Me.GetButton12 = New System.Windows.Forms.Button
        Me.GetButton13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.GetButton15 = New System.Windows.Forms.Button
        Me.GetButton16 = New System.Windows.Forms.Button
        Me.GetButton17 = New System.Windows.Forms.Button
        Me.GetButton18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.GetButton20 = New System.Windows.Forms.Button
        Me.GetButton21 = New System.Windows.Forms.Button
        Me.GetButton22 = New System.Windows.Forms.Button
        Me.GetButton23 = New System.Windows.Forms.Button
        Me.GetButton24 = New System.Windows.Forms.Button
        Me.GetButton25 = New System.Windows.Forms.Button
        Me.GetButton26 = New System.Windows.Forms.Button
        Me.GetButton27 = New System.Windows.Forms.Button
        Me.GetCheckBox01 = New System.Windows.Forms.CheckBox
        Me.GetCheckBox02 = New System.Windows.Forms.CheckBox
        Me.GetSearchButton = New System.Windows.Forms.Button
        Me.GetCancelButton2 = New System.Windows.Forms.Button
        Me.GetHeaderPanel = New System.Windows.Forms.Panel
        Me.GetThirdOptionRadio = New System.Windows.Forms.RadioButton
        Me.GetSecondOptionRadio = New System.Windows.Forms.RadioButton
        Me.GetFirstOptionRadio = New System.Windows.Forms.RadioButton
        Me.GetAmountInput = New NumberInputControl.NumberInput
        Me.GetNoteLabel = New System.Windows.Forms.Label
        Me.GetHeaderLabel = New System.Windows.Forms.Label
        Me.GetMemoLabel = New System.Windows.Forms.Label
        Me.GetStatusLabel = New System.Windows.Forms.Label
        Me.GetTitleLabel = New System.Windows.Forms.Label
        Me.GetAddressLabel = New System.Windows.Forms.Label
        Me.GetPostalCodeLabel = New System.Windows.Forms.Label
        Me.ZipLabel = New System.Windows.Forms.Label
        Me.GetPhoneLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.GetStoreLabel = New System.Windows.Forms.Label
        Me.GetDateLabel = New System.Windows.Forms.Label
        Me.GetOrderGrid = New System.Windows.Forms.DataGridView
        Me.GetLocationGrid2 = New System.Windows.Forms.DataGridView
        Me.DealerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetStoreNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetOrderNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetQuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetAddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetRemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetDetailGrid = New System.Windows.Forms.DataGridView
        Me.GetFilterPanel = New System.Windows.Forms.Panel
        Me.GetToolbarPanel = New System.Windows.Forms.Panel
        Me.GetPreviewBrowser = New System.Windows.Forms.WebBrowser
        Me.GetSourceGrid = New System.Windows.Forms.DataGridView
        Me.GetTargetGrid = New System.Windows.Forms.DataGridView
        Me.GetStorePanel = New System.Windows.Forms.Panel
        Me.GetDealerPanel = New System.Windows.Forms.Panel
        Me.GetDealerRadio = New System.Windows.Forms.RadioButton
        Me.GetStoreRadio = New System.Windows.Forms.RadioButton
        Me.GetOrderRadio = New System.Windows.Forms.RadioButton
        Me.GetMonthRadio = New System.Windows.Forms.RadioButton
        Me.GetReportBrowser = New System.Windows.Forms.WebBrowser
        Me.GetYearRadio = New System.Windows.Forms.RadioButton
        Me.GetQuarterRadio = New System.Windows.Forms.RadioButton
        Me.GetWeekRadio = New System.Windows.Forms.RadioButton
        Me.GetDayRadio = New System.Windows.Forms.RadioButton
        Me.GetSummaryPanel = New System.Windows.Forms.Panel
        Me.GetApplyButton = New System.Windows.Forms.Button
        Me.GetCloseButton = New System.Windows.Forms.Button
        Me.ConfirmButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.CloseButton2 = New System.Windows.Forms.Button
        Me.Digit6Button = New System.Windows.Forms.Button
        Me.ResetButton2 = New System.Windows.Forms.Button
        Me.PrintButton2 = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.AddButton2 = New System.Windows.Forms.Button
        Me.EditButton2 = New System.Windows.Forms.Button
        Me.NextButton = New System.Windows.Forms.Button
        Me.PreviousButton = New System.Windows.Forms.Button
        Me.ExportButton = New System.Windows.Forms.Button
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.HeaderPanel = New System.Windows.Forms.Panel
        Me.AddressSearchLabel = New System.Windows.Forms.Label
        Me.LocationInput = New InputTel
        Me.SaveButton2 = New System.Windows.Forms.Button
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox
        Me.StoreNameLabel = New System.Windows.Forms.Label
        Me.AddressLabel = New System.Windows.Forms.Label
        Me.StoreCodeTextBox = New System.Windows.Forms.TextBox
        Me.CodeLabel = New System.Windows.Forms.Label
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.FooterPanel = New System.Windows.Forms.Panel
        Me.DefaultCheckBox = New System.Windows.Forms.CheckBox
        Me.ShowAllCheckBox = New System.Windows.Forms.CheckBox
        Me.SearchTextBox = New System.Windows.Forms.TextBox
        Me.DateLabel = New System.Windows.Forms.Label
        Me.BackButton = New System.Windows.Forms.Button
        Me.TelNumGrid = New System.Windows.Forms.DataGridView
        Me.TelNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelIndexColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tel10Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AllTabControl = New System.Windows.Forms.TabControl
        Me.ModelTabPage = New System.Windows.Forms.TabPage
        Me.HearInButton = New System.Windows.Forms.Button
        Me.GetCancelButton = New System.Windows.Forms.Button
        Me.RefillPanel = New System.Windows.Forms.Panel
        Me.GetNextButton = New System.Windows.Forms.Button
        Me.GetCloseButton2 = New System.Windows.Forms.Button
        Me.ModelLabelTextBox = New System.Windows.Forms.TextBox
        Me.CoopBrowser = New System.Windows.Forms.WebBrowser
        Me.ModelHintTextBox = New TextBoxHint
        Me.ChbpComboBox = New System.Windows.Forms.ComboBox
        Me.HearButton = New System.Windows.Forms.Button
        Me.StateLabel = New System.Windows.Forms.Label
        Me.QtyPanel = New System.Windows.Forms.Panel
        Me.Qty0Button = New System.Windows.Forms.Button
        Me.Qty1Button = New System.Windows.Forms.Button
        Me.Qty2Button = New System.Windows.Forms.Button
        Me.Qty5Button = New System.Windows.Forms.Button
        Me.Qty3Button = New System.Windows.Forms.Button
        Me.Qty6Button = New System.Windows.Forms.Button
        Me.Qty4Button = New System.Windows.Forms.Button
        Me.Qty7Button = New System.Windows.Forms.Button
        Me.Qty8Button = New System.Windows.Forms.Button
        Me.Qty9Button = New System.Windows.Forms.Button
        Me.QtyResetButton = New System.Windows.Forms.Button
        Me.ResortButton = New System.Windows.Forms.Button
        Me.PlusWonButton = New System.Windows.Forms.Button
        Me.GetLocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetMainTabs = New System.Windows.Forms.TabControl
        Me.GetOrderTab = New System.Windows.Forms.TabPage
        Me.GetOrderGrid2 = New System.Windows.Forms.DataGridView
        Me.GetLocationGrid = New System.Windows.Forms.DataGridView
        Me.GetPayLabel = New System.Windows.Forms.Label
        CType(Me.DataGridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterPanel.SuspendLayout()
        Me.GetHeaderPanel.SuspendLayout()
        CType(Me.GetOrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLocationGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetFilterPanel.SuspendLayout()
        Me.GetToolbarPanel.SuspendLayout()
        CType(Me.GetSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTargetGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetStorePanel.SuspendLayout()
        Me.GetDealerPanel.SuspendLayout()
        Me.GetSummaryPanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        CType(Me.TelNumGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AllTabControl.SuspendLayout()
        Me.ModelTabPage.SuspendLayout()
        Me.RefillPanel.SuspendLayout()
        Me.QtyPanel.SuspendLayout()
        Me.GetMainTabs.SuspendLayout()
        Me.GetOrderTab.SuspendLayout()
        CType(Me.GetOrderGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLocationGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridMain
        '
        Me.DataGridMain.AllowUserToAddRows = False
        Me.DataGridMain.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridMain.Location = New System.Drawing.Point(417, 435)
        Me.DataGridMain.Name = "주결제결과"
        Me.DataGridMain.RowTemplate.Height = 23
        Me.DataGridMain.Size = New System.Drawing.Size(266, 109)
        Me.DataGridMain.TabIndex = 212
        Me.DataGridMain.Visible = False
        '
        'DataGridDetail
        '
        Me.DataGridDetail.AllowUserToAddRows = False
        Me.DataGridDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridDetail.Location = New System.Drawing.Point(406, 590)
        Me.DataGridDetail.Name = "최근사용상품"
        Me.DataGridDetail.RowTemplate.Height = 23
        Me.DataGridDetail.Size = New System.Drawing.Size(179, 40)
        Me.DataGridDetail.TabIndex = 211
        Me.DataGridDetail.Visible = False
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("tnetK7IUMsJ.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "DaisyUI_SOLVEFEN.jpg")
        Me.IconList.Images.SetKeyName(1, "EnPT_Omni_SOLVEFEN.jpg")
        '
        'TextColumn
        '
        Me.TextColumn.HeaderText = "인덱스"
        Me.TextColumn.Name = "index"
        Me.TextColumn.ReadOnly = True
        Me.TextColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TextColumn.Visible = False
        Me.TextColumn.Width = 5
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.Location = New System.Drawing.Point(240, -16)
        Me.StatusLabel2.Name = "lb_tel"
        Me.StatusLabel2.Size = New System.Drawing.Size(25, 12)
        Me.StatusLabel2.TabIndex = 186
        Me.StatusLabel2.Text = "전화"
        Me.StatusLabel2.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(740, 3)
        Me.SaveButton.Name = "btn_csn"
        Me.SaveButton.Size = New System.Drawing.Size(39, 36)
        Me.SaveButton.TabIndex = 188
        Me.SaveButton.Text = "ken"
        Me.SaveButton.UseVisualStyleBackColor = True
        Me.SaveButton.Visible = False
        '
        'CodeMaskBox
        '
        Me.CodeMaskBox.Location = New System.Drawing.Point(400, 563)
        Me.CodeMaskBox.Mask = "0000"
        Me.CodeMaskBox.Name = "S_tel5"
        Me.CodeMaskBox.Size = New System.Drawing.Size(73, MaskAll)
        Me.CodeMaskBox.TabIndex = 79
        Me.CodeMaskBox.Visible = False
        '
        'ConfirmButton2
        '
        Me.ConfirmButton2.Location = New System.Drawing.Point(824, 5)
        Me.ConfirmButton2.Name = "btn_suc2"
        Me.ConfirmButton2.Size = New System.Drawing.Size(27, FlagBit32)
        Me.ConfirmButton2.TabIndex = 190
        Me.ConfirmButton2.Text = "수"
        Me.ConfirmButton2.UseVisualStyleBackColor = True
        Me.ConfirmButton2.Visible = False
        '
        'CancelButton2
        '
        Me.CancelButton2.Location = New System.Drawing.Point(796, 5)
        Me.CancelButton2.Name = "btn_suc"
        Me.CancelButton2.Size = New System.Drawing.Size(27, FlagBit32)
        Me.CancelButton2.TabIndex = 190
        Me.CancelButton2.Text = "찾기"
        Me.CancelButton2.UseVisualStyleBackColor = True
        Me.CancelButton2.Visible = False
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.FilterPanel.Controls.Add(Me.ExportButton2)
        Me.FilterPanel.Controls.Add(Me.PrintButton)
        Me.FilterPanel.Controls.Add(Me.ResetButton)
        Me.FilterPanel.Controls.Add(Me.RefreshButton2)
        Me.FilterPanel.Controls.Add(Me.SearchButton)
        Me.FilterPanel.Controls.Add(Me.AddButton)
        Me.FilterPanel.Controls.Add(Me.EditButton)
        Me.FilterPanel.Controls.Add(Me.DeleteButton2)
        Me.FilterPanel.Controls.Add(Me.MoveUpButton)
        Me.FilterPanel.Controls.Add(Me.MoveDownButton)
        Me.FilterPanel.Controls.Add(Me.CloseButton)
        Me.FilterPanel.Controls.Add(Me.He15Button)
        Me.FilterPanel.Controls.Add(Me.BrowseButton)
        Me.FilterPanel.Controls.Add(Me.OkButton)
        Me.FilterPanel.Controls.Add(Me.HelpButton)
        Me.FilterPanel.Controls.Add(Me.NextButton2)
        Me.FilterPanel.Controls.Add(Me.PrevButton)
        Me.FilterPanel.Controls.Add(Me.CopyButton)
        Me.FilterPanel.Controls.Add(Me.PasteButton)
        Me.FilterPanel.Controls.Add(Me.SelectButton)
        Me.FilterPanel.Controls.Add(Me.UndoButton)
        Me.FilterPanel.Controls.Add(Me.GetButton01)
        Me.FilterPanel.Controls.Add(Me.GetButton02)
        Me.FilterPanel.Controls.Add(Me.GetButton03)
        Me.FilterPanel.Controls.Add(Me.GetButton04)
        Me.FilterPanel.Controls.Add(Me.GetButton05)
        Me.FilterPanel.Controls.Add(Me.GetButton06)
        Me.FilterPanel.Controls.Add(Me.Button07)
        Me.FilterPanel.Controls.Add(Me.GetButton08)
        Me.FilterPanel.Controls.Add(Me.GetButton09)
        Me.FilterPanel.Controls.Add(Me.GetButton10)
        Me.FilterPanel.Controls.Add(Me.GetButton11)
        Me.FilterPanel.Controls.Add(Me.GetButton12)
        Me.FilterPanel.Controls.Add(Me.GetButton13)
        Me.FilterPanel.Controls.Add(Me.Button14)
        Me.FilterPanel.Controls.Add(Me.GetButton15)
        Me.FilterPanel.Controls.Add(Me.GetButton16)
        Me.FilterPanel.Controls.Add(Me.GetButton17)
        Me.FilterPanel.Controls.Add(Me.GetButton18)
        Me.FilterPanel.Controls.Add(Me.Button19)
        Me.FilterPanel.Controls.Add(Me.GetButton20)
        Me.FilterPanel.Controls.Add(Me.GetButton21)
        Me.FilterPanel.Controls.Add(Me.GetButton22)
        Me.FilterPanel.Controls.Add(Me.GetButton23)
        Me.FilterPanel.Controls.Add(Me.GetButton24)
        Me.FilterPanel.Controls.Add(Me.GetButton25)
        Me.FilterPanel.Controls.Add(Me.GetButton26)
        Me.FilterPanel.Controls.Add(Me.GetButton27)
        Me.FilterPanel.Controls.Add(Me.GetCheckBox01)
        Me.FilterPanel.Controls.Add(Me.GetCheckBox02)
        Me.FilterPanel.Controls.Add(Me.GetSearchButton)
        Me.FilterPanel.Location = New System.Drawing.Point(400, 70)
        Me.FilterPanel.Name = "panelGroupNum"
        Me.FilterPanel.Size = New System.Drawing.Size(366, 304)
        Me.FilterPanel.TabIndex = 171
        Me.FilterPanel.Visible = False
        '
        'ExportButton2
        '
        Me.ExportButton2.Location = New System.Drawing.Point(5, FlagBit32)
        Me.ExportButton2.Name = "btn_help"
        Me.ExportButton2.Size = New System.Drawing.Size(354, 35)
        Me.ExportButton2.TabIndex = 1
        Me.ExportButton2.Text = "주문상세조회/변경      {Ctrl + R} 새로고침"
        Me.ExportButton2.UseVisualStyleBackColor = True
        '
        'PrintButton
        '
        Me.PrintButton.Location = New System.Drawing.Point(159, FlagBit32)
        Me.PrintButton.Name = "btn_import"
        Me.PrintButton.Size = New System.Drawing.Size(200, 35)
        Me.PrintButton.TabIndex = 175
        Me.PrintButton.Text = "상품정보  일괄적용"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResetButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ResetButton.Location = New System.Drawing.Point(5, 67)
        Me.ResetButton.Name = "btn_reload"
        Me.ResetButton.Size = New System.Drawing.Size(51, 33)
        Me.ResetButton.TabIndex = 0
        Me.ResetButton.Text = "A"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'RefreshButton2
        '
        Me.RefreshButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshButton2.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.RefreshButton2.Location = New System.Drawing.Point(55, 67)
        Me.RefreshButton2.Name = "btn_displayLck"
        Me.RefreshButton2.Size = New System.Drawing.Size(101, 33)
        Me.RefreshButton2.TabIndex = 0
        Me.RefreshButton2.Text = "전화번호"
        Me.RefreshButton2.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SearchButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchButton.Location = New System.Drawing.Point(5, 99)
        Me.SearchButton.Name = "btn_he6"
        Me.SearchButton.Size = New System.Drawing.Size(51, 33)
        Me.SearchButton.TabIndex = 0
        Me.SearchButton.Text = "B"
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AddButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.AddButton.Location = New System.Drawing.Point(55, 99)
        Me.AddButton.Name = "btn_he7"
        Me.AddButton.Size = New System.Drawing.Size(51, 33)
        Me.AddButton.TabIndex = 0
        Me.AddButton.Text = "C"
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EditButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.EditButton.Location = New System.Drawing.Point(105, 99)
        Me.EditButton.Name = "btn_he8"
        Me.EditButton.Size = New System.Drawing.Size(51, 33)
        Me.EditButton.TabIndex = 0
        Me.EditButton.Text = "D"
        Me.EditButton.UseVisualStyleBackColor = False
        '
        'DeleteButton2
        '
        Me.DeleteButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DeleteButton2.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.DeleteButton2.Location = New System.Drawing.Point(5, 131)
        Me.DeleteButton2.Name = "btn_he10"
        Me.DeleteButton2.Size = New System.Drawing.Size(51, 33)
        Me.DeleteButton2.TabIndex = 0
        Me.DeleteButton2.Text = "E"
        Me.DeleteButton2.UseVisualStyleBackColor = False
        '
        'MoveUpButton
        '
        Me.MoveUpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MoveUpButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.MoveUpButton.Location = New System.Drawing.Point(55, 131)
        Me.MoveUpButton.Name = "btn_he11"
        Me.MoveUpButton.Size = New System.Drawing.Size(51, 33)
        Me.MoveUpButton.TabIndex = 0
        Me.MoveUpButton.Text = "F"
        Me.MoveUpButton.UseVisualStyleBackColor = False
        '
        'MoveDownButton
        '
        Me.MoveDownButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MoveDownButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.MoveDownButton.Location = New System.Drawing.Point(105, 131)
        Me.MoveDownButton.Name = "btn_he12"
        Me.MoveDownButton.Size = New System.Drawing.Size(51, 33)
        Me.MoveDownButton.TabIndex = 0
        Me.MoveDownButton.Text = "G"
        Me.MoveDownButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CloseButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CloseButton.Location = New System.Drawing.Point(5, 163)
        Me.CloseButton.Name = "btn_he14"
        Me.CloseButton.Size = New System.Drawing.Size(51, 33)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = "H"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'He15Button
        '
        Me.He15Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.He15Button.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.He15Button.Location = New System.Drawing.Point(55, 163)
        Me.He15Button.Name = "btn_he15"
        Me.He15Button.Size = New System.Drawing.Size(51, 33)
        Me.He15Button.TabIndex = 0
        Me.He15Button.Text = "I"
        Me.He15Button.UseVisualStyleBackColor = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BrowseButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.BrowseButton.Location = New System.Drawing.Point(105, 163)
        Me.BrowseButton.Name = "btn_he16"
        Me.BrowseButton.Size = New System.Drawing.Size(51, 33)
        Me.BrowseButton.TabIndex = 0
        Me.BrowseButton.Text = "J"
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OkButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.OkButton.Location = New System.Drawing.Point(5, 195)
        Me.OkButton.Name = "btn_he18"
        Me.OkButton.Size = New System.Drawing.Size(51, 33)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "K"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.HelpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HelpButton.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HelpButton.Location = New System.Drawing.Point(55, 195)
        Me.HelpButton.Name = "btn_he19"
        Me.HelpButton.Size = New System.Drawing.Size(51, 33)
        Me.HelpButton.TabIndex = 0
        Me.HelpButton.Text = "판15"
        Me.HelpButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'NextButton2
        '
        Me.NextButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NextButton2.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold)
        Me.NextButton2.Location = New System.Drawing.Point(105, 195)
        Me.NextButton2.Name = "btn_he20"
        Me.NextButton2.Size = New System.Drawing.Size(51, 33)
        Me.NextButton2.TabIndex = 0
        Me.NextButton2.Text = "15LG"
        Me.NextButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NextButton2.UseVisualStyleBackColor = False
        '
        'PrevButton
        '
        Me.PrevButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrevButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PrevButton.Location = New System.Drawing.Point(5, 227)
        Me.PrevButton.Name = "btn_he5"
        Me.PrevButton.Size = New System.Drawing.Size(51, 33)
        Me.PrevButton.TabIndex = 0
        Me.PrevButton.Text = "지1"
        Me.PrevButton.UseVisualStyleBackColor = False
        '
        'CopyButton
        '
        Me.CopyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CopyButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CopyButton.Location = New System.Drawing.Point(55, 227)
        Me.CopyButton.Name = "btn_he1"
        Me.CopyButton.Size = New System.Drawing.Size(51, 33)
        Me.CopyButton.TabIndex = 0
        Me.CopyButton.Text = "지2"
        Me.CopyButton.UseVisualStyleBackColor = False
        '
        'PasteButton
        '
        Me.PasteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PasteButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PasteButton.Location = New System.Drawing.Point(105, 227)
        Me.PasteButton.Name = "btn_he13"
        Me.PasteButton.Size = New System.Drawing.Size(51, 33)
        Me.PasteButton.TabIndex = 0
        Me.PasteButton.Text = "지3"
        Me.PasteButton.UseVisualStyleBackColor = False
        '
        'SelectButton
        '
        Me.SelectButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SelectButton.Location = New System.Drawing.Point(159, 67)
        Me.SelectButton.Name = "btn_cj1"
        Me.SelectButton.Size = New System.Drawing.Size(51, 33)
        Me.SelectButton.TabIndex = 0
        Me.SelectButton.Text = "CJ1"
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'UndoButton
        '
        Me.UndoButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.UndoButton.Location = New System.Drawing.Point(209, 67)
        Me.UndoButton.Name = "btn_cj2"
        Me.UndoButton.Size = New System.Drawing.Size(51, 33)
        Me.UndoButton.TabIndex = 0
        Me.UndoButton.Text = "CJ2"
        Me.UndoButton.UseVisualStyleBackColor = True
        '
        'GetButton01
        '
        Me.GetButton01.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton01.Location = New System.Drawing.Point(259, 67)
        Me.GetButton01.Name = "btn_cj3"
        Me.GetButton01.Size = New System.Drawing.Size(51, 33)
        Me.GetButton01.TabIndex = 0
        Me.GetButton01.Text = "CJ3"
        Me.GetButton01.UseVisualStyleBackColor = True
        '
        'GetButton02
        '
        Me.GetButton02.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton02.Location = New System.Drawing.Point(309, 67)
        Me.GetButton02.Name = "btn_cj4"
        Me.GetButton02.Size = New System.Drawing.Size(51, 33)
        Me.GetButton02.TabIndex = 0
        Me.GetButton02.Text = "CJ4"
        Me.GetButton02.UseVisualStyleBackColor = True
        '
        'GetButton03
        '
        Me.GetButton03.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton03.Location = New System.Drawing.Point(159, 99)
        Me.GetButton03.Name = "btn_cj5"
        Me.GetButton03.Size = New System.Drawing.Size(51, 33)
        Me.GetButton03.TabIndex = 0
        Me.GetButton03.Text = "CJ5"
        Me.GetButton03.UseVisualStyleBackColor = True
        '
        'GetButton04
        '
        Me.GetButton04.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton04.Location = New System.Drawing.Point(209, 99)
        Me.GetButton04.Name = "btn_cj6"
        Me.GetButton04.Size = New System.Drawing.Size(51, 33)
        Me.GetButton04.TabIndex = 0
        Me.GetButton04.Text = "CJ6"
        Me.GetButton04.UseVisualStyleBackColor = True
        '
        'GetButton05
        '
        Me.GetButton05.BackColor = System.Drawing.Color.Ivory
        Me.GetButton05.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton05.Location = New System.Drawing.Point(259, 99)
        Me.GetButton05.Name = "btn_cj7"
        Me.GetButton05.Size = New System.Drawing.Size(51, 33)
        Me.GetButton05.TabIndex = 0
        Me.GetButton05.Text = "(대표)"
        Me.GetButton05.UseVisualStyleBackColor = False
        '
        'GetButton06
        '
        Me.GetButton06.BackColor = System.Drawing.Color.Ivory
        Me.GetButton06.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton06.Location = New System.Drawing.Point(309, 99)
        Me.GetButton06.Name = "btn_cj8"
        Me.GetButton06.Size = New System.Drawing.Size(51, 33)
        Me.GetButton06.TabIndex = 0
        Me.GetButton06.Text = "(직영)"
        Me.GetButton06.UseVisualStyleBackColor = False
        '
        'Button07
        '
        Me.Button07.BackColor = System.Drawing.Color.Ivory
        Me.Button07.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button07.Location = New System.Drawing.Point(159, 131)
        Me.Button07.Name = "btn_he9"
        Me.Button07.Size = New System.Drawing.Size(51, 33)
        Me.Button07.TabIndex = 0
        Me.Button07.Text = "심1"
        Me.Button07.UseVisualStyleBackColor = False
        '
        'GetButton08
        '
        Me.GetButton08.BackColor = System.Drawing.Color.Ivory
        Me.GetButton08.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton08.Location = New System.Drawing.Point(209, 131)
        Me.GetButton08.Name = "btn_he21"
        Me.GetButton08.Size = New System.Drawing.Size(51, 33)
        Me.GetButton08.TabIndex = 0
        Me.GetButton08.Text = "심2"
        Me.GetButton08.UseVisualStyleBackColor = False
        '
        'GetButton09
        '
        Me.GetButton09.BackColor = System.Drawing.Color.Ivory
        Me.GetButton09.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton09.Location = New System.Drawing.Point(259, 131)
        Me.GetButton09.Name = "btn_he22"
        Me.GetButton09.Size = New System.Drawing.Size(51, 33)
        Me.GetButton09.TabIndex = 0
        Me.GetButton09.Text = "삼3"
        Me.GetButton09.UseVisualStyleBackColor = False
        '
        'GetButton10
        '
        Me.GetButton10.BackColor = System.Drawing.Color.Ivory
        Me.GetButton10.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton10.Location = New System.Drawing.Point(309, 131)
        Me.GetButton10.Name = "btn_he23"
        Me.GetButton10.Size = New System.Drawing.Size(51, 33)
        Me.GetButton10.TabIndex = 0
        Me.GetButton10.Text = "삼직"
        Me.GetButton10.UseVisualStyleBackColor = False
        '
        'GetButton11
        '
        Me.GetButton11.BackColor = System.Drawing.Color.Ivory
        Me.GetButton11.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton11.Location = New System.Drawing.Point(159, 163)
        Me.GetButton11.Name = "btn_lg1"
        Me.GetButton11.Size = New System.Drawing.Size(51, 33)
        Me.GetButton11.TabIndex = 0
        Me.GetButton11.Text = "LG1"
        Me.GetButton11.UseVisualStyleBackColor = False
        '
        'GetButton12
        '
        Me.GetButton12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButton12.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton12.Location = New System.Drawing.Point(209, 163)
        Me.GetButton12.Name = "btn_he24"
        Me.GetButton12.Size = New System.Drawing.Size(51, 33)
        Me.GetButton12.TabIndex = 0
        Me.GetButton12.Text = "폐가전 동부 14"
        Me.GetButton12.UseVisualStyleBackColor = False
        '
        'GetButton13
        '
        Me.GetButton13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButton13.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton13.Location = New System.Drawing.Point(259, 163)
        Me.GetButton13.Name = "btn_he25"
        Me.GetButton13.Size = New System.Drawing.Size(51, 33)
        Me.GetButton13.TabIndex = 0
        Me.GetButton13.Text = "폐가전 15제한"
        Me.GetButton13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button14.Location = New System.Drawing.Point(309, 163)
        Me.Button14.Name = "btn_7Circulator"
        Me.Button14.Size = New System.Drawing.Size(51, 33)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "03제한"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'GetButton15
        '
        Me.GetButton15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetButton15.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton15.Location = New System.Drawing.Point(159, 195)
        Me.GetButton15.Name = "btn_he17"
        Me.GetButton15.Size = New System.Drawing.Size(51, 33)
        Me.GetButton15.TabIndex = 0
        Me.GetButton15.Text = "하나 유칩"
        Me.GetButton15.UseVisualStyleBackColor = False
        '
        'GetButton16
        '
        Me.GetButton16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetButton16.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton16.Location = New System.Drawing.Point(209, 195)
        Me.GetButton16.Name = "btn_lg3"
        Me.GetButton16.Size = New System.Drawing.Size(51, 33)
        Me.GetButton16.TabIndex = 0
        Me.GetButton16.Text = "노트유칩 액정제한"
        Me.GetButton16.UseVisualStyleBackColor = False
        '
        'GetButton17
        '
        Me.GetButton17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetButton17.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton17.Location = New System.Drawing.Point(259, 195)
        Me.GetButton17.Name = "btn_he26"
        Me.GetButton17.Size = New System.Drawing.Size(51, 33)
        Me.GetButton17.TabIndex = 0
        Me.GetButton17.Text = "웹마트 메가존"
        Me.GetButton17.UseVisualStyleBackColor = False
        '
        'GetButton18
        '
        Me.GetButton18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetButton18.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton18.Location = New System.Drawing.Point(309, 195)
        Me.GetButton18.Name = "btn_7reserve"
        Me.GetButton18.Size = New System.Drawing.Size(51, 33)
        Me.GetButton18.TabIndex = 0
        Me.GetButton18.Text = "03예외정상"
        Me.GetButton18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button19.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button19.Location = New System.Drawing.Point(159, 227)
        Me.Button19.Name = "btn_he1"
        Me.Button19.Size = New System.Drawing.Size(51, 33)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "판매가격제한"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'GetButton20
        '
        Me.GetButton20.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetButton20.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton20.Location = New System.Drawing.Point(309, 259)
        Me.GetButton20.Name = "btn_he3"
        Me.GetButton20.Size = New System.Drawing.Size(51, 33)
        Me.GetButton20.TabIndex = 0
        Me.GetButton20.Text = "추가정책비"
        Me.GetButton20.UseVisualStyleBackColor = False
        '
        'GetButton21
        '
        Me.GetButton21.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetButton21.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton21.Location = New System.Drawing.Point(309, 227)
        Me.GetButton21.Name = "btn_he4"
        Me.GetButton21.Size = New System.Drawing.Size(51, 33)
        Me.GetButton21.TabIndex = 0
        Me.GetButton21.Text = "선불폰제한"
        Me.GetButton21.UseVisualStyleBackColor = False
        '
        'GetButton22
        '
        Me.GetButton22.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetButton22.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton22.Location = New System.Drawing.Point(259, 259)
        Me.GetButton22.Name = "btn_he5"
        Me.GetButton22.Size = New System.Drawing.Size(51, 33)
        Me.GetButton22.TabIndex = 0
        Me.GetButton22.Text = "주문직후 변경"
        Me.GetButton22.UseVisualStyleBackColor = False
        '
        'GetButton23
        '
        Me.GetButton23.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetButton23.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton23.Location = New System.Drawing.Point(209, 227)
        Me.GetButton23.Name = "btn_he2"
        Me.GetButton23.Size = New System.Drawing.Size(51, 33)
        Me.GetButton23.TabIndex = 0
        Me.GetButton23.Text = "띠폰제한"
        Me.GetButton23.UseVisualStyleBackColor = False
        '
        'GetButton24
        '
        Me.GetButton24.BackColor = System.Drawing.Color.White
        Me.GetButton24.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton24.Location = New System.Drawing.Point(5, 259)
        Me.GetButton24.Name = "btn_he4"
        Me.GetButton24.Size = New System.Drawing.Size(101, 33)
        Me.GetButton24.TabIndex = 0
        Me.GetButton24.Text = "고객수령정보"
        Me.GetButton24.UseVisualStyleBackColor = False
        '
        'GetButton25
        '
        Me.GetButton25.BackColor = System.Drawing.Color.Ivory
        Me.GetButton25.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton25.Location = New System.Drawing.Point(105, 259)
        Me.GetButton25.Name = "btn_he12"
        Me.GetButton25.Size = New System.Drawing.Size(51, 33)
        Me.GetButton25.TabIndex = 0
        Me.GetButton25.Text = "LG2"
        Me.GetButton25.UseVisualStyleBackColor = False
        '
        'GetButton26
        '
        Me.GetButton26.BackColor = System.Drawing.Color.Ivory
        Me.GetButton26.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton26.Location = New System.Drawing.Point(159, 259)
        Me.GetButton26.Name = "btn_he13"
        Me.GetButton26.Size = New System.Drawing.Size(51, 33)
        Me.GetButton26.TabIndex = 0
        Me.GetButton26.Text = "LG직영"
        Me.GetButton26.UseVisualStyleBackColor = False
        '
        'GetButton27
        '
        Me.GetButton27.BackColor = System.Drawing.Color.Ivory
        Me.GetButton27.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetButton27.Location = New System.Drawing.Point(209, 259)
        Me.GetButton27.Name = "btn_he14"
        Me.GetButton27.Size = New System.Drawing.Size(51, 33)
        Me.GetButton27.TabIndex = 0
        Me.GetButton27.Text = "추가약정"
        Me.GetButton27.UseVisualStyleBackColor = False
        '
        'GetCheckBox01
        '
        Me.GetCheckBox01.AutoSize = True
        Me.GetCheckBox01.Location = New System.Drawing.Point(237, 9)
        Me.GetCheckBox01.Name = "ck_n1"
        Me.GetCheckBox01.Size = New System.Drawing.Size(72, 16)
        Me.GetCheckBox01.TabIndex = 174
        Me.GetCheckBox01.Text = "추천상품"
        Me.GetCheckBox01.UseVisualStyleBackColor = True
        '
        'GetCheckBox02
        '
        Me.GetCheckBox02.AutoSize = True
        Me.GetCheckBox02.Location = New System.Drawing.Point(159, 9)
        Me.GetCheckBox02.Name = "ck_v1"
        Me.GetCheckBox02.Size = New System.Drawing.Size(60, 16)
        Me.GetCheckBox02.TabIndex = 173
        Me.GetCheckBox02.Text = "외부0N"
        Me.GetCheckBox02.UseVisualStyleBackColor = True
        '
        'GetSearchButton
        '
        Me.GetSearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetSearchButton.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSearchButton.Location = New System.Drawing.Point(259, 227)
        Me.GetSearchButton.Name = "btn_nhnHand"
        Me.GetSearchButton.Size = New System.Drawing.Size(51, 33)
        Me.GetSearchButton.TabIndex = 0
        Me.GetSearchButton.Text = "수기판매"
        Me.GetSearchButton.UseVisualStyleBackColor = False
        '
        'GetCancelButton2
        '
        Me.GetCancelButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCancelButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GetCancelButton2.Location = New System.Drawing.Point(-68, 24)
        Me.GetCancelButton2.Name = "button1"
        Me.GetCancelButton2.Size = New System.Drawing.Size(70, 24)
        Me.GetCancelButton2.TabIndex = 103
        Me.GetCancelButton2.Text = "숨기기"
        Me.GetCancelButton2.UseVisualStyleBackColor = False
        Me.GetCancelButton2.Visible = False
        '
        'GetHeaderPanel
        '
        Me.GetHeaderPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetHeaderPanel.Controls.Add(Me.GetThirdOptionRadio)
        Me.GetHeaderPanel.Controls.Add(Me.GetSecondOptionRadio)
        Me.GetHeaderPanel.Controls.Add(Me.GetFirstOptionRadio)
        Me.GetHeaderPanel.Controls.Add(Me.GetAmountInput)
        Me.GetHeaderPanel.Controls.Add(Me.GetNoteLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetHeaderLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetMemoLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetStatusLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetTitleLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetAddressLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetPostalCodeLabel)
        Me.GetHeaderPanel.Controls.Add(Me.ZipLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetPhoneLabel)
        Me.GetHeaderPanel.Controls.Add(Me.NameLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetStoreLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetDateLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetOrderGrid)
        Me.GetHeaderPanel.Controls.Add(Me.GetLocationGrid2)
        Me.GetHeaderPanel.Controls.Add(Me.GetDetailGrid)
        Me.GetHeaderPanel.Controls.Add(Me.GetFilterPanel)
        Me.GetHeaderPanel.Controls.Add(Me.GetCancelButton2)
        Me.GetHeaderPanel.Controls.Add(Me.FilterPanel)
        Me.GetHeaderPanel.Controls.Add(Me.GetSourceGrid)
        Me.GetHeaderPanel.Controls.Add(Me.GetTargetGrid)
        Me.GetHeaderPanel.Controls.Add(Me.GetStorePanel)
        Me.GetHeaderPanel.Controls.Add(Me.AllTabControl)
        Me.GetHeaderPanel.Controls.Add(Me.StateLabel)
        Me.GetHeaderPanel.Controls.Add(Me.QtyPanel)
        Me.GetHeaderPanel.Controls.Add(Me.CancelButton2)
        Me.GetHeaderPanel.Controls.Add(Me.ConfirmButton2)
        Me.GetHeaderPanel.Controls.Add(Me.CodeMaskBox)
        Me.GetHeaderPanel.Controls.Add(Me.SaveButton)
        Me.GetHeaderPanel.Controls.Add(Me.StatusLabel2)
        Me.GetHeaderPanel.Location = New System.Drawing.Point(4, 7)
        Me.GetHeaderPanel.Name = "panel2"
        Me.GetHeaderPanel.Size = New System.Drawing.Size(388, 706)
        Me.GetHeaderPanel.TabIndex = 216
        '
        'GetThirdOptionRadio
        '
        Me.GetThirdOptionRadio.AutoSize = True
        Me.GetThirdOptionRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetThirdOptionRadio.ForeColor = System.Drawing.Color.MediumBlue
        Me.GetThirdOptionRadio.Location = New System.Drawing.Point(236, 123)
        Me.GetThirdOptionRadio.Name = "rd_delin4"
        Me.GetThirdOptionRadio.Size = New System.Drawing.Size(107, 24)
        Me.GetThirdOptionRadio.TabIndex = 217
        Me.GetThirdOptionRadio.TabStop = True
        Me.GetThirdOptionRadio.Text = "매장정보"
        Me.GetThirdOptionRadio.UseVisualStyleBackColor = True
        '
        'GetSecondOptionRadio
        '
        Me.GetSecondOptionRadio.AutoSize = True
        Me.GetSecondOptionRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetSecondOptionRadio.ForeColor = System.Drawing.Color.MediumBlue
        Me.GetSecondOptionRadio.Location = New System.Drawing.Point(134, 123)
        Me.GetSecondOptionRadio.Name = "rd_delin3"
        Me.GetSecondOptionRadio.Size = New System.Drawing.Size(92, 24)
        Me.GetSecondOptionRadio.TabIndex = 217
        Me.GetSecondOptionRadio.TabStop = True
        Me.GetSecondOptionRadio.Text = "직영점"
        Me.GetSecondOptionRadio.UseVisualStyleBackColor = True
        '
        'GetFirstOptionRadio
        '
        Me.GetFirstOptionRadio.AutoSize = True
        Me.GetFirstOptionRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetFirstOptionRadio.ForeColor = System.Drawing.Color.MediumBlue
        Me.GetFirstOptionRadio.Location = New System.Drawing.Point(23, 123)
        Me.GetFirstOptionRadio.Name = "rd_delin2"
        Me.GetFirstOptionRadio.Size = New System.Drawing.Size(92, 24)
        Me.GetFirstOptionRadio.TabIndex = 217
        Me.GetFirstOptionRadio.TabStop = True
        Me.GetFirstOptionRadio.Text = "총판점"
        Me.GetFirstOptionRadio.UseVisualStyleBackColor = True
        '
        'GetAmountInput
        '
        Me.GetAmountInput.AcceptsReturn = True
        Me.GetAmountInput.AcceptsTab = True
        Me.GetAmountInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GetAmountInput.Location = New System.Drawing.Point(200, 100)
        Me.GetAmountInput.MaxLength = 12
        Me.GetAmountInput.Name = "margin_rate"
        Me.GetAmountInput.Size = New System.Drawing.Size(172, 14)
        Me.GetAmountInput.TabIndex = 216
        Me.GetAmountInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GetAmountInput.TextNoComma = ""
        Me.GetAmountInput.Use1000Comma = True
        Me.GetAmountInput.UseEnterKey = False
        Me.GetAmountInput.UseFloatBelowZeroSize = 2
        Me.GetAmountInput.UseFloatInput = False
        Me.GetAmountInput.UseMinusInput = True
        '
        'GetNoteLabel
        '
        Me.GetNoteLabel.BackColor = System.Drawing.Color.White
        Me.GetNoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetNoteLabel.Location = New System.Drawing.Point(194, 96)
        Me.GetNoteLabel.Name = "vat_tax"
        Me.GetNoteLabel.Size = New System.Drawing.Size(185, 23)
        Me.GetNoteLabel.TabIndex = 213
        Me.GetNoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetHeaderLabel
        '
        Me.GetHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetHeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetHeaderLabel.Location = New System.Drawing.Point(3, 96)
        Me.GetHeaderLabel.Name = "label28"
        Me.GetHeaderLabel.Size = New System.Drawing.Size(191, 23)
        Me.GetHeaderLabel.TabIndex = 213
        Me.GetHeaderLabel.Text = "부가세%"
        Me.GetHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetMemoLabel
        '
        Me.GetMemoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetMemoLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetMemoLabel.Location = New System.Drawing.Point(3, 68)
        Me.GetMemoLabel.Name = "label20"
        Me.GetMemoLabel.Size = New System.Drawing.Size(78, 23)
        Me.GetMemoLabel.TabIndex = 213
        Me.GetMemoLabel.Text = "주문번호"
        Me.GetMemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GetStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel.Location = New System.Drawing.Point(80, 68)
        Me.GetStatusLabel.Name = "label22"
        Me.GetStatusLabel.Size = New System.Drawing.Size(114, 23)
        Me.GetStatusLabel.TabIndex = 212
        Me.GetStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetTitleLabel
        '
        Me.GetTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTitleLabel.Location = New System.Drawing.Point(193, 68)
        Me.GetTitleLabel.Name = "label24"
        Me.GetTitleLabel.Size = New System.Drawing.Size(78, 23)
        Me.GetTitleLabel.TabIndex = 213
        Me.GetTitleLabel.Text = "매출일"
        Me.GetTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetAddressLabel
        '
        Me.GetAddressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GetAddressLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetAddressLabel.Location = New System.Drawing.Point(270, 68)
        Me.GetAddressLabel.Name = "label26"
        Me.GetAddressLabel.Size = New System.Drawing.Size(108, 23)
        Me.GetAddressLabel.TabIndex = 212
        Me.GetAddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetPostalCodeLabel
        '
        Me.GetPostalCodeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GetPostalCodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPostalCodeLabel.Location = New System.Drawing.Point(80, 46)
        Me.GetPostalCodeLabel.Name = "label18"
        Me.GetPostalCodeLabel.Size = New System.Drawing.Size(298, 23)
        Me.GetPostalCodeLabel.TabIndex = 215
        Me.GetPostalCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ZipLabel
        '
        Me.ZipLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ZipLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZipLabel.Location = New System.Drawing.Point(3, 46)
        Me.ZipLabel.Name = "label16"
        Me.ZipLabel.Size = New System.Drawing.Size(78, 23)
        Me.ZipLabel.TabIndex = 214
        Me.ZipLabel.Text = "대리점명"
        Me.ZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetPhoneLabel
        '
        Me.GetPhoneLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetPhoneLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPhoneLabel.Location = New System.Drawing.Point(3, 24)
        Me.GetPhoneLabel.Name = "label_num"
        Me.GetPhoneLabel.Size = New System.Drawing.Size(78, 23)
        Me.GetPhoneLabel.TabIndex = 209
        Me.GetPhoneLabel.Text = "매장코드"
        Me.GetPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.NameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameLabel.Location = New System.Drawing.Point(80, 24)
        Me.NameLabel.Name = "lab_sNum"
        Me.NameLabel.Size = New System.Drawing.Size(298, 23)
        Me.NameLabel.TabIndex = 208
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetStoreLabel
        '
        Me.GetStoreLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.GetStoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStoreLabel.Location = New System.Drawing.Point(3, 2)
        Me.GetStoreLabel.Name = "label_num2"
        Me.GetStoreLabel.Size = New System.Drawing.Size(78, 23)
        Me.GetStoreLabel.TabIndex = 211
        Me.GetStoreLabel.Text = "접수번호"
        Me.GetStoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetDateLabel
        '
        Me.GetDateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GetDateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDateLabel.Location = New System.Drawing.Point(80, 2)
        Me.GetDateLabel.Name = "lab_sNum2"
        Me.GetDateLabel.Size = New System.Drawing.Size(298, 23)
        Me.GetDateLabel.TabIndex = 210
        Me.GetDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetOrderGrid
        '
        Me.GetOrderGrid.AllowUserToAddRows = False
        Me.GetOrderGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOrderGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetOrderGrid.Location = New System.Drawing.Point(796, 354)
        Me.GetOrderGrid.Name = "주상품2"
        Me.GetOrderGrid.RowTemplate.Height = 23
        Me.GetOrderGrid.Size = New System.Drawing.Size(266, 109)
        Me.GetOrderGrid.TabIndex = 197
        Me.GetOrderGrid.Visible = False
        '
        'GetLocationGrid2
        '
        Me.GetLocationGrid2.AllowUserToAddRows = False
        Me.GetLocationGrid2.AllowUserToResizeColumns = False
        Me.GetLocationGrid2.AllowUserToResizeRows = False
        Me.GetLocationGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetLocationGrid2.BackgroundColor = System.Drawing.Color.White
        Me.GetLocationGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetLocationGrid2.ColumnHeadersVisible = False
        Me.GetLocationGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DealerNameColumn, Me.GetStoreNameColumn, Me.GetOrderNoColumn, Me.GetQuantityColumn, Me.GetAddressColumn, Me.GetRemarkColumn, Me.GetDateColumn})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetLocationGrid2.DefaultCellStyle = DataGridViewCellStyle1
        Me.GetLocationGrid2.Location = New System.Drawing.Point(411, 254)
        Me.GetLocationGrid2.MultiSelect = False
        Me.GetLocationGrid2.Name = "DW_view"
        Me.GetLocationGrid2.ReadOnly = True
        Me.GetLocationGrid2.RowHeadersVisible = False
        Me.GetLocationGrid2.RowTemplate.Height = 23
        Me.GetLocationGrid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GetLocationGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetLocationGrid2.Size = New System.Drawing.Size(368, 110)
        Me.GetLocationGrid2.TabIndex = 167
        Me.GetLocationGrid2.Visible = False
        '
        'DealerNameColumn
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DealerNameColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DealerNameColumn.HeaderText = "이름"
        Me.DealerNameColumn.Name = "SangHo"
        Me.DealerNameColumn.ReadOnly = True
        '
        'GetStoreNameColumn
        '
        Me.GetStoreNameColumn.HeaderText = "인덱스"
        Me.GetStoreNameColumn.Name = "Index"
        Me.GetStoreNameColumn.ReadOnly = True
        Me.GetStoreNameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetStoreNameColumn.Visible = False
        Me.GetStoreNameColumn.Width = 5
        '
        'GetOrderNoColumn
        '
        Me.GetOrderNoColumn.HeaderText = "SA번호"
        Me.GetOrderNoColumn.Name = "SANumber"
        Me.GetOrderNoColumn.ReadOnly = True
        Me.GetOrderNoColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetOrderNoColumn.Visible = False
        Me.GetOrderNoColumn.Width = 5
        '
        'GetQuantityColumn
        '
        Me.GetQuantityColumn.HeaderText = "출결구분"
        Me.GetQuantityColumn.Name = "quDeKb"
        Me.GetQuantityColumn.ReadOnly = True
        Me.GetQuantityColumn.Visible = False
        Me.GetQuantityColumn.Width = 5
        '
        'GetAddressColumn
        '
        Me.GetAddressColumn.HeaderText = "수령지번호순4자리(본인)"
        Me.GetAddressColumn.Name = "Tel_Num4"
        Me.GetAddressColumn.ReadOnly = True
        Me.GetAddressColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetAddressColumn.Visible = False
        Me.GetAddressColumn.Width = 5
        '
        'GetRemarkColumn
        '
        Me.GetRemarkColumn.HeaderText = "판매정지상태"
        Me.GetRemarkColumn.Name = "SellState"
        Me.GetRemarkColumn.ReadOnly = True
        Me.GetRemarkColumn.Visible = False
        Me.GetRemarkColumn.Width = 5
        '
        'GetDateColumn
        '
        Me.GetDateColumn.HeaderText = "일반고객번호10자리"
        Me.GetDateColumn.Name = "Tel10"
        Me.GetDateColumn.ReadOnly = True
        Me.GetDateColumn.Visible = False
        '
        'GetDetailGrid
        '
        Me.GetDetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDetailGrid.Location = New System.Drawing.Point(400, 515)
        Me.GetDetailGrid.Name = "주상품"
        Me.GetDetailGrid.RowTemplate.Height = 23
        Me.GetDetailGrid.Size = New System.Drawing.Size(133, 42)
        Me.GetDetailGrid.TabIndex = 50
        Me.GetDetailGrid.Visible = False
        '
        'GetFilterPanel
        '
        Me.GetFilterPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetFilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.GetFilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFilterPanel.Controls.Add(Me.GetToolbarPanel)
        Me.GetFilterPanel.Location = New System.Drawing.Point(617, 507)
        Me.GetFilterPanel.Name = "지도방문포장바로가기"
        Me.GetFilterPanel.Size = New System.Drawing.Size(383, 227)
        Me.GetFilterPanel.TabIndex = 196
        Me.GetFilterPanel.Visible = False
        '
        'GetToolbarPanel
        '
        Me.GetToolbarPanel.Controls.Add(Me.GetPreviewBrowser)
        Me.GetToolbarPanel.Location = New System.Drawing.Point(330, 197)
        Me.GetToolbarPanel.Name = "panel1"
        Me.GetToolbarPanel.Size = New System.Drawing.Size(556, 406)
        Me.GetToolbarPanel.TabIndex = 194
        Me.GetToolbarPanel.Visible = False
        '
        'GetPreviewBrowser
        '
        Me.GetPreviewBrowser.AllowWebBrowserDrop = False
        Me.GetPreviewBrowser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetPreviewBrowser.IsWebBrowserContextMenuEnabled = False
        Me.GetPreviewBrowser.Location = New System.Drawing.Point(385, 79)
        Me.GetPreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.GetPreviewBrowser.Name = "webBrowserMap"
        Me.GetPreviewBrowser.ScriptErrorsSuppressed = True
        Me.GetPreviewBrowser.ScrollBarsEnabled = False
        Me.GetPreviewBrowser.Size = New System.Drawing.Size(368, 423)
        Me.GetPreviewBrowser.TabIndex = 175
        Me.GetPreviewBrowser.Visible = False
        Me.GetPreviewBrowser.WebBrowserShortcutsEnabled = False
        '
        'GetSourceGrid
        '
        Me.GetSourceGrid.AllowUserToAddRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GetSourceGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GetSourceGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetSourceGrid.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GetSourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetSourceGrid.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.GetSourceGrid.Location = New System.Drawing.Point(714, 603)
        Me.GetSourceGrid.Name = "DW_log"
        Me.GetSourceGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GetSourceGrid.RowTemplate.Height = 23
        Me.GetSourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GetSourceGrid.Size = New System.Drawing.Size(146, 184)
        Me.GetSourceGrid.TabIndex = 76
        Me.GetSourceGrid.Visible = False
        '
        'GetTargetGrid
        '
        Me.GetTargetGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetTargetGrid.Location = New System.Drawing.Point(854, 603)
        Me.GetTargetGrid.Name = "DW_basket"
        Me.GetTargetGrid.RowTemplate.Height = 23
        Me.GetTargetGrid.Size = New System.Drawing.Size(141, MaskAll)
        Me.GetTargetGrid.TabIndex = 79
        Me.GetTargetGrid.Visible = False
        '
        'GetStorePanel
        '
        Me.GetStorePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetStorePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetStorePanel.Controls.Add(Me.GetDealerPanel)
        Me.GetStorePanel.Controls.Add(Me.GetSummaryPanel)
        Me.GetStorePanel.Controls.Add(Me.HeaderPanel)
        Me.GetStorePanel.Controls.Add(Me.FooterPanel)
        Me.GetStorePanel.Controls.Add(Me.TelNumGrid)
        Me.GetStorePanel.Location = New System.Drawing.Point(472, 45)
        Me.GetStorePanel.Name = "pnListNum"
        Me.GetStorePanel.Size = New System.Drawing.Size(375, 391)
        Me.GetStorePanel.TabIndex = 126
        Me.GetStorePanel.Visible = False
        '
        'GetDealerPanel
        '
        Me.GetDealerPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetDealerPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDealerPanel.Controls.Add(Me.GetDealerRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetStoreRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetOrderRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetMonthRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetReportBrowser)
        Me.GetDealerPanel.Controls.Add(Me.GetYearRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetQuarterRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetWeekRadio)
        Me.GetDealerPanel.Controls.Add(Me.GetDayRadio)
        Me.GetDealerPanel.Location = New System.Drawing.Point(4, 255)
        Me.GetDealerPanel.Name = "panelSearchTel"
        Me.GetDealerPanel.Size = New System.Drawing.Size(367, 53)
        Me.GetDealerPanel.TabIndex = 172
        Me.GetDealerPanel.Visible = False
        '
        'GetDealerRadio
        '
        Me.GetDealerRadio.AutoSize = True
        Me.GetDealerRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDealerRadio.Location = New System.Drawing.Point(283, 28)
        Me.GetDealerRadio.Name = "rd_n6"
        Me.GetDealerRadio.Size = New System.Drawing.Size(55, 19)
        Me.GetDealerRadio.TabIndex = 0
        Me.GetDealerRadio.Text = "DPL1"
        Me.GetDealerRadio.UseVisualStyleBackColor = True
        '
        'GetStoreRadio
        '
        Me.GetStoreRadio.AutoSize = True
        Me.GetStoreRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetStoreRadio.Location = New System.Drawing.Point(201, 28)
        Me.GetStoreRadio.Name = "rd_n5"
        Me.GetStoreRadio.Size = New System.Drawing.Size(55, 19)
        Me.GetStoreRadio.TabIndex = 0
        Me.GetStoreRadio.Text = "검색"
        Me.GetStoreRadio.UseVisualStyleBackColor = True
        '
        'GetOrderRadio
        '
        Me.GetOrderRadio.AutoSize = True
        Me.GetOrderRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetOrderRadio.Location = New System.Drawing.Point(82, 28)
        Me.GetOrderRadio.Name = "rd_n4"
        Me.GetOrderRadio.Size = New System.Drawing.Size(85, 19)
        Me.GetOrderRadio.TabIndex = 0
        Me.GetOrderRadio.Text = "더채움 DB"
        Me.GetOrderRadio.UseVisualStyleBackColor = True
        '
        'GetMonthRadio
        '
        Me.GetMonthRadio.AutoSize = True
        Me.GetMonthRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetMonthRadio.Location = New System.Drawing.Point(13, 28)
        Me.GetMonthRadio.Name = "rd_n3"
        Me.GetMonthRadio.Size = New System.Drawing.Size(55, 19)
        Me.GetMonthRadio.TabIndex = 0
        Me.GetMonthRadio.Text = "DPL2"
        Me.GetMonthRadio.UseVisualStyleBackColor = True
        '
        'GetReportBrowser
        '
        Me.GetReportBrowser.AllowWebBrowserDrop = False
        Me.GetReportBrowser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetReportBrowser.Location = New System.Drawing.Point(-80, -198)
        Me.GetReportBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.GetReportBrowser.Name = "pos_browser"
        Me.GetReportBrowser.ScriptErrorsSuppressed = True
        Me.GetReportBrowser.ScrollBarsEnabled = False
        Me.GetReportBrowser.Size = New System.Drawing.Size(321, 292)
        Me.GetReportBrowser.TabIndex = 195
        Me.GetReportBrowser.Visible = False
        '
        'GetYearRadio
        '
        Me.GetYearRadio.AutoSize = True
        Me.GetYearRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetYearRadio.Location = New System.Drawing.Point(283, 6)
        Me.GetYearRadio.Name = "rd_n5"
        Me.GetYearRadio.Size = New System.Drawing.Size(55, 19)
        Me.GetYearRadio.TabIndex = 0
        Me.GetYearRadio.Text = "HB4"
        Me.GetYearRadio.UseVisualStyleBackColor = True
        '
        'GetQuarterRadio
        '
        Me.GetQuarterRadio.AutoSize = True
        Me.GetQuarterRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetQuarterRadio.Location = New System.Drawing.Point(201, 6)
        Me.GetQuarterRadio.Name = "rd_n4"
        Me.GetQuarterRadio.Size = New System.Drawing.Size(70, 19)
        Me.GetQuarterRadio.TabIndex = 0
        Me.GetQuarterRadio.Text = "HB 3000"
        Me.GetQuarterRadio.UseVisualStyleBackColor = True
        '
        'GetWeekRadio
        '
        Me.GetWeekRadio.AutoSize = True
        Me.GetWeekRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetWeekRadio.Location = New System.Drawing.Point(82, 6)
        Me.GetWeekRadio.Name = "rd_n3"
        Me.GetWeekRadio.Size = New System.Drawing.Size(106, 19)
        Me.GetWeekRadio.TabIndex = 0
        Me.GetWeekRadio.Text = "대리점 DB"
        Me.GetWeekRadio.UseVisualStyleBackColor = True
        '
        'GetDayRadio
        '
        Me.GetDayRadio.AutoSize = True
        Me.GetDayRadio.Checked = True
        Me.GetDayRadio.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetDayRadio.Location = New System.Drawing.Point(13, 6)
        Me.GetDayRadio.Name = "rd_n2"
        Me.GetDayRadio.Size = New System.Drawing.Size(55, 19)
        Me.GetDayRadio.TabIndex = 0
        Me.GetDayRadio.TabStop = True
        Me.GetDayRadio.Text = "DPL3"
        Me.GetDayRadio.UseVisualStyleBackColor = True
        '
        'GetSummaryPanel
        '
        Me.GetSummaryPanel.Controls.Add(Me.GetApplyButton)
        Me.GetSummaryPanel.Controls.Add(Me.GetCloseButton)
        Me.GetSummaryPanel.Controls.Add(Me.ConfirmButton)
        Me.GetSummaryPanel.Controls.Add(Me.CancelButton)
        Me.GetSummaryPanel.Controls.Add(Me.CloseButton2)
        Me.GetSummaryPanel.Controls.Add(Me.Digit6Button)
        Me.GetSummaryPanel.Controls.Add(Me.ResetButton2)
        Me.GetSummaryPanel.Controls.Add(Me.PrintButton2)
        Me.GetSummaryPanel.Controls.Add(Me.DeleteButton)
        Me.GetSummaryPanel.Controls.Add(Me.AddButton2)
        Me.GetSummaryPanel.Controls.Add(Me.EditButton2)
        Me.GetSummaryPanel.Controls.Add(Me.NextButton)
        Me.GetSummaryPanel.Controls.Add(Me.PreviousButton)
        Me.GetSummaryPanel.Controls.Add(Me.ExportButton)
        Me.GetSummaryPanel.Controls.Add(Me.RefreshButton)
        Me.GetSummaryPanel.Location = New System.Drawing.Point(10, 148)
        Me.GetSummaryPanel.Name = "panel3"
        Me.GetSummaryPanel.Size = New System.Drawing.Size(315, 130)
        Me.GetSummaryPanel.TabIndex = 177
        Me.GetSummaryPanel.Visible = False
        '
        'GetApplyButton
        '
        Me.GetApplyButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetApplyButton.Location = New System.Drawing.Point(0, 1)
        Me.GetApplyButton.Name = "btn_7"
        Me.GetApplyButton.Size = New System.Drawing.Size(46, 43)
        Me.GetApplyButton.TabIndex = 61
        Me.GetApplyButton.Text = "7"
        Me.GetApplyButton.UseVisualStyleBackColor = True
        '
        'GetCloseButton
        '
        Me.GetCloseButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCloseButton.Location = New System.Drawing.Point(0, 43)
        Me.GetCloseButton.Name = "btn_4"
        Me.GetCloseButton.Size = New System.Drawing.Size(46, 43)
        Me.GetCloseButton.TabIndex = 62
        Me.GetCloseButton.Text = "4"
        Me.GetCloseButton.UseVisualStyleBackColor = True
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(45, 1)
        Me.ConfirmButton.Name = "btn_8"
        Me.ConfirmButton.Size = New System.Drawing.Size(46, 43)
        Me.ConfirmButton.TabIndex = 63
        Me.ConfirmButton.Text = "8"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(45, 43)
        Me.CancelButton.Name = "btn_5"
        Me.CancelButton.Size = New System.Drawing.Size(46, 43)
        Me.CancelButton.TabIndex = FlagBit64
        Me.CancelButton.Text = "5"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'CloseButton2
        '
        Me.CloseButton2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CloseButton2.Location = New System.Drawing.Point(90, 1)
        Me.CloseButton2.Name = "btn_9"
        Me.CloseButton2.Size = New System.Drawing.Size(46, 43)
        Me.CloseButton2.TabIndex = 65
        Me.CloseButton2.Text = "9"
        Me.CloseButton2.UseVisualStyleBackColor = True
        '
        'Digit6Button
        '
        Me.Digit6Button.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Digit6Button.Location = New System.Drawing.Point(90, 43)
        Me.Digit6Button.Name = "btn_6"
        Me.Digit6Button.Size = New System.Drawing.Size(46, 43)
        Me.Digit6Button.TabIndex = 66
        Me.Digit6Button.Text = "6"
        Me.Digit6Button.UseVisualStyleBackColor = True
        '
        'ResetButton2
        '
        Me.ResetButton2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResetButton2.Location = New System.Drawing.Point(135, 1)
        Me.ResetButton2.Name = "btn_mul"
        Me.ResetButton2.Size = New System.Drawing.Size(46, 43)
        Me.ResetButton2.TabIndex = 67
        Me.ResetButton2.Text = "*"
        Me.ResetButton2.UseVisualStyleBackColor = True
        '
        'PrintButton2
        '
        Me.PrintButton2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PrintButton2.Location = New System.Drawing.Point(135, 43)
        Me.PrintButton2.Name = "btn_mun"
        Me.PrintButton2.Size = New System.Drawing.Size(46, 43)
        Me.PrintButton2.TabIndex = 68
        Me.PrintButton2.Text = "/"
        Me.PrintButton2.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DeleteButton.Location = New System.Drawing.Point(180, 1)
        Me.DeleteButton.Name = "btn_minus"
        Me.DeleteButton.Size = New System.Drawing.Size(46, 43)
        Me.DeleteButton.TabIndex = 69
        Me.DeleteButton.Text = "-"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'AddButton2
        '
        Me.AddButton2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddButton2.Location = New System.Drawing.Point(180, 43)
        Me.AddButton2.Name = "btn_plus"
        Me.AddButton2.Size = New System.Drawing.Size(46, 43)
        Me.AddButton2.TabIndex = 70
        Me.AddButton2.Text = "+"
        Me.AddButton2.UseVisualStyleBackColor = True
        '
        'EditButton2
        '
        Me.EditButton2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EditButton2.Location = New System.Drawing.Point(225, 1)
        Me.EditButton2.Name = "btn_arr"
        Me.EditButton2.Size = New System.Drawing.Size(46, 43)
        Me.EditButton2.TabIndex = 71
        Me.EditButton2.Text = "»"
        Me.EditButton2.UseVisualStyleBackColor = True
        '
        'NextButton
        '
        Me.NextButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NextButton.Location = New System.Drawing.Point(225, 43)
        Me.NextButton.Name = "btn_movTel"
        Me.NextButton.Size = New System.Drawing.Size(46, 43)
        Me.NextButton.TabIndex = 72
        Me.NextButton.Text = "<"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'PreviousButton
        '
        Me.PreviousButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PreviousButton.Location = New System.Drawing.Point(270, 1)
        Me.PreviousButton.Name = "btn_9Clear"
        Me.PreviousButton.Size = New System.Drawing.Size(46, 43)
        Me.PreviousButton.TabIndex = 73
        Me.PreviousButton.Text = "C"
        Me.PreviousButton.UseVisualStyleBackColor = True
        '
        'ExportButton
        '
        Me.ExportButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExportButton.Location = New System.Drawing.Point(270, 43)
        Me.ExportButton.Name = "btn_9Del"
        Me.ExportButton.Size = New System.Drawing.Size(46, 43)
        Me.ExportButton.TabIndex = 74
        Me.ExportButton.Text = "D"
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RefreshButton.Location = New System.Drawing.Point(0, 85)
        Me.RefreshButton.Name = "btn_loadingDW"
        Me.RefreshButton.Size = New System.Drawing.Size(316, 43)
        Me.RefreshButton.TabIndex = 78
        Me.RefreshButton.Text = "조회"
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HeaderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderPanel.Controls.Add(Me.AddressSearchLabel)
        Me.HeaderPanel.Controls.Add(Me.LocationInput)
        Me.HeaderPanel.Controls.Add(Me.SaveButton2)
        Me.HeaderPanel.Controls.Add(Me.StatusLabel)
        Me.HeaderPanel.Controls.Add(Me.ActiveCheckBox)
        Me.HeaderPanel.Controls.Add(Me.StoreNameLabel)
        Me.HeaderPanel.Controls.Add(Me.AddressLabel)
        Me.HeaderPanel.Controls.Add(Me.StoreCodeTextBox)
        Me.HeaderPanel.Controls.Add(Me.CodeLabel)
        Me.HeaderPanel.Controls.Add(Me.NoteLabel)
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 12)
        Me.HeaderPanel.Name = "PnDeliveryInfo"
        Me.HeaderPanel.Size = New System.Drawing.Size(311, 125)
        Me.HeaderPanel.TabIndex = 159
        Me.HeaderPanel.Visible = False
        '
        'AddressSearchLabel
        '
        Me.AddressSearchLabel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddressSearchLabel.Location = New System.Drawing.Point(9, 66)
        Me.AddressSearchLabel.Name = "label_Adress"
        Me.AddressSearchLabel.Size = New System.Drawing.Size(295, 23)
        Me.AddressSearchLabel.TabIndex = 204
        Me.AddressSearchLabel.Text = "주소검색"
        Me.AddressSearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddressSearchLabel.Visible = False
        '
        'LocationInput
        '
        Me.LocationInput.Font = New System.Drawing.Font("굴림", 11.25!)
        Me.LocationInput.Location = New System.Drawing.Point(75, 65)
        Me.LocationInput.Name = "input_deliveryTel"
        Me.LocationInput.Size = New System.Drawing.Size(229, 25)
        Me.LocationInput.TabIndex = 179
        '
        'SaveButton2
        '
        Me.SaveButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), FlagBit128, CType(CType(0, Byte), Integer))
        Me.SaveButton2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SaveButton2.Location = New System.Drawing.Point(277, 3)
        Me.SaveButton2.Name = "btn_copy"
        Me.SaveButton2.Size = New System.Drawing.Size(28, 29)
        Me.SaveButton2.TabIndex = 203
        Me.SaveButton2.Text = "사본"
        Me.SaveButton2.UseVisualStyleBackColor = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Blue
        Me.StatusLabel.Location = New System.Drawing.Point(FlagBit32, 6)
        Me.StatusLabel.Name = "label_copyNotice"
        Me.StatusLabel.Size = New System.Drawing.Size(230, ListOffset)
        Me.StatusLabel.TabIndex = 201
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.AutoSize = True
        Me.ActiveCheckBox.Location = New System.Drawing.Point(11, 12)
        Me.ActiveCheckBox.Name = "insertCk_a1"
        Me.ActiveCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.ActiveCheckBox.TabIndex = 200
        Me.ActiveCheckBox.UseVisualStyleBackColor = True
        '
        'StoreNameLabel
        '
        Me.StoreNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StoreNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StoreNameLabel.Location = New System.Drawing.Point(167, 94)
        Me.StoreNameLabel.Name = "전수3"
        Me.StoreNameLabel.Size = New System.Drawing.Size(137, 26)
        Me.StoreNameLabel.TabIndex = 2
        Me.StoreNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddressLabel
        '
        Me.AddressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddressLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddressLabel.Location = New System.Drawing.Point(7, 94)
        Me.AddressLabel.Name = "전수2"
        Me.AddressLabel.Size = New System.Drawing.Size(146, 26)
        Me.AddressLabel.TabIndex = 2
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StoreCodeTextBox
        '
        Me.StoreCodeTextBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StoreCodeTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.StoreCodeTextBox.Location = New System.Drawing.Point(75, 36)
        Me.StoreCodeTextBox.Name = "input_name"
        Me.StoreCodeTextBox.Size = New System.Drawing.Size(229, 25)
        Me.StoreCodeTextBox.TabIndex = 199
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CodeLabel.Location = New System.Drawing.Point(8, 65)
        Me.CodeLabel.Name = "lb_adr"
        Me.CodeLabel.Size = New System.Drawing.Size(66, 25)
        Me.CodeLabel.TabIndex = 0
        Me.CodeLabel.Text = "수령지"
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Location = New System.Drawing.Point(8, 36)
        Me.NoteLabel.Name = "lb_name"
        Me.NoteLabel.Size = New System.Drawing.Size(66, 25)
        Me.NoteLabel.TabIndex = 0
        Me.NoteLabel.Text = "이  름"
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FooterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FooterPanel.Controls.Add(Me.DefaultCheckBox)
        Me.FooterPanel.Controls.Add(Me.ShowAllCheckBox)
        Me.FooterPanel.Controls.Add(Me.SearchTextBox)
        Me.FooterPanel.Controls.Add(Me.DateLabel)
        Me.FooterPanel.Controls.Add(Me.BackButton)
        Me.FooterPanel.Location = New System.Drawing.Point(20, 8)
        Me.FooterPanel.Name = "pnSano"
        Me.FooterPanel.Size = New System.Drawing.Size(315, 124)
        Me.FooterPanel.TabIndex = FlagBit128
        Me.FooterPanel.Visible = False
        '
        'DefaultCheckBox
        '
        Me.DefaultCheckBox.AutoSize = True
        Me.DefaultCheckBox.Location = New System.Drawing.Point(90, 58)
        Me.DefaultCheckBox.Name = "ck_SanoL1"
        Me.DefaultCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.DefaultCheckBox.TabIndex = 80
        Me.DefaultCheckBox.Text = "대리점장"
        Me.DefaultCheckBox.UseVisualStyleBackColor = True
        '
        'ShowAllCheckBox
        '
        Me.ShowAllCheckBox.AutoSize = True
        Me.ShowAllCheckBox.Location = New System.Drawing.Point(10, 58)
        Me.ShowAllCheckBox.Name = "ck_mainSano"
        Me.ShowAllCheckBox.Size = New System.Drawing.Size(60, 16)
        Me.ShowAllCheckBox.TabIndex = 79
        Me.ShowAllCheckBox.Text = "메인SA"
        Me.ShowAllCheckBox.UseVisualStyleBackColor = True
        '
        'SearchTextBox
        '
        Me.SearchTextBox.BackColor = System.Drawing.Color.Ivory
        Me.SearchTextBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.SearchTextBox.Location = New System.Drawing.Point(81, 89)
        Me.SearchTextBox.Name = "input_selectSano"
        Me.SearchTextBox.Size = New System.Drawing.Size(228, 25)
        Me.SearchTextBox.TabIndex = 78
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(8, 90)
        Me.DateLabel.Name = "lb_sanoInput"
        Me.DateLabel.Size = New System.Drawing.Size(72, MaskAll)
        Me.DateLabel.TabIndex = 77
        Me.DateLabel.Text = "SA번호"
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BackButton
        '
        Me.BackButton.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BackButton.Location = New System.Drawing.Point(277, 2)
        Me.BackButton.Name = "btn_sanoClose"
        Me.BackButton.Size = New System.Drawing.Size(36, 36)
        Me.BackButton.TabIndex = 0
        Me.BackButton.Text = "×"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'TelNumGrid
        '
        Me.TelNumGrid.AllowUserToAddRows = False
        Me.TelNumGrid.AllowUserToResizeColumns = False
        Me.TelNumGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TelNumGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.TelNumGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TelNumGrid.BackgroundColor = System.Drawing.Color.White
        Me.TelNumGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TelNumGrid.ColumnHeadersVisible = False
        Me.TelNumGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TelNameColumn, Me.TelColumn, Me.TelIndexColumn, Me.SaNoColumn, Me.Tel10Column})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TelNumGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.TelNumGrid.GridColor = System.Drawing.SystemColors.ControlLight
        Me.TelNumGrid.Location = New System.Drawing.Point(38, 179)
        Me.TelNumGrid.MultiSelect = False
        Me.TelNumGrid.Name = "DW_TelNum"
        Me.TelNumGrid.ReadOnly = True
        Me.TelNumGrid.RowHeadersVisible = False
        Me.TelNumGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TelNumGrid.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.TelNumGrid.RowTemplate.Height = 23
        Me.TelNumGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TelNumGrid.Size = New System.Drawing.Size(368, 226)
        Me.TelNumGrid.TabIndex = 77
        '
        'TelNameColumn
        '
        Me.TelNameColumn.HeaderText = "이름"
        Me.TelNameColumn.Name = "SangHo"
        Me.TelNameColumn.ReadOnly = True
        '
        'TelColumn
        '
        DataGridViewCellStyle7.Format = "0000"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.TelColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.TelColumn.HeaderText = "전화번호"
        Me.TelColumn.Name = "Tel"
        Me.TelColumn.ReadOnly = True
        '
        'TelIndexColumn
        '
        Me.TelIndexColumn.HeaderText = "인덱스"
        Me.TelIndexColumn.Name = "Index"
        Me.TelIndexColumn.ReadOnly = True
        Me.TelIndexColumn.Visible = False
        '
        'SaNoColumn
        '
        Me.SaNoColumn.HeaderText = "SA번호"
        Me.SaNoColumn.Name = "sano"
        Me.SaNoColumn.ReadOnly = True
        '
        'Tel10Column
        '
        Me.Tel10Column.HeaderText = "일반고객번호10자리"
        Me.Tel10Column.Name = "Tel10"
        Me.Tel10Column.ReadOnly = True
        '
        'AllTabControl
        '
        Me.AllTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AllTabControl.Controls.Add(Me.ModelTabPage)
        Me.AllTabControl.Location = New System.Drawing.Point(3, 152)
        Me.AllTabControl.Name = "tabC_all"
        Me.AllTabControl.SelectedIndex = 0
        Me.AllTabControl.Size = New System.Drawing.Size(380, 554)
        Me.AllTabControl.TabIndex = 153
        Me.AllTabControl.Visible = False
        '
        'ModelTabPage
        '
        Me.ModelTabPage.BackColor = System.Drawing.Color.White
        Me.ModelTabPage.Controls.Add(Me.HearInButton)
        Me.ModelTabPage.Controls.Add(Me.GetCancelButton)
        Me.ModelTabPage.Controls.Add(Me.RefillPanel)
        Me.ModelTabPage.Controls.Add(Me.ModelLabelTextBox)
        Me.ModelTabPage.Controls.Add(Me.CoopBrowser)
        Me.ModelTabPage.Controls.Add(Me.ModelHintTextBox)
        Me.ModelTabPage.Controls.Add(Me.ChbpComboBox)
        Me.ModelTabPage.Controls.Add(Me.HearButton)
        Me.ModelTabPage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ModelTabPage.Location = New System.Drawing.Point(4, ListOffset)
        Me.ModelTabPage.Name = "tabP_model"
        Me.ModelTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ModelTabPage.Size = New System.Drawing.Size(372, 528)
        Me.ModelTabPage.TabIndex = 0
        Me.ModelTabPage.Text = "model"
        Me.ModelTabPage.UseVisualStyleBackColor = True
        '
        'HearInButton
        '
        Me.HearInButton.Location = New System.Drawing.Point(0, 3)
        Me.HearInButton.Name = "btn_hear"
        Me.HearInButton.Size = New System.Drawing.Size(70, 25)
        Me.HearInButton.TabIndex = 177
        Me.HearInButton.Text = "IN(듣기)"
        Me.HearInButton.UseVisualStyleBackColor = True
        Me.HearInButton.Visible = False
        '
        'GetCancelButton
        '
        Me.GetCancelButton.BackColor = System.Drawing.Color.ForestGreen
        Me.GetCancelButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCancelButton.ForeColor = System.Drawing.Color.White
        Me.GetCancelButton.Location = New System.Drawing.Point(70, 209)
        Me.GetCancelButton.Name = "btn_deleteGood"
        Me.GetCancelButton.Size = New System.Drawing.Size(61, 41)
        Me.GetCancelButton.TabIndex = 256
        Me.GetCancelButton.Text = "삭제"
        Me.GetCancelButton.UseVisualStyleBackColor = False
        Me.GetCancelButton.Visible = False
        '
        'RefillPanel
        '
        Me.RefillPanel.Controls.Add(Me.GetNextButton)
        Me.RefillPanel.Controls.Add(Me.GetCloseButton2)
        Me.RefillPanel.Location = New System.Drawing.Point(0, 47)
        Me.RefillPanel.Name = "panelRefillBtn"
        Me.RefillPanel.Size = New System.Drawing.Size(373, 130)
        Me.RefillPanel.TabIndex = 164
        Me.RefillPanel.Visible = False
        '
        'GetNextButton
        '
        Me.GetNextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.GetNextButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetNextButton.ForeColor = System.Drawing.Color.White
        Me.GetNextButton.Location = New System.Drawing.Point(313, -1)
        Me.GetNextButton.Name = "btn_dwRefill"
        Me.GetNextButton.Size = New System.Drawing.Size(61, 94)
        Me.GetNextButton.TabIndex = 257
        Me.GetNextButton.Text = "상세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "정보" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.GetNextButton.UseVisualStyleBackColor = False
        '
        'GetCloseButton2
        '
        Me.GetCloseButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(62, Byte), Integer), ListOffset)
        Me.GetCloseButton2.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetCloseButton2.ForeColor = System.Drawing.Color.White
        Me.GetCloseButton2.Location = New System.Drawing.Point(313, 88)
        Me.GetCloseButton2.Name = "btn_refill"
        Me.GetCloseButton2.Size = New System.Drawing.Size(61, 41)
        Me.GetCloseButton2.TabIndex = 255
        Me.GetCloseButton2.Text = "리필"
        Me.GetCloseButton2.UseVisualStyleBackColor = False
        '
        'ModelLabelTextBox
        '
        Me.ModelLabelTextBox.BackColor = System.Drawing.Color.White
        Me.ModelLabelTextBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ModelLabelTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ModelLabelTextBox.Location = New System.Drawing.Point(70, 16)
        Me.ModelLabelTextBox.Name = "input_modelLaber"
        Me.ModelLabelTextBox.Size = New System.Drawing.Size(299, 25)
        Me.ModelLabelTextBox.TabIndex = 178
        Me.ModelLabelTextBox.Visible = False
        '
        'CoopBrowser
        '
        Me.CoopBrowser.AllowWebBrowserDrop = False
        Me.CoopBrowser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CoopBrowser.IsWebBrowserContextMenuEnabled = False
        Me.CoopBrowser.Location = New System.Drawing.Point(2, 181)
        Me.CoopBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.CoopBrowser.Name = "browser_coop"
        Me.CoopBrowser.ScriptErrorsSuppressed = True
        Me.CoopBrowser.ScrollBarsEnabled = False
        Me.CoopBrowser.Size = New System.Drawing.Size(368, 281)
        Me.CoopBrowser.TabIndex = 157
        Me.CoopBrowser.Visible = False
        Me.CoopBrowser.WebBrowserShortcutsEnabled = False
        '
        'ModelHintTextBox
        '
        Me.ModelHintTextBox.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ModelHintTextBox.HintDetails.HintFadeSpeed = 0
        Me.ModelHintTextBox.HintDetails.HintText = "모델명"
        Me.ModelHintTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ModelHintTextBox.Location = New System.Drawing.Point(92, 4)
        Me.ModelHintTextBox.Name = "text_markRate"
        Me.ModelHintTextBox.Size = New System.Drawing.Size(187, 25)
        Me.ModelHintTextBox.TabIndex = 176
        '
        'ChbpComboBox
        '
        Me.ChbpComboBox.BackColor = System.Drawing.Color.White
        Me.ChbpComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChbpComboBox.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChbpComboBox.ForeColor = System.Drawing.Color.Navy
        Me.ChbpComboBox.FormattingEnabled = True
        Me.ChbpComboBox.Location = New System.Drawing.Point(0, 3)
        Me.ChbpComboBox.Name = "cb_chbp"
        Me.ChbpComboBox.Size = New System.Drawing.Size(90, 27)
        Me.ChbpComboBox.TabIndex = 167
        Me.ChbpComboBox.Visible = False
        '
        'HearButton
        '
        Me.HearButton.Location = New System.Drawing.Point(280, 3)
        Me.HearButton.Name = "btn_hear"
        Me.HearButton.Size = New System.Drawing.Size(90, 27)
        Me.HearButton.TabIndex = 168
        Me.HearButton.Text = "듣기"
        Me.HearButton.UseVisualStyleBackColor = True
        '
        'StateLabel
        '
        Me.StateLabel.AutoSize = True
        Me.StateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StateLabel.Location = New System.Drawing.Point(734, 18)
        Me.StateLabel.Name = "label_state"
        Me.StateLabel.Size = New System.Drawing.Size(0, 12)
        Me.StateLabel.TabIndex = 170
        Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyPanel
        '
        Me.QtyPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.QtyPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyPanel.Controls.Add(Me.Qty0Button)
        Me.QtyPanel.Controls.Add(Me.Qty1Button)
        Me.QtyPanel.Controls.Add(Me.Qty2Button)
        Me.QtyPanel.Controls.Add(Me.Qty5Button)
        Me.QtyPanel.Controls.Add(Me.Qty3Button)
        Me.QtyPanel.Controls.Add(Me.Qty6Button)
        Me.QtyPanel.Controls.Add(Me.Qty4Button)
        Me.QtyPanel.Controls.Add(Me.Qty7Button)
        Me.QtyPanel.Controls.Add(Me.Qty8Button)
        Me.QtyPanel.Controls.Add(Me.Qty9Button)
        Me.QtyPanel.Controls.Add(Me.QtyResetButton)
        Me.QtyPanel.Controls.Add(Me.ResortButton)
        Me.QtyPanel.Controls.Add(Me.PlusWonButton)
        Me.QtyPanel.Location = New System.Drawing.Point(400, 380)
        Me.QtyPanel.Name = "panelSangtoQty"
        Me.QtyPanel.Size = New System.Drawing.Size(367, 92)
        Me.QtyPanel.TabIndex = 168
        Me.QtyPanel.Visible = False
        '
        'Qty0Button
        '
        Me.Qty0Button.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Qty0Button.Location = New System.Drawing.Point(3, 4)
        Me.Qty0Button.Name = "btn_b0"
        Me.Qty0Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty0Button.TabIndex = 0
        Me.Qty0Button.Text = "0"
        Me.Qty0Button.UseVisualStyleBackColor = True
        '
        'Qty1Button
        '
        Me.Qty1Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty1Button.Location = New System.Drawing.Point(3, 46)
        Me.Qty1Button.Name = "btn_b1"
        Me.Qty1Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty1Button.TabIndex = 0
        Me.Qty1Button.Text = "1"
        Me.Qty1Button.UseVisualStyleBackColor = True
        '
        'Qty2Button
        '
        Me.Qty2Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty2Button.Location = New System.Drawing.Point(53, 4)
        Me.Qty2Button.Name = "btn_b2"
        Me.Qty2Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty2Button.TabIndex = 0
        Me.Qty2Button.Text = "2"
        Me.Qty2Button.UseVisualStyleBackColor = True
        '
        'Qty5Button
        '
        Me.Qty5Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty5Button.Location = New System.Drawing.Point(53, 46)
        Me.Qty5Button.Name = "btn_b5"
        Me.Qty5Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty5Button.TabIndex = 0
        Me.Qty5Button.Text = "5"
        Me.Qty5Button.UseVisualStyleBackColor = True
        '
        'Qty3Button
        '
        Me.Qty3Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty3Button.Location = New System.Drawing.Point(103, 4)
        Me.Qty3Button.Name = "btn_b3"
        Me.Qty3Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty3Button.TabIndex = 0
        Me.Qty3Button.Text = "3"
        Me.Qty3Button.UseVisualStyleBackColor = True
        '
        'Qty6Button
        '
        Me.Qty6Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty6Button.Location = New System.Drawing.Point(103, 46)
        Me.Qty6Button.Name = "btn_b6"
        Me.Qty6Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty6Button.TabIndex = 0
        Me.Qty6Button.Text = "6"
        Me.Qty6Button.UseVisualStyleBackColor = True
        '
        'Qty4Button
        '
        Me.Qty4Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty4Button.Location = New System.Drawing.Point(153, 4)
        Me.Qty4Button.Name = "btn_b4"
        Me.Qty4Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty4Button.TabIndex = 0
        Me.Qty4Button.Text = "4"
        Me.Qty4Button.UseVisualStyleBackColor = True
        '
        'Qty7Button
        '
        Me.Qty7Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty7Button.Location = New System.Drawing.Point(153, 46)
        Me.Qty7Button.Name = "btn_b7"
        Me.Qty7Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty7Button.TabIndex = 0
        Me.Qty7Button.Text = "7"
        Me.Qty7Button.UseVisualStyleBackColor = True
        '
        'Qty8Button
        '
        Me.Qty8Button.BackColor = System.Drawing.Color.Transparent
        Me.Qty8Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty8Button.Location = New System.Drawing.Point(203, 4)
        Me.Qty8Button.Name = "btn_b8"
        Me.Qty8Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty8Button.TabIndex = 0
        Me.Qty8Button.Text = "8"
        Me.Qty8Button.UseVisualStyleBackColor = False
        '
        'Qty9Button
        '
        Me.Qty9Button.Font = New System.Drawing.Font("굴림", 18.0!)
        Me.Qty9Button.Location = New System.Drawing.Point(203, 46)
        Me.Qty9Button.Name = "btn_b9"
        Me.Qty9Button.Size = New System.Drawing.Size(51, 40)
        Me.Qty9Button.TabIndex = 0
        Me.Qty9Button.Text = "9"
        Me.Qty9Button.UseVisualStyleBackColor = True
        '
        'QtyResetButton
        '
        Me.QtyResetButton.BackColor = System.Drawing.Color.Transparent
        Me.QtyResetButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.QtyResetButton.Location = New System.Drawing.Point(257, 4)
        Me.QtyResetButton.Name = "btn_reset"
        Me.QtyResetButton.Size = New System.Drawing.Size(53, 40)
        Me.QtyResetButton.TabIndex = 1
        Me.QtyResetButton.Text = "- C -"
        Me.QtyResetButton.UseVisualStyleBackColor = False
        '
        'ResortButton
        '
        Me.ResortButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResortButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResortButton.Location = New System.Drawing.Point(257, 46)
        Me.ResortButton.Name = "btn_jeySo"
        Me.ResortButton.Size = New System.Drawing.Size(105, 40)
        Me.ResortButton.TabIndex = 183
        Me.ResortButton.Text = "재  소  팅"
        Me.ResortButton.UseVisualStyleBackColor = False
        Me.ResortButton.Visible = False
        '
        'PlusWonButton
        '
        Me.PlusWonButton.BackColor = System.Drawing.Color.Transparent
        Me.PlusWonButton.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PlusWonButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), FlagBit64, CType(CType(0, Byte), Integer))
        Me.PlusWonButton.Location = New System.Drawing.Point(309, 4)
        Me.PlusWonButton.Name = "btn_plusWon"
        Me.PlusWonButton.Size = New System.Drawing.Size(53, 40)
        Me.PlusWonButton.TabIndex = 0
        Me.PlusWonButton.Text = "01pb"
        Me.PlusWonButton.UseVisualStyleBackColor = False
        '
        'GetLocationColumn
        '
        Me.GetLocationColumn.HeaderText = "index"
        Me.GetLocationColumn.Name = "index"
        Me.GetLocationColumn.ReadOnly = True
        Me.GetLocationColumn.Visible = False
        Me.GetLocationColumn.Width = 5
        '
        'GetMainTabs
        '
        Me.GetMainTabs.Controls.Add(Me.GetOrderTab)
        Me.GetMainTabs.ImageList = Me.IconList
        Me.GetMainTabs.ItemSize = New System.Drawing.Size(FlagBit32, FlagBit32)
        Me.GetMainTabs.Location = New System.Drawing.Point(548, 63)
        Me.GetMainTabs.Name = "TClist"
        Me.GetMainTabs.SelectedIndex = 0
        Me.GetMainTabs.Size = New System.Drawing.Size(192, 481)
        Me.GetMainTabs.TabIndex = 209
        '
        'GetOrderTab
        '
        Me.GetOrderTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), FlagBit128, FlagBit128)
        Me.GetOrderTab.Controls.Add(Me.GetOrderGrid2)
        Me.GetOrderTab.Controls.Add(Me.GetLocationGrid)
        Me.GetOrderTab.Controls.Add(Me.GetPayLabel)
        Me.GetOrderTab.Location = New System.Drawing.Point(4, 36)
        Me.GetOrderTab.Name = "List"
        Me.GetOrderTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GetOrderTab.Size = New System.Drawing.Size(184, 441)
        Me.GetOrderTab.TabIndex = 0
        Me.GetOrderTab.Text = "전체"
        '
        'GetOrderGrid2
        '
        Me.GetOrderGrid2.AllowUserToAddRows = False
        Me.GetOrderGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetOrderGrid2.Location = New System.Drawing.Point(947, 824)
        Me.GetOrderGrid2.Name = "DW_mainList"
        Me.GetOrderGrid2.RowTemplate.Height = 23
        Me.GetOrderGrid2.Size = New System.Drawing.Size(10, 40)
        Me.GetOrderGrid2.TabIndex = 215
        Me.GetOrderGrid2.Visible = False
        '
        'GetLocationGrid
        '
        Me.GetLocationGrid.AllowUserToAddRows = False
        Me.GetLocationGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetLocationGrid.Location = New System.Drawing.Point(1243, 848)
        Me.GetLocationGrid.Name = "DW_paylist"
        Me.GetLocationGrid.RowTemplate.Height = 23
        Me.GetLocationGrid.Size = New System.Drawing.Size(10, 19)
        Me.GetLocationGrid.TabIndex = 214
        Me.GetLocationGrid.Visible = False
        '
        'GetPayLabel
        '
        Me.GetPayLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetPayLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPayLabel.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GetPayLabel.Location = New System.Drawing.Point(1273, 834)
        Me.GetPayLabel.Name = "pay_LC"
        Me.GetPayLabel.Size = New System.Drawing.Size(10, 31)
        Me.GetPayLabel.TabIndex = 213
        Me.GetPayLabel.Text = "결제"
        Me.GetPayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetPayLabel.Visible = False
        '
        'frm_대리점_상점_주문위치변경_2016통합
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(395, 715)
        Me.Controls.Add(Me.GetHeaderPanel)
        Me.Controls.Add(Me.GetMainTabs)
        Me.Controls.Add(Me.DataGridDetail)
        Me.Controls.Add(Me.DataGridMain)
        Me.Name = "frm_대리점_상점_주문위치변경_2016통합"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "주문 변경-판매점 [CJ]"
        CType(Me.DataGridMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.GetHeaderPanel.ResumeLayout(False)
        Me.GetHeaderPanel.PerformLayout()
        CType(Me.GetOrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLocationGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetFilterPanel.ResumeLayout(False)
        Me.GetToolbarPanel.ResumeLayout(False)
        CType(Me.GetSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTargetGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetStorePanel.ResumeLayout(False)
        Me.GetDealerPanel.ResumeLayout(False)
        Me.GetDealerPanel.PerformLayout()
        Me.GetSummaryPanel.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        CType(Me.TelNumGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AllTabControl.ResumeLayout(False)
        Me.ModelTabPage.ResumeLayout(False)
        Me.ModelTabPage.PerformLayout()
        Me.RefillPanel.ResumeLayout(False)
        Me.QtyPanel.ResumeLayout(False)
        Me.GetMainTabs.ResumeLayout(False)
        Me.GetOrderTab.ResumeLayout(False)
        CType(Me.GetOrderGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLocationGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridMain As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridDetail As System.Windows.Forms.DataGridView
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents TextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CodeMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ConfirmButton2 As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ExportButton2 As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents RefreshButton2 As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton2 As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents He15Button As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents NextButton2 As System.Windows.Forms.Button
    Friend WithEvents PrevButton As System.Windows.Forms.Button
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents UndoButton As System.Windows.Forms.Button
    Friend WithEvents GetButton01 As System.Windows.Forms.Button
    Friend WithEvents GetButton02 As System.Windows.Forms.Button
    Friend WithEvents GetButton03 As System.Windows.Forms.Button
    Friend WithEvents GetButton04 As System.Windows.Forms.Button
    Friend WithEvents GetButton05 As System.Windows.Forms.Button
    Friend WithEvents GetButton06 As System.Windows.Forms.Button
    Friend WithEvents Button07 As System.Windows.Forms.Button
    Friend WithEvents GetButton08 As System.Windows.Forms.Button
    Friend WithEvents GetButton09 As System.Windows.Forms.Button
    Friend WithEvents GetButton10 As System.Windows.Forms.Button
    Friend WithEvents GetButton11 As System.Windows.Forms.Button
    Friend WithEvents GetButton12 As System.Windows.Forms.Button
    Friend WithEvents GetButton13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents GetButton15 As System.Windows.Forms.Button
    Friend WithEvents GetButton16 As System.Windows.Forms.Button
    Friend WithEvents GetButton17 As System.Windows.Forms.Button
    Friend WithEvents GetButton18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents GetButton20 As System.Windows.Forms.Button
    Friend WithEvents GetButton21 As System.Windows.Forms.Button
    Friend WithEvents GetButton22 As System.Windows.Forms.Button
    Friend WithEvents GetButton23 As System.Windows.Forms.Button
    Friend WithEvents GetButton24 As System.Windows.Forms.Button
    Friend WithEvents GetButton25 As System.Windows.Forms.Button
    Friend WithEvents GetButton26 As System.Windows.Forms.Button
    Friend WithEvents GetButton27 As System.Windows.Forms.Button
    Friend WithEvents GetCheckBox01 As System.Windows.Forms.CheckBox
    Friend WithEvents GetCheckBox02 As System.Windows.Forms.CheckBox
    Friend WithEvents GetSearchButton As System.Windows.Forms.Button
    Friend WithEvents GetCancelButton2 As System.Windows.Forms.Button
    Friend WithEvents GetHeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents GetThirdOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetSecondOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetFirstOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetAmountInput As NumberInputControl.NumberInput
    Friend WithEvents GetNoteLabel As System.Windows.Forms.Label
    Friend WithEvents GetHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents GetMemoLabel As System.Windows.Forms.Label
    Friend WithEvents GetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GetAddressLabel As System.Windows.Forms.Label
    Friend WithEvents GetPostalCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents GetPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents GetStoreLabel As System.Windows.Forms.Label
    Friend WithEvents GetDateLabel As System.Windows.Forms.Label
    Friend WithEvents GetOrderGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetLocationGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents DealerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetStoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetOrderNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetQuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetRemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetFilterPanel As System.Windows.Forms.Panel
    Friend WithEvents GetToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents GetPreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents GetSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetTargetGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetStorePanel As System.Windows.Forms.Panel
    Friend WithEvents GetDealerPanel As System.Windows.Forms.Panel
    Friend WithEvents GetDealerRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetStoreRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetOrderRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetMonthRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetReportBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents GetYearRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetQuarterRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetWeekRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetDayRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetSummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents GetApplyButton As System.Windows.Forms.Button
    Friend WithEvents GetCloseButton As System.Windows.Forms.Button
    Friend WithEvents Digit6Button As System.Windows.Forms.Button
    Friend WithEvents AddressSearchLabel As System.Windows.Forms.Label
    Friend WithEvents TelNumGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TelNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelIndexColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tel10Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AllTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ModelTabPage As System.Windows.Forms.TabPage
    Friend WithEvents HearInButton As System.Windows.Forms.Button
    Friend WithEvents GetCancelButton As System.Windows.Forms.Button
    Friend WithEvents RefillPanel As System.Windows.Forms.Panel
    Friend WithEvents GetNextButton As System.Windows.Forms.Button
    Friend WithEvents GetCloseButton2 As System.Windows.Forms.Button
    Friend WithEvents ModelLabelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoopBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ModelHintTextBox As TextBoxHint
    Friend WithEvents ChbpComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HearButton As System.Windows.Forms.Button
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents QtyPanel As System.Windows.Forms.Panel
    Friend WithEvents Qty0Button As System.Windows.Forms.Button
    Friend WithEvents Qty1Button As System.Windows.Forms.Button
    Friend WithEvents Qty2Button As System.Windows.Forms.Button
    Friend WithEvents Qty5Button As System.Windows.Forms.Button
    Friend WithEvents Qty3Button As System.Windows.Forms.Button
    Friend WithEvents Qty6Button As System.Windows.Forms.Button
    Friend WithEvents Qty4Button As System.Windows.Forms.Button
    Friend WithEvents Qty7Button As System.Windows.Forms.Button
    Friend WithEvents Qty8Button As System.Windows.Forms.Button
    Friend WithEvents Qty9Button As System.Windows.Forms.Button
    Friend WithEvents QtyResetButton As System.Windows.Forms.Button
    Friend WithEvents ResortButton As System.Windows.Forms.Button
    Friend WithEvents PlusWonButton As System.Windows.Forms.Button
    Friend WithEvents GetLocationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetMainTabs As System.Windows.Forms.TabControl
    Friend WithEvents GetOrderTab As System.Windows.Forms.TabPage
    Friend WithEvents GetOrderGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents GetLocationGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetPayLabel As System.Windows.Forms.Label
End Class
End Namespace
