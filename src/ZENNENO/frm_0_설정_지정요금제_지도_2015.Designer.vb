Namespace ZENNENO
Partial Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_0_설정_지정요금제_지도_2015))
        Me.settingsTabs = New System.Windows.Forms.TabControl
        Me.firstTabPage = New System.Windows.Forms.TabPage
        Me.bodyPanel = New System.Windows.Forms.Panel
        Me.refreshButton = New System.Windows.Forms.Button
        Me.closeButton = New System.Windows.Forms.Button
        Me.searchBox = New System.Windows.Forms.TextBox
        Me.helpButton = New System.Windows.Forms.Button
        Me.nameBox = New System.Windows.Forms.TextBox
        Me.sidePanel = New System.Windows.Forms.Panel
        Me.helpButton2 = New System.Windows.Forms.Button
        Me.exportButton2 = New System.Windows.Forms.Button
        Me.addressTextBox = New System.Windows.Forms.TextBox
        Me.printButton = New System.Windows.Forms.Button
        Me.postalCodeTextBox = New System.Windows.Forms.TextBox
        Me.detailGrid = New System.Windows.Forms.DataGridView
        Me.exportButton = New System.Windows.Forms.Button
        Me.importButton = New System.Windows.Forms.Button
        Me.summaryGrid2 = New System.Windows.Forms.DataGridView
        Me.printButton2 = New System.Windows.Forms.Button
        Me.nextButton = New System.Windows.Forms.Button
        Me.previousButton = New System.Windows.Forms.Button
        Me.okButton = New System.Windows.Forms.Button
        Me.agencyGrid = New System.Windows.Forms.DataGridView
        Me.okButton2 = New System.Windows.Forms.Button
        Me.cancelButton = New System.Windows.Forms.Button
        Me.resetButton = New System.Windows.Forms.Button
        Me.ratePlanComboBox = New System.Windows.Forms.ComboBox
        Me.searchButton = New System.Windows.Forms.Button
        Me.closeButton2 = New System.Windows.Forms.Button
        Me.regionComboBox = New System.Windows.Forms.ComboBox
        Me.helpButtonOne = New System.Windows.Forms.Button
        Me.secondTabPage = New System.Windows.Forms.TabPage
        Me.confirmButton = New System.Windows.Forms.Button
        Me.pageGrid = New System.Windows.Forms.DataGridView
        Me.cancelButton3 = New System.Windows.Forms.Button
        Me.hoverButton = New System.Windows.Forms.Button
        Me.contentPanel2 = New System.Windows.Forms.Panel
        Me.toolPanel = New System.Windows.Forms.Panel
        Me.saveButton = New System.Windows.Forms.Button
        Me.rateGrid = New System.Windows.Forms.DataGridView
        Me.applyButton2 = New System.Windows.Forms.Button
        Me.headerPanel = New System.Windows.Forms.Panel
        Me.mapPanel = New System.Windows.Forms.Panel
        Me.numberInput = New NumberInputControl.NumberInput
        Me.hintLabel = New System.Windows.Forms.Label
        Me.statusLabel2 = New System.Windows.Forms.Label
        Me.saveButton2 = New System.Windows.Forms.Button
        Me.mapZoomButton = New System.Windows.Forms.Button
        Me.titleLabel = New System.Windows.Forms.Label
        Me.noteLabel2 = New System.Windows.Forms.Label
        Me.keywordTextBox = New System.Windows.Forms.TextBox
        Me.mapBrowser = New System.Windows.Forms.WebBrowser
        Me.footerPanel = New System.Windows.Forms.Panel
        Me.footerPanel2 = New System.Windows.Forms.Panel
        Me.noteLabel = New System.Windows.Forms.Label
        Me.rateGrid2 = New System.Windows.Forms.DataGridView
        Me.contentPanel = New System.Windows.Forms.Panel
        Me.headerPanel2 = New System.Windows.Forms.Panel
        Me.statusLabel3 = New System.Windows.Forms.Label
        Me.descriptionLabel = New System.Windows.Forms.Label
        Me.titleLabel2 = New System.Windows.Forms.Label
        Me.captionLabel = New System.Windows.Forms.Label
        Me.mapBrowser2 = New System.Windows.Forms.WebBrowser
        Me.summaryGrid = New System.Windows.Forms.DataGridView
        Me.ratePlanGrid = New System.Windows.Forms.DataGridView
        Me.unitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rangeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.limitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.remarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.distanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mainGrid = New System.Windows.Forms.DataGridView
        Me.chargeGrid = New System.Windows.Forms.DataGridView
        Me.nameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.codeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cancelButton2 = New System.Windows.Forms.Button
        Me.browseButton = New System.Windows.Forms.Button
        Me.addButton = New System.Windows.Forms.Button
        Me.removeButton = New System.Windows.Forms.Button
        Me.tempButton = New System.Windows.Forms.Button
        Me.statusLabel = New System.Windows.Forms.Label
        Me.imageList = New System.Windows.Forms.ImageList(Me._components)
        Me.helpProvider = New System.Windows.Forms.HelpProvider
        Me.refreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.gridContextMenu2 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.settingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.autoCheckBox = New System.Windows.Forms.CheckBox
        Me.manualCheckBox = New System.Windows.Forms.CheckBox
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.saveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.closeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.trayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.exportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.applyButton = New System.Windows.Forms.Button
        Me.settingsTabs.SuspendLayout()
        Me.firstTabPage.SuspendLayout()
        Me.bodyPanel.SuspendLayout()
        Me.sidePanel.SuspendLayout()
        CType(Me.detailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.summaryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.agencyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.secondTabPage.SuspendLayout()
        CType(Me.pageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentPanel2.SuspendLayout()
        Me.toolPanel.SuspendLayout()
        CType(Me.rateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.headerPanel.SuspendLayout()
        Me.mapPanel.SuspendLayout()
        Me.footerPanel.SuspendLayout()
        Me.footerPanel2.SuspendLayout()
        CType(Me.rateGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentPanel.SuspendLayout()
        Me.headerPanel2.SuspendLayout()
        CType(Me.summaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ratePlanGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chargeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu2.SuspendLayout()
        Me.gridContextMenu.SuspendLayout()
        Me.trayContextMenu.SuspendLayout()
        Me.SuspendLayout()
        'settingsTabs
        Me.settingsTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.settingsTabs.Controls.Add(Me.firstTabPage)
        Me.settingsTabs.Controls.Add(Me.secondTabPage)
        Me.settingsTabs.ImageList = Me.imageList
        Me.settingsTabs.Location = New System.Drawing.Point(1, 1)
        Me.settingsTabs.Name = "TabControl2"
        Me.settingsTabs.SelectedIndex = 0
        Me.settingsTabs.Size = New System.Drawing.Size(1236, 679)
        Me.settingsTabs.TabIndex = 0
        'firstTabPage
        Me.firstTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.firstTabPage.Controls.Add(Me.bodyPanel)
        Me.firstTabPage.Controls.Add(Me.sidePanel)
        Me.firstTabPage.Controls.Add(Me.detailGrid)
        Me.firstTabPage.Controls.Add(Me.exportButton)
        Me.firstTabPage.Controls.Add(Me.importButton)
        Me.firstTabPage.Controls.Add(Me.summaryGrid2)
        Me.firstTabPage.Controls.Add(Me.printButton2)
        Me.firstTabPage.Controls.Add(Me.nextButton)
        Me.firstTabPage.Controls.Add(Me.previousButton)
        Me.firstTabPage.Controls.Add(Me.okButton)
        Me.firstTabPage.Controls.Add(Me.agencyGrid)
        Me.firstTabPage.Controls.Add(Me.okButton2)
        Me.firstTabPage.Controls.Add(Me.cancelButton)
        Me.firstTabPage.Controls.Add(Me.resetButton)
        Me.firstTabPage.Controls.Add(Me.ratePlanComboBox)
        Me.firstTabPage.Controls.Add(Me.searchButton)
        Me.firstTabPage.Controls.Add(Me.closeButton2)
        Me.firstTabPage.Controls.Add(Me.regionComboBox)
        Me.firstTabPage.Controls.Add(Me.helpButtonOne)
        Me.firstTabPage.Location = New System.Drawing.Point(4, 39)
        Me.firstTabPage.Name = "TabPage12"
        Me.firstTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.firstTabPage.Size = New System.Drawing.Size(1228, 636)
        Me.firstTabPage.TabIndex = 0
        Me.firstTabPage.Text = "지정요금제_지도_2015"
        Me.firstTabPage.UseVisualStyleBackColor = True
        'bodyPanel
        Me.bodyPanel.Controls.Add(Me.refreshButton)
        Me.bodyPanel.Controls.Add(Me.closeButton)
        Me.bodyPanel.Controls.Add(Me.searchBox)
        Me.bodyPanel.Controls.Add(Me.helpButton)
        Me.bodyPanel.Controls.Add(Me.nameBox)
        Me.bodyPanel.Location = New System.Drawing.Point(547, 558)
        Me.bodyPanel.Name = "Panel29"
        Me.bodyPanel.Size = New System.Drawing.Size(474, 72)
        Me.bodyPanel.TabIndex = 34
        'refreshButton
        Me.refreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.refreshButton.Location = New System.Drawing.Point(342, 11)
        Me.refreshButton.Name = "Button75"
        Me.refreshButton.Size = New System.Drawing.Size(123, 56)
        Me.refreshButton.TabIndex = 2
        Me.refreshButton.Text = "설정후 자동추가"
        Me.refreshButton.UseVisualStyleBackColor = False
        'closeButton
        Me.closeButton.Location = New System.Drawing.Point(10, 8)
        Me.closeButton.Name = "Button74"
        Me.closeButton.Size = New System.Drawing.Size(90, 27)
        Me.closeButton.TabIndex = 0
        Me.closeButton.Text = "전송+DB조회"
        Me.closeButton.UseVisualStyleBackColor = True
        'searchBox
        Me.searchBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.searchBox.Location = New System.Drawing.Point(100, 42)
        Me.searchBox.Name = "txt_지테이블_LCD_HEATER_OnOff_2015"
        Me.searchBox.Size = New System.Drawing.Size(236, 22)
        Me.searchBox.TabIndex = 1
        'helpButton
        Me.helpButton.Location = New System.Drawing.Point(10, 39)
        Me.helpButton.Name = "Btn_조회_지테이블_LCD_HEATER_OnOff_2015"
        Me.helpButton.Size = New System.Drawing.Size(90, 27)
        Me.helpButton.TabIndex = 0
        Me.helpButton.Text = "DB조회"
        Me.helpButton.UseVisualStyleBackColor = True
        'nameBox
        Me.nameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.nameBox.Location = New System.Drawing.Point(100, 11)
        Me.nameBox.Name = "txt_지테이블_LCD_HEATER_OnOffGab_2015"
        Me.nameBox.Size = New System.Drawing.Size(236, 22)
        Me.nameBox.TabIndex = 1
        'sidePanel
        Me.sidePanel.Controls.Add(Me.helpButton2)
        Me.sidePanel.Controls.Add(Me.exportButton2)
        Me.sidePanel.Controls.Add(Me.addressTextBox)
        Me.sidePanel.Controls.Add(Me.printButton)
        Me.sidePanel.Controls.Add(Me.postalCodeTextBox)
        Me.sidePanel.Location = New System.Drawing.Point(11, 558)
        Me.sidePanel.Name = "Panel5"
        Me.sidePanel.Size = New System.Drawing.Size(474, 72)
        Me.sidePanel.TabIndex = 33
        'helpButton2
        Me.helpButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpButton2.Location = New System.Drawing.Point(341, 11)
        Me.helpButton2.Name = "Button20"
        Me.helpButton2.Size = New System.Drawing.Size(123, 56)
        Me.helpButton2.TabIndex = 2
        Me.helpButton2.Text = "설정후 자동추가"
        Me.helpButton2.UseVisualStyleBackColor = False
        'exportButton2
        Me.exportButton2.Location = New System.Drawing.Point(9, 8)
        Me.exportButton2.Name = "Button7"
        Me.exportButton2.Size = New System.Drawing.Size(90, 27)
        Me.exportButton2.TabIndex = 0
        Me.exportButton2.Text = "전송+DB조회"
        Me.exportButton2.UseVisualStyleBackColor = True
        'addressTextBox
        Me.addressTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.addressTextBox.Location = New System.Drawing.Point(99, 42)
        Me.addressTextBox.Name = "txt_지테이블_BACK_LIGHT_ON_OFF_2015"
        Me.addressTextBox.Size = New System.Drawing.Size(236, 22)
        Me.addressTextBox.TabIndex = 1
        'printButton
        Me.printButton.Location = New System.Drawing.Point(9, 39)
        Me.printButton.Name = "Btn_조회_지테이블_BACK_LIGHT_OnOff_2015"
        Me.printButton.Size = New System.Drawing.Size(90, 27)
        Me.printButton.TabIndex = 0
        Me.printButton.Text = "DB조회"
        Me.printButton.UseVisualStyleBackColor = True
        'postalCodeTextBox
        Me.postalCodeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.postalCodeTextBox.Location = New System.Drawing.Point(99, 11)
        Me.postalCodeTextBox.Name = "txt_지테이블_BACK_LIGHT_OnOffGab_2015"
        Me.postalCodeTextBox.Size = New System.Drawing.Size(236, 22)
        Me.postalCodeTextBox.TabIndex = 1
        'detailGrid
        Me.detailGrid.AllowUserToAddRows = False
        Me.detailGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.detailGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.detailGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.detailGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.detailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.detailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.detailGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.detailGrid.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.detailGrid.Location = New System.Drawing.Point(6, 3)
        Me.detailGrid.Name = "dgrid3_2015"
        Me.detailGrid.ReadOnly = True
        Me.detailGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.detailGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.detailGrid.RowHeadersVisible = False
        Me.detailGrid.RowTemplate.Height = 23
        Me.detailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.detailGrid.Size = New System.Drawing.Size(479, 484)
        Me.detailGrid.TabIndex = ModeFlagF
        'exportButton
        Me.exportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.exportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.exportButton.Location = New System.Drawing.Point(545, 524)
        Me.exportButton.Name = "Button15"
        Me.exportButton.Size = New System.Drawing.Size(159, 28)
        Me.exportButton.TabIndex = 18
        Me.exportButton.Text = "설정데이터 추가"
        Me.exportButton.UseVisualStyleBackColor = False
        'importButton
        Me.importButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.importButton.Location = New System.Drawing.Point(9, 491)
        Me.importButton.Name = "Button44"
        Me.importButton.Size = New System.Drawing.Size(99, 29)
        Me.importButton.TabIndex = 14
        Me.importButton.Text = "요금제 DB조회"
        Me.importButton.UseVisualStyleBackColor = True
        'summaryGrid2
        Me.summaryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.summaryGrid2.Location = New System.Drawing.Point(430, 579)
        Me.summaryGrid2.Name = "dgrid2_2015"
        Me.summaryGrid2.RowTemplate.Height = 23
        Me.summaryGrid2.Size = New System.Drawing.Size(104, 25)
        Me.summaryGrid2.TabIndex = 31
        Me.summaryGrid2.Visible = False
        'printButton2
        Me.printButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.printButton2.Location = New System.Drawing.Point(429, 492)
        Me.printButton2.Name = "Button43"
        Me.printButton2.Size = New System.Drawing.Size(81, 24)
        Me.printButton2.TabIndex = 24
        Me.printButton2.Text = "요금제 전송"
        Me.printButton2.UseVisualStyleBackColor = False
        Me.printButton2.Visible = False
        'nextButton
        Me.nextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nextButton.Location = New System.Drawing.Point(729, 524)
        Me.nextButton.Name = "Button35"
        Me.nextButton.Size = New System.Drawing.Size(159, 28)
        Me.nextButton.TabIndex = 30
        Me.nextButton.Text = "선택 데이터 삭제"
        Me.nextButton.UseVisualStyleBackColor = True
        'previousButton
        Me.previousButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.previousButton.Location = New System.Drawing.Point(545, 488)
        Me.previousButton.Name = "Button41"
        Me.previousButton.Size = New System.Drawing.Size(77, 29)
        Me.previousButton.TabIndex = 13
        Me.previousButton.Text = "요금제"
        Me.previousButton.UseVisualStyleBackColor = True
        'okButton
        Me.okButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.okButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.okButton.Location = New System.Drawing.Point(496, 328)
        Me.okButton.Name = "Button42"
        Me.okButton.Size = New System.Drawing.Size(38, 146)
        Me.okButton.TabIndex = 27
        Me.okButton.Text = ">>"
        Me.okButton.UseVisualStyleBackColor = False
        'agencyGrid
        Me.agencyGrid.AllowUserToAddRows = False
        Me.agencyGrid.AllowUserToResizeRows = False
        Me.agencyGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.agencyGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.agencyGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.agencyGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.agencyGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.agencyGrid.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.agencyGrid.Location = New System.Drawing.Point(545, 3)
        Me.agencyGrid.Name = "dgrid_2015"
        Me.agencyGrid.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.agencyGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.agencyGrid.RowHeadersVisible = False
        Me.agencyGrid.RowTemplate.Height = 23
        Me.agencyGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.agencyGrid.Size = New System.Drawing.Size(677, 482)
        Me.agencyGrid.TabIndex = 16
        'okButton2
        Me.okButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.okButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.okButton2.Location = New System.Drawing.Point(496, 195)
        Me.okButton2.Name = "Button40"
        Me.okButton2.Size = New System.Drawing.Size(38, 134)
        Me.okButton2.TabIndex = 29
        Me.okButton2.Text = "<<"
        Me.okButton2.UseVisualStyleBackColor = False
        'cancelButton
        Me.cancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cancelButton.Location = New System.Drawing.Point(9, 524)
        Me.cancelButton.Name = "Button37"
        Me.cancelButton.Size = New System.Drawing.Size(208, 28)
        Me.cancelButton.TabIndex = 17
        Me.cancelButton.Text = "요금제 리스트 불러오기"
        Me.cancelButton.UseVisualStyleBackColor = False
        'resetButton
        Me.resetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.resetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.resetButton.Location = New System.Drawing.Point(277, 524)
        Me.resetButton.Name = "Button39"
        Me.resetButton.Size = New System.Drawing.Size(208, 28)
        Me.resetButton.TabIndex = 25
        Me.resetButton.Text = "설정 데이터 업로드"
        Me.resetButton.UseVisualStyleBackColor = False
        'ratePlanComboBox
        Me.ratePlanComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ratePlanComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ratePlanComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ratePlanComboBox.FormattingEnabled = True
        Me.ratePlanComboBox.Location = New System.Drawing.Point(622, 491)
        Me.ratePlanComboBox.Name = "cbo_조회_2015"
        Me.ratePlanComboBox.Size = New System.Drawing.Size(399, 24)
        Me.ratePlanComboBox.TabIndex = 22
        'searchButton
        Me.searchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.searchButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.searchButton.Location = New System.Drawing.Point(496, 6)
        Me.searchButton.Name = "Button6"
        Me.searchButton.Size = New System.Drawing.Size(38, 190)
        Me.searchButton.TabIndex = 28
        Me.searchButton.Text = "<<"
        Me.searchButton.UseVisualStyleBackColor = False
        'closeButton2
        Me.closeButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.closeButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.closeButton2.Location = New System.Drawing.Point(1039, 599)
        Me.closeButton2.Name = ""
        Me.closeButton2.Size = New System.Drawing.Size(99, 24)
        Me.closeButton2.TabIndex = 23
        Me.closeButton2.Text = ""
        Me.closeButton2.UseVisualStyleBackColor = False
        Me.closeButton2.Visible = False
        'regionComboBox
        Me.regionComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.regionComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.regionComboBox.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.regionComboBox.FormattingEnabled = True
        Me.regionComboBox.Location = New System.Drawing.Point(107, 493)
        Me.regionComboBox.Name = ""
        Me.regionComboBox.Size = New System.Drawing.Size(378, 24)
        Me.regionComboBox.TabIndex = ModeFlagsAll
        'helpButtonOne
        Me.helpButtonOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.helpButtonOne.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpButtonOne.Location = New System.Drawing.Point(894, 524)
        Me.helpButtonOne.Name = ""
        Me.helpButtonOne.Size = New System.Drawing.Size(127, 28)
        Me.helpButtonOne.TabIndex = 26
        Me.helpButtonOne.Text = ""
        Me.helpButtonOne.UseVisualStyleBackColor = False
        'secondTabPage
        Me.secondTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.secondTabPage.Controls.Add(Me.confirmButton)
        Me.secondTabPage.Controls.Add(Me.pageGrid)
        Me.secondTabPage.Controls.Add(Me.cancelButton3)
        Me.secondTabPage.Controls.Add(Me.hoverButton)
        Me.secondTabPage.Controls.Add(Me.contentPanel2)
        Me.secondTabPage.Controls.Add(Me.statusLabel)
        Me.secondTabPage.Location = New System.Drawing.Point(4, 39)
        Me.secondTabPage.Name = "TabPage1"
        Me.secondTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.secondTabPage.Size = New System.Drawing.Size(1228, 636)
        Me.secondTabPage.TabIndex = 1
        Me.secondTabPage.Text = "지정요금제_지도_맵핑"
        Me.secondTabPage.UseVisualStyleBackColor = True
        'confirmButton
        Me.confirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.confirmButton.Location = New System.Drawing.Point(1035, 17)
        Me.confirmButton.Name = "Button83"
        Me.confirmButton.Size = New System.Drawing.Size(ModeFlagG, 24)
        Me.confirmButton.TabIndex = 174
        Me.confirmButton.Text = "점프 연동"
        Me.confirmButton.UseVisualStyleBackColor = False
        Me.confirmButton.Visible = False
        'pageGrid
        Me.pageGrid.AllowUserToAddRows = False
        Me.pageGrid.AllowUserToResizeColumns = False
        Me.pageGrid.AllowUserToResizeRows = False
        Me.pageGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pageGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pageGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.pageGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pageGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.pageGrid.Location = New System.Drawing.Point(4, 45)
        Me.pageGrid.Name = "dgrid2_2012_2015"
        Me.pageGrid.ReadOnly = True
        Me.pageGrid.RowHeadersVisible = False
        Me.pageGrid.RowHeadersWidth = 28
        Me.pageGrid.RowTemplate.Height = 23
        Me.pageGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pageGrid.Size = New System.Drawing.Size(200, 542)
        Me.pageGrid.TabIndex = 4
        'cancelButton3
        Me.cancelButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cancelButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.cancelButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cancelButton3.ForeColor = System.Drawing.Color.White
        Me.cancelButton3.Location = New System.Drawing.Point(103, 589)
        Me.cancelButton3.Name = "Button3_2012_2015"
        Me.cancelButton3.Size = New System.Drawing.Size(100, 40)
        Me.cancelButton3.TabIndex = 173
        Me.cancelButton3.Text = "를 위로"
        Me.cancelButton3.UseVisualStyleBackColor = False
        'hoverButton
        Me.hoverButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hoverButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.hoverButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.hoverButton.ForeColor = System.Drawing.Color.White
        Me.hoverButton.Location = New System.Drawing.Point(4, 589)
        Me.hoverButton.Name = "Button2_2012_2015"
        Me.hoverButton.Size = New System.Drawing.Size(100, 40)
        Me.hoverButton.TabIndex = 173
        Me.hoverButton.Text = "↑"
        Me.hoverButton.UseVisualStyleBackColor = False
        'contentPanel2
        Me.contentPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contentPanel2.BackColor = System.Drawing.Color.White
        Me.contentPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.contentPanel2.Controls.Add(Me.toolPanel)
        Me.contentPanel2.Controls.Add(Me.headerPanel)
        Me.contentPanel2.Controls.Add(Me.footerPanel)
        Me.contentPanel2.Location = New System.Drawing.Point(205, 45)
        Me.contentPanel2.Name = "Panel3_2012_2015"
        Me.contentPanel2.Size = New System.Drawing.Size(1023, 585)
        Me.contentPanel2.TabIndex = 5
        'toolPanel
        Me.toolPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toolPanel.BackColor = System.Drawing.Color.White
        Me.toolPanel.Controls.Add(Me.saveButton)
        Me.toolPanel.Controls.Add(Me.rateGrid)
        Me.toolPanel.Controls.Add(Me.applyButton2)
        Me.toolPanel.Location = New System.Drawing.Point(788, 3)
        Me.toolPanel.Name = "Panel34_2012_2015"
        Me.toolPanel.Size = New System.Drawing.Size(232, 577)
        Me.toolPanel.TabIndex = 175
        'saveButton
        Me.saveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.saveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.saveButton.ForeColor = System.Drawing.Color.White
        Me.saveButton.Location = New System.Drawing.Point(165, 534)
        Me.saveButton.Name = "txt_시간단위_2012_2015"
        Me.saveButton.Size = New System.Drawing.Size(65, 40)
        Me.saveButton.TabIndex = 167
        Me.saveButton.Text = "시간단위"
        Me.saveButton.UseVisualStyleBackColor = False
        'rateGrid
        Me.rateGrid.AllowUserToAddRows = False
        Me.rateGrid.AllowUserToResizeColumns = False
        Me.rateGrid.AllowUserToResizeRows = False
        Me.rateGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rateGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.rateGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.rateGrid.ColumnHeadersHeight = 28
        Me.rateGrid.Location = New System.Drawing.Point(5, 3)
        Me.rateGrid.Name = ""
        Me.rateGrid.ReadOnly = True
        Me.rateGrid.RowHeadersVisible = False
        Me.rateGrid.RowTemplate.Height = 23
        Me.rateGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.rateGrid.Size = New System.Drawing.Size(225, 528)
        Me.rateGrid.TabIndex = 169
        'applyButton2
        Me.applyButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.applyButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.applyButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.applyButton2.ForeColor = System.Drawing.Color.White
        Me.applyButton2.Location = New System.Drawing.Point(5, 534)
        Me.applyButton2.Name = "Button45"
        Me.applyButton2.Size = New System.Drawing.Size(156, 40)
        Me.applyButton2.TabIndex = 166
        Me.applyButton2.Text = "지정요금제 적용"
        Me.applyButton2.UseVisualStyleBackColor = False
        'headerPanel
        Me.headerPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.headerPanel.Controls.Add(Me.mapPanel)
        Me.headerPanel.Controls.Add(Me.mapBrowser)
        Me.headerPanel.Location = New System.Drawing.Point(948, 566)
        Me.headerPanel.Name = ""
        Me.headerPanel.Size = New System.Drawing.Size(787, 578)
        Me.headerPanel.TabIndex = 174
        Me.headerPanel.Visible = False
        'mapPanel
        Me.mapPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.mapPanel.Controls.Add(Me.numberInput)
        Me.mapPanel.Controls.Add(Me.hintLabel)
        Me.mapPanel.Controls.Add(Me.statusLabel2)
        Me.mapPanel.Controls.Add(Me.saveButton2)
        Me.mapPanel.Controls.Add(Me.mapZoomButton)
        Me.mapPanel.Controls.Add(Me.titleLabel)
        Me.mapPanel.Controls.Add(Me.noteLabel2)
        Me.mapPanel.Controls.Add(Me.keywordTextBox)
        Me.mapPanel.Location = New System.Drawing.Point(4, 515)
        Me.mapPanel.Name = ""
        Me.mapPanel.Size = New System.Drawing.Size(783, 60)
        Me.mapPanel.TabIndex = 167
        'numberInput
        Me.numberInput.AcceptsReturn = True
        Me.numberInput.AcceptsTab = True
        Me.numberInput.BackColor = System.Drawing.SystemColors.Window
        Me.numberInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numberInput.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.numberInput.Location = New System.Drawing.Point(559, 5)
        Me.numberInput.MaxLength = 12
        Me.numberInput.Name = ""
        Me.numberInput.Size = New System.Drawing.Size(69, 22)
        Me.numberInput.TabIndex = 168
        Me.numberInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numberInput.TextNoComma = ""
        Me.numberInput.Use1000Comma = True
        Me.numberInput.UseEnterKey = False
        Me.numberInput.UseFloatBelowZeroSize = 2
        Me.numberInput.UseFloatInput = False
        Me.numberInput.UseMinusInput = True
        'hintLabel
        Me.hintLabel.Location = New System.Drawing.Point(504, 6)
        Me.hintLabel.Name = ""
        Me.hintLabel.Size = New System.Drawing.Size(54, 20)
        Me.hintLabel.TabIndex = 169
        Me.hintLabel.Text = ""
        Me.hintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'statusLabel2
        Me.statusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.statusLabel2.Location = New System.Drawing.Point(289, 5)
        Me.statusLabel2.Name = ""
        Me.statusLabel2.Size = New System.Drawing.Size(210, 22)
        Me.statusLabel2.TabIndex = 168
        Me.statusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'saveButton2
        Me.saveButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.saveButton2.Location = New System.Drawing.Point(710, 5)
        Me.saveButton2.Name = ""
        Me.saveButton2.Size = New System.Drawing.Size(69, 51)
        Me.saveButton2.TabIndex = 163
        Me.saveButton2.Text = ""
        Me.saveButton2.UseVisualStyleBackColor = False
        'mapZoomButton
        Me.mapZoomButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.mapZoomButton.Location = New System.Drawing.Point(634, 5)
        Me.mapZoomButton.Name = ""
        Me.mapZoomButton.Size = New System.Drawing.Size(70, 51)
        Me.mapZoomButton.TabIndex = 163
        Me.mapZoomButton.Text = ""
        Me.mapZoomButton.UseVisualStyleBackColor = False
        'titleLabel
        Me.titleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.titleLabel.Location = New System.Drawing.Point(70, 5)
        Me.titleLabel.Name = ""
        Me.titleLabel.Size = New System.Drawing.Size(213, 22)
        Me.titleLabel.TabIndex = 168
        Me.titleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'noteLabel2
        Me.noteLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.noteLabel2.Location = New System.Drawing.Point(5, 34)
        Me.noteLabel2.Name = ""
        Me.noteLabel2.Size = New System.Drawing.Size(63, ModeFlagsAll)
        Me.noteLabel2.TabIndex = 161
        Me.noteLabel2.Text = ""
        Me.noteLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'keywordTextBox
        Me.keywordTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.keywordTextBox.Location = New System.Drawing.Point(70, 33)
        Me.keywordTextBox.Name = ""
        Me.keywordTextBox.Size = New System.Drawing.Size(558, ModeFlagsAll)
        Me.keywordTextBox.TabIndex = 162
        'mapBrowser
        Me.mapBrowser.AllowWebBrowserDrop = False
        Me.mapBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mapBrowser.IsWebBrowserContextMenuEnabled = False
        Me.mapBrowser.Location = New System.Drawing.Point(4, 3)
        Me.mapBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.mapBrowser.Name = "WebBrowser2_2012_2015"
        Me.mapBrowser.ScriptErrorsSuppressed = True
        Me.mapBrowser.ScrollBarsEnabled = False
        Me.mapBrowser.Size = New System.Drawing.Size(778, 506)
        Me.mapBrowser.TabIndex = 159
        Me.mapBrowser.WebBrowserShortcutsEnabled = False
        'footerPanel
        Me.footerPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.footerPanel.BackColor = System.Drawing.Color.White
        Me.footerPanel.Controls.Add(Me.footerPanel2)
        Me.footerPanel.Controls.Add(Me.rateGrid2)
        Me.footerPanel.Controls.Add(Me.contentPanel)
        Me.footerPanel.Controls.Add(Me.summaryGrid)
        Me.footerPanel.Controls.Add(Me.ratePlanGrid)
        Me.footerPanel.Controls.Add(Me.mainGrid)
        Me.footerPanel.Controls.Add(Me.chargeGrid)
        Me.footerPanel.Controls.Add(Me.cancelButton2)
        Me.footerPanel.Controls.Add(Me.browseButton)
        Me.footerPanel.Controls.Add(Me.addButton)
        Me.footerPanel.Controls.Add(Me.removeButton)
        Me.footerPanel.Controls.Add(Me.tempButton)
        Me.footerPanel.Location = New System.Drawing.Point(3, 3)
        Me.footerPanel.Name = "Panel8_2012_2015"
        Me.footerPanel.Size = New System.Drawing.Size(785, 577)
        Me.footerPanel.TabIndex = 173
        'footerPanel2
        Me.footerPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.footerPanel2.Controls.Add(Me.noteLabel)
        Me.footerPanel2.Location = New System.Drawing.Point(256, 178)
        Me.footerPanel2.Name = "Panel11_2012_2015"
        Me.footerPanel2.Size = New System.Drawing.Size(361, ModeFlagH)
        Me.footerPanel2.TabIndex = 174
        Me.footerPanel2.Visible = False
        'noteLabel
        Me.noteLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.noteLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.noteLabel.Location = New System.Drawing.Point(3, 0)
        Me.noteLabel.Name = "Label14_2012_2015"
        Me.noteLabel.Size = New System.Drawing.Size(351, 124)
        Me.noteLabel.TabIndex = 0
        Me.noteLabel.Text = "생성어 입력"
        Me.noteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'rateGrid2
        Me.rateGrid2.AllowUserToAddRows = False
        Me.rateGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.rateGrid2.Location = New System.Drawing.Point(78, 515)
        Me.rateGrid2.Name = "dgrid1_2012_2015"
        Me.rateGrid2.RowTemplate.Height = 23
        Me.rateGrid2.Size = New System.Drawing.Size(173, 33)
        Me.rateGrid2.TabIndex = 165
        Me.rateGrid2.Visible = False
        'contentPanel
        Me.contentPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contentPanel.Controls.Add(Me.headerPanel2)
        Me.contentPanel.Controls.Add(Me.mapBrowser2)
        Me.contentPanel.Location = New System.Drawing.Point(184, 4)
        Me.contentPanel.Name = "Panel9_2012_2015"
        Me.contentPanel.Size = New System.Drawing.Size(596, 570)
        Me.contentPanel.TabIndex = 173
        'headerPanel2
        Me.headerPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.headerPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.headerPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.headerPanel2.Controls.Add(Me.statusLabel3)
        Me.headerPanel2.Controls.Add(Me.descriptionLabel)
        Me.headerPanel2.Controls.Add(Me.titleLabel2)
        Me.headerPanel2.Controls.Add(Me.captionLabel)
        Me.headerPanel2.Location = New System.Drawing.Point(1, -2)
        Me.headerPanel2.Name = "Panel10_2012_2015"
        Me.headerPanel2.Size = New System.Drawing.Size(598, 47)
        Me.headerPanel2.TabIndex = 166
        'statusLabel3
        Me.statusLabel3.AutoSize = True
        Me.statusLabel3.ForeColor = System.Drawing.Color.Black
        Me.statusLabel3.Location = New System.Drawing.Point(10, 20)
        Me.statusLabel3.Name = ""
        Me.statusLabel3.Size = New System.Drawing.Size(53, 12)
        Me.statusLabel3.TabIndex = 165
        Me.statusLabel3.Text = ""
        'descriptionLabel
        Me.descriptionLabel.AutoSize = True
        Me.descriptionLabel.ForeColor = System.Drawing.Color.Black
        Me.descriptionLabel.Location = New System.Drawing.Point(ModeFlagG, 20)
        Me.descriptionLabel.Name = ""
        Me.descriptionLabel.Size = New System.Drawing.Size(103, 12)
        Me.descriptionLabel.TabIndex = 165
        Me.descriptionLabel.Text = ""
        'titleLabel2
        Me.titleLabel2.AutoSize = True
        Me.titleLabel2.ForeColor = System.Drawing.Color.Red
        Me.titleLabel2.Location = New System.Drawing.Point(10, 5)
        Me.titleLabel2.Name = ""
        Me.titleLabel2.Size = New System.Drawing.Size(53, 12)
        Me.titleLabel2.TabIndex = 165
        Me.titleLabel2.Text = ""
        'captionLabel
        Me.captionLabel.AutoSize = True
        Me.captionLabel.ForeColor = System.Drawing.Color.Black
        Me.captionLabel.Location = New System.Drawing.Point(ModeFlagG, 5)
        Me.captionLabel.Name = ""
        Me.captionLabel.Size = New System.Drawing.Size(297, 12)
        Me.captionLabel.TabIndex = 165
        Me.captionLabel.Text = ""
        'mapBrowser2
        Me.mapBrowser2.AllowWebBrowserDrop = False
        Me.mapBrowser2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mapBrowser2.IsWebBrowserContextMenuEnabled = False
        Me.mapBrowser2.Location = New System.Drawing.Point(2, 35)
        Me.mapBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.mapBrowser2.Name = ""
        Me.mapBrowser2.ScriptErrorsSuppressed = True
        Me.mapBrowser2.ScrollBarsEnabled = False
        Me.mapBrowser2.Size = New System.Drawing.Size(597, 534)
        Me.mapBrowser2.TabIndex = 164
        'summaryGrid
        Me.summaryGrid.AllowUserToAddRows = False
        Me.summaryGrid.AllowUserToResizeRows = False
        Me.summaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.summaryGrid.Location = New System.Drawing.Point(78, 391)
        Me.summaryGrid.Name = "dgrid4_2012_2015"
        Me.summaryGrid.RowTemplate.Height = 23
        Me.summaryGrid.Size = New System.Drawing.Size(220, 30)
        Me.summaryGrid.TabIndex = 172
        Me.summaryGrid.Visible = False
        'ratePlanGrid
        Me.ratePlanGrid.AllowUserToAddRows = False
        Me.ratePlanGrid.AllowUserToResizeColumns = False
        Me.ratePlanGrid.AllowUserToResizeRows = False
        Me.ratePlanGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ratePlanGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.ratePlanGrid.ColumnHeadersHeight = 28
        Me.ratePlanGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ratePlanGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.unitColumn, Me.rangeColumn, Me.limitColumn, Me.remarkColumn, Me.distanceColumn})
        Me.ratePlanGrid.Location = New System.Drawing.Point(2, 38)
        Me.ratePlanGrid.Name = "dgrid3_2012_2015"
        Me.ratePlanGrid.ReadOnly = True
        Me.ratePlanGrid.RowHeadersVisible = False
        Me.ratePlanGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ratePlanGrid.RowTemplate.Height = 23
        Me.ratePlanGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ratePlanGrid.Size = New System.Drawing.Size(180, 230)
        Me.ratePlanGrid.TabIndex = 171
        'unitColumn
        Me.unitColumn.HeaderText = "단가"
        Me.unitColumn.Name = "전압2"
        Me.unitColumn.ReadOnly = True
        'rangeColumn
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = ""
        Me.rangeColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.rangeColumn.HeaderText = "삭/불비율"
        Me.rangeColumn.Name = "전류2"
        Me.rangeColumn.ReadOnly = True
        Me.rangeColumn.Width = 75
        'limitColumn
        Me.limitColumn.HeaderText = "순번"
        Me.limitColumn.Name = "유효전력2"
        Me.limitColumn.ReadOnly = True
        Me.limitColumn.Visible = False
        'remarkColumn
        Me.remarkColumn.HeaderText = "요일"
        Me.remarkColumn.Name = "피상전력2"
        Me.remarkColumn.ReadOnly = True
        Me.remarkColumn.Visible = False
        'distanceColumn
        Me.distanceColumn.HeaderText = "요금제"
        Me.distanceColumn.Name = "지상무효전력2"
        Me.distanceColumn.ReadOnly = True
        Me.distanceColumn.Visible = False
        'mainGrid
        Me.mainGrid.AllowUserToAddRows = False
        Me.mainGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.mainGrid.Location = New System.Drawing.Point(78, 456)
        Me.mainGrid.Name = "dgrid5_2012_2015"
        Me.mainGrid.RowTemplate.Height = 23
        Me.mainGrid.Size = New System.Drawing.Size(266, ModeFlagF)
        Me.mainGrid.TabIndex = 170
        Me.mainGrid.Visible = False
        'chargeGrid
        Me.chargeGrid.AllowUserToResizeColumns = False
        Me.chargeGrid.AllowUserToResizeRows = False
        Me.chargeGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chargeGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chargeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.chargeGrid.ColumnHeadersHeight = 28
        Me.chargeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.chargeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nameColumn, Me.codeColumn, Me.amountColumn})
        Me.chargeGrid.Location = New System.Drawing.Point(2, 309)
        Me.chargeGrid.Name = "Grid1_2012_2015"
        Me.chargeGrid.RowHeadersVisible = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.chargeGrid.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.chargeGrid.RowTemplate.Height = 23
        Me.chargeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.chargeGrid.Size = New System.Drawing.Size(180, 266)
        Me.chargeGrid.TabIndex = 168
        'nameColumn
        DataGridViewCellStyle14.NullValue = Nothing
        Me.nameColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.nameColumn.HeaderText = "단가"
        Me.nameColumn.Name = "column_2012_2015"
        'codeColumn
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = ""
        Me.codeColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.codeColumn.HeaderText = "삭/불비율"
        Me.codeColumn.Name = "column2_2012_2015"
        Me.codeColumn.Width = 60
        'amountColumn
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = ""
        Me.amountColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.amountColumn.HeaderText = "요금제"
        Me.amountColumn.Name = "Column3_2012_2015"
        Me.amountColumn.Visible = False
        'cancelButton2
        Me.cancelButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.cancelButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cancelButton2.ForeColor = System.Drawing.Color.White
        Me.cancelButton2.Location = New System.Drawing.Point(123, 271)
        Me.cancelButton2.Name = "Button8_2012_2015"
        Me.cancelButton2.Size = New System.Drawing.Size(59, 37)
        Me.cancelButton2.TabIndex = 167
        Me.cancelButton2.Text = "DB저장"
        Me.cancelButton2.UseVisualStyleBackColor = False
        'browseButton
        Me.browseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.browseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.browseButton.ForeColor = System.Drawing.Color.White
        Me.browseButton.Location = New System.Drawing.Point(2, 271)
        Me.browseButton.Name = "Button9_2012_2015"
        Me.browseButton.Size = New System.Drawing.Size(119, 37)
        Me.browseButton.TabIndex = 166
        Me.browseButton.Text = "폴리곤 지정"
        Me.browseButton.UseVisualStyleBackColor = False
        'addButton
        Me.addButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.addButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.addButton.ForeColor = System.Drawing.Color.White
        Me.addButton.Location = New System.Drawing.Point(123, 1)
        Me.addButton.Name = "Button10_2012_2015"
        Me.addButton.Size = New System.Drawing.Size(59, 37)
        Me.addButton.TabIndex = 0
        Me.addButton.Text = "모두선택"
        Me.addButton.UseVisualStyleBackColor = False
        'removeButton
        Me.removeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.removeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.removeButton.ForeColor = System.Drawing.Color.White
        Me.removeButton.Location = New System.Drawing.Point(63, 1)
        Me.removeButton.Name = "Button4_2012_2015"
        Me.removeButton.Size = New System.Drawing.Size(59, 37)
        Me.removeButton.TabIndex = 0
        Me.removeButton.Text = "조회"
        Me.removeButton.UseVisualStyleBackColor = False
        'tempButton
        Me.tempButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tempButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tempButton.ForeColor = System.Drawing.Color.White
        Me.tempButton.Location = New System.Drawing.Point(2, 1)
        Me.tempButton.Name = "Button16_2012_2015"
        Me.tempButton.Size = New System.Drawing.Size(59, 37)
        Me.tempButton.TabIndex = 0
        Me.tempButton.Text = "임시"
        Me.tempButton.UseVisualStyleBackColor = False
        'statusLabel
        Me.statusLabel.BackColor = System.Drawing.Color.White
        Me.statusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.statusLabel.Location = New System.Drawing.Point(6, 3)
        Me.statusLabel.Name = "lbl_조회요금제_2012_2015"
        Me.statusLabel.Size = New System.Drawing.Size(1216, 39)
        Me.statusLabel.TabIndex = 3
        Me.statusLabel.Text = "조회요금제 - 지정요금제 설정"
        Me.statusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'imageList
        Me.imageList.ImageStream = CType(resources.GetObject("ImageList1_2012_2015.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList.Images.SetKeyName(0, "Vehicle.png")
        Me.imageList.Images.SetKeyName(1, "Trip.png")
        Me.imageList.Images.SetKeyName(2, "Bussiness.png")
        Me.imageList.Images.SetKeyName(3, "Distances.png")
        'gridContextMenu2
        Me.gridContextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.settingsMenuItem})
        Me.gridContextMenu2.Name = "ContextMenuStrip17"
        Me.gridContextMenu2.Size = New System.Drawing.Size(215, 26)
        'settingsMenuItem
        Me.settingsMenuItem.Name = "ToolStripMenuItem17_1_2012_2015"
        Me.settingsMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.settingsMenuItem.Text = "Tab3을 '요금제' 차트로 변경"
        'autoCheckBox
        Me.autoCheckBox.AutoSize = True
        Me.autoCheckBox.BackColor = System.Drawing.Color.White
        Me.autoCheckBox.Enabled = False
        Me.autoCheckBox.Location = New System.Drawing.Point(144, 14)
        Me.autoCheckBox.Name = "CheckBox3_2012_2015"
        Me.autoCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.autoCheckBox.TabIndex = 10
        Me.autoCheckBox.UseVisualStyleBackColor = False
        'manualCheckBox
        Me.manualCheckBox.AutoSize = True
        Me.manualCheckBox.BackColor = System.Drawing.Color.White
        Me.manualCheckBox.Enabled = False
        Me.manualCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.manualCheckBox.Location = New System.Drawing.Point(20, 14)
        Me.manualCheckBox.Name = "CheckBox5_2012_2015"
        Me.manualCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.manualCheckBox.TabIndex = 10
        Me.manualCheckBox.UseVisualStyleBackColor = False
        'gridContextMenu
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveMenuItem, Me.closeMenuItem})
        Me.gridContextMenu.Name = "ContextMenuStrip9"
        Me.gridContextMenu.Size = New System.Drawing.Size(183, 48)
        'saveMenuItem
        Me.saveMenuItem.Name = "ToolStripMenuItem9_1_2015"
        Me.saveMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.saveMenuItem.Text = "Tab3.2에 그래프 추가"
        'closeMenuItem
        Me.closeMenuItem.Name = "ToolStripMenuItem9_3_2015"
        Me.closeMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.closeMenuItem.Text = "추가된 Tab3.2 삭제"
        'trayContextMenu
        Me.trayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exportMenuItem})
        Me.trayContextMenu.Name = "ContextMenuStrip17"
        Me.trayContextMenu.Size = New System.Drawing.Size(215, 26)
        'exportMenuItem
        Me.exportMenuItem.Name = "ToolStripMenuItem42_3_2015"
        Me.exportMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.exportMenuItem.Text = "요금제시뮬 기능을 탭으로?"
        'applyButton
        Me.applyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.applyButton.Location = New System.Drawing.Point(1104, 1)
        Me.applyButton.Name = "Button3_2015"
        Me.applyButton.Size = New System.Drawing.Size(130, 37)
        Me.applyButton.TabIndex = 35
        Me.applyButton.Text = "폐업상태 체크"
        Me.applyButton.UseVisualStyleBackColor = True
        'frm_0_설정_지정요금제_지도_2015
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1240, 682)
        Me.Controls.Add(Me.applyButton)
        Me.Controls.Add(Me.manualCheckBox)
        Me.Controls.Add(Me.autoCheckBox)
        Me.Controls.Add(Me.settingsTabs)
        Me.Name = "frm_0_설정_지정요금제_지도_2015"
        Me.Text = "frm_설정_지정요금제_지도_2015"
        Me.settingsTabs.ResumeLayout(False)
        Me.firstTabPage.ResumeLayout(False)
        Me.bodyPanel.ResumeLayout(False)
        Me.bodyPanel.PerformLayout()
        Me.sidePanel.ResumeLayout(False)
        Me.sidePanel.PerformLayout()
        CType(Me.detailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.summaryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.agencyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.secondTabPage.ResumeLayout(False)
        CType(Me.pageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentPanel2.ResumeLayout(False)
        Me.toolPanel.ResumeLayout(False)
        CType(Me.rateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.headerPanel.ResumeLayout(False)
        Me.mapPanel.ResumeLayout(False)
        Me.mapPanel.PerformLayout()
        Me.footerPanel.ResumeLayout(False)
        Me.footerPanel2.ResumeLayout(False)
        CType(Me.rateGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentPanel.ResumeLayout(False)
        Me.headerPanel2.ResumeLayout(False)
        Me.headerPanel2.PerformLayout()
        CType(Me.summaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ratePlanGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chargeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu2.ResumeLayout(False)
        Me.gridContextMenu.ResumeLayout(False)
        Me.trayContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
