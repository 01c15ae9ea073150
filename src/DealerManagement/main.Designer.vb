Namespace ZENNENO
Partial Class frm_1_메세지전송_240924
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_1_메세지전송_240924))
        Me.StatusLabel2 = New System.Windows.Forms.Label
        Me.ReloadButton = New System.Windows.Forms.Button
        Me.CancelButton2 = New System.Windows.Forms.Button
        Me.AutoScrollCheckBox = New System.Windows.Forms.CheckBox
        Me.NotifyCheckBox = New System.Windows.Forms.CheckBox
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.HistoryTab = New System.Windows.Forms.TabPage
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContactGrid3 = New System.Windows.Forms.DataGridView
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.ConfirmButton = New System.Windows.Forms.Button
        Me.ResetButton = New System.Windows.Forms.Button
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.MessageTextBox = New System.Windows.Forms.RichTextBox
        Me.SaveButton = New System.Windows.Forms.Button
        Me.RecipientLabel = New System.Windows.Forms.Label
        Me.PreviewBox = New System.Windows.Forms.RichTextBox
        Me.HistoryGrid = New System.Windows.Forms.DataGridView
        Me.ContactGrid = New System.Windows.Forms.DataGridView
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SenderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReceiverColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReadColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ChatTab = New System.Windows.Forms.TabPage
        Me.ButtonPanel = New System.Windows.Forms.Panel
        Me.ExportButton = New System.Windows.Forms.Button
        Me.SubjectTextBox = New System.Windows.Forms.TextBox
        Me.SubjectLabel = New System.Windows.Forms.Label
        Me.GroupOpenFolderButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.SendButton = New System.Windows.Forms.Button
        Me.ChatLog = New System.Windows.Forms.RichTextBox
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.InputBox = New System.Windows.Forms.RichTextBox
        Me.RecipientGrid = New System.Windows.Forms.DataGridView
        Me.ChatQueryButton = New System.Windows.Forms.Button
        Me.AttachmentGrid = New System.Windows.Forms.DataGridView
        Me.ForwardColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SubjectColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BodyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AttachmentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PinColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SettingsTab = New System.Windows.Forms.TabPage
        Me.DriverMessageButton = New System.Windows.Forms.Button
        Me.SendButton3 = New System.Windows.Forms.Button
        Me.PrintButton = New System.Windows.Forms.Button
        Me.SummaryGrid = New System.Windows.Forms.DataGridView
        Me.CountLabel2 = New System.Windows.Forms.Label
        Me.SearchTextBox = New System.Windows.Forms.TextBox
        Me.LogGrid = New System.Windows.Forms.DataGridView
        Me.HistoryGrid2 = New System.Windows.Forms.DataGridView
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.QueueGrid = New System.Windows.Forms.DataGridView
        Me.ContactGrid2 = New System.Windows.Forms.DataGridView
        Me.MessageGrid = New System.Windows.Forms.DataGridView
        Me.ToolPanel = New System.Windows.Forms.Panel
        Me.RecipientGrid2 = New System.Windows.Forms.DataGridView
        Me.TemplateGrid = New System.Windows.Forms.DataGridView
        Me.StarColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RecipientColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PriorityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SizeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LabelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FlagColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OpenFolderButton = New System.Windows.Forms.Button
        Me.MessageSendButton = New System.Windows.Forms.Button
        Me.MessageInput = New System.Windows.Forms.RichTextBox
        Me.TitleLabel2 = New System.Windows.Forms.Label
        Me.PreviewBox2 = New System.Windows.Forms.RichTextBox
        Me.ContactsTab = New System.Windows.Forms.TabPage
        Me.CountLabel3 = New System.Windows.Forms.Label
        Me.MessageGrid2 = New System.Windows.Forms.DataGridView
        Me.TitleColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DepartmentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.SearchButton = New System.Windows.Forms.Button
        Me.StartDateMaskBox = New System.Windows.Forms.MaskedTextBox
        Me.EndDateMaskBox = New System.Windows.Forms.MaskedTextBox
        Me.CountLabel = New System.Windows.Forms.Label
        Me.SaveButton2 = New System.Windows.Forms.Button
        Me.RetryTimer = New System.Windows.Forms.Timer(Me._components)
        Me.HintLabel = New System.Windows.Forms.Label
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.StatusLabel3 = New System.Windows.Forms.Label
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MainTabs.SuspendLayout()
        Me.HistoryTab.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.ContactGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChatTab.SuspendLayout()
        CType(Me.RecipientGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttachmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueueGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        CType(Me.RecipientGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContactsTab.SuspendLayout()
        CType(Me.MessageGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'StatusLabel2
        Me.StatusLabel2.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel2.ForeColor = System.Drawing.Color.White
        Me.StatusLabel2.Location = New System.Drawing.Point(211, 1)
        Me.StatusLabel2.Name = "Label22"
        Me.StatusLabel2.Size = New System.Drawing.Size(630, 47)
        Me.StatusLabel2.TabIndex = 0
        Me.StatusLabel2.Text = "TALMETRA-Driver"
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel2.Visible = False
        'ReloadButton
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReloadButton.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ReloadButton.Location = New System.Drawing.Point(732, 618)
        Me.ReloadButton.Name = "Button79"
        Me.ReloadButton.Size = New System.Drawing.Size(156, 40)
        Me.ReloadButton.TabIndex = 2
        Me.ReloadButton.Text = "설비 조건 변경"
        Me.ReloadButton.UseVisualStyleBackColor = False
        'CancelButton2
        Me.CancelButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelButton2.Location = New System.Drawing.Point(912, 618)
        Me.CancelButton2.Name = "Button80"
        Me.CancelButton2.Size = New System.Drawing.Size(156, 40)
        Me.CancelButton2.TabIndex = 2
        Me.CancelButton2.Text = "설비 조건 정보 DB 저장"
        Me.CancelButton2.UseVisualStyleBackColor = False
        'AutoScrollCheckBox
        Me.AutoScrollCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoScrollCheckBox.AutoSize = True
        Me.AutoScrollCheckBox.Checked = True
        Me.AutoScrollCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoScrollCheckBox.ForeColor = System.Drawing.Color.White
        Me.AutoScrollCheckBox.Location = New System.Drawing.Point(12, 623)
        Me.AutoScrollCheckBox.Name = "CheckBox41"
        Me.AutoScrollCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.AutoScrollCheckBox.TabIndex = 4
        Me.AutoScrollCheckBox.Text = "전체 선택"
        Me.AutoScrollCheckBox.UseVisualStyleBackColor = True
        Me.AutoScrollCheckBox.Visible = False
        'NotifyCheckBox
        Me.NotifyCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NotifyCheckBox.AutoSize = True
        Me.NotifyCheckBox.ForeColor = System.Drawing.Color.White
        Me.NotifyCheckBox.Location = New System.Drawing.Point(135, 623)
        Me.NotifyCheckBox.Name = "CheckBox42"
        Me.NotifyCheckBox.Size = New System.Drawing.Size(106, 16)
        Me.NotifyCheckBox.TabIndex = 4
        Me.NotifyCheckBox.Text = "전체 해지 선택"
        Me.NotifyCheckBox.UseVisualStyleBackColor = True
        Me.NotifyCheckBox.Visible = False
        'PollTimer
        Me.PollTimer.Interval = 5
        'MainTabs
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.HistoryTab)
        Me.MainTabs.Controls.Add(Me.ChatTab)
        Me.MainTabs.Controls.Add(Me.SettingsTab)
        Me.MainTabs.Controls.Add(Me.ContactsTab)
        Me.MainTabs.ImageList = Me.IconList
        Me.MainTabs.Location = New System.Drawing.Point(4, 46)
        Me.MainTabs.Name = "TabControl1"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(1075, 566)
        Me.MainTabs.TabIndex = 5
        'HistoryTab
        Me.HistoryTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HistoryTab.Controls.Add(Me.MainPanel)
        Me.HistoryTab.Controls.Add(Me.BrowseButton)
        Me.HistoryTab.Controls.Add(Me.ClearButton)
        Me.HistoryTab.Controls.Add(Me.NameTextBox)
        Me.HistoryTab.Controls.Add(Me.ConfirmButton)
        Me.HistoryTab.Controls.Add(Me.ResetButton)
        Me.HistoryTab.Controls.Add(Me.TitleLabel)
        Me.HistoryTab.Controls.Add(Me.MessageTextBox)
        Me.HistoryTab.Controls.Add(Me.SaveButton)
        Me.HistoryTab.Controls.Add(Me.RecipientLabel)
        Me.HistoryTab.Controls.Add(Me.PreviewBox)
        Me.HistoryTab.Controls.Add(Me.HistoryGrid)
        Me.HistoryTab.Controls.Add(Me.ContactGrid)
        Me.HistoryTab.Location = New System.Drawing.Point(4, 39)
        Me.HistoryTab.Name = "TabPage1"
        Me.HistoryTab.Size = New System.Drawing.Size(1067, 523)
        Me.HistoryTab.TabIndex = 2
        Me.HistoryTab.Text = "장비로 보내는 메세지"
        Me.HistoryTab.UseVisualStyleBackColor = True
        'MainPanel
        Me.MainPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.Controls.Add(Me.ContactGrid3)
        Me.MainPanel.Location = New System.Drawing.Point(343, 170)
        Me.MainPanel.Name = "Panel10"
        Me.MainPanel.Size = New System.Drawing.Size(724, 347)
        Me.MainPanel.TabIndex = 148
        'ContactGrid3
        Me.ContactGrid3.AllowUserToAddRows = False
        Me.ContactGrid3.AllowUserToDeleteRows = False
        Me.ContactGrid3.AllowUserToResizeRows = False
        Me.ContactGrid3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ContactGrid3.BackgroundColor = System.Drawing.Color.White
        Me.ContactGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ContactGrid3.Location = New System.Drawing.Point(28, 28)
        Me.ContactGrid3.Name = "DataGridView5"
        Me.ContactGrid3.RowHeadersVisible = False
        Me.ContactGrid3.RowTemplate.Height = 23
        Me.ContactGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ContactGrid3.Size = New System.Drawing.Size(193, 50)
        Me.ContactGrid3.TabIndex = 151
        Me.ContactGrid3.Visible = False
        'BrowseButton
        Me.BrowseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(281, 6)
        Me.BrowseButton.Name = "Button23"
        Me.BrowseButton.Size = New System.Drawing.Size(58, 25)
        Me.BrowseButton.TabIndex = 145
        Me.BrowseButton.Text = "조회"
        Me.BrowseButton.UseVisualStyleBackColor = False
        'ClearButton
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Location = New System.Drawing.Point(960, 143)
        Me.ClearButton.Name = "Button45"
        Me.ClearButton.Size = New System.Drawing.Size(98, 25)
        Me.ClearButton.TabIndex = 137
        Me.ClearButton.Text = "파일 열기"
        Me.ClearButton.UseVisualStyleBackColor = True
        'NameTextBox
        Me.NameTextBox.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NameTextBox.Location = New System.Drawing.Point(78, 7)
        Me.NameTextBox.Name = "TextBox3"
        Me.NameTextBox.Size = New System.Drawing.Size(200, 22)
        Me.NameTextBox.TabIndex = 144
        'ConfirmButton
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.BackColor = System.Drawing.Color.White
        Me.ConfirmButton.Location = New System.Drawing.Point(850, 143)
        Me.ConfirmButton.Name = "Button5"
        Me.ConfirmButton.Size = New System.Drawing.Size(100, 25)
        Me.ConfirmButton.TabIndex = 136
        Me.ConfirmButton.Text = "파일 첨부"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        'ResetButton
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResetButton.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(1001, 6)
        Me.ResetButton.Name = "Button125"
        Me.ResetButton.Size = New System.Drawing.Size(60, 130)
        Me.ResetButton.TabIndex = 130
        Me.ResetButton.Text = "전송"
        Me.ResetButton.UseVisualStyleBackColor = False
        'TitleLabel
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(7, 6)
        Me.TitleLabel.Name = "Label125"
        Me.TitleLabel.Size = New System.Drawing.Size(68, 23)
        Me.TitleLabel.TabIndex = 143
        Me.TitleLabel.Text = "FABAF0140A1"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MessageTextBox
        Me.MessageTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageTextBox.BackColor = System.Drawing.Color.White
        Me.MessageTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MessageTextBox.Location = New System.Drawing.Point(688, 6)
        Me.MessageTextBox.Name = "RichTextBox1"
        Me.MessageTextBox.Size = New System.Drawing.Size(306, 128)
        Me.MessageTextBox.TabIndex = 128
        Me.MessageTextBox.Text = ""
        'SaveButton
        Me.SaveButton.Location = New System.Drawing.Point(7, 35)
        Me.SaveButton.Name = "Button15"
        Me.SaveButton.Size = New System.Drawing.Size(69, 27)
        Me.SaveButton.TabIndex = 56
        Me.SaveButton.Text = "메세지 조회"
        Me.SaveButton.UseVisualStyleBackColor = True
        'RecipientLabel
        Me.RecipientLabel.AutoSize = True
        Me.RecipientLabel.Location = New System.Drawing.Point(728, 149)
        Me.RecipientLabel.Name = "Label126"
        Me.RecipientLabel.Size = New System.Drawing.Size(45, 12)
        Me.RecipientLabel.TabIndex = 135
        Me.RecipientLabel.Text = "Label94"
        Me.RecipientLabel.Visible = False
        'PreviewBox
        Me.PreviewBox.BackColor = System.Drawing.SystemColors.MenuBar
        Me.PreviewBox.Location = New System.Drawing.Point(345, 6)
        Me.PreviewBox.Name = "RichTextBox15"
        Me.PreviewBox.ReadOnly = True
        Me.PreviewBox.Size = New System.Drawing.Size(337, 128)
        Me.PreviewBox.TabIndex = 129
        Me.PreviewBox.Text = ""
        'HistoryGrid
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToDeleteRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.HistoryGrid.Location = New System.Drawing.Point(39, 70)
        Me.HistoryGrid.Name = "DataGridView6"
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.RowTemplate.Height = 23
        Me.HistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid.Size = New System.Drawing.Size(193, 50)
        Me.HistoryGrid.TabIndex = 127
        Me.HistoryGrid.Visible = False
        'ContactGrid
        Me.ContactGrid.AllowUserToAddRows = False
        Me.ContactGrid.AllowUserToDeleteRows = False
        Me.ContactGrid.AllowUserToResizeColumns = False
        Me.ContactGrid.AllowUserToResizeRows = False
        Me.ContactGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ContactGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ContactGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ContactGrid.ColumnHeadersHeight = 28
        Me.ContactGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ContactGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.NameColumn, Me.SenderColumn, Me.ReceiverColumn, Me.TimeColumn, Me.ReadColumn})
        Me.ContactGrid.Location = New System.Drawing.Point(6, 33)
        Me.ContactGrid.Name = "DataGridView2"
        Me.ContactGrid.RowHeadersVisible = False
        Me.ContactGrid.RowTemplate.Height = 23
        Me.ContactGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ContactGrid.Size = New System.Drawing.Size(333, 484)
        Me.ContactGrid.TabIndex = 126
        'SelectColumn
        Me.SelectColumn.HeaderText = "수신"
        Me.SelectColumn.Name = "수신"
        Me.SelectColumn.Width = 70
        'NameColumn
        Me.NameColumn.HeaderText = "수신시간"
        Me.NameColumn.Name = "수신시간"
        Me.NameColumn.Width = 120
        'SenderColumn
        Me.SenderColumn.HeaderText = "발신자ID"
        Me.SenderColumn.Name = "발신자ID"
        Me.SenderColumn.Width = 120
        'ReceiverColumn
        Me.ReceiverColumn.HeaderText = "제목"
        Me.ReceiverColumn.Name = "제목"
        Me.ReceiverColumn.Visible = False
        'TimeColumn
        Me.TimeColumn.HeaderText = "TimeColumn"
        Me.TimeColumn.Name = "TimeColumn"
        Me.TimeColumn.Visible = False
        'ReadColumn
        Me.ReadColumn.HeaderText = "수신시간2"
        Me.ReadColumn.Name = "F06"
        Me.ReadColumn.Visible = False
        'ChatTab
        Me.ChatTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChatTab.Controls.Add(Me.ButtonPanel)
        Me.ChatTab.Controls.Add(Me.ExportButton)
        Me.ChatTab.Controls.Add(Me.SubjectTextBox)
        Me.ChatTab.Controls.Add(Me.SubjectLabel)
        Me.ChatTab.Controls.Add(Me.GroupOpenFolderButton)
        Me.ChatTab.Controls.Add(Me.CloseButton)
        Me.ChatTab.Controls.Add(Me.SendButton)
        Me.ChatTab.Controls.Add(Me.ChatLog)
        Me.ChatTab.Controls.Add(Me.StatusLabel)
        Me.ChatTab.Controls.Add(Me.InputBox)
        Me.ChatTab.Controls.Add(Me.RecipientGrid)
        Me.ChatTab.Controls.Add(Me.ChatQueryButton)
        Me.ChatTab.Controls.Add(Me.AttachmentGrid)
        Me.ChatTab.Location = New System.Drawing.Point(4, 39)
        Me.ChatTab.Name = "TabPage2"
        Me.ChatTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ChatTab.Size = New System.Drawing.Size(1067, 523)
        Me.ChatTab.TabIndex = 0
        Me.ChatTab.Text = "주고받은 메시지내역(Email)"
        Me.ChatTab.UseVisualStyleBackColor = True
        'ButtonPanel
        Me.ButtonPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.BackColor = System.Drawing.Color.White
        Me.ButtonPanel.Location = New System.Drawing.Point(343, 170)
        Me.ButtonPanel.Name = "Panel9"
        Me.ButtonPanel.Size = New System.Drawing.Size(724, 347)
        Me.ButtonPanel.TabIndex = 147
        'ExportButton
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExportButton.Location = New System.Drawing.Point(281, 6)
        Me.ExportButton.Name = "Button114"
        Me.ExportButton.Size = New System.Drawing.Size(58, 25)
        Me.ExportButton.TabIndex = 145
        Me.ExportButton.Text = "조회"
        Me.ExportButton.UseVisualStyleBackColor = False
        'SubjectTextBox
        Me.SubjectTextBox.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SubjectTextBox.Location = New System.Drawing.Point(78, 7)
        Me.SubjectTextBox.Name = "TextBox7"
        Me.SubjectTextBox.Size = New System.Drawing.Size(200, 22)
        Me.SubjectTextBox.TabIndex = 144
        'SubjectLabel
        Me.SubjectLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubjectLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubjectLabel.Location = New System.Drawing.Point(7, 6)
        Me.SubjectLabel.Name = "Label123"
        Me.SubjectLabel.Size = New System.Drawing.Size(68, 23)
        Me.SubjectLabel.TabIndex = 143
        Me.SubjectLabel.Text = "FABAF0140A1"
        Me.SubjectLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupOpenFolderButton
        Me.GroupOpenFolderButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupOpenFolderButton.Location = New System.Drawing.Point(961, 142)
        Me.GroupOpenFolderButton.Name = "Button24"
        Me.GroupOpenFolderButton.Size = New System.Drawing.Size(98, 25)
        Me.GroupOpenFolderButton.TabIndex = 124
        Me.GroupOpenFolderButton.Text = "파일 열기"
        Me.GroupOpenFolderButton.UseVisualStyleBackColor = True
        'CloseButton
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(851, 142)
        Me.CloseButton.Name = "Button113"
        Me.CloseButton.Size = New System.Drawing.Size(100, 25)
        Me.CloseButton.TabIndex = 123
        Me.CloseButton.Text = ">"
        Me.CloseButton.UseVisualStyleBackColor = True
        'SendButton
        Me.SendButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SendButton.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SendButton.Location = New System.Drawing.Point(1002, 5)
        Me.SendButton.Name = "Button11"
        Me.SendButton.Size = New System.Drawing.Size(60, 130)
        Me.SendButton.TabIndex = 117
        Me.SendButton.Text = "<"
        Me.SendButton.UseVisualStyleBackColor = False
        'ChatLog
        Me.ChatLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChatLog.BackColor = System.Drawing.Color.White
        Me.ChatLog.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.ChatLog.Location = New System.Drawing.Point(688, 6)
        Me.ChatLog.Name = "RichTextBox13"
        Me.ChatLog.Size = New System.Drawing.Size(306, 128)
        Me.ChatLog.TabIndex = 115
        Me.ChatLog.Text = ""
        'StatusLabel
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(729, 148)
        Me.StatusLabel.Name = "Label124"
        Me.StatusLabel.Size = New System.Drawing.Size(45, 12)
        Me.StatusLabel.TabIndex = 122
        Me.StatusLabel.Text = "Label94"
        Me.StatusLabel.Visible = False
        'InputBox
        Me.InputBox.BackColor = System.Drawing.SystemColors.MenuBar
        Me.InputBox.Location = New System.Drawing.Point(345, 6)
        Me.InputBox.Name = "RichTextBox3"
        Me.InputBox.ReadOnly = True
        Me.InputBox.Size = New System.Drawing.Size(337, 128)
        Me.InputBox.TabIndex = 116
        Me.InputBox.Text = ""
        'RecipientGrid
        Me.RecipientGrid.AllowUserToAddRows = False
        Me.RecipientGrid.AllowUserToDeleteRows = False
        Me.RecipientGrid.AllowUserToResizeRows = False
        Me.RecipientGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RecipientGrid.BackgroundColor = System.Drawing.Color.White
        Me.RecipientGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RecipientGrid.Location = New System.Drawing.Point(49, 195)
        Me.RecipientGrid.Name = "DataGridView4"
        Me.RecipientGrid.RowHeadersVisible = False
        Me.RecipientGrid.RowTemplate.Height = 23
        Me.RecipientGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RecipientGrid.Size = New System.Drawing.Size(193, 50)
        Me.RecipientGrid.TabIndex = 57
        Me.RecipientGrid.Visible = False
        'ChatQueryButton
        Me.ChatQueryButton.Location = New System.Drawing.Point(7, 35)
        Me.ChatQueryButton.Name = "Button16"
        Me.ChatQueryButton.Size = New System.Drawing.Size(69, 27)
        Me.ChatQueryButton.TabIndex = 56
        Me.ChatQueryButton.Text = "메세지 조회"
        Me.ChatQueryButton.UseVisualStyleBackColor = True
        'AttachmentGrid
        Me.AttachmentGrid.AllowUserToAddRows = False
        Me.AttachmentGrid.AllowUserToDeleteRows = False
        Me.AttachmentGrid.AllowUserToResizeColumns = False
        Me.AttachmentGrid.AllowUserToResizeRows = False
        Me.AttachmentGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AttachmentGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AttachmentGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.AttachmentGrid.ColumnHeadersHeight = 28
        Me.AttachmentGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AttachmentGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ForwardColumn, Me.SubjectColumn, Me.BodyColumn, Me.AttachmentColumn, Me.StatusColumn, Me.PinColumn})
        Me.AttachmentGrid.Location = New System.Drawing.Point(6, 33)
        Me.AttachmentGrid.Name = "DataGridView3"
        Me.AttachmentGrid.RowHeadersVisible = False
        Me.AttachmentGrid.RowTemplate.Height = 23
        Me.AttachmentGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AttachmentGrid.Size = New System.Drawing.Size(333, 484)
        Me.AttachmentGrid.TabIndex = 43
        'ForwardColumn
        Me.ForwardColumn.HeaderText = "수신"
        Me.ForwardColumn.Name = "수신1"
        Me.ForwardColumn.Width = 70
        'SubjectColumn
        Me.SubjectColumn.HeaderText = "수신시간"
        Me.SubjectColumn.Name = "수신시간1"
        Me.SubjectColumn.Width = 120
        'BodyColumn
        Me.BodyColumn.HeaderText = "발신자ID"
        Me.BodyColumn.Name = "발신자ID1"
        Me.BodyColumn.Width = 120
        'AttachmentColumn
        Me.AttachmentColumn.HeaderText = "제목"
        Me.AttachmentColumn.Name = "제목1"
        Me.AttachmentColumn.Visible = False
        'StatusColumn
        Me.StatusColumn.HeaderText = "StatusColumn"
        Me.StatusColumn.Name = "StatusColumn"
        Me.StatusColumn.Visible = False
        'PinColumn
        Me.PinColumn.HeaderText = "수신시간2"
        Me.PinColumn.Name = "F06"
        Me.PinColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PinColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PinColumn.Visible = False
        'SettingsTab
        Me.SettingsTab.Controls.Add(Me.DriverMessageButton)
        Me.SettingsTab.Controls.Add(Me.SendButton3)
        Me.SettingsTab.Controls.Add(Me.PrintButton)
        Me.SettingsTab.Controls.Add(Me.SummaryGrid)
        Me.SettingsTab.Controls.Add(Me.CountLabel2)
        Me.SettingsTab.Controls.Add(Me.SearchTextBox)
        Me.SettingsTab.Controls.Add(Me.LogGrid)
        Me.SettingsTab.Controls.Add(Me.HistoryGrid2)
        Me.SettingsTab.Controls.Add(Me.ErrorLabel)
        Me.SettingsTab.Controls.Add(Me.QueueGrid)
        Me.SettingsTab.Controls.Add(Me.ContactGrid2)
        Me.SettingsTab.Controls.Add(Me.MessageGrid)
        Me.SettingsTab.Controls.Add(Me.ToolPanel)
        Me.SettingsTab.Controls.Add(Me.TemplateGrid)
        Me.SettingsTab.Controls.Add(Me.OpenFolderButton)
        Me.SettingsTab.Controls.Add(Me.MessageSendButton)
        Me.SettingsTab.Controls.Add(Me.MessageInput)
        Me.SettingsTab.Controls.Add(Me.TitleLabel2)
        Me.SettingsTab.Controls.Add(Me.PreviewBox2)
        Me.SettingsTab.Location = New System.Drawing.Point(4, 39)
        Me.SettingsTab.Name = "TabPage12"
        Me.SettingsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsTab.Size = New System.Drawing.Size(1067, 523)
        Me.SettingsTab.TabIndex = 1
        Me.SettingsTab.Text = "장비의 메시지 추출"
        Me.SettingsTab.UseVisualStyleBackColor = True
        'DriverMessageButton
        Me.DriverMessageButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DriverMessageButton.Location = New System.Drawing.Point(347, 138)
        Me.DriverMessageButton.Name = "Button4"
        Me.DriverMessageButton.Size = New System.Drawing.Size(161, 28)
        Me.DriverMessageButton.TabIndex = 147
        Me.DriverMessageButton.Text = "파일 열기"
        Me.DriverMessageButton.UseVisualStyleBackColor = False
        Me.DriverMessageButton.Visible = False
        'SendButton3
        Me.SendButton3.Location = New System.Drawing.Point(7, 35)
        Me.SendButton3.Name = "Button3"
        Me.SendButton3.Size = New System.Drawing.Size(69, 27)
        Me.SendButton3.TabIndex = 146
        Me.SendButton3.Text = "업로드"
        Me.SendButton3.UseVisualStyleBackColor = True
        'PrintButton
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PrintButton.Location = New System.Drawing.Point(280, 6)
        Me.PrintButton.Name = "Button2"
        Me.PrintButton.Size = New System.Drawing.Size(58, 25)
        Me.PrintButton.TabIndex = 145
        Me.PrintButton.Text = ""
        Me.PrintButton.UseVisualStyleBackColor = False
        'SummaryGrid
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToDeleteRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        Me.SummaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.White
        Me.SummaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.SummaryGrid.Location = New System.Drawing.Point(31, 106)
        Me.SummaryGrid.Name = "DataGridView1"
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowTemplate.Height = 23
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SummaryGrid.Size = New System.Drawing.Size(193, 50)
        Me.SummaryGrid.TabIndex = 73
        Me.SummaryGrid.Visible = False
        'CountLabel2
        Me.CountLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CountLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CountLabel2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CountLabel2.Location = New System.Drawing.Point(397, 378)
        Me.CountLabel2.Name = "Label9"
        Me.CountLabel2.Size = New System.Drawing.Size(336, 32)
        Me.CountLabel2.TabIndex = 71
        Me.CountLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CountLabel2.Visible = False
        'SearchTextBox
        Me.SearchTextBox.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(77, 7)
        Me.SearchTextBox.Name = "TextBox4"
        Me.SearchTextBox.Size = New System.Drawing.Size(200, 22)
        Me.SearchTextBox.TabIndex = 144
        'LogGrid
        Me.LogGrid.AllowUserToAddRows = False
        Me.LogGrid.AllowUserToResizeRows = False
        Me.LogGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LogGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.LogGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LogGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.LogGrid.Location = New System.Drawing.Point(397, 440)
        Me.LogGrid.Name = "DataGridView22"
        Me.LogGrid.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LogGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.LogGrid.RowHeadersVisible = False
        Me.LogGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.LogGrid.RowTemplate.Height = 23
        Me.LogGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LogGrid.Size = New System.Drawing.Size(96, 77)
        Me.LogGrid.TabIndex = 67
        Me.LogGrid.Visible = False
        'HistoryGrid2
        Me.HistoryGrid2.AllowUserToAddRows = False
        Me.HistoryGrid2.AllowUserToResizeRows = False
        Me.HistoryGrid2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.HistoryGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistoryGrid2.DefaultCellStyle = DataGridViewCellStyle7
        Me.HistoryGrid2.Location = New System.Drawing.Point(830, 440)
        Me.HistoryGrid2.Name = "DataGridView9"
        Me.HistoryGrid2.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistoryGrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.HistoryGrid2.RowHeadersVisible = False
        Me.HistoryGrid2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.HistoryGrid2.RowTemplate.Height = 23
        Me.HistoryGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistoryGrid2.Size = New System.Drawing.Size(84, 63)
        Me.HistoryGrid2.TabIndex = 66
        Me.HistoryGrid2.Visible = False
        'ErrorLabel
        Me.ErrorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLabel.Location = New System.Drawing.Point(6, 6)
        Me.ErrorLabel.Name = "Label127"
        Me.ErrorLabel.Size = New System.Drawing.Size(68, 23)
        Me.ErrorLabel.TabIndex = 143
        Me.ErrorLabel.Text = "FABAF0140A1"
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'QueueGrid
        Me.QueueGrid.AllowUserToAddRows = False
        Me.QueueGrid.AllowUserToResizeRows = False
        Me.QueueGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QueueGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.QueueGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QueueGrid.DefaultCellStyle = DataGridViewCellStyle10
        Me.QueueGrid.Location = New System.Drawing.Point(703, 440)
        Me.QueueGrid.Name = "DataGridView23"
        Me.QueueGrid.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QueueGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.QueueGrid.RowHeadersVisible = False
        Me.QueueGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.QueueGrid.RowTemplate.Height = 23
        Me.QueueGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.QueueGrid.Size = New System.Drawing.Size(84, 63)
        Me.QueueGrid.TabIndex = 66
        Me.QueueGrid.Visible = False
        'ContactGrid2
        Me.ContactGrid2.AllowUserToAddRows = False
        Me.ContactGrid2.AllowUserToResizeRows = False
        Me.ContactGrid2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ContactGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ContactGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ContactGrid2.DefaultCellStyle = DataGridViewCellStyle13
        Me.ContactGrid2.Location = New System.Drawing.Point(601, 445)
        Me.ContactGrid2.Name = "DataGridView21"
        Me.ContactGrid2.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ContactGrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.ContactGrid2.RowHeadersVisible = False
        Me.ContactGrid2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ContactGrid2.RowTemplate.Height = 23
        Me.ContactGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ContactGrid2.Size = New System.Drawing.Size(96, 64)
        Me.ContactGrid2.TabIndex = 65
        Me.ContactGrid2.Visible = False
        'MessageGrid
        Me.MessageGrid.AllowUserToAddRows = False
        Me.MessageGrid.AllowUserToResizeRows = False
        Me.MessageGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MessageGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.MessageGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MessageGrid.DefaultCellStyle = DataGridViewCellStyle16
        Me.MessageGrid.Location = New System.Drawing.Point(499, 434)
        Me.MessageGrid.Name = "DataGridView30"
        Me.MessageGrid.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MessageGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.MessageGrid.RowHeadersVisible = False
        Me.MessageGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MessageGrid.RowTemplate.Height = 23
        Me.MessageGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MessageGrid.Size = New System.Drawing.Size(96, 75)
        Me.MessageGrid.TabIndex = 64
        Me.MessageGrid.Visible = False
        'ToolPanel
        Me.ToolPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolPanel.BackColor = System.Drawing.Color.White
        Me.ToolPanel.Controls.Add(Me.RecipientGrid2)
        Me.ToolPanel.Location = New System.Drawing.Point(343, 170)
        Me.ToolPanel.Name = "Panel1"
        Me.ToolPanel.Size = New System.Drawing.Size(721, 347)
        Me.ToolPanel.TabIndex = 72
        'RecipientGrid2
        Me.RecipientGrid2.AllowUserToAddRows = False
        Me.RecipientGrid2.AllowUserToResizeRows = False
        Me.RecipientGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RecipientGrid2.BackgroundColor = System.Drawing.Color.White
        Me.RecipientGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RecipientGrid2.Location = New System.Drawing.Point(3, 3)
        Me.RecipientGrid2.Name = "Panel7"
        Me.RecipientGrid2.ReadOnly = True
        Me.RecipientGrid2.RowHeadersVisible = False
        Me.RecipientGrid2.RowTemplate.Height = 23
        Me.RecipientGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RecipientGrid2.Size = New System.Drawing.Size(714, 341)
        Me.RecipientGrid2.TabIndex = 2
        'TemplateGrid
        Me.TemplateGrid.AllowUserToAddRows = False
        Me.TemplateGrid.AllowUserToDeleteRows = False
        Me.TemplateGrid.AllowUserToResizeColumns = False
        Me.TemplateGrid.AllowUserToResizeRows = False
        Me.TemplateGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TemplateGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TemplateGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.TemplateGrid.ColumnHeadersHeight = 28
        Me.TemplateGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TemplateGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StarColumn, Me.RecipientColumn, Me.GroupColumn, Me.PriorityColumn, Me.SizeColumn, Me.LabelColumn, Me.FlagColumn})
        Me.TemplateGrid.Location = New System.Drawing.Point(6, 33)
        Me.TemplateGrid.Name = "DataGridView11"
        Me.TemplateGrid.RowHeadersVisible = False
        Me.TemplateGrid.RowTemplate.Height = 23
        Me.TemplateGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TemplateGrid.Size = New System.Drawing.Size(333, 484)
        Me.TemplateGrid.TabIndex = 70
        'StarColumn
        Me.StarColumn.HeaderText = "수신"
        Me.StarColumn.Name = "수신13"
        Me.StarColumn.Width = 70
        'RecipientColumn
        Me.RecipientColumn.HeaderText = "수신시간"
        Me.RecipientColumn.Name = "수신시간13"
        Me.RecipientColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.RecipientColumn.Width = 130
        'GroupColumn
        Me.GroupColumn.HeaderText = "발신자ID"
        Me.GroupColumn.Name = "발신자ID13"
        Me.GroupColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.GroupColumn.Width = 120
        'PriorityColumn
        Me.PriorityColumn.HeaderText = "제목"
        Me.PriorityColumn.Name = "제목13"
        Me.PriorityColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PriorityColumn.Visible = False
        Me.PriorityColumn.Width = 110
        'SizeColumn
        Me.SizeColumn.HeaderText = "SS_타입"
        Me.SizeColumn.Name = "SS_타입13"
        Me.SizeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.SizeColumn.Visible = False
        'LabelColumn
        Me.LabelColumn.HeaderText = "LabelColumn"
        Me.LabelColumn.Name = "LabelColumn"
        Me.LabelColumn.Visible = False
        'FlagColumn
        Me.FlagColumn.HeaderText = "수신시간2"
        Me.FlagColumn.Name = "Tgua8ymA4FR"
        Me.FlagColumn.Visible = False
        'OpenFolderButton
        Me.OpenFolderButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenFolderButton.Location = New System.Drawing.Point(960, 143)
        Me.OpenFolderButton.Name = "Button67"
        Me.OpenFolderButton.Size = New System.Drawing.Size(98, 25)
        Me.OpenFolderButton.TabIndex = 63
        Me.OpenFolderButton.Text = "파일 열기"
        Me.OpenFolderButton.UseVisualStyleBackColor = True
        'MessageSendButton
        Me.MessageSendButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageSendButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageSendButton.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MessageSendButton.Location = New System.Drawing.Point(996, 6)
        Me.MessageSendButton.Name = "Button68"
        Me.MessageSendButton.Size = New System.Drawing.Size(69, 128)
        Me.MessageSendButton.TabIndex = 56
        Me.MessageSendButton.Text = "업로드"
        Me.MessageSendButton.UseVisualStyleBackColor = False
        'MessageInput
        Me.MessageInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageInput.BackColor = System.Drawing.Color.White
        Me.MessageInput.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MessageInput.Location = New System.Drawing.Point(688, 6)
        Me.MessageInput.Name = "RichTextBox10"
        Me.MessageInput.Size = New System.Drawing.Size(306, 128)
        Me.MessageInput.TabIndex = 54
        Me.MessageInput.Text = ""
        'TitleLabel2
        Me.TitleLabel2.AutoSize = True
        Me.TitleLabel2.Location = New System.Drawing.Point(728, 149)
        Me.TitleLabel2.Name = "Label80"
        Me.TitleLabel2.Size = New System.Drawing.Size(45, 12)
        Me.TitleLabel2.TabIndex = 61
        Me.TitleLabel2.Text = "Label94"
        Me.TitleLabel2.Visible = False
        'PreviewBox2
        Me.PreviewBox2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.PreviewBox2.Location = New System.Drawing.Point(345, 6)
        Me.PreviewBox2.Name = "RichTextBox14"
        Me.PreviewBox2.ReadOnly = True
        Me.PreviewBox2.Size = New System.Drawing.Size(337, 128)
        Me.PreviewBox2.TabIndex = 55
        Me.PreviewBox2.Text = ""
        'ContactsTab
        Me.ContactsTab.Controls.Add(Me.CountLabel3)
        Me.ContactsTab.Controls.Add(Me.MessageGrid2)
        Me.ContactsTab.Location = New System.Drawing.Point(4, 39)
        Me.ContactsTab.Name = "TabPage17"
        Me.ContactsTab.Size = New System.Drawing.Size(1067, 523)
        Me.ContactsTab.TabIndex = 3
        Me.ContactsTab.Text = "공정 조건 다운로드"
        Me.ContactsTab.UseVisualStyleBackColor = True
        'CountLabel3
        Me.CountLabel3.Location = New System.Drawing.Point(26, 394)
        Me.CountLabel3.Name = "Label58"
        Me.CountLabel3.Size = New System.Drawing.Size(795, 38)
        Me.CountLabel3.TabIndex = 149
        Me.CountLabel3.Text = "라벨 설명"
        'MessageGrid2
        Me.MessageGrid2.AllowUserToAddRows = False
        Me.MessageGrid2.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        Me.MessageGrid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.MessageGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageGrid2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MessageGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.MessageGrid2.ColumnHeadersHeight = 28
        Me.MessageGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MessageGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TitleColumn, Me.DateColumn, Me.UserColumn, Me.DepartmentColumn, Me.PhoneColumn, Me.EmailColumn, Me.NoteColumn, Me.CodeColumn, Me.QuantityColumn, Me.TotalColumn})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MessageGrid2.DefaultCellStyle = DataGridViewCellStyle21
        Me.MessageGrid2.Location = New System.Drawing.Point(4, 3)
        Me.MessageGrid2.Name = "DataGridView8"
        Me.MessageGrid2.ReadOnly = True
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MessageGrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.MessageGrid2.RowHeadersVisible = False
        Me.MessageGrid2.RowTemplate.Height = 23
        Me.MessageGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MessageGrid2.Size = New System.Drawing.Size(716, 342)
        Me.MessageGrid2.TabIndex = 148
        'TitleColumn
        Me.TitleColumn.HeaderText = "Page"
        Me.TitleColumn.Name = "Page"
        Me.TitleColumn.ReadOnly = True
        'DateColumn
        Me.DateColumn.HeaderText = "PR"
        Me.DateColumn.Name = "Pr"
        Me.DateColumn.ReadOnly = True
        'UserColumn
        Me.UserColumn.HeaderText = "TP"
        Me.UserColumn.Name = "TP"
        Me.UserColumn.ReadOnly = True
        'DepartmentColumn
        Me.DepartmentColumn.HeaderText = "작업명"
        Me.DepartmentColumn.Name = "WorkName"
        Me.DepartmentColumn.ReadOnly = True
        'PhoneColumn
        Me.PhoneColumn.HeaderText = "Process"
        Me.PhoneColumn.Name = "Porc"
        Me.PhoneColumn.ReadOnly = True
        'EmailColumn
        Me.EmailColumn.HeaderText = "SVID"
        Me.EmailColumn.Name = "SVID"
        Me.EmailColumn.ReadOnly = True
        'NoteColumn
        Me.NoteColumn.HeaderText = "SVName"
        Me.NoteColumn.Name = "SVName"
        Me.NoteColumn.ReadOnly = True
        Me.NoteColumn.Visible = False
        'CodeColumn
        Me.CodeColumn.HeaderText = "작업번호"
        Me.CodeColumn.Name = "Work_No"
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Visible = False
        'QuantityColumn
        Me.QuantityColumn.HeaderText = "Porc"
        Me.QuantityColumn.Name = "t_Porc"
        Me.QuantityColumn.ReadOnly = True
        'TotalColumn
        Me.TotalColumn.HeaderText = "비고"
        Me.TotalColumn.Name = "Bigo_Porc"
        Me.TotalColumn.ReadOnly = True
        'IconList
        Me.IconList.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "0.png")
        Me.IconList.Images.SetKeyName(1, "1.png")
        Me.IconList.Images.SetKeyName(2, "2.png")
        Me.IconList.Images.SetKeyName(3, "3.png")
        Me.IconList.Images.SetKeyName(4, "4.png")
        Me.IconList.Images.SetKeyName(5, "5.png")
        Me.IconList.Images.SetKeyName(6, "6.png")
        Me.IconList.Images.SetKeyName(7, "7.png")
        Me.IconList.Images.SetKeyName(8, "8.png")
        'SearchButton
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.Location = New System.Drawing.Point(198, 11)
        Me.SearchButton.Name = "Button9"
        Me.SearchButton.Size = New System.Drawing.Size(95, 25)
        Me.SearchButton.TabIndex = 134
        Me.SearchButton.Text = "2014-07-02"
        Me.SearchButton.UseVisualStyleBackColor = False
        'StartDateMaskBox
        Me.StartDateMaskBox.BackColor = System.Drawing.Color.White
        Me.StartDateMaskBox.Location = New System.Drawing.Point(8, 13)
        Me.StartDateMaskBox.Mask = "90:00:00"
        Me.StartDateMaskBox.Name = "TextBox1"
        Me.StartDateMaskBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateMaskBox.TabIndex = 132
        'EndDateMaskBox
        Me.EndDateMaskBox.BackColor = System.Drawing.Color.White
        Me.EndDateMaskBox.Location = New System.Drawing.Point(119, 13)
        Me.EndDateMaskBox.Mask = "90:00:00"
        Me.EndDateMaskBox.Name = "TextBox2"
        Me.EndDateMaskBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateMaskBox.TabIndex = 131
        'CountLabel
        Me.CountLabel.AutoSize = True
        Me.CountLabel.ForeColor = System.Drawing.Color.White
        Me.CountLabel.Location = New System.Drawing.Point(83, 17)
        Me.CountLabel.Name = "Label151"
        Me.CountLabel.Size = New System.Drawing.Size(29, 12)
        Me.CountLabel.TabIndex = 133
        Me.CountLabel.Text = "~ "
        'SaveButton2
        Me.SaveButton2.Location = New System.Drawing.Point(902, 6)
        Me.SaveButton2.Name = "Button119"
        Me.SaveButton2.Size = New System.Drawing.Size(98, 28)
        Me.SaveButton2.TabIndex = 6
        Me.SaveButton2.Text = "기간내역조회"
        Me.SaveButton2.UseVisualStyleBackColor = True
        Me.SaveButton2.Visible = False
        'RetryTimer
        Me.RetryTimer.Interval = 5
        'HintLabel
        Me.HintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.HintLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HintLabel.ForeColor = System.Drawing.Color.White
        Me.HintLabel.Location = New System.Drawing.Point(114, 59)
        Me.HintLabel.Name = "Label1"
        Me.HintLabel.Size = New System.Drawing.Size(20, 16)
        Me.HintLabel.TabIndex = 245
        Me.HintLabel.Text = "57"
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintLabel.Visible = False
        'DeleteButton
        Me.DeleteButton.Location = New System.Drawing.Point(1006, 6)
        Me.DeleteButton.Name = "Button118"
        Me.DeleteButton.Size = New System.Drawing.Size(69, 27)
        Me.DeleteButton.TabIndex = 56
        Me.DeleteButton.Text = "메세지 조회"
        Me.DeleteButton.UseVisualStyleBackColor = True
        Me.DeleteButton.Visible = False
        'StatusLabel3
        Me.StatusLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.StatusLabel3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusLabel3.ForeColor = System.Drawing.Color.White
        Me.StatusLabel3.Location = New System.Drawing.Point(262, 58)
        Me.StatusLabel3.Name = "Label11"
        Me.StatusLabel3.Size = New System.Drawing.Size(20, 16)
        Me.StatusLabel3.TabIndex = 246
        Me.StatusLabel3.Text = "40"
        Me.StatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel3.Visible = False
        'RefreshTimer
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 5000
        'frm_1_메세지전송_240924
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1080, 665)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.StartDateMaskBox)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.EndDateMaskBox)
        Me.Controls.Add(Me.StatusLabel3)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.SaveButton2)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.NotifyCheckBox)
        Me.Controls.Add(Me.AutoScrollCheckBox)
        Me.Controls.Add(Me.CancelButton2)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.StatusLabel2)
        Me.Controls.Add(Me.DeleteButton)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frm_1_메세지전송_240924"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainTabs.ResumeLayout(False)
        Me.HistoryTab.ResumeLayout(False)
        Me.HistoryTab.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ContactGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChatTab.ResumeLayout(False)
        Me.ChatTab.PerformLayout()
        CType(Me.RecipientGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttachmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        Me.SettingsTab.PerformLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueueGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        CType(Me.RecipientGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContactsTab.ResumeLayout(False)
        CType(Me.MessageGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
