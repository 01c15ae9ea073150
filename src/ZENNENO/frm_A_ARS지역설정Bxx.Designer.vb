Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_A_ARS지역설정Bxx
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.AgencyRegionDeleteButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.AgencyNameComboBox = New System.Windows.Forms.ComboBox()
        Me.AddChangeGroupBox = New System.Windows.Forms.GroupBox()
        Me.CodeNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.RegionSaveButton = New System.Windows.Forms.Button()
        Me.FeeTextBox = New System.Windows.Forms.TextBox()
        Me.DestinationTextBox = New System.Windows.Forms.TextBox()
        Me.ClearRegionInputButton = New System.Windows.Forms.Button()
        Me.DestinationCaptionButton = New System.Windows.Forms.Button()
        Me.CodeCaptionButton = New System.Windows.Forms.Button()
        Me.SelectionChangeButton = New System.Windows.Forms.Button()
        Me.RegionAddButton = New System.Windows.Forms.Button()
        Me.RegionGrid = New System.Windows.Forms.DataGridView()
        Me.SaveAllAgenciesButton = New System.Windows.Forms.Button()
        Me.AddAllRegionsButton = New System.Windows.Forms.Button()
        Me.ShopRegionDeleteButton = New System.Windows.Forms.Button()
        Me.ShopFormCloseButton = New System.Windows.Forms.Button()
        Me.ShopNameComboBox = New System.Windows.Forms.ComboBox()
        Me.ShopAddGroupBox = New System.Windows.Forms.GroupBox()
        Me.ShopNameGrid = New System.Windows.Forms.DataGridView()
        Me.ShopCodeNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ShopFeeTextBox = New System.Windows.Forms.TextBox()
        Me.ShopDestinationTextBox = New System.Windows.Forms.TextBox()
        Me.ShopClearInputButton = New System.Windows.Forms.Button()
        Me.ShopDestinationCaptionButton = New System.Windows.Forms.Button()
        Me.ShopCodeCaptionButton = New System.Windows.Forms.Button()
        Me.ShopRegionSaveButton = New System.Windows.Forms.Button()
        Me.ShopRegionAddButton = New System.Windows.Forms.Button()
        Me.ShopRegionGrid = New System.Windows.Forms.DataGridView()
        Me.SaveAllShopsButton = New System.Windows.Forms.Button()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.BulkUpdateButton = New System.Windows.Forms.Button()
        Me.AddToAllShopsButton = New System.Windows.Forms.Button()
        Me.AddSelectedRegionsButton = New System.Windows.Forms.Button()
        Me.AddChangeGroupBox.SuspendLayout()
        CType(Me.CodeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShopAddGroupBox.SuspendLayout()
        CType(Me.ShopNameGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShopCodeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShopRegionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AgencyRegionDeleteButton
        '
        Me.AgencyRegionDeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AgencyRegionDeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyRegionDeleteButton.Location = New System.Drawing.Point(220, 539)
        Me.AgencyRegionDeleteButton.Name = "AgencyRegionDeleteButton"
        Me.AgencyRegionDeleteButton.Size = New System.Drawing.Size(103, 22)
        Me.AgencyRegionDeleteButton.TabIndex = 23
        Me.AgencyRegionDeleteButton.Text = "해당배달자료삭제"
        Me.AgencyRegionDeleteButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(338, 539)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(81, 24)
        Me.ExitButton.TabIndex = 22
        Me.ExitButton.Text = "종료"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'AgencyNameComboBox
        '
        Me.AgencyNameComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AgencyNameComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgencyNameComboBox.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyNameComboBox.FormattingEnabled = True
        Me.AgencyNameComboBox.Location = New System.Drawing.Point(104, 503)
        Me.AgencyNameComboBox.Name = "AgencyNameComboBox"
        Me.AgencyNameComboBox.Size = New System.Drawing.Size(316, 24)
        Me.AgencyNameComboBox.TabIndex = 21
        '
        'AddChangeGroupBox
        '
        Me.AddChangeGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddChangeGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.AddChangeGroupBox.Controls.Add(Me.CodeNumericUpDown)
        Me.AddChangeGroupBox.Controls.Add(Me.RegionSaveButton)
        Me.AddChangeGroupBox.Controls.Add(Me.FeeTextBox)
        Me.AddChangeGroupBox.Controls.Add(Me.DestinationTextBox)
        Me.AddChangeGroupBox.Controls.Add(Me.ClearRegionInputButton)
        Me.AddChangeGroupBox.Controls.Add(Me.DestinationCaptionButton)
        Me.AddChangeGroupBox.Controls.Add(Me.CodeCaptionButton)
        Me.AddChangeGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AddChangeGroupBox.ForeColor = System.Drawing.Color.Navy
        Me.AddChangeGroupBox.Location = New System.Drawing.Point(6, 574)
        Me.AddChangeGroupBox.Name = "AddChangeGroupBox"
        Me.AddChangeGroupBox.Size = New System.Drawing.Size(414, 89)
        Me.AddChangeGroupBox.TabIndex = 20
        Me.AddChangeGroupBox.TabStop = False
        Me.AddChangeGroupBox.Text = "지역 내용변경(추가)"
        Me.AddChangeGroupBox.Visible = False
        '
        'CodeNumericUpDown
        '
        Me.CodeNumericUpDown.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CodeNumericUpDown.Location = New System.Drawing.Point(101, 25)
        Me.CodeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.CodeNumericUpDown.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.CodeNumericUpDown.Name = "CodeNumericUpDown"
        Me.CodeNumericUpDown.Size = New System.Drawing.Size(96, 25)
        Me.CodeNumericUpDown.TabIndex = 3
        Me.CodeNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CodeNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'RegionSaveButton
        '
        Me.RegionSaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RegionSaveButton.Location = New System.Drawing.Point(338, 23)
        Me.RegionSaveButton.Name = "RegionSaveButton"
        Me.RegionSaveButton.Size = New System.Drawing.Size(56, 56)
        Me.RegionSaveButton.TabIndex = 2
        Me.RegionSaveButton.Text = "입력저장"
        Me.RegionSaveButton.UseVisualStyleBackColor = False
        '
        'FeeTextBox
        '
        Me.FeeTextBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FeeTextBox.Location = New System.Drawing.Point(272, 26)
        Me.FeeTextBox.Name = "FeeTextBox"
        Me.FeeTextBox.Size = New System.Drawing.Size(60, 22)
        Me.FeeTextBox.TabIndex = 1
        Me.FeeTextBox.Text = "3000"
        '
        'DestinationTextBox
        '
        Me.DestinationTextBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DestinationTextBox.Location = New System.Drawing.Point(96, 54)
        Me.DestinationTextBox.Name = "DestinationTextBox"
        Me.DestinationTextBox.Size = New System.Drawing.Size(236, 22)
        Me.DestinationTextBox.TabIndex = 1
        '
        'ClearRegionInputButton
        '
        Me.ClearRegionInputButton.Location = New System.Drawing.Point(203, 23)
        Me.ClearRegionInputButton.Name = "ClearRegionInputButton"
        Me.ClearRegionInputButton.Size = New System.Drawing.Size(70, 27)
        Me.ClearRegionInputButton.TabIndex = 0
        Me.ClearRegionInputButton.Text = "신규추가자료"
        Me.ClearRegionInputButton.UseVisualStyleBackColor = True
        '
        'DestinationCaptionButton
        '
        Me.DestinationCaptionButton.Location = New System.Drawing.Point(6, 51)
        Me.DestinationCaptionButton.Name = "DestinationCaptionButton"
        Me.DestinationCaptionButton.Size = New System.Drawing.Size(90, 27)
        Me.DestinationCaptionButton.TabIndex = 0
        Me.DestinationCaptionButton.Text = "목적지입력"
        Me.DestinationCaptionButton.UseVisualStyleBackColor = True
        '
        'CodeCaptionButton
        '
        Me.CodeCaptionButton.Location = New System.Drawing.Point(6, 20)
        Me.CodeCaptionButton.Name = "CodeCaptionButton"
        Me.CodeCaptionButton.Size = New System.Drawing.Size(90, 27)
        Me.CodeCaptionButton.TabIndex = 0
        Me.CodeCaptionButton.Text = "코드입력"
        Me.CodeCaptionButton.UseVisualStyleBackColor = True
        '
        'SelectionChangeButton
        '
        Me.SelectionChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SelectionChangeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectionChangeButton.Location = New System.Drawing.Point(128, 536)
        Me.SelectionChangeButton.Name = "SelectionChangeButton"
        Me.SelectionChangeButton.Size = New System.Drawing.Size(86, 28)
        Me.SelectionChangeButton.TabIndex = 18
        Me.SelectionChangeButton.Text = "선택자료변경"
        Me.SelectionChangeButton.UseVisualStyleBackColor = False
        '
        'RegionAddButton
        '
        Me.RegionAddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RegionAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RegionAddButton.Location = New System.Drawing.Point(12, 536)
        Me.RegionAddButton.Name = "RegionAddButton"
        Me.RegionAddButton.Size = New System.Drawing.Size(110, 28)
        Me.RegionAddButton.TabIndex = 19
        Me.RegionAddButton.Text = "배달자료신규"
        Me.RegionAddButton.UseVisualStyleBackColor = False
        '
        'RegionGrid
        '
        Me.RegionGrid.AllowUserToAddRows = False
        Me.RegionGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RegionGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.RegionGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RegionGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RegionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.RegionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RegionGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.RegionGrid.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.RegionGrid.Location = New System.Drawing.Point(12, 12)
        Me.RegionGrid.Name = "RegionGrid"
        Me.RegionGrid.ReadOnly = True
        Me.RegionGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RegionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.RegionGrid.RowHeadersVisible = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RegionGrid.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.RegionGrid.RowTemplate.Height = 23
        Me.RegionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RegionGrid.Size = New System.Drawing.Size(408, 483)
        Me.RegionGrid.TabIndex = 17
        '
        'SaveAllAgenciesButton
        '
        Me.SaveAllAgenciesButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveAllAgenciesButton.Location = New System.Drawing.Point(12, 501)
        Me.SaveAllAgenciesButton.Name = "SaveAllAgenciesButton"
        Me.SaveAllAgenciesButton.Size = New System.Drawing.Size(93, 29)
        Me.SaveAllAgenciesButton.TabIndex = 16
        Me.SaveAllAgenciesButton.Text = "전체대리점저장"
        Me.SaveAllAgenciesButton.UseVisualStyleBackColor = True
        '
        'AddAllRegionsButton
        '
        Me.AddAllRegionsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddAllRegionsButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddAllRegionsButton.Location = New System.Drawing.Point(426, 12)
        Me.AddAllRegionsButton.Name = "AddAllRegionsButton"
        Me.AddAllRegionsButton.Size = New System.Drawing.Size(38, 181)
        Me.AddAllRegionsButton.TabIndex = 24
        Me.AddAllRegionsButton.Text = ">>"
        Me.AddAllRegionsButton.UseVisualStyleBackColor = False
        '
        'ShopRegionDeleteButton
        '
        Me.ShopRegionDeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopRegionDeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopRegionDeleteButton.Location = New System.Drawing.Point(837, 539)
        Me.ShopRegionDeleteButton.Name = "ShopRegionDeleteButton"
        Me.ShopRegionDeleteButton.Size = New System.Drawing.Size(91, 22)
        Me.ShopRegionDeleteButton.TabIndex = 32
        Me.ShopRegionDeleteButton.Text = "상점지역삭제"
        Me.ShopRegionDeleteButton.UseVisualStyleBackColor = False
        '
        'ShopFormCloseButton
        '
        Me.ShopFormCloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopFormCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopFormCloseButton.Location = New System.Drawing.Point(847, 505)
        Me.ShopFormCloseButton.Name = "ShopFormCloseButton"
        Me.ShopFormCloseButton.Size = New System.Drawing.Size(81, 24)
        Me.ShopFormCloseButton.TabIndex = 31
        Me.ShopFormCloseButton.Text = "전체적용"
        Me.ShopFormCloseButton.UseVisualStyleBackColor = False
        '
        'ShopNameComboBox
        '
        Me.ShopNameComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopNameComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ShopNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShopNameComboBox.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopNameComboBox.FormattingEnabled = True
        Me.ShopNameComboBox.Location = New System.Drawing.Point(547, 503)
        Me.ShopNameComboBox.Name = "ShopNameComboBox"
        Me.ShopNameComboBox.Size = New System.Drawing.Size(285, 24)
        Me.ShopNameComboBox.TabIndex = 30
        '
        'ShopAddGroupBox
        '
        Me.ShopAddGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopAddGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ShopAddGroupBox.Controls.Add(Me.ShopNameGrid)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopCodeNumericUpDown)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopFeeTextBox)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopDestinationTextBox)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopClearInputButton)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopDestinationCaptionButton)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopCodeCaptionButton)
        Me.ShopAddGroupBox.Controls.Add(Me.ShopRegionSaveButton)
        Me.ShopAddGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ShopAddGroupBox.ForeColor = System.Drawing.Color.Navy
        Me.ShopAddGroupBox.Location = New System.Drawing.Point(470, 574)
        Me.ShopAddGroupBox.Name = "ShopAddGroupBox"
        Me.ShopAddGroupBox.Size = New System.Drawing.Size(414, 89)
        Me.ShopAddGroupBox.TabIndex = 29
        Me.ShopAddGroupBox.TabStop = False
        Me.ShopAddGroupBox.Text = "지역 내용변경(추가)"
        '
        'ShopNameGrid
        '
        Me.ShopNameGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ShopNameGrid.Location = New System.Drawing.Point(-75, 58)
        Me.ShopNameGrid.Name = "ShopNameGrid"
        Me.ShopNameGrid.RowTemplate.Height = 23
        Me.ShopNameGrid.Size = New System.Drawing.Size(104, 25)
        Me.ShopNameGrid.TabIndex = 37
        Me.ShopNameGrid.Visible = False
        '
        'ShopCodeNumericUpDown
        '
        Me.ShopCodeNumericUpDown.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopCodeNumericUpDown.Location = New System.Drawing.Point(101, 25)
        Me.ShopCodeNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.ShopCodeNumericUpDown.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ShopCodeNumericUpDown.Name = "ShopCodeNumericUpDown"
        Me.ShopCodeNumericUpDown.Size = New System.Drawing.Size(96, 25)
        Me.ShopCodeNumericUpDown.TabIndex = 9
        Me.ShopCodeNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ShopCodeNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ShopFeeTextBox
        '
        Me.ShopFeeTextBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopFeeTextBox.Location = New System.Drawing.Point(272, 26)
        Me.ShopFeeTextBox.Name = "ShopFeeTextBox"
        Me.ShopFeeTextBox.Size = New System.Drawing.Size(60, 22)
        Me.ShopFeeTextBox.TabIndex = 7
        Me.ShopFeeTextBox.Text = "3000"
        '
        'ShopDestinationTextBox
        '
        Me.ShopDestinationTextBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopDestinationTextBox.Location = New System.Drawing.Point(96, 54)
        Me.ShopDestinationTextBox.Name = "ShopDestinationTextBox"
        Me.ShopDestinationTextBox.Size = New System.Drawing.Size(236, 22)
        Me.ShopDestinationTextBox.TabIndex = 8
        '
        'ShopClearInputButton
        '
        Me.ShopClearInputButton.Location = New System.Drawing.Point(203, 23)
        Me.ShopClearInputButton.Name = "ShopClearInputButton"
        Me.ShopClearInputButton.Size = New System.Drawing.Size(70, 27)
        Me.ShopClearInputButton.TabIndex = 4
        Me.ShopClearInputButton.Text = "신규추가자료"
        Me.ShopClearInputButton.UseVisualStyleBackColor = True
        '
        'ShopDestinationCaptionButton
        '
        Me.ShopDestinationCaptionButton.Location = New System.Drawing.Point(6, 51)
        Me.ShopDestinationCaptionButton.Name = "ShopDestinationCaptionButton"
        Me.ShopDestinationCaptionButton.Size = New System.Drawing.Size(90, 27)
        Me.ShopDestinationCaptionButton.TabIndex = 5
        Me.ShopDestinationCaptionButton.Text = "목적지입력"
        Me.ShopDestinationCaptionButton.UseVisualStyleBackColor = True
        '
        'ShopCodeCaptionButton
        '
        Me.ShopCodeCaptionButton.Location = New System.Drawing.Point(6, 20)
        Me.ShopCodeCaptionButton.Name = "ShopCodeCaptionButton"
        Me.ShopCodeCaptionButton.Size = New System.Drawing.Size(90, 27)
        Me.ShopCodeCaptionButton.TabIndex = 6
        Me.ShopCodeCaptionButton.Text = "코드입력"
        Me.ShopCodeCaptionButton.UseVisualStyleBackColor = True
        '
        'ShopRegionSaveButton
        '
        Me.ShopRegionSaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopRegionSaveButton.Location = New System.Drawing.Point(338, 23)
        Me.ShopRegionSaveButton.Name = "ShopRegionSaveButton"
        Me.ShopRegionSaveButton.Size = New System.Drawing.Size(56, 56)
        Me.ShopRegionSaveButton.TabIndex = 2
        Me.ShopRegionSaveButton.Text = "입력저장"
        Me.ShopRegionSaveButton.UseVisualStyleBackColor = False
        '
        'ShopRegionAddButton
        '
        Me.ShopRegionAddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShopRegionAddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShopRegionAddButton.Location = New System.Drawing.Point(470, 536)
        Me.ShopRegionAddButton.Name = "ShopRegionAddButton"
        Me.ShopRegionAddButton.Size = New System.Drawing.Size(154, 28)
        Me.ShopRegionAddButton.TabIndex = 28
        Me.ShopRegionAddButton.Text = "상점배달지역추가"
        Me.ShopRegionAddButton.UseVisualStyleBackColor = False
        '
        'ShopRegionGrid
        '
        Me.ShopRegionGrid.AllowUserToAddRows = False
        Me.ShopRegionGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ShopRegionGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.ShopRegionGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShopRegionGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShopRegionGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.ShopRegionGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShopRegionGrid.DefaultCellStyle = DataGridViewCellStyle12
        Me.ShopRegionGrid.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.ShopRegionGrid.Location = New System.Drawing.Point(470, 10)
        Me.ShopRegionGrid.Name = "ShopRegionGrid"
        Me.ShopRegionGrid.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShopRegionGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.ShopRegionGrid.RowHeadersVisible = False
        Me.ShopRegionGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ShopRegionGrid.RowTemplate.Height = 23
        Me.ShopRegionGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ShopRegionGrid.Size = New System.Drawing.Size(470, 484)
        Me.ShopRegionGrid.TabIndex = 27
        '
        'SaveAllShopsButton
        '
        Me.SaveAllShopsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveAllShopsButton.Location = New System.Drawing.Point(470, 500)
        Me.SaveAllShopsButton.Name = "SaveAllShopsButton"
        Me.SaveAllShopsButton.Size = New System.Drawing.Size(77, 29)
        Me.SaveAllShopsButton.TabIndex = 26
        Me.SaveAllShopsButton.Text = "전체상점저장"
        Me.SaveAllShopsButton.UseVisualStyleBackColor = True
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.Location = New System.Drawing.Point(630, 537)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(99, 24)
        Me.ReloadButton.TabIndex = 33
        Me.ReloadButton.Text = "선택자료변경"
        Me.ReloadButton.UseVisualStyleBackColor = True
        '
        'BulkUpdateButton
        '
        Me.BulkUpdateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BulkUpdateButton.Location = New System.Drawing.Point(735, 538)
        Me.BulkUpdateButton.Name = "BulkUpdateButton"
        Me.BulkUpdateButton.Size = New System.Drawing.Size(96, 24)
        Me.BulkUpdateButton.TabIndex = 34
        Me.BulkUpdateButton.Text = "요금일괄변경"
        Me.BulkUpdateButton.UseVisualStyleBackColor = True
        '
        'AddToAllShopsButton
        '
        Me.AddToAllShopsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddToAllShopsButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddToAllShopsButton.Location = New System.Drawing.Point(426, 348)
        Me.AddToAllShopsButton.Name = "AddToAllShopsButton"
        Me.AddToAllShopsButton.Size = New System.Drawing.Size(38, 147)
        Me.AddToAllShopsButton.TabIndex = 36
        Me.AddToAllShopsButton.Text = "<<"
        Me.AddToAllShopsButton.UseVisualStyleBackColor = False
        '
        'AddSelectedRegionsButton
        '
        Me.AddSelectedRegionsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddSelectedRegionsButton.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AddSelectedRegionsButton.Location = New System.Drawing.Point(426, 199)
        Me.AddSelectedRegionsButton.Name = "AddSelectedRegionsButton"
        Me.AddSelectedRegionsButton.Size = New System.Drawing.Size(38, 143)
        Me.AddSelectedRegionsButton.TabIndex = 35
        Me.AddSelectedRegionsButton.Text = ">>"
        Me.AddSelectedRegionsButton.UseVisualStyleBackColor = False
        '
        'frm_A_ARS지역설정Bxx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 665)
        Me.Controls.Add(Me.AddToAllShopsButton)
        Me.Controls.Add(Me.AddSelectedRegionsButton)
        Me.Controls.Add(Me.BulkUpdateButton)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.ShopRegionDeleteButton)
        Me.Controls.Add(Me.ShopFormCloseButton)
        Me.Controls.Add(Me.ShopNameComboBox)
        Me.Controls.Add(Me.ShopAddGroupBox)
        Me.Controls.Add(Me.ShopRegionAddButton)
        Me.Controls.Add(Me.ShopRegionGrid)
        Me.Controls.Add(Me.SaveAllShopsButton)
        Me.Controls.Add(Me.AddAllRegionsButton)
        Me.Controls.Add(Me.AgencyRegionDeleteButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AgencyNameComboBox)
        Me.Controls.Add(Me.AddChangeGroupBox)
        Me.Controls.Add(Me.SelectionChangeButton)
        Me.Controls.Add(Me.RegionAddButton)
        Me.Controls.Add(Me.RegionGrid)
        Me.Controls.Add(Me.SaveAllAgenciesButton)
        Me.Name = "frm_A_ARS지역설정Bxx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ARS배달지역설정"
        Me.AddChangeGroupBox.ResumeLayout(False)
        Me.AddChangeGroupBox.PerformLayout()
        CType(Me.CodeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShopAddGroupBox.ResumeLayout(False)
        Me.ShopAddGroupBox.PerformLayout()
        CType(Me.ShopNameGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShopCodeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShopRegionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AgencyRegionDeleteButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AgencyNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddChangeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents RegionSaveButton As System.Windows.Forms.Button
    Friend WithEvents FeeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DestinationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClearRegionInputButton As System.Windows.Forms.Button
    Friend WithEvents DestinationCaptionButton As System.Windows.Forms.Button
    Friend WithEvents CodeCaptionButton As System.Windows.Forms.Button
    Friend WithEvents SelectionChangeButton As System.Windows.Forms.Button
    Friend WithEvents RegionAddButton As System.Windows.Forms.Button
    Friend WithEvents RegionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SaveAllAgenciesButton As System.Windows.Forms.Button
    Friend WithEvents AddAllRegionsButton As System.Windows.Forms.Button
    Friend WithEvents ShopRegionDeleteButton As System.Windows.Forms.Button
    Friend WithEvents ShopFormCloseButton As System.Windows.Forms.Button
    Friend WithEvents ShopNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ShopAddGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ShopNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ShopCodeNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ShopFeeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShopDestinationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShopClearInputButton As System.Windows.Forms.Button
    Friend WithEvents ShopDestinationCaptionButton As System.Windows.Forms.Button
    Friend WithEvents ShopCodeCaptionButton As System.Windows.Forms.Button
    Friend WithEvents ShopRegionSaveButton As System.Windows.Forms.Button
    Friend WithEvents ShopRegionAddButton As System.Windows.Forms.Button
    Friend WithEvents ShopRegionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SaveAllShopsButton As System.Windows.Forms.Button
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents BulkUpdateButton As System.Windows.Forms.Button
    Friend WithEvents AddToAllShopsButton As System.Windows.Forms.Button
    Friend WithEvents AddSelectedRegionsButton As System.Windows.Forms.Button
End Class
End Namespace
