Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_E_상점_배너광고만들기_20240811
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn나가기 = New System.Windows.Forms.Button()
        Me.dbg상점상태 = New System.Windows.Forms.DataGridView()
        Me.CMB_상점소속대리점 = New System.Windows.Forms.ComboBox()
        Me.Lab_전송내용 = New System.Windows.Forms.Label()
        Me.DBG_대리점소속_상점 = New System.Windows.Forms.DataGridView()
        Me.S_선택 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.S_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.s_상점그룹 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Btn_대리점전체선택 = New System.Windows.Forms.Button()
        Me.Btn_상점전체선택 = New System.Windows.Forms.Button()
        Me.DBG_배너공지 = New System.Windows.Forms.DataGridView()
        Me.dbg_대리점선택 = New System.Windows.Forms.DataGridView()
        Me.pnl추가하기 = New System.Windows.Forms.Panel()
        Me.Lab_선택상점 = New System.Windows.Forms.Label()
        Me.CHK_사용종료하기 = New System.Windows.Forms.CheckBox()
        Me.Btn_저장하기 = New System.Windows.Forms.Button()
        Me.Btn_새로작성 = New System.Windows.Forms.Button()
        Me.msk시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RTxt_공지내용 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.표시기간 = New System.Windows.Forms.Label()
        Me.LAB목적지명 = New System.Windows.Forms.Label()
        Me.BTN_현재사용중인것만보기 = New System.Windows.Forms.Button()
        Me.Btn_전체사용종료 = New System.Windows.Forms.Button()
        Me.btn_과거내용보기 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_대리점_상점검색 = New System.Windows.Forms.TextBox()
        Me.TXT_상점그룹 = New System.Windows.Forms.ComboBox()
        Me.btn_상점검색_전체 = New System.Windows.Forms.Button()
        Me.btn_그룹검색_전체 = New System.Windows.Forms.Button()
        Me.DBG_대리점소속_상점_원본 = New System.Windows.Forms.DataGridView()
        CType(Me.dbg상점상태, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_대리점소속_상점, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_배너공지, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_대리점선택, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl추가하기.SuspendLayout()
        CType(Me.DBG_대리점소속_상점_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn나가기
        '
        Me.btn나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn나가기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn나가기.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn나가기.Location = New System.Drawing.Point(750, 665)
        Me.btn나가기.Name = "btn나가기"
        Me.btn나가기.Size = New System.Drawing.Size(145, 29)
        Me.btn나가기.TabIndex = 4
        Me.btn나가기.Text = "창닫기(&Y)"
        Me.btn나가기.UseVisualStyleBackColor = False
        '
        'dbg상점상태
        '
        Me.dbg상점상태.AllowUserToAddRows = False
        Me.dbg상점상태.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg상점상태.Location = New System.Drawing.Point(29, 353)
        Me.dbg상점상태.Name = "dbg상점상태"
        Me.dbg상점상태.RowTemplate.Height = 23
        Me.dbg상점상태.Size = New System.Drawing.Size(176, 21)
        Me.dbg상점상태.TabIndex = 5
        Me.dbg상점상태.Visible = False
        '
        'CMB_상점소속대리점
        '
        Me.CMB_상점소속대리점.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_상점소속대리점.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMB_상점소속대리점.FormattingEnabled = True
        Me.CMB_상점소속대리점.Location = New System.Drawing.Point(397, 12)
        Me.CMB_상점소속대리점.Name = "CMB_상점소속대리점"
        Me.CMB_상점소속대리점.Size = New System.Drawing.Size(112, 24)
        Me.CMB_상점소속대리점.TabIndex = 7
        Me.CMB_상점소속대리점.Visible = False
        '
        'Lab_전송내용
        '
        Me.Lab_전송내용.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_전송내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lab_전송내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_전송내용.Location = New System.Drawing.Point(392, 7)
        Me.Lab_전송내용.Name = "Lab_전송내용"
        Me.Lab_전송내용.Size = New System.Drawing.Size(503, 45)
        Me.Lab_전송내용.TabIndex = 9
        Me.Lab_전송내용.Text = "0000"
        Me.Lab_전송내용.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_대리점소속_상점
        '
        Me.DBG_대리점소속_상점.AllowUserToAddRows = False
        Me.DBG_대리점소속_상점.AllowUserToResizeRows = False
        Me.DBG_대리점소속_상점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_대리점소속_상점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점소속_상점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_대리점소속_상점.ColumnHeadersHeight = 28
        Me.DBG_대리점소속_상점.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_대리점소속_상점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S_선택, Me.S_상점명, Me.s_상점그룹})
        Me.DBG_대리점소속_상점.Location = New System.Drawing.Point(7, 57)
        Me.DBG_대리점소속_상점.Name = "DBG_대리점소속_상점"
        Me.DBG_대리점소속_상점.ReadOnly = True
        Me.DBG_대리점소속_상점.RowHeadersVisible = False
        Me.DBG_대리점소속_상점.RowTemplate.Height = 23
        Me.DBG_대리점소속_상점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_대리점소속_상점.Size = New System.Drawing.Size(380, 597)
        Me.DBG_대리점소속_상점.TabIndex = 11
        '
        'S_선택
        '
        Me.S_선택.HeaderText = ""
        Me.S_선택.Name = "S_선택"
        Me.S_선택.ReadOnly = True
        Me.S_선택.Width = 70
        '
        'S_상점명
        '
        Me.S_상점명.HeaderText = "상점명"
        Me.S_상점명.Name = "S_상점명"
        Me.S_상점명.ReadOnly = True
        Me.S_상점명.Width = 190
        '
        's_상점그룹
        '
        Me.s_상점그룹.HeaderText = "상점그룹"
        Me.s_상점그룹.Name = "s_상점그룹"
        Me.s_상점그룹.ReadOnly = True
        '
        'Btn_대리점전체선택
        '
        Me.Btn_대리점전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_대리점전체선택.Location = New System.Drawing.Point(23, 315)
        Me.Btn_대리점전체선택.Name = "Btn_대리점전체선택"
        Me.Btn_대리점전체선택.Size = New System.Drawing.Size(72, 26)
        Me.Btn_대리점전체선택.TabIndex = 12
        Me.Btn_대리점전체선택.Text = "전체선택"
        Me.Btn_대리점전체선택.UseVisualStyleBackColor = False
        Me.Btn_대리점전체선택.Visible = False
        '
        'Btn_상점전체선택
        '
        Me.Btn_상점전체선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_상점전체선택.Location = New System.Drawing.Point(9, 59)
        Me.Btn_상점전체선택.Name = "Btn_상점전체선택"
        Me.Btn_상점전체선택.Size = New System.Drawing.Size(69, 26)
        Me.Btn_상점전체선택.TabIndex = 12
        Me.Btn_상점전체선택.Text = "전체선택"
        Me.Btn_상점전체선택.UseVisualStyleBackColor = False
        '
        'DBG_배너공지
        '
        Me.DBG_배너공지.AllowUserToAddRows = False
        Me.DBG_배너공지.AllowUserToResizeRows = False
        Me.DBG_배너공지.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_배너공지.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_배너공지.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DBG_배너공지.ColumnHeadersHeight = 28
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_배너공지.DefaultCellStyle = DataGridViewCellStyle3
        Me.DBG_배너공지.Location = New System.Drawing.Point(392, 223)
        Me.DBG_배너공지.Name = "DBG_배너공지"
        Me.DBG_배너공지.ReadOnly = True
        Me.DBG_배너공지.RowHeadersVisible = False
        Me.DBG_배너공지.RowTemplate.Height = 23
        Me.DBG_배너공지.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_배너공지.Size = New System.Drawing.Size(503, 434)
        Me.DBG_배너공지.TabIndex = 10
        '
        'dbg_대리점선택
        '
        Me.dbg_대리점선택.AllowUserToAddRows = False
        Me.dbg_대리점선택.AllowUserToOrderColumns = True
        Me.dbg_대리점선택.AllowUserToResizeRows = False
        Me.dbg_대리점선택.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_대리점선택.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_대리점선택.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_대리점선택.ColumnHeadersHeight = 28
        Me.dbg_대리점선택.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_대리점선택.DefaultCellStyle = DataGridViewCellStyle5
        Me.dbg_대리점선택.Location = New System.Drawing.Point(22, 313)
        Me.dbg_대리점선택.Name = "dbg_대리점선택"
        Me.dbg_대리점선택.ReadOnly = True
        Me.dbg_대리점선택.RowHeadersVisible = False
        Me.dbg_대리점선택.RowTemplate.Height = 23
        Me.dbg_대리점선택.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_대리점선택.Size = New System.Drawing.Size(193, 96)
        Me.dbg_대리점선택.TabIndex = 2
        Me.dbg_대리점선택.Visible = False
        '
        'pnl추가하기
        '
        Me.pnl추가하기.Controls.Add(Me.Lab_선택상점)
        Me.pnl추가하기.Controls.Add(Me.CHK_사용종료하기)
        Me.pnl추가하기.Controls.Add(Me.Btn_저장하기)
        Me.pnl추가하기.Controls.Add(Me.Btn_새로작성)
        Me.pnl추가하기.Controls.Add(Me.msk시작일자)
        Me.pnl추가하기.Controls.Add(Me.msk종료일자)
        Me.pnl추가하기.Controls.Add(Me.Label1)
        Me.pnl추가하기.Controls.Add(Me.RTxt_공지내용)
        Me.pnl추가하기.Controls.Add(Me.Label2)
        Me.pnl추가하기.Controls.Add(Me.표시기간)
        Me.pnl추가하기.Controls.Add(Me.LAB목적지명)
        Me.pnl추가하기.Location = New System.Drawing.Point(392, 59)
        Me.pnl추가하기.Name = "pnl추가하기"
        Me.pnl추가하기.Size = New System.Drawing.Size(645, 162)
        Me.pnl추가하기.TabIndex = 167
        '
        'Lab_선택상점
        '
        Me.Lab_선택상점.BackColor = System.Drawing.Color.White
        Me.Lab_선택상점.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_선택상점.Location = New System.Drawing.Point(85, 91)
        Me.Lab_선택상점.Name = "Lab_선택상점"
        Me.Lab_선택상점.Size = New System.Drawing.Size(195, 25)
        Me.Lab_선택상점.TabIndex = 170
        Me.Lab_선택상점.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_사용종료하기
        '
        Me.CHK_사용종료하기.AutoSize = True
        Me.CHK_사용종료하기.Enabled = False
        Me.CHK_사용종료하기.Location = New System.Drawing.Point(302, 98)
        Me.CHK_사용종료하기.Name = "CHK_사용종료하기"
        Me.CHK_사용종료하기.Size = New System.Drawing.Size(128, 16)
        Me.CHK_사용종료하기.TabIndex = 169
        Me.CHK_사용종료하기.Text = "사용종료하기(&S)"
        Me.CHK_사용종료하기.UseVisualStyleBackColor = True
        '
        'Btn_저장하기
        '
        Me.Btn_저장하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_저장하기.Location = New System.Drawing.Point(267, 129)
        Me.Btn_저장하기.Name = "Btn_저장하기"
        Me.Btn_저장하기.Size = New System.Drawing.Size(209, 29)
        Me.Btn_저장하기.TabIndex = 168
        Me.Btn_저장하기.Text = "저장하기"
        Me.Btn_저장하기.UseVisualStyleBackColor = False
        '
        'Btn_새로작성
        '
        Me.Btn_새로작성.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_새로작성.Location = New System.Drawing.Point(4, 129)
        Me.Btn_새로작성.Name = "Btn_새로작성"
        Me.Btn_새로작성.Size = New System.Drawing.Size(77, 29)
        Me.Btn_새로작성.TabIndex = 168
        Me.Btn_새로작성.Text = "새로작성"
        Me.Btn_새로작성.UseVisualStyleBackColor = False
        '
        'msk시작일자
        '
        Me.msk시작일자.Location = New System.Drawing.Point(85, 65)
        Me.msk시작일자.Mask = "9999-99-99"
        Me.msk시작일자.Name = "msk시작일자"
        Me.msk시작일자.Size = New System.Drawing.Size(70, 21)
        Me.msk시작일자.TabIndex = 165
        '
        'msk종료일자
        '
        Me.msk종료일자.Location = New System.Drawing.Point(193, 65)
        Me.msk종료일자.Mask = "9999-99-99"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(73, 21)
        Me.msk종료일자.TabIndex = 164
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(160, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "~~~~"
        '
        'RTxt_공지내용
        '
        Me.RTxt_공지내용.Location = New System.Drawing.Point(85, 7)
        Me.RTxt_공지내용.Name = "RTxt_공지내용"
        Me.RTxt_공지내용.Size = New System.Drawing.Size(415, 52)
        Me.RTxt_공지내용.TabIndex = 163
        Me.RTxt_공지내용.Text = ""
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 24)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "공지내용"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '표시기간
        '
        Me.표시기간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.표시기간.Location = New System.Drawing.Point(4, 62)
        Me.표시기간.Name = "표시기간"
        Me.표시기간.Size = New System.Drawing.Size(78, 24)
        Me.표시기간.TabIndex = 161
        Me.표시기간.Text = "표시기간"
        Me.표시기간.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LAB목적지명
        '
        Me.LAB목적지명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB목적지명.Location = New System.Drawing.Point(4, 7)
        Me.LAB목적지명.Name = "LAB목적지명"
        Me.LAB목적지명.Size = New System.Drawing.Size(78, 52)
        Me.LAB목적지명.TabIndex = 161
        Me.LAB목적지명.Text = "선택상점"
        Me.LAB목적지명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_현재사용중인것만보기
        '
        Me.BTN_현재사용중인것만보기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTN_현재사용중인것만보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_현재사용중인것만보기.Location = New System.Drawing.Point(571, 665)
        Me.BTN_현재사용중인것만보기.Name = "BTN_현재사용중인것만보기"
        Me.BTN_현재사용중인것만보기.Size = New System.Drawing.Size(163, 28)
        Me.BTN_현재사용중인것만보기.TabIndex = 168
        Me.BTN_현재사용중인것만보기.Text = "현재 사용중인 배너광고"
        Me.BTN_현재사용중인것만보기.UseVisualStyleBackColor = False
        '
        'Btn_전체사용종료
        '
        Me.Btn_전체사용종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_전체사용종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_전체사용종료.Location = New System.Drawing.Point(7, 664)
        Me.Btn_전체사용종료.Name = "Btn_전체사용종료"
        Me.Btn_전체사용종료.Size = New System.Drawing.Size(237, 28)
        Me.Btn_전체사용종료.TabIndex = 168
        Me.Btn_전체사용종료.Text = "사용종료"
        Me.Btn_전체사용종료.UseVisualStyleBackColor = False
        '
        'btn_과거내용보기
        '
        Me.btn_과거내용보기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_과거내용보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_과거내용보기.Location = New System.Drawing.Point(392, 665)
        Me.btn_과거내용보기.Name = "btn_과거내용보기"
        Me.btn_과거내용보기.Size = New System.Drawing.Size(163, 28)
        Me.btn_과거내용보기.TabIndex = 169
        Me.btn_과거내용보기.Text = "배너공지"
        Me.btn_과거내용보기.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(7, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 23)
        Me.Label3.TabIndex = 8013
        Me.Label3.Text = "예약공지"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(7, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 23)
        Me.Label4.TabIndex = 8012
        Me.Label4.Text = ""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_대리점_상점검색
        '
        Me.txt_대리점_상점검색.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_상점검색.Location = New System.Drawing.Point(67, 8)
        Me.txt_대리점_상점검색.Name = "txt_대리점_상점검색"
        Me.txt_대리점_상점검색.Size = New System.Drawing.Size(254, 22)
        Me.txt_대리점_상점검색.TabIndex = 8014
        '
        'TXT_상점그룹
        '
        Me.TXT_상점그룹.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_상점그룹.FormattingEnabled = True
        Me.TXT_상점그룹.Location = New System.Drawing.Point(67, 32)
        Me.TXT_상점그룹.Name = "TXT_상점그룹"
        Me.TXT_상점그룹.Size = New System.Drawing.Size(254, 21)
        Me.TXT_상점그룹.TabIndex = 8017
        '
        'btn_상점검색_전체
        '
        Me.btn_상점검색_전체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_상점검색_전체.Location = New System.Drawing.Point(323, 8)
        Me.btn_상점검색_전체.Name = "btn_상점검색_전체"
        Me.btn_상점검색_전체.Size = New System.Drawing.Size(64, 25)
        Me.btn_상점검색_전체.TabIndex = 8016
        Me.btn_상점검색_전체.Text = "전체"
        Me.btn_상점검색_전체.UseVisualStyleBackColor = False
        '
        'btn_그룹검색_전체
        '
        Me.btn_그룹검색_전체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_그룹검색_전체.Location = New System.Drawing.Point(323, 31)
        Me.btn_그룹검색_전체.Name = "btn_그룹검색_전체"
        Me.btn_그룹검색_전체.Size = New System.Drawing.Size(64, 25)
        Me.btn_그룹검색_전체.TabIndex = 8015
        Me.btn_그룹검색_전체.Text = "전체"
        Me.btn_그룹검색_전체.UseVisualStyleBackColor = False
        '
        'DBG_대리점소속_상점_원본
        '
        Me.DBG_대리점소속_상점_원본.AllowUserToAddRows = False
        Me.DBG_대리점소속_상점_원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_대리점소속_상점_원본.Location = New System.Drawing.Point(29, 445)
        Me.DBG_대리점소속_상점_원본.Name = "DBG_대리점소속_상점_원본"
        Me.DBG_대리점소속_상점_원본.RowTemplate.Height = 23
        Me.DBG_대리점소속_상점_원본.Size = New System.Drawing.Size(176, 21)
        Me.DBG_대리점소속_상점_원본.TabIndex = 5
        Me.DBG_대리점소속_상점_원본.Visible = False
        '
        'frm_0_설정_E_상점_배너광고만들기_20240811
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(901, 701)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_대리점_상점검색)
        Me.Controls.Add(Me.TXT_상점그룹)
        Me.Controls.Add(Me.btn_상점검색_전체)
        Me.Controls.Add(Me.btn_그룹검색_전체)
        Me.Controls.Add(Me.CMB_상점소속대리점)
        Me.Controls.Add(Me.btn_과거내용보기)
        Me.Controls.Add(Me.Btn_대리점전체선택)
        Me.Controls.Add(Me.DBG_대리점소속_상점_원본)
        Me.Controls.Add(Me.dbg상점상태)
        Me.Controls.Add(Me.dbg_대리점선택)
        Me.Controls.Add(Me.Btn_전체사용종료)
        Me.Controls.Add(Me.BTN_현재사용중인것만보기)
        Me.Controls.Add(Me.pnl추가하기)
        Me.Controls.Add(Me.Btn_상점전체선택)
        Me.Controls.Add(Me.DBG_대리점소속_상점)
        Me.Controls.Add(Me.DBG_배너공지)
        Me.Controls.Add(Me.Lab_전송내용)
        Me.Controls.Add(Me.btn나가기)
        Me.Name = "frm_0_설정_E_상점_배너광고만들기_20240811"
        Me.Text = "frm_0_설정_E_상점_배너광고만들기_20240811"
        CType(Me.dbg상점상태, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_대리점소속_상점, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_배너공지, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_대리점선택, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl추가하기.ResumeLayout(False)
        Me.pnl추가하기.PerformLayout()
        CType(Me.DBG_대리점소속_상점_원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents dbg상점상태 As System.Windows.Forms.DataGridView
    Friend WithEvents CMB_상점소속대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_전송내용 As System.Windows.Forms.Label
    Friend WithEvents DBG_대리점소속_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_대리점전체선택 As System.Windows.Forms.Button
    Friend WithEvents Btn_상점전체선택 As System.Windows.Forms.Button
    Friend WithEvents DBG_배너공지 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_대리점선택 As System.Windows.Forms.DataGridView
    Friend WithEvents pnl추가하기 As System.Windows.Forms.Panel
    Friend WithEvents RTxt_공지내용 As System.Windows.Forms.RichTextBox
    Friend WithEvents LAB목적지명 As System.Windows.Forms.Label
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 표시기간 As System.Windows.Forms.Label
    Friend WithEvents Btn_저장하기 As System.Windows.Forms.Button
    Friend WithEvents Btn_새로작성 As System.Windows.Forms.Button
    Friend WithEvents CHK_사용종료하기 As System.Windows.Forms.CheckBox
    Friend WithEvents BTN_현재사용중인것만보기 As System.Windows.Forms.Button
    Friend WithEvents Btn_전체사용종료 As System.Windows.Forms.Button
    Friend WithEvents btn_과거내용보기 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_대리점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_상점그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_상점검색_전체 As System.Windows.Forms.Button
    Friend WithEvents btn_그룹검색_전체 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점소속_상점_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents S_선택 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents S_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents s_상점그룹 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lab_선택상점 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
