Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_0_C_상점설정_동명_거리요금제_복사하기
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.msk검색시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.msk검색종료 = New System.Windows.Forms.MaskedTextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb서버선택 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dbg_상점명_선택 = New System.Windows.Forms.DataGridView()
        Me.상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMB_복사하기 = New System.Windows.Forms.Button()
        Me.dbg_상점명_타켓 = New System.Windows.Forms.DataGridView()
        Me.상점명TO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHK_거리요금설정 = New System.Windows.Forms.CheckBox()
        Me.CHK_거리요금제 = New System.Windows.Forms.CheckBox()
        Me.CHK_주소즐겨찾기 = New System.Windows.Forms.CheckBox()
        Me.Chk_배달가능동 = New System.Windows.Forms.CheckBox()
        Me.chk_지도영역요금제 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P_서버선택 = New System.Windows.Forms.Panel()
        Me.cmb_대리점명 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DBG_리스트_대리점 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_복사할_대리점명 = New System.Windows.Forms.ComboBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.p_검색대리점 = New System.Windows.Forms.Panel()
        Me.txt_검색_대리점 = New ZENNENO.TextBoxHint()
        Me.P_검색대리점TO = New System.Windows.Forms.Panel()
        Me.txt_검색_대리점TO = New ZENNENO.TextBoxHint()
        Me.txt_대리점_상점검색 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Btn_대리점검색_초기화 = New System.Windows.Forms.Button()
        Me.dbg_상점명_선택_원본 = New System.Windows.Forms.DataGridView()
        Me.dbg_상점명_타켓_원본 = New System.Windows.Forms.DataGridView()
        Me.tim_키입력1초 = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_대리점_상점검색TO = New System.Windows.Forms.TextBox()
        Me.상점검색2초기화 = New System.Windows.Forms.Button()
        CType(Me.dbg_상점명_선택, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_상점명_타켓, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_서버선택.SuspendLayout()
        CType(Me.DBG_리스트_대리점, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_검색대리점.SuspendLayout()
        Me.P_검색대리점TO.SuspendLayout()
        CType(Me.dbg_상점명_선택_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_상점명_타켓_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(893, 872)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 27)
        Me.Button3.TabIndex = 112
        Me.Button3.Text = "엑셀 다운로드"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(309, 873)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 27)
        Me.Button4.TabIndex = 110
        Me.Button4.Text = "조회"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'msk검색시작일자
        '
        Me.msk검색시작일자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk검색시작일자.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색시작일자.Location = New System.Drawing.Point(82, 874)
        Me.msk검색시작일자.Mask = "0000\00\00"
        Me.msk검색시작일자.Name = "msk검색시작일자"
        Me.msk검색시작일자.Size = New System.Drawing.Size(95, 25)
        Me.msk검색시작일자.TabIndex = 106
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(178, 882)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "~ "
        '
        'msk검색종료
        '
        Me.msk검색종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk검색종료.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색종료.Location = New System.Drawing.Point(210, 874)
        Me.msk검색종료.Mask = "0000\00\00"
        Me.msk검색종료.Name = "msk검색종료"
        Me.msk검색종료.Size = New System.Drawing.Size(91, 25)
        Me.msk검색종료.TabIndex = 108
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(4, 874)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(79, 25)
        Me.Button6.TabIndex = 107
        Me.Button6.Text = "날짜 선택"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(830, 35)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "거리요금제 복사"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb서버선택
        '
        Me.cmb서버선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cmb서버선택.FormattingEnabled = True
        Me.cmb서버선택.Items.AddRange(New Object() {"%1사무소"})
        Me.cmb서버선택.Location = New System.Drawing.Point(67, 2)
        Me.cmb서버선택.Name = "cmb서버선택"
        Me.cmb서버선택.Size = New System.Drawing.Size(195, 20)
        Me.cmb서버선택.TabIndex = 267
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 268
        Me.Label2.Text = "지사선택"
        '
        'dbg_상점명_선택
        '
        Me.dbg_상점명_선택.AllowUserToAddRows = False
        Me.dbg_상점명_선택.AllowUserToResizeRows = False
        Me.dbg_상점명_선택.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점명_선택.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_선택.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_상점명_선택.ColumnHeadersHeight = 28
        Me.dbg_상점명_선택.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.상점명, Me.REC})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점명_선택.DefaultCellStyle = DataGridViewCellStyle6
        Me.dbg_상점명_선택.Location = New System.Drawing.Point(9, 153)
        Me.dbg_상점명_선택.MultiSelect = False
        Me.dbg_상점명_선택.Name = "dbg_상점명_선택"
        Me.dbg_상점명_선택.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_선택.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg_상점명_선택.RowHeadersVisible = False
        Me.dbg_상점명_선택.RowTemplate.Height = 23
        Me.dbg_상점명_선택.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점명_선택.Size = New System.Drawing.Size(344, 612)
        Me.dbg_상점명_선택.TabIndex = 113
        '
        '상점명
        '
        Me.상점명.HeaderText = "상점명"
        Me.상점명.Name = "상점명"
        Me.상점명.ReadOnly = True
        Me.상점명.Width = 250
        '
        'REC
        '
        Me.REC.HeaderText = "REC"
        Me.REC.Name = "REC"
        Me.REC.ReadOnly = True
        Me.REC.Width = 70
        '
        'CMB_복사하기
        '
        Me.CMB_복사하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CMB_복사하기.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMB_복사하기.Location = New System.Drawing.Point(436, 768)
        Me.CMB_복사하기.Name = "CMB_복사하기"
        Me.CMB_복사하기.Size = New System.Drawing.Size(387, 32)
        Me.CMB_복사하기.TabIndex = 271
        Me.CMB_복사하기.Text = "상점복사하기"
        Me.CMB_복사하기.UseVisualStyleBackColor = False
        '
        'dbg_상점명_타켓
        '
        Me.dbg_상점명_타켓.AllowUserToAddRows = False
        Me.dbg_상점명_타켓.AllowUserToResizeRows = False
        Me.dbg_상점명_타켓.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점명_타켓.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_타켓.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_상점명_타켓.ColumnHeadersHeight = 28
        Me.dbg_상점명_타켓.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.상점명TO, Me.RECTO})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점명_타켓.DefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_상점명_타켓.Location = New System.Drawing.Point(436, 153)
        Me.dbg_상점명_타켓.Name = "dbg_상점명_타켓"
        Me.dbg_상점명_타켓.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_타켓.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_상점명_타켓.RowHeadersVisible = False
        Me.dbg_상점명_타켓.RowTemplate.Height = 23
        Me.dbg_상점명_타켓.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점명_타켓.Size = New System.Drawing.Size(387, 612)
        Me.dbg_상점명_타켓.TabIndex = 272
        '
        '상점명TO
        '
        Me.상점명TO.HeaderText = "상점명"
        Me.상점명TO.Name = "상점명TO"
        Me.상점명TO.ReadOnly = True
        Me.상점명TO.Width = 250
        '
        'RECTO
        '
        Me.RECTO.HeaderText = "REC"
        Me.RECTO.Name = "RECTO"
        Me.RECTO.ReadOnly = True
        Me.RECTO.Width = 70
        '
        'CHK_거리요금설정
        '
        Me.CHK_거리요금설정.AutoSize = True
        Me.CHK_거리요금설정.Checked = True
        Me.CHK_거리요금설정.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_거리요금설정.Location = New System.Drawing.Point(9, 53)
        Me.CHK_거리요금설정.Name = "CHK_거리요금설정"
        Me.CHK_거리요금설정.Size = New System.Drawing.Size(100, 16)
        Me.CHK_거리요금설정.TabIndex = 276
        Me.CHK_거리요금설정.Text = "야식요금설정"
        Me.CHK_거리요금설정.UseVisualStyleBackColor = True
        '
        'CHK_거리요금제
        '
        Me.CHK_거리요금제.AutoSize = True
        Me.CHK_거리요금제.Checked = True
        Me.CHK_거리요금제.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_거리요금제.Location = New System.Drawing.Point(117, 53)
        Me.CHK_거리요금제.Name = "CHK_거리요금제"
        Me.CHK_거리요금제.Size = New System.Drawing.Size(112, 16)
        Me.CHK_거리요금제.TabIndex = 276
        Me.CHK_거리요금제.Text = "거리별요금설정"
        Me.CHK_거리요금제.UseVisualStyleBackColor = True
        '
        'CHK_주소즐겨찾기
        '
        Me.CHK_주소즐겨찾기.AutoSize = True
        Me.CHK_주소즐겨찾기.Checked = True
        Me.CHK_주소즐겨찾기.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_주소즐겨찾기.Location = New System.Drawing.Point(242, 53)
        Me.CHK_주소즐겨찾기.Name = "CHK_주소즐겨찾기"
        Me.CHK_주소즐겨찾기.Size = New System.Drawing.Size(104, 16)
        Me.CHK_주소즐겨찾기.TabIndex = 276
        Me.CHK_주소즐겨찾기.Text = "주소즐겨찾기"
        Me.CHK_주소즐겨찾기.UseVisualStyleBackColor = True
        '
        'Chk_배달가능동
        '
        Me.Chk_배달가능동.AutoSize = True
        Me.Chk_배달가능동.Checked = True
        Me.Chk_배달가능동.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_배달가능동.Location = New System.Drawing.Point(367, 53)
        Me.Chk_배달가능동.Name = "Chk_배달가능동"
        Me.Chk_배달가능동.Size = New System.Drawing.Size(138, 16)
        Me.Chk_배달가능동.TabIndex = 276
        Me.Chk_배달가능동.Text = "배달 가능 동 지역"
        Me.Chk_배달가능동.UseVisualStyleBackColor = True
        '
        'chk_지도영역요금제
        '
        Me.chk_지도영역요금제.AutoSize = True
        Me.chk_지도영역요금제.Checked = True
        Me.chk_지도영역요금제.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_지도영역요금제.Location = New System.Drawing.Point(533, 53)
        Me.chk_지도영역요금제.Name = "chk_지도영역요금제"
        Me.chk_지도영역요금제.Size = New System.Drawing.Size(112, 16)
        Me.chk_지도영역요금제.TabIndex = 276
        Me.chk_지도영역요금제.Text = "지도영역요금제"
        Me.chk_지도영역요금제.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button2.Location = New System.Drawing.Point(359, 380)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 32)
        Me.Button2.TabIndex = 271
        Me.Button2.Text = ">>"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'P_서버선택
        '
        Me.P_서버선택.Controls.Add(Me.Label2)
        Me.P_서버선택.Controls.Add(Me.cmb서버선택)
        Me.P_서버선택.Location = New System.Drawing.Point(15, 8)
        Me.P_서버선택.Name = "P_서버선택"
        Me.P_서버선택.Size = New System.Drawing.Size(273, 29)
        Me.P_서버선택.TabIndex = 277
        Me.P_서버선택.Visible = False
        '
        'cmb_대리점명
        '
        Me.cmb_대리점명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_대리점명.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb_대리점명.FormattingEnabled = True
        Me.cmb_대리점명.Location = New System.Drawing.Point(84, 99)
        Me.cmb_대리점명.Name = "cmb_대리점명"
        Me.cmb_대리점명.Size = New System.Drawing.Size(269, 23)
        Me.cmb_대리점명.TabIndex = 534
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(12, 99)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 23)
        Me.Label41.TabIndex = 533
        Me.Label41.Text = "대리점검색"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DBG_리스트_대리점
        '
        Me.DBG_리스트_대리점.AllowUserToAddRows = False
        Me.DBG_리스트_대리점.AllowUserToResizeRows = False
        Me.DBG_리스트_대리점.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_리스트_대리점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DBG_리스트_대리점.ColumnHeadersHeight = 28
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_리스트_대리점.DefaultCellStyle = DataGridViewCellStyle10
        Me.DBG_리스트_대리점.Location = New System.Drawing.Point(49, 539)
        Me.DBG_리스트_대리점.Name = "DBG_리스트_대리점"
        Me.DBG_리스트_대리점.ReadOnly = True
        Me.DBG_리스트_대리점.RowHeadersVisible = False
        Me.DBG_리스트_대리점.RowTemplate.Height = 23
        Me.DBG_리스트_대리점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_리스트_대리점.Size = New System.Drawing.Size(136, 28)
        Me.DBG_리스트_대리점.TabIndex = 535
        Me.DBG_리스트_대리점.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(436, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 23)
        Me.Label3.TabIndex = 533
        Me.Label3.Text = "복사할 대리점명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_복사할_대리점명
        '
        Me.cmb_복사할_대리점명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_복사할_대리점명.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb_복사할_대리점명.FormattingEnabled = True
        Me.cmb_복사할_대리점명.Location = New System.Drawing.Point(552, 100)
        Me.cmb_복사할_대리점명.Name = "cmb_복사할_대리점명"
        Me.cmb_복사할_대리점명.Size = New System.Drawing.Size(271, 23)
        Me.cmb_복사할_대리점명.TabIndex = 534
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Location = New System.Drawing.Point(11, 72)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(71, 24)
        Me.Label121.TabIndex = 536
        Me.Label121.Text = "검색시 대리점"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(436, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 24)
        Me.Label4.TabIndex = 536
        Me.Label4.Text = "검색시 대리점"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_검색대리점
        '
        Me.p_검색대리점.BackColor = System.Drawing.Color.White
        Me.p_검색대리점.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_검색대리점.Controls.Add(Me.txt_검색_대리점)
        Me.p_검색대리점.Location = New System.Drawing.Point(84, 72)
        Me.p_검색대리점.Name = "p_검색대리점"
        Me.p_검색대리점.Size = New System.Drawing.Size(253, 26)
        Me.p_검색대리점.TabIndex = 538
        '
        'txt_검색_대리점
        '
        Me.txt_검색_대리점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_검색_대리점.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_검색_대리점.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt_검색_대리점.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_검색_대리점.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색_대리점.HintDetails.HintText = "매장검색.."
        Me.txt_검색_대리점.Location = New System.Drawing.Point(3, 4)
        Me.txt_검색_대리점.Name = "txt_검색_대리점"
        Me.txt_검색_대리점.Size = New System.Drawing.Size(245, 15)
        Me.txt_검색_대리점.TabIndex = 202
        '
        'P_검색대리점TO
        '
        Me.P_검색대리점TO.BackColor = System.Drawing.Color.White
        Me.P_검색대리점TO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_검색대리점TO.Controls.Add(Me.txt_검색_대리점TO)
        Me.P_검색대리점TO.Location = New System.Drawing.Point(551, 71)
        Me.P_검색대리점TO.Name = "P_검색대리점TO"
        Me.P_검색대리점TO.Size = New System.Drawing.Size(261, 26)
        Me.P_검색대리점TO.TabIndex = 539
        '
        'txt_검색_대리점TO
        '
        Me.txt_검색_대리점TO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_검색_대리점TO.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_검색_대리점TO.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt_검색_대리점TO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_검색_대리점TO.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_검색_대리점TO.HintDetails.HintText = "매장검색.."
        Me.txt_검색_대리점TO.Location = New System.Drawing.Point(3, 4)
        Me.txt_검색_대리점TO.Name = "txt_검색_대리점TO"
        Me.txt_검색_대리점TO.Size = New System.Drawing.Size(253, 15)
        Me.txt_검색_대리점TO.TabIndex = 202
        '
        'txt_대리점_상점검색
        '
        Me.txt_대리점_상점검색.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_상점검색.Location = New System.Drawing.Point(84, 127)
        Me.txt_대리점_상점검색.Name = "txt_대리점_상점검색"
        Me.txt_대리점_상점검색.Size = New System.Drawing.Size(193, 22)
        Me.txt_대리점_상점검색.TabIndex = 541
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(12, 125)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(70, 24)
        Me.Label120.TabIndex = 540
        Me.Label120.Text = "상점검색"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_대리점검색_초기화
        '
        Me.Btn_대리점검색_초기화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_대리점검색_초기화.Location = New System.Drawing.Point(283, 127)
        Me.Btn_대리점검색_초기화.Name = "Btn_대리점검색_초기화"
        Me.Btn_대리점검색_초기화.Size = New System.Drawing.Size(70, 23)
        Me.Btn_대리점검색_초기화.TabIndex = 542
        Me.Btn_대리점검색_초기화.Text = "초기화"
        Me.Btn_대리점검색_초기화.UseVisualStyleBackColor = False
        '
        'dbg_상점명_선택_원본
        '
        Me.dbg_상점명_선택_원본.AllowUserToAddRows = False
        Me.dbg_상점명_선택_원본.AllowUserToResizeRows = False
        Me.dbg_상점명_선택_원본.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점명_선택_원본.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_선택_원본.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dbg_상점명_선택_원본.ColumnHeadersHeight = 28
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점명_선택_원본.DefaultCellStyle = DataGridViewCellStyle5
        Me.dbg_상점명_선택_원본.Location = New System.Drawing.Point(25, 587)
        Me.dbg_상점명_선택_원본.MultiSelect = False
        Me.dbg_상점명_선택_원본.Name = "dbg_상점명_선택_원본"
        Me.dbg_상점명_선택_원본.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_선택_원본.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dbg_상점명_선택_원본.RowHeadersVisible = False
        Me.dbg_상점명_선택_원본.RowTemplate.Height = 23
        Me.dbg_상점명_선택_원본.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점명_선택_원본.Size = New System.Drawing.Size(252, 155)
        Me.dbg_상점명_선택_원본.TabIndex = 543
        Me.dbg_상점명_선택_원본.Visible = False
        '
        'dbg_상점명_타켓_원본
        '
        Me.dbg_상점명_타켓_원본.AllowUserToAddRows = False
        Me.dbg_상점명_타켓_원본.AllowUserToResizeRows = False
        Me.dbg_상점명_타켓_원본.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점명_타켓_원본.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_타켓_원본.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dbg_상점명_타켓_원본.ColumnHeadersHeight = 28
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점명_타켓_원본.DefaultCellStyle = DataGridViewCellStyle9
        Me.dbg_상점명_타켓_원본.Location = New System.Drawing.Point(533, 599)
        Me.dbg_상점명_타켓_원본.Name = "dbg_상점명_타켓_원본"
        Me.dbg_상점명_타켓_원본.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점명_타켓_원본.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dbg_상점명_타켓_원본.RowHeadersVisible = False
        Me.dbg_상점명_타켓_원본.RowTemplate.Height = 23
        Me.dbg_상점명_타켓_원본.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점명_타켓_원본.Size = New System.Drawing.Size(219, 143)
        Me.dbg_상점명_타켓_원본.TabIndex = 544
        Me.dbg_상점명_타켓_원본.Visible = False
        '
        'tim_키입력1초
        '
        Me.tim_키입력1초.Interval = 1000
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(436, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 24)
        Me.Label5.TabIndex = 540
        Me.Label5.Text = "상점검색"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_대리점_상점검색TO
        '
        Me.txt_대리점_상점검색TO.Font = New System.Drawing.Font("굴림체", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_상점검색TO.Location = New System.Drawing.Point(508, 129)
        Me.txt_대리점_상점검색TO.Name = "txt_대리점_상점검색TO"
        Me.txt_대리점_상점검색TO.Size = New System.Drawing.Size(193, 22)
        Me.txt_대리점_상점검색TO.TabIndex = 541
        '
        '상점검색2초기화
        '
        Me.상점검색2초기화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.상점검색2초기화.Location = New System.Drawing.Point(707, 129)
        Me.상점검색2초기화.Name = "상점검색2초기화"
        Me.상점검색2초기화.Size = New System.Drawing.Size(70, 23)
        Me.상점검색2초기화.TabIndex = 542
        Me.상점검색2초기화.Text = "초기화"
        Me.상점검색2초기화.UseVisualStyleBackColor = False
        '
        'frm_0_0_C_상점설정_동명_거리요금제_복사하기
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(848, 801)
        Me.Controls.Add(Me.dbg_상점명_타켓_원본)
        Me.Controls.Add(Me.dbg_상점명_선택_원본)
        Me.Controls.Add(Me.상점검색2초기화)
        Me.Controls.Add(Me.Btn_대리점검색_초기화)
        Me.Controls.Add(Me.txt_대리점_상점검색TO)
        Me.Controls.Add(Me.txt_대리점_상점검색)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label120)
        Me.Controls.Add(Me.P_검색대리점TO)
        Me.Controls.Add(Me.p_검색대리점)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.DBG_리스트_대리점)
        Me.Controls.Add(Me.cmb_복사할_대리점명)
        Me.Controls.Add(Me.cmb_대리점명)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.P_서버선택)
        Me.Controls.Add(Me.chk_지도영역요금제)
        Me.Controls.Add(Me.Chk_배달가능동)
        Me.Controls.Add(Me.CHK_주소즐겨찾기)
        Me.Controls.Add(Me.CHK_거리요금제)
        Me.Controls.Add(Me.CHK_거리요금설정)
        Me.Controls.Add(Me.dbg_상점명_타켓)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CMB_복사하기)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_상점명_선택)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.msk검색시작일자)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.msk검색종료)
        Me.Controls.Add(Me.Button6)
        Me.Name = "frm_0_0_C_상점설정_동명_거리요금제_복사하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "거리요금제 복사"
        CType(Me.dbg_상점명_선택, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_상점명_타켓, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_서버선택.ResumeLayout(False)
        Me.P_서버선택.PerformLayout()
        CType(Me.DBG_리스트_대리점, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_검색대리점.ResumeLayout(False)
        Me.p_검색대리점.PerformLayout()
        Me.P_검색대리점TO.ResumeLayout(False)
        Me.P_검색대리점TO.PerformLayout()
        CType(Me.dbg_상점명_선택_원본, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_상점명_타켓_원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb서버선택 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dbg_상점명_선택 As System.Windows.Forms.DataGridView
    Friend WithEvents CMB_복사하기 As System.Windows.Forms.Button
    Friend WithEvents dbg_상점명_타켓 As System.Windows.Forms.DataGridView
    Friend WithEvents CHK_거리요금설정 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_거리요금제 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_주소즐겨찾기 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_배달가능동 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_지도영역요금제 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents P_서버선택 As System.Windows.Forms.Panel
    Friend WithEvents cmb_대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents DBG_리스트_대리점 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_복사할_대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents p_검색대리점 As System.Windows.Forms.Panel
    Friend WithEvents txt_검색_대리점 As ZENNENO.TextBoxHint
    Friend WithEvents P_검색대리점TO As System.Windows.Forms.Panel
    Friend WithEvents txt_검색_대리점TO As ZENNENO.TextBoxHint
    Friend WithEvents txt_대리점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Btn_대리점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents dbg_상점명_선택_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_상점명_타켓_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents 상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상점명TO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_대리점_상점검색TO As System.Windows.Forms.TextBox
    Friend WithEvents 상점검색2초기화 As System.Windows.Forms.Button

End Class
End Namespace
