Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_00_통계_기사_입출상세내역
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.ChargeStartBox = New System.Windows.Forms.MaskedTextBox()
        Me.ChargeEndBox = New System.Windows.Forms.MaskedTextBox()
        Me.ChargeHistoryButton = New System.Windows.Forms.Button()
        Me.RangeSeparatorLabel = New System.Windows.Forms.Label()
        Me.DriverHistoryPanel = New System.Windows.Forms.Panel()
        Me.ReferenceSelectPanel = New System.Windows.Forms.Panel()
        Me.ReferenceSelectConfirmButton = New System.Windows.Forms.Button()
        Me.ReferenceSelectGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReferenceTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DriverSearchGrid = New System.Windows.Forms.DataGridView()
        Me.LoadProgressLabel = New System.Windows.Forms.Label()
        Me.DriverSearchBox = New System.Windows.Forms.TextBox()
        Me.ReferenceSelectSourceGrid = New System.Windows.Forms.DataGridView()
        Me.LoadingPanel = New System.Windows.Forms.Panel()
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.ChargeHistoryGrid = New System.Windows.Forms.DataGridView()
        Me.ReferenceToggleButton = New System.Windows.Forms.Button()
        Me.SearchResetButton = New System.Windows.Forms.Button()
        Me.ReferenceSearchBox = New System.Windows.Forms.TextBox()
        Me.ReferenceSearchLabel = New System.Windows.Forms.Label()
        Me.DriverSearchLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ChargeDetailButton = New System.Windows.Forms.Button()
        Me.KeyInputTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.DriverSummaryButton = New System.Windows.Forms.Button()
        Me.BranchPanel = New System.Windows.Forms.Panel()
        Me.BranchSetButton = New System.Windows.Forms.Button()
        Me.BranchComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchDelayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DriverHistoryPanel.SuspendLayout()
        Me.ReferenceSelectPanel.SuspendLayout()
        CType(Me.ReferenceSelectGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriverSearchGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceSelectSourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoadingPanel.SuspendLayout()
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BranchPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(7, 7)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(71, 25)
        Me.Button17.TabIndex = 160
        Me.Button17.Text = "기사변경"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'ChargeStartBox
        '
        Me.ChargeStartBox.Location = New System.Drawing.Point(85, 9)
        Me.ChargeStartBox.Mask = "0000-00-00"
        Me.ChargeStartBox.Name = "msk충전시작"
        Me.ChargeStartBox.Size = New System.Drawing.Size(70, 21)
        Me.ChargeStartBox.TabIndex = 157
        '
        'ChargeEndBox
        '
        Me.ChargeEndBox.Location = New System.Drawing.Point(193, 9)
        Me.ChargeEndBox.Mask = "0000-00-00"
        Me.ChargeEndBox.Name = "msk충전종료"
        Me.ChargeEndBox.Size = New System.Drawing.Size(73, 21)
        Me.ChargeEndBox.TabIndex = 159
        '
        'ChargeHistoryButton
        '
        Me.ChargeHistoryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChargeHistoryButton.Location = New System.Drawing.Point(301, 7)
        Me.ChargeHistoryButton.Name = "btn충전내역보기"
        Me.ChargeHistoryButton.Size = New System.Drawing.Size(105, 25)
        Me.ChargeHistoryButton.TabIndex = 158
        Me.ChargeHistoryButton.Text = "기사 입출내역"
        Me.ChargeHistoryButton.UseVisualStyleBackColor = False
        '
        'RangeSeparatorLabel
        '
        Me.RangeSeparatorLabel.AutoSize = True
        Me.RangeSeparatorLabel.BackColor = System.Drawing.Color.White
        Me.RangeSeparatorLabel.Location = New System.Drawing.Point(160, 12)
        Me.RangeSeparatorLabel.Name = "Label5"
        Me.RangeSeparatorLabel.Size = New System.Drawing.Size(29, 12)
        Me.RangeSeparatorLabel.TabIndex = 161
        Me.RangeSeparatorLabel.Text = "기간"
        '
        'DriverHistoryPanel
        '
        Me.DriverHistoryPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DriverHistoryPanel.Controls.Add(Me.ReferenceSelectPanel)
        Me.DriverHistoryPanel.Controls.Add(Me.DriverSearchGrid)
        Me.DriverHistoryPanel.Controls.Add(Me.LoadProgressLabel)
        Me.DriverHistoryPanel.Controls.Add(Me.DriverSearchBox)
        Me.DriverHistoryPanel.Controls.Add(Me.ReferenceSelectSourceGrid)
        Me.DriverHistoryPanel.Controls.Add(Me.LoadingPanel)
        Me.DriverHistoryPanel.Controls.Add(Me.ChargeHistoryGrid)
        Me.DriverHistoryPanel.Controls.Add(Me.ReferenceToggleButton)
        Me.DriverHistoryPanel.Controls.Add(Me.SearchResetButton)
        Me.DriverHistoryPanel.Controls.Add(Me.ReferenceSearchBox)
        Me.DriverHistoryPanel.Controls.Add(Me.ReferenceSearchLabel)
        Me.DriverHistoryPanel.Controls.Add(Me.DriverSearchLabel)
        Me.DriverHistoryPanel.Controls.Add(Me.TitleLabel)
        Me.DriverHistoryPanel.Location = New System.Drawing.Point(7, 38)
        Me.DriverHistoryPanel.Name = "P_기사입출내역"
        Me.DriverHistoryPanel.Size = New System.Drawing.Size(1475, 1138)
        Me.DriverHistoryPanel.TabIndex = 298
        '
        'ReferenceSelectPanel
        '
        Me.ReferenceSelectPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.ReferenceSelectPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReferenceSelectPanel.Controls.Add(Me.ReferenceSelectConfirmButton)
        Me.ReferenceSelectPanel.Controls.Add(Me.ReferenceSelectGrid)
        Me.ReferenceSelectPanel.Location = New System.Drawing.Point(255, 91)
        Me.ReferenceSelectPanel.Name = "P_기사_적요선택"
        Me.ReferenceSelectPanel.Size = New System.Drawing.Size(245, 183)
        Me.ReferenceSelectPanel.TabIndex = 301
        Me.ReferenceSelectPanel.Visible = False
        '
        'ReferenceSelectConfirmButton
        '
        Me.ReferenceSelectConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReferenceSelectConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReferenceSelectConfirmButton.Location = New System.Drawing.Point(157, 155)
        Me.ReferenceSelectConfirmButton.Name = "btn_기사_적요선택_확인"
        Me.ReferenceSelectConfirmButton.Size = New System.Drawing.Size(83, 26)
        Me.ReferenceSelectConfirmButton.TabIndex = 1
        Me.ReferenceSelectConfirmButton.Text = "확인"
        Me.ReferenceSelectConfirmButton.UseVisualStyleBackColor = False
        '
        'ReferenceSelectGrid
        '
        Me.ReferenceSelectGrid.AllowUserToAddRows = False
        Me.ReferenceSelectGrid.AllowUserToDeleteRows = False
        Me.ReferenceSelectGrid.AllowUserToResizeRows = False
        Me.ReferenceSelectGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReferenceSelectGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceSelectGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ReferenceSelectGrid.ColumnHeadersHeight = 28
        Me.ReferenceSelectGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ReferenceSelectGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.ReferenceTextColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ReferenceSelectGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ReferenceSelectGrid.Location = New System.Drawing.Point(3, 4)
        Me.ReferenceSelectGrid.Name = "DBG_기사_적요선택"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceSelectGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ReferenceSelectGrid.RowHeadersVisible = False
        Me.ReferenceSelectGrid.RowTemplate.Height = 23
        Me.ReferenceSelectGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ReferenceSelectGrid.Size = New System.Drawing.Size(237, 148)
        Me.ReferenceSelectGrid.TabIndex = 0
        '
        'SelectColumn
        '
        Me.SelectColumn.HeaderText = "선택"
        Me.SelectColumn.Name = "S_선택"
        Me.SelectColumn.Width = 70
        '
        'ReferenceTextColumn
        '
        Me.ReferenceTextColumn.HeaderText = "적요항목"
        Me.ReferenceTextColumn.Name = "S_적요항목"
        Me.ReferenceTextColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceTextColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReferenceTextColumn.Width = 150
        '
        'DriverSearchGrid
        '
        Me.DriverSearchGrid.AllowUserToAddRows = False
        Me.DriverSearchGrid.AllowUserToResizeRows = False
        Me.DriverSearchGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverSearchGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DriverSearchGrid.ColumnHeadersHeight = 32
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DriverSearchGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.DriverSearchGrid.Location = New System.Drawing.Point(7, 94)
        Me.DriverSearchGrid.MultiSelect = False
        Me.DriverSearchGrid.Name = "DBG_기사검색"
        Me.DriverSearchGrid.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DriverSearchGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DriverSearchGrid.RowHeadersVisible = False
        Me.DriverSearchGrid.RowTemplate.Height = 23
        Me.DriverSearchGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DriverSearchGrid.Size = New System.Drawing.Size(445, 1039)
        Me.DriverSearchGrid.TabIndex = 310
        '
        'LoadProgressLabel
        '
        Me.LoadProgressLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LoadProgressLabel.Location = New System.Drawing.Point(5, 8)
        Me.LoadProgressLabel.Name = "L_지연기사"
        Me.LoadProgressLabel.Size = New System.Drawing.Size(96, 18)
        Me.LoadProgressLabel.TabIndex = 309
        '
        'DriverSearchBox
        '
        Me.DriverSearchBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DriverSearchBox.Location = New System.Drawing.Point(108, 39)
        Me.DriverSearchBox.Name = "txt_기사_기사검색"
        Me.DriverSearchBox.Size = New System.Drawing.Size(141, 22)
        Me.DriverSearchBox.TabIndex = 308
        '
        'ReferenceSelectSourceGrid
        '
        Me.ReferenceSelectSourceGrid.AllowUserToAddRows = False
        Me.ReferenceSelectSourceGrid.AllowUserToResizeRows = False
        Me.ReferenceSelectSourceGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceSelectSourceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ReferenceSelectSourceGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.ReferenceSelectSourceGrid.Location = New System.Drawing.Point(670, 552)
        Me.ReferenceSelectSourceGrid.Name = "DBG_기사_적요선택_원본"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReferenceSelectSourceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.ReferenceSelectSourceGrid.RowHeadersVisible = False
        Me.ReferenceSelectSourceGrid.RowTemplate.Height = 23
        Me.ReferenceSelectSourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ReferenceSelectSourceGrid.Size = New System.Drawing.Size(135, 109)
        Me.ReferenceSelectSourceGrid.TabIndex = 307
        Me.ReferenceSelectSourceGrid.Visible = False
        '
        'LoadingPanel
        '
        Me.LoadingPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LoadingPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingPanel.Controls.Add(Me.LoadingLabel)
        Me.LoadingPanel.Location = New System.Drawing.Point(514, 405)
        Me.LoadingPanel.Name = "P_기사검색_시간"
        Me.LoadingPanel.Size = New System.Drawing.Size(212, 107)
        Me.LoadingPanel.TabIndex = 306
        Me.LoadingPanel.Visible = False
        '
        'LoadingLabel
        '
        Me.LoadingLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(32, 28)
        Me.LoadingLabel.Name = "Label124"
        Me.LoadingLabel.Size = New System.Drawing.Size(148, 49)
        Me.LoadingLabel.TabIndex = 0
        Me.LoadingLabel.Text = "검색 중입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기다려주세요."
        '
        'ChargeHistoryGrid
        '
        Me.ChargeHistoryGrid.AllowUserToAddRows = False
        Me.ChargeHistoryGrid.AllowUserToResizeRows = False
        Me.ChargeHistoryGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeHistoryGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.ChargeHistoryGrid.ColumnHeadersHeight = 32
        Me.ChargeHistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChargeHistoryGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.ChargeHistoryGrid.Location = New System.Drawing.Point(456, 94)
        Me.ChargeHistoryGrid.Name = "dbg기사충전내역"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ChargeHistoryGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ChargeHistoryGrid.RowHeadersVisible = False
        Me.ChargeHistoryGrid.RowTemplate.Height = 23
        Me.ChargeHistoryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ChargeHistoryGrid.Size = New System.Drawing.Size(1018, 1039)
        Me.ChargeHistoryGrid.TabIndex = 303
        '
        'ReferenceToggleButton
        '
        Me.ReferenceToggleButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ReferenceToggleButton.Location = New System.Drawing.Point(255, 63)
        Me.ReferenceToggleButton.Name = "Btn_기사적요_선택"
        Me.ReferenceToggleButton.Size = New System.Drawing.Size(113, 26)
        Me.ReferenceToggleButton.TabIndex = 300
        Me.ReferenceToggleButton.Text = "기사 적요선택"
        Me.ReferenceToggleButton.UseVisualStyleBackColor = False
        '
        'SearchResetButton
        '
        Me.SearchResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchResetButton.Location = New System.Drawing.Point(255, 38)
        Me.SearchResetButton.Name = "Btn_기사검색초기화"
        Me.SearchResetButton.Size = New System.Drawing.Size(114, 23)
        Me.SearchResetButton.TabIndex = 299
        Me.SearchResetButton.Text = "기사검색 초기화"
        Me.SearchResetButton.UseVisualStyleBackColor = False
        '
        'ReferenceSearchBox
        '
        Me.ReferenceSearchBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ReferenceSearchBox.Location = New System.Drawing.Point(108, 64)
        Me.ReferenceSearchBox.Name = "txt_기사_적요검색"
        Me.ReferenceSearchBox.Size = New System.Drawing.Size(141, 22)
        Me.ReferenceSearchBox.TabIndex = 297
        '
        'ReferenceSearchLabel
        '
        Me.ReferenceSearchLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReferenceSearchLabel.Location = New System.Drawing.Point(7, 63)
        Me.ReferenceSearchLabel.Name = "Label113"
        Me.ReferenceSearchLabel.Size = New System.Drawing.Size(100, 24)
        Me.ReferenceSearchLabel.TabIndex = 296
        Me.ReferenceSearchLabel.Text = "적요 검색"
        Me.ReferenceSearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DriverSearchLabel
        '
        Me.DriverSearchLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DriverSearchLabel.Location = New System.Drawing.Point(7, 37)
        Me.DriverSearchLabel.Name = "Label77"
        Me.DriverSearchLabel.Size = New System.Drawing.Size(100, 24)
        Me.DriverSearchLabel.TabIndex = 296
        Me.DriverSearchLabel.Text = "기사 검색"
        Me.DriverSearchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(3, 4)
        Me.TitleLabel.Name = "Label110"
        Me.TitleLabel.Size = New System.Drawing.Size(1469, 27)
        Me.TitleLabel.TabIndex = 295
        Me.TitleLabel.Text = "기사 입출 상세 내역"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChargeDetailButton
        '
        Me.ChargeDetailButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChargeDetailButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChargeDetailButton.Location = New System.Drawing.Point(1179, 7)
        Me.ChargeDetailButton.Name = "btn기사충전내역"
        Me.ChargeDetailButton.Size = New System.Drawing.Size(147, 25)
        Me.ChargeDetailButton.TabIndex = 299
        Me.ChargeDetailButton.Text = "기사 입/출 내역"
        Me.ChargeDetailButton.UseVisualStyleBackColor = False
        '
        'KeyInputTimer
        '
        Me.KeyInputTimer.Interval = 1000
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(1382, 5)
        Me.ExitButton.Name = "btn_종료"
        Me.ExitButton.Size = New System.Drawing.Size(97, 26)
        Me.ExitButton.TabIndex = 311
        Me.ExitButton.Text = "돌아가기"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'DriverSummaryButton
        '
        Me.DriverSummaryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DriverSummaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DriverSummaryButton.Location = New System.Drawing.Point(1026, 7)
        Me.DriverSummaryButton.Name = "Btn_기사합계내역"
        Me.DriverSummaryButton.Size = New System.Drawing.Size(147, 25)
        Me.DriverSummaryButton.TabIndex = 312
        Me.DriverSummaryButton.Text = "기사 합계 내역"
        Me.DriverSummaryButton.UseVisualStyleBackColor = False
        '
        'BranchPanel
        '
        Me.BranchPanel.Controls.Add(Me.BranchSetButton)
        Me.BranchPanel.Controls.Add(Me.BranchComboBox)
        Me.BranchPanel.Location = New System.Drawing.Point(558, 2)
        Me.BranchPanel.Name = "P_지사관리자_대리점선택"
        Me.BranchPanel.Size = New System.Drawing.Size(338, 34)
        Me.BranchPanel.TabIndex = 825
        Me.BranchPanel.Visible = False
        '
        'BranchSetButton
        '
        Me.BranchSetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BranchSetButton.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchSetButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BranchSetButton.Location = New System.Drawing.Point(3, 4)
        Me.BranchSetButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BranchSetButton.Name = "btn_상점_상점소속지사명"
        Me.BranchSetButton.Size = New System.Drawing.Size(97, 25)
        Me.BranchSetButton.TabIndex = 384
        Me.BranchSetButton.Text = "대리점 명"
        Me.BranchSetButton.UseVisualStyleBackColor = False
        '
        'BranchComboBox
        '
        Me.BranchComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BranchComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BranchComboBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchComboBox.FormattingEnabled = True
        Me.BranchComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.BranchComboBox.Location = New System.Drawing.Point(101, 6)
        Me.BranchComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BranchComboBox.Name = "cmb_상점_기본대리점명"
        Me.BranchComboBox.Size = New System.Drawing.Size(225, 21)
        Me.BranchComboBox.TabIndex = 377
        '
        'SearchDelayTimer
        '
        Me.SearchDelayTimer.Interval = 250
        '
        'Frm_00_통계_기사_입출상세내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1488, 1177)
        Me.Controls.Add(Me.BranchPanel)
        Me.Controls.Add(Me.DriverSummaryButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.ChargeDetailButton)
        Me.Controls.Add(Me.DriverHistoryPanel)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.ChargeStartBox)
        Me.Controls.Add(Me.ChargeEndBox)
        Me.Controls.Add(Me.ChargeHistoryButton)
        Me.Controls.Add(Me.RangeSeparatorLabel)
        Me.Name = "Frm_00_통계_기사_입출상세내역"
        Me.Text = "기사 입출 상세내역"
        Me.DriverHistoryPanel.ResumeLayout(False)
        Me.DriverHistoryPanel.PerformLayout()
        Me.ReferenceSelectPanel.ResumeLayout(False)
        CType(Me.ReferenceSelectGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriverSearchGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceSelectSourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoadingPanel.ResumeLayout(False)
        CType(Me.ChargeHistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BranchPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ChargeStartBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ChargeEndBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ChargeHistoryButton As System.Windows.Forms.Button
    Friend WithEvents RangeSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents DriverHistoryPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadProgressLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceSelectPanel As System.Windows.Forms.Panel
    Friend WithEvents ReferenceSelectConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ReferenceSelectGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReferenceTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceSelectSourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LoadingPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ReferenceToggleButton As System.Windows.Forms.Button
    Friend WithEvents SearchResetButton As System.Windows.Forms.Button
    Friend WithEvents ReferenceSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceSearchLabel As System.Windows.Forms.Label
    Friend WithEvents DriverSearchLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ChargeDetailButton As System.Windows.Forms.Button
    Friend WithEvents KeyInputTimer As System.Windows.Forms.Timer
    Friend WithEvents DriverSearchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents DriverSummaryButton As System.Windows.Forms.Button
    Friend WithEvents BranchPanel As System.Windows.Forms.Panel
    Friend WithEvents BranchSetButton As System.Windows.Forms.Button
    Friend WithEvents BranchComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchDelayTimer As System.Windows.Forms.Timer
End Class
End Namespace
