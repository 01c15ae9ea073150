Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_05_통계_원천고용산재내역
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
        Me.msk시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.btn종료 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn엑셀 = New System.Windows.Forms.Button()
        Me.Btn_통계확인 = New System.Windows.Forms.Button()
        Me.dbg_원천고용산재리스트 = New System.Windows.Forms.DataGridView()
        Me.txt_기사검색하기 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn_합계리스트 = New System.Windows.Forms.Button()
        Me.p_대기메세지 = New System.Windows.Forms.Panel()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.dbg_원천고용산재합산 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CMB정산내역년월 = New System.Windows.Forms.ComboBox()
        Me.DBG_월별내역조회 = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.P_지사관리자_대리점선택 = New System.Windows.Forms.Panel()
        Me.btn_상점_상점소속지사명 = New System.Windows.Forms.Button()
        Me.cmb_상점_기본대리점명 = New System.Windows.Forms.ComboBox()
        CType(Me.dbg_원천고용산재리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.p_대기메세지.SuspendLayout()
        CType(Me.dbg_원천고용산재합산, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DBG_월별내역조회, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_지사관리자_대리점선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'msk시작일자
        '
        Me.msk시작일자.Location = New System.Drawing.Point(6, 6)
        Me.msk시작일자.Mask = "0000-00-00"
        Me.msk시작일자.Name = "msk시작일자"
        Me.msk시작일자.Size = New System.Drawing.Size(70, 21)
        Me.msk시작일자.TabIndex = 77
        '
        'msk종료일자
        '
        Me.msk종료일자.Location = New System.Drawing.Point(106, 6)
        Me.msk종료일자.Mask = "0000-00-00"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(73, 21)
        Me.msk종료일자.TabIndex = 76
        '
        'btn종료
        '
        Me.btn종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn종료.Location = New System.Drawing.Point(1370, 3)
        Me.btn종료.Name = "btn종료"
        Me.btn종료.Size = New System.Drawing.Size(60, 24)
        Me.btn종료.TabIndex = 79
        Me.btn종료.Text = "종료"
        Me.btn종료.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(76, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "조회"
        '
        'btn엑셀
        '
        Me.btn엑셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn엑셀.Location = New System.Drawing.Point(1254, 1)
        Me.btn엑셀.Name = "btn엑셀"
        Me.btn엑셀.Size = New System.Drawing.Size(110, 28)
        Me.btn엑셀.TabIndex = 79
        Me.btn엑셀.Text = StringTable.StringTable.GetResourceString(220144)
        Me.btn엑셀.UseVisualStyleBackColor = False
        '
        'Btn_통계확인
        '
        Me.Btn_통계확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_통계확인.Location = New System.Drawing.Point(430, 1)
        Me.Btn_통계확인.Name = "Btn_통계확인"
        Me.Btn_통계확인.Size = New System.Drawing.Size(104, 29)
        Me.Btn_통계확인.TabIndex = 89
        Me.Btn_통계확인.Text = StringTable.StringTable.GetResourceString(220178)
        Me.Btn_통계확인.UseVisualStyleBackColor = False
        '
        'dbg_원천고용산재리스트
        '
        Me.dbg_원천고용산재리스트.AllowUserToAddRows = False
        Me.dbg_원천고용산재리스트.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_원천고용산재리스트.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_원천고용산재리스트.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_원천고용산재리스트.ColumnHeadersHeight = 28
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_원천고용산재리스트.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_원천고용산재리스트.Location = New System.Drawing.Point(1030, 33)
        Me.dbg_원천고용산재리스트.Name = "dbg_원천고용산재리스트"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_원천고용산재리스트.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_원천고용산재리스트.RowHeadersVisible = False
        Me.dbg_원천고용산재리스트.RowTemplate.Height = 23
        Me.dbg_원천고용산재리스트.Size = New System.Drawing.Size(427, 795)
        Me.dbg_원천고용산재리스트.TabIndex = 132
        '
        'txt_기사검색하기
        '
        Me.txt_기사검색하기.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_기사검색하기.Location = New System.Drawing.Point(297, 5)
        Me.txt_기사검색하기.Name = "txt_기사검색하기"
        Me.txt_기사검색하기.Size = New System.Drawing.Size(127, 22)
        Me.txt_기사검색하기.TabIndex = 177
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(204, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 23)
        Me.Label12.TabIndex = 176
        Me.Label12.Text = StringTable.StringTable.GetResourceString(220290)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(2, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1471, 880)
        Me.TabControl1.TabIndex = 178
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn_합계리스트)
        Me.TabPage1.Controls.Add(Me.p_대기메세지)
        Me.TabPage1.Controls.Add(Me.msk시작일자)
        Me.TabPage1.Controls.Add(Me.txt_기사검색하기)
        Me.TabPage1.Controls.Add(Me.dbg_원천고용산재합산)
        Me.TabPage1.Controls.Add(Me.dbg_원천고용산재리스트)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Btn_통계확인)
        Me.TabPage1.Controls.Add(Me.btn종료)
        Me.TabPage1.Controls.Add(Me.btn엑셀)
        Me.TabPage1.Controls.Add(Me.msk종료일자)
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1463, 837)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = StringTable.StringTable.GetResourceString(220348)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btn_합계리스트
        '
        Me.btn_합계리스트.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_합계리스트.Location = New System.Drawing.Point(1138, 2)
        Me.btn_합계리스트.Name = "btn_합계리스트"
        Me.btn_합계리스트.Size = New System.Drawing.Size(110, 28)
        Me.btn_합계리스트.TabIndex = 310
        Me.btn_합계리스트.Text = StringTable.StringTable.GetResourceString(220400)
        Me.btn_합계리스트.UseVisualStyleBackColor = False
        '
        'p_대기메세지
        '
        Me.p_대기메세지.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.p_대기메세지.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_대기메세지.Controls.Add(Me.Label127)
        Me.p_대기메세지.Location = New System.Drawing.Point(238, 289)
        Me.p_대기메세지.Name = "p_대기메세지"
        Me.p_대기메세지.Size = New System.Drawing.Size(212, 107)
        Me.p_대기메세지.TabIndex = 309
        Me.p_대기메세지.Visible = False
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(220432), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label127.Location = New System.Drawing.Point(32, 28)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(148, 49)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = StringTable.StringTable.GetResourceString(220466)
        '
        'dbg_원천고용산재합산
        '
        Me.dbg_원천고용산재합산.AllowUserToAddRows = False
        Me.dbg_원천고용산재합산.AllowUserToResizeRows = False
        Me.dbg_원천고용산재합산.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_원천고용산재합산.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_원천고용산재합산.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg_원천고용산재합산.ColumnHeadersHeight = 28
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_원천고용산재합산.DefaultCellStyle = DataGridViewCellStyle5
        Me.dbg_원천고용산재합산.Location = New System.Drawing.Point(6, 33)
        Me.dbg_원천고용산재합산.MultiSelect = False
        Me.dbg_원천고용산재합산.Name = "dbg_원천고용산재합산"
        Me.dbg_원천고용산재합산.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_원천고용산재합산.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dbg_원천고용산재합산.RowHeadersVisible = False
        Me.dbg_원천고용산재합산.RowTemplate.Height = 23
        Me.dbg_원천고용산재합산.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_원천고용산재합산.Size = New System.Drawing.Size(1018, 795)
        Me.dbg_원천고용산재합산.TabIndex = 132
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CMB정산내역년월)
        Me.TabPage2.Controls.Add(Me.DBG_월별내역조회)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 39)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1437, 837)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = StringTable.StringTable.GetResourceString(220578)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CMB정산내역년월
        '
        Me.CMB정산내역년월.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB정산내역년월.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMB정산내역년월.FormattingEnabled = True
        Me.CMB정산내역년월.Location = New System.Drawing.Point(6, 7)
        Me.CMB정산내역년월.Name = "CMB정산내역년월"
        Me.CMB정산내역년월.Size = New System.Drawing.Size(108, 21)
        Me.CMB정산내역년월.TabIndex = 185
        '
        'DBG_월별내역조회
        '
        Me.DBG_월별내역조회.AllowUserToAddRows = False
        Me.DBG_월별내역조회.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_월별내역조회.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_월별내역조회.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DBG_월별내역조회.ColumnHeadersHeight = 28
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_월별내역조회.DefaultCellStyle = DataGridViewCellStyle8
        Me.DBG_월별내역조회.Location = New System.Drawing.Point(6, 36)
        Me.DBG_월별내역조회.Name = "DBG_월별내역조회"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_월별내역조회.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DBG_월별내역조회.RowHeadersVisible = False
        Me.DBG_월별내역조회.RowTemplate.Height = 23
        Me.DBG_월별내역조회.Size = New System.Drawing.Size(1425, 798)
        Me.DBG_월별내역조회.TabIndex = 184
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(297, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(127, 22)
        Me.TextBox1.TabIndex = 183
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(204, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 23)
        Me.Label2.TabIndex = 182
        Me.Label2.Text = StringTable.StringTable.GetResourceString(220740)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(430, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 29)
        Me.Button1.TabIndex = 181
        Me.Button1.Text = StringTable.StringTable.GetResourceString(220770)
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'P_지사관리자_대리점선택
        '
        Me.P_지사관리자_대리점선택.Controls.Add(Me.btn_상점_상점소속지사명)
        Me.P_지사관리자_대리점선택.Controls.Add(Me.cmb_상점_기본대리점명)
        Me.P_지사관리자_대리점선택.Location = New System.Drawing.Point(588, 3)
        Me.P_지사관리자_대리점선택.Name = "P_지사관리자_대리점선택"
        Me.P_지사관리자_대리점선택.Size = New System.Drawing.Size(338, 34)
        Me.P_지사관리자_대리점선택.TabIndex = 825
        Me.P_지사관리자_대리점선택.Visible = False
        '
        'btn_상점_상점소속지사명
        '
        Me.btn_상점_상점소속지사명.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_상점_상점소속지사명.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_상점_상점소속지사명.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_상점_상점소속지사명.Location = New System.Drawing.Point(3, 4)
        Me.btn_상점_상점소속지사명.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_상점_상점소속지사명.Name = "btn_상점_상점소속지사명"
        Me.btn_상점_상점소속지사명.Size = New System.Drawing.Size(97, 25)
        Me.btn_상점_상점소속지사명.TabIndex = 384
        Me.btn_상점_상점소속지사명.Text = "상점 선택"
        Me.btn_상점_상점소속지사명.UseVisualStyleBackColor = False
        '
        'cmb_상점_기본대리점명
        '
        Me.cmb_상점_기본대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_상점_기본대리점명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_상점_기본대리점명.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb_상점_기본대리점명.FormattingEnabled = True
        Me.cmb_상점_기본대리점명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.cmb_상점_기본대리점명.Location = New System.Drawing.Point(101, 6)
        Me.cmb_상점_기본대리점명.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmb_상점_기본대리점명.Name = "cmb_상점_기본대리점명"
        Me.cmb_상점_기본대리점명.Size = New System.Drawing.Size(225, 21)
        Me.cmb_상점_기본대리점명.TabIndex = 377
        '
        'Frm_05_통계_원천고용산재내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1476, 888)
        Me.Controls.Add(Me.P_지사관리자_대리점선택)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Frm_05_통계_원천고용산재내역"
        Me.Text = StringTable.StringTable.GetResourceString(220940)
        CType(Me.dbg_원천고용산재리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.p_대기메세지.ResumeLayout(False)
        CType(Me.dbg_원천고용산재합산, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DBG_월별내역조회, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_지사관리자_대리점선택.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn종료 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn엑셀 As System.Windows.Forms.Button
    Friend WithEvents Btn_통계확인 As System.Windows.Forms.Button
    Friend WithEvents dbg_원천고용산재리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents txt_기사검색하기 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DBG_월별내역조회 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CMB정산내역년월 As System.Windows.Forms.ComboBox
    Friend WithEvents dbg_원천고용산재합산 As System.Windows.Forms.DataGridView
    Friend WithEvents p_대기메세지 As System.Windows.Forms.Panel
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents btn_합계리스트 As System.Windows.Forms.Button
    Friend WithEvents P_지사관리자_대리점선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents cmb_상점_기본대리점명 As System.Windows.Forms.ComboBox
End Class
End Namespace
