Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_1_상점_기사_대리점명변경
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_전체보기_대리점 = New System.Windows.Forms.Button()
        Me.txt_검색하기_대리점 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DBG_리스트_대리점_BK = New System.Windows.Forms.DataGridView()
        Me.DBG_리스트_대리점 = New System.Windows.Forms.DataGridView()
        Me.S_대리점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_전체보기_기사 = New System.Windows.Forms.Button()
        Me.txt_검색하기_기사 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DBG_리스트_기사_BK = New System.Windows.Forms.DataGridView()
        Me.DBG_리스트_기사 = New System.Windows.Forms.DataGridView()
        Me.W_선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.W_기사명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_전체보기_상점 = New System.Windows.Forms.Button()
        Me.txt_검색하기_상점 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DBG_리스트_상점 = New System.Windows.Forms.DataGridView()
        Me.s_선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.S_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_전체보기_대리점2 = New System.Windows.Forms.Button()
        Me.txt_검색하기_대리점2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBG_변경_리스트_대리점 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DBG_리스트_상점_BK = New System.Windows.Forms.DataGridView()
        Me.W_전체선택 = New System.Windows.Forms.Button()
        Me.Btn_상점전체선택 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_이동예약하기 = New System.Windows.Forms.Button()
        Me.Btn_종료하기 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.DBG_리스트_대리점_BK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_리스트_대리점, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_리스트_기사_BK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_리스트_기사, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_리스트_상점, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_변경_리스트_대리점, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_리스트_상점_BK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_전체보기_대리점
        '
        Me.btn_전체보기_대리점.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_전체보기_대리점.Location = New System.Drawing.Point(205, 36)
        Me.btn_전체보기_대리점.Name = "btn_전체보기_대리점"
        Me.btn_전체보기_대리점.Size = New System.Drawing.Size(48, 25)
        Me.btn_전체보기_대리점.TabIndex = 462
        Me.btn_전체보기_대리점.Text = "조회"
        Me.btn_전체보기_대리점.UseVisualStyleBackColor = False
        '
        'txt_검색하기_대리점
        '
        Me.txt_검색하기_대리점.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색하기_대리점.Location = New System.Drawing.Point(83, 37)
        Me.txt_검색하기_대리점.Name = "txt_검색하기_대리점"
        Me.txt_검색하기_대리점.Size = New System.Drawing.Size(122, 22)
        Me.txt_검색하기_대리점.TabIndex = 461
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(12, 37)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 23)
        Me.Label41.TabIndex = 460
        Me.Label41.Text = "대리점명 :"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_리스트_대리점_BK
        '
        Me.DBG_리스트_대리점_BK.AllowUserToAddRows = False
        Me.DBG_리스트_대리점_BK.AllowUserToResizeRows = False
        Me.DBG_리스트_대리점_BK.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_대리점_BK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_리스트_대리점_BK.ColumnHeadersHeight = 28
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_대리점_BK.DefaultCellStyle = DataGridViewCellStyle2
        Me.DBG_리스트_대리점_BK.Location = New System.Drawing.Point(37, 141)
        Me.DBG_리스트_대리점_BK.Name = "DBG_리스트_대리점_BK"
        Me.DBG_리스트_대리점_BK.ReadOnly = True
        Me.DBG_리스트_대리점_BK.RowHeadersVisible = False
        Me.DBG_리스트_대리점_BK.RowTemplate.Height = 23
        Me.DBG_리스트_대리점_BK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_대리점_BK.Size = New System.Drawing.Size(180, 255)
        Me.DBG_리스트_대리점_BK.TabIndex = 458
        Me.DBG_리스트_대리점_BK.Visible = False
        '
        'DBG_리스트_대리점
        '
        Me.DBG_리스트_대리점.AllowUserToAddRows = False
        Me.DBG_리스트_대리점.AllowUserToResizeRows = False
        Me.DBG_리스트_대리점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_리스트_대리점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_대리점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DBG_리스트_대리점.ColumnHeadersHeight = 28
        Me.DBG_리스트_대리점.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_리스트_대리점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S_대리점명})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_대리점.DefaultCellStyle = DataGridViewCellStyle3
        Me.DBG_리스트_대리점.Location = New System.Drawing.Point(12, 66)
        Me.DBG_리스트_대리점.MultiSelect = False
        Me.DBG_리스트_대리점.Name = "DBG_리스트_대리점"
        Me.DBG_리스트_대리점.ReadOnly = True
        Me.DBG_리스트_대리점.RowHeadersVisible = False
        Me.DBG_리스트_대리점.RowTemplate.Height = 23
        Me.DBG_리스트_대리점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_대리점.Size = New System.Drawing.Size(241, 605)
        Me.DBG_리스트_대리점.TabIndex = 459
        '
        'S_대리점명
        '
        Me.S_대리점명.HeaderText = "대리점명"
        Me.S_대리점명.Name = "S_대리점명"
        Me.S_대리점명.ReadOnly = True
        Me.S_대리점명.Width = 220
        '
        'btn_전체보기_기사
        '
        Me.btn_전체보기_기사.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_전체보기_기사.Location = New System.Drawing.Point(461, 36)
        Me.btn_전체보기_기사.Name = "btn_전체보기_기사"
        Me.btn_전체보기_기사.Size = New System.Drawing.Size(48, 25)
        Me.btn_전체보기_기사.TabIndex = 410
        Me.btn_전체보기_기사.Text = "조회"
        Me.btn_전체보기_기사.UseVisualStyleBackColor = False
        '
        'txt_검색하기_기사
        '
        Me.txt_검색하기_기사.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색하기_기사.Location = New System.Drawing.Point(335, 37)
        Me.txt_검색하기_기사.Name = "txt_검색하기_기사"
        Me.txt_검색하기_기사.Size = New System.Drawing.Size(125, 22)
        Me.txt_검색하기_기사.TabIndex = 409
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(268, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 23)
        Me.Label19.TabIndex = 408
        Me.Label19.Text = "기사명 :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_리스트_기사_BK
        '
        Me.DBG_리스트_기사_BK.AllowUserToAddRows = False
        Me.DBG_리스트_기사_BK.AllowUserToResizeRows = False
        Me.DBG_리스트_기사_BK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_리스트_기사_BK.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_기사_BK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DBG_리스트_기사_BK.ColumnHeadersHeight = 28
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_기사_BK.DefaultCellStyle = DataGridViewCellStyle7
        Me.DBG_리스트_기사_BK.Location = New System.Drawing.Point(365, 168)
        Me.DBG_리스트_기사_BK.Name = "DBG_리스트_기사_BK"
        Me.DBG_리스트_기사_BK.ReadOnly = True
        Me.DBG_리스트_기사_BK.RowHeadersVisible = False
        Me.DBG_리스트_기사_BK.RowTemplate.Height = 23
        Me.DBG_리스트_기사_BK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_기사_BK.Size = New System.Drawing.Size(180, 255)
        Me.DBG_리스트_기사_BK.TabIndex = 406
        Me.DBG_리스트_기사_BK.Visible = False
        '
        'DBG_리스트_기사
        '
        Me.DBG_리스트_기사.AllowUserToAddRows = False
        Me.DBG_리스트_기사.AllowUserToResizeRows = False
        Me.DBG_리스트_기사.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_리스트_기사.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_기사.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DBG_리스트_기사.ColumnHeadersHeight = 28
        Me.DBG_리스트_기사.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_리스트_기사.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.W_선택, Me.W_기사명})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_기사.DefaultCellStyle = DataGridViewCellStyle11
        Me.DBG_리스트_기사.Location = New System.Drawing.Point(268, 68)
        Me.DBG_리스트_기사.MultiSelect = False
        Me.DBG_리스트_기사.Name = "DBG_리스트_기사"
        Me.DBG_리스트_기사.ReadOnly = True
        Me.DBG_리스트_기사.RowHeadersVisible = False
        Me.DBG_리스트_기사.RowTemplate.Height = 23
        Me.DBG_리스트_기사.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_기사.Size = New System.Drawing.Size(325, 603)
        Me.DBG_리스트_기사.TabIndex = 405
        '
        'W_선택
        '
        Me.W_선택.HeaderText = "선택"
        Me.W_선택.Name = "W_선택"
        Me.W_선택.ReadOnly = True
        Me.W_선택.Width = 70
        '
        'W_기사명
        '
        Me.W_기사명.HeaderText = "기사명"
        Me.W_기사명.Name = "W_기사명"
        Me.W_기사명.ReadOnly = True
        Me.W_기사명.Width = 220
        '
        'btn_전체보기_상점
        '
        Me.btn_전체보기_상점.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_전체보기_상점.Location = New System.Drawing.Point(792, 35)
        Me.btn_전체보기_상점.Name = "btn_전체보기_상점"
        Me.btn_전체보기_상점.Size = New System.Drawing.Size(48, 25)
        Me.btn_전체보기_상점.TabIndex = 418
        Me.btn_전체보기_상점.Text = "조회"
        Me.btn_전체보기_상점.UseVisualStyleBackColor = False
        '
        'txt_검색하기_상점
        '
        Me.txt_검색하기_상점.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색하기_상점.Location = New System.Drawing.Point(666, 36)
        Me.txt_검색하기_상점.Name = "txt_검색하기_상점"
        Me.txt_검색하기_상점.Size = New System.Drawing.Size(125, 22)
        Me.txt_검색하기_상점.TabIndex = 417
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(599, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 23)
        Me.Label13.TabIndex = 416
        Me.Label13.Text = "상점명 :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_리스트_상점
        '
        Me.DBG_리스트_상점.AllowUserToAddRows = False
        Me.DBG_리스트_상점.AllowUserToResizeRows = False
        Me.DBG_리스트_상점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_리스트_상점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_상점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DBG_리스트_상점.ColumnHeadersHeight = 28
        Me.DBG_리스트_상점.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_리스트_상점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.s_선택, Me.S_상점명})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_상점.DefaultCellStyle = DataGridViewCellStyle10
        Me.DBG_리스트_상점.Location = New System.Drawing.Point(599, 68)
        Me.DBG_리스트_상점.MultiSelect = False
        Me.DBG_리스트_상점.Name = "DBG_리스트_상점"
        Me.DBG_리스트_상점.ReadOnly = True
        Me.DBG_리스트_상점.RowHeadersVisible = False
        Me.DBG_리스트_상점.RowTemplate.Height = 23
        Me.DBG_리스트_상점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_상점.Size = New System.Drawing.Size(324, 601)
        Me.DBG_리스트_상점.TabIndex = 415
        '
        's_선택
        '
        Me.s_선택.HeaderText = "선택"
        Me.s_선택.Name = "s_선택"
        Me.s_선택.ReadOnly = True
        Me.s_선택.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.s_선택.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.s_선택.Width = 70
        '
        'S_상점명
        '
        Me.S_상점명.HeaderText = "상점명"
        Me.S_상점명.Name = "S_상점명"
        Me.S_상점명.ReadOnly = True
        Me.S_상점명.Width = 220
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btn_전체보기_대리점2
        '
        Me.btn_전체보기_대리점2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_전체보기_대리점2.Location = New System.Drawing.Point(1161, 37)
        Me.btn_전체보기_대리점2.Name = "btn_전체보기_대리점2"
        Me.btn_전체보기_대리점2.Size = New System.Drawing.Size(48, 25)
        Me.btn_전체보기_대리점2.TabIndex = 470
        Me.btn_전체보기_대리점2.Text = "조회"
        Me.btn_전체보기_대리점2.UseVisualStyleBackColor = False
        '
        'txt_검색하기_대리점2
        '
        Me.txt_검색하기_대리점2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색하기_대리점2.Location = New System.Drawing.Point(1039, 38)
        Me.txt_검색하기_대리점2.Name = "txt_검색하기_대리점2"
        Me.txt_검색하기_대리점2.Size = New System.Drawing.Size(122, 22)
        Me.txt_검색하기_대리점2.TabIndex = 469
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(968, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 468
        Me.Label1.Text = "대리점명 :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_변경_리스트_대리점
        '
        Me.DBG_변경_리스트_대리점.AllowUserToAddRows = False
        Me.DBG_변경_리스트_대리점.AllowUserToResizeRows = False
        Me.DBG_변경_리스트_대리점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_변경_리스트_대리점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_변경_리스트_대리점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DBG_변경_리스트_대리점.ColumnHeadersHeight = 28
        Me.DBG_변경_리스트_대리점.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_변경_리스트_대리점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_변경_리스트_대리점.DefaultCellStyle = DataGridViewCellStyle5
        Me.DBG_변경_리스트_대리점.Location = New System.Drawing.Point(968, 66)
        Me.DBG_변경_리스트_대리점.MultiSelect = False
        Me.DBG_변경_리스트_대리점.Name = "DBG_변경_리스트_대리점"
        Me.DBG_변경_리스트_대리점.ReadOnly = True
        Me.DBG_변경_리스트_대리점.RowHeadersVisible = False
        Me.DBG_변경_리스트_대리점.RowTemplate.Height = 23
        Me.DBG_변경_리스트_대리점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_변경_리스트_대리점.Size = New System.Drawing.Size(241, 603)
        Me.DBG_변경_리스트_대리점.TabIndex = 467
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "대리점명"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 220
        '
        'DBG_리스트_상점_BK
        '
        Me.DBG_리스트_상점_BK.AllowUserToAddRows = False
        Me.DBG_리스트_상점_BK.AllowUserToResizeRows = False
        Me.DBG_리스트_상점_BK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_리스트_상점_BK.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_상점_BK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DBG_리스트_상점_BK.ColumnHeadersHeight = 28
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_상점_BK.DefaultCellStyle = DataGridViewCellStyle14
        Me.DBG_리스트_상점_BK.Location = New System.Drawing.Point(688, 167)
        Me.DBG_리스트_상점_BK.Name = "DBG_리스트_상점_BK"
        Me.DBG_리스트_상점_BK.ReadOnly = True
        Me.DBG_리스트_상점_BK.RowHeadersVisible = False
        Me.DBG_리스트_상점_BK.RowTemplate.Height = 23
        Me.DBG_리스트_상점_BK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_상점_BK.Size = New System.Drawing.Size(180, 256)
        Me.DBG_리스트_상점_BK.TabIndex = 414
        Me.DBG_리스트_상점_BK.Visible = False
        '
        'W_전체선택
        '
        Me.W_전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.W_전체선택.Location = New System.Drawing.Point(270, 70)
        Me.W_전체선택.Name = "W_전체선택"
        Me.W_전체선택.Size = New System.Drawing.Size(64, 25)
        Me.W_전체선택.TabIndex = 471
        Me.W_전체선택.Text = "전체선택"
        Me.W_전체선택.UseVisualStyleBackColor = False
        '
        'Btn_상점전체선택
        '
        Me.Btn_상점전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_상점전체선택.Location = New System.Drawing.Point(601, 70)
        Me.Btn_상점전체선택.Name = "Btn_상점전체선택"
        Me.Btn_상점전체선택.Size = New System.Drawing.Size(64, 25)
        Me.Btn_상점전체선택.TabIndex = 471
        Me.Btn_상점전체선택.Text = "전체선택"
        Me.Btn_상점전체선택.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(162, 688)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(761, 30)
        Me.Label2.TabIndex = 472
        Me.Label2.Text = "대리점, 상점, 기사 선택 복사 후 '상점변경' 버튼을 클릭하십시요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_이동예약하기
        '
        Me.Btn_이동예약하기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_이동예약하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_이동예약하기.Location = New System.Drawing.Point(971, 683)
        Me.Btn_이동예약하기.Name = "Btn_이동예약하기"
        Me.Btn_이동예약하기.Size = New System.Drawing.Size(237, 35)
        Me.Btn_이동예약하기.TabIndex = 473
        Me.Btn_이동예약하기.Text = "상점변경"
        Me.Btn_이동예약하기.UseVisualStyleBackColor = False
        '
        'Btn_종료하기
        '
        Me.Btn_종료하기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_종료하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_종료하기.Location = New System.Drawing.Point(17, 687)
        Me.Btn_종료하기.Name = "Btn_종료하기"
        Me.Btn_종료하기.Size = New System.Drawing.Size(118, 30)
        Me.Btn_종료하기.TabIndex = 474
        Me.Btn_종료하기.Text = "닫기"
        Me.Btn_종료하기.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1196, 23)
        Me.Label3.TabIndex = 475
        Me.Label3.Text = "※ 기사 변경 시 상점 선택 후, 기사 명을 수정하세요. (대리점 변경 시 상점 변경 후 대리점 변경)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_1_상점_기사_대리점명변경
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1225, 727)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_종료하기)
        Me.Controls.Add(Me.Btn_이동예약하기)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn_상점전체선택)
        Me.Controls.Add(Me.W_전체선택)
        Me.Controls.Add(Me.btn_전체보기_기사)
        Me.Controls.Add(Me.txt_검색하기_기사)
        Me.Controls.Add(Me.btn_전체보기_대리점2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DBG_리스트_기사_BK)
        Me.Controls.Add(Me.DBG_리스트_기사)
        Me.Controls.Add(Me.txt_검색하기_대리점2)
        Me.Controls.Add(Me.btn_전체보기_상점)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_검색하기_상점)
        Me.Controls.Add(Me.DBG_변경_리스트_대리점)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DBG_리스트_상점_BK)
        Me.Controls.Add(Me.DBG_리스트_상점)
        Me.Controls.Add(Me.btn_전체보기_대리점)
        Me.Controls.Add(Me.txt_검색하기_대리점)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.DBG_리스트_대리점_BK)
        Me.Controls.Add(Me.DBG_리스트_대리점)
        Me.Name = "frm_1_상점_기사_대리점명변경"
        Me.Text = "상점 (대리점, 기사) 명 변경"
        CType(Me.DBG_리스트_대리점_BK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_리스트_대리점, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_리스트_기사_BK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_리스트_기사, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_리스트_상점, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_변경_리스트_대리점, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_리스트_상점_BK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_전체보기_대리점 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_대리점 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_대리점_BK As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_리스트_대리점 As System.Windows.Forms.DataGridView
    Friend WithEvents S_대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_전체보기_기사 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_기사 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_기사_BK As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_리스트_기사 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_전체보기_상점 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_상점 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btn_전체보기_대리점2 As System.Windows.Forms.Button
    Friend WithEvents txt_검색하기_대리점2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBG_변경_리스트_대리점 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DBG_리스트_상점_BK As System.Windows.Forms.DataGridView
    Friend WithEvents W_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents W_기사명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents W_전체선택 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점전체선택 As System.Windows.Forms.Button
    Friend WithEvents s_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents S_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_이동예약하기 As System.Windows.Forms.Button
    Friend WithEvents Btn_종료하기 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
