Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_01_통계_대리점_입출상세내역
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.msk충전시작 = New System.Windows.Forms.MaskedTextBox()
        Me.msk충전종료 = New System.Windows.Forms.MaskedTextBox()
        Me.btn충전내역보기 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.P_대리점입출내역 = New System.Windows.Forms.Panel()
        Me.DBG_대리점카드충전_BK = New System.Windows.Forms.DataGridView()
        Me.dbg대리점충전내역_카드충전상세내역 = New System.Windows.Forms.DataGridView()
        Me.CA_일자 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CA_입출 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CA_금액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CA_대리점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CA_상점명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P_대리점_적요선택 = New System.Windows.Forms.Panel()
        Me.btn_대리점_적요선택_확인 = New System.Windows.Forms.Button()
        Me.DBG_대리점_적요선택 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_대리점_대리점검색 = New System.Windows.Forms.TextBox()
        Me.txt_대리점_상점검색 = New System.Windows.Forms.TextBox()
        Me.txt_대리점_기사검색 = New System.Windows.Forms.TextBox()
        Me.P_대리점검색_시간 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.DBG_대리점검색 = New System.Windows.Forms.DataGridView()
        Me.DBG_대리점_적요선택_원본 = New System.Windows.Forms.DataGridView()
        Me.Btn_대리점적요_선택 = New System.Windows.Forms.Button()
        Me.CHK_대리점_출금검색 = New System.Windows.Forms.CheckBox()
        Me.CHK_대리점_입금검색 = New System.Windows.Forms.CheckBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Btn_대리점검색_초기화 = New System.Windows.Forms.Button()
        Me.txt_대리점_적요검색 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.P_기타내역 = New System.Windows.Forms.Panel()
        Me.lab이전잔액금액 = New System.Windows.Forms.Label()
        Me.dbg충전상세내역 = New System.Windows.Forms.DataGridView()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lab이전일자 = New System.Windows.Forms.Label()
        Me.dbg대리점충전내역 = New System.Windows.Forms.DataGridView()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Back_GW_DB읽기_대리점 = New System.ComponentModel.BackgroundWorker()
        Me.tim_키입력1초 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_상세내역엑셀 = New System.Windows.Forms.Button()
        Me.btn_충전내역상세보기 = New System.Windows.Forms.Button()
        Me.Btn_종료 = New System.Windows.Forms.Button()
        Me.P_지사관리자_대리점선택 = New System.Windows.Forms.Panel()
        Me.btn_상점_상점소속지사명 = New System.Windows.Forms.Button()
        Me.cmb_상점_기본대리점명 = New System.Windows.Forms.ComboBox()
        Me.P_대리점입출내역.SuspendLayout()
        CType(Me.DBG_대리점카드충전_BK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg대리점충전내역_카드충전상세내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_대리점_적요선택.SuspendLayout()
        CType(Me.DBG_대리점_적요선택, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_대리점검색_시간.SuspendLayout()
        CType(Me.DBG_대리점검색, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_대리점_적요선택_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_기타내역.SuspendLayout()
        CType(Me.dbg충전상세내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg대리점충전내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_지사관리자_대리점선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(8, 5)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(71, 25)
        Me.Button17.TabIndex = 150
        Me.Button17.Text = "일자검색"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'msk충전시작
        '
        Me.msk충전시작.Location = New System.Drawing.Point(86, 7)
        Me.msk충전시작.Mask = "0000-00-00"
        Me.msk충전시작.Name = "msk충전시작"
        Me.msk충전시작.Size = New System.Drawing.Size(70, 21)
        Me.msk충전시작.TabIndex = 147
        '
        'msk충전종료
        '
        Me.msk충전종료.Location = New System.Drawing.Point(194, 7)
        Me.msk충전종료.Mask = "0000-00-00"
        Me.msk충전종료.Name = "msk충전종료"
        Me.msk충전종료.Size = New System.Drawing.Size(73, 21)
        Me.msk충전종료.TabIndex = 149
        '
        'btn충전내역보기
        '
        Me.btn충전내역보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn충전내역보기.Location = New System.Drawing.Point(302, 5)
        Me.btn충전내역보기.Name = "btn충전내역보기"
        Me.btn충전내역보기.Size = New System.Drawing.Size(105, 25)
        Me.btn충전내역보기.TabIndex = 148
        Me.btn충전내역보기.Text = "조회하기"
        Me.btn충전내역보기.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(161, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 151
        Me.Label5.Text = "~~~~"
        '
        'P_대리점입출내역
        '
        Me.P_대리점입출내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_대리점입출내역.Controls.Add(Me.DBG_대리점카드충전_BK)
        Me.P_대리점입출내역.Controls.Add(Me.dbg대리점충전내역_카드충전상세내역)
        Me.P_대리점입출내역.Controls.Add(Me.P_대리점_적요선택)
        Me.P_대리점입출내역.Controls.Add(Me.txt_대리점_대리점검색)
        Me.P_대리점입출내역.Controls.Add(Me.txt_대리점_상점검색)
        Me.P_대리점입출내역.Controls.Add(Me.txt_대리점_기사검색)
        Me.P_대리점입출내역.Controls.Add(Me.P_대리점검색_시간)
        Me.P_대리점입출내역.Controls.Add(Me.DBG_대리점검색)
        Me.P_대리점입출내역.Controls.Add(Me.DBG_대리점_적요선택_원본)
        Me.P_대리점입출내역.Controls.Add(Me.Btn_대리점적요_선택)
        Me.P_대리점입출내역.Controls.Add(Me.CHK_대리점_출금검색)
        Me.P_대리점입출내역.Controls.Add(Me.CHK_대리점_입금검색)
        Me.P_대리점입출내역.Controls.Add(Me.Label121)
        Me.P_대리점입출내역.Controls.Add(Me.Label120)
        Me.P_대리점입출내역.Controls.Add(Me.Btn_대리점검색_초기화)
        Me.P_대리점입출내역.Controls.Add(Me.txt_대리점_적요검색)
        Me.P_대리점입출내역.Controls.Add(Me.Label118)
        Me.P_대리점입출내역.Controls.Add(Me.Label119)
        Me.P_대리점입출내역.Controls.Add(Me.P_기타내역)
        Me.P_대리점입출내역.Controls.Add(Me.dbg대리점충전내역)
        Me.P_대리점입출내역.Controls.Add(Me.Label112)
        Me.P_대리점입출내역.Location = New System.Drawing.Point(8, 36)
        Me.P_대리점입출내역.Name = "P_대리점입출내역"
        Me.P_대리점입출내역.Size = New System.Drawing.Size(1514, 1094)
        Me.P_대리점입출내역.TabIndex = 300
        '
        'DBG_대리점카드충전_BK
        '
        Me.DBG_대리점카드충전_BK.AllowUserToAddRows = False
        Me.DBG_대리점카드충전_BK.AllowUserToResizeRows = False
        Me.DBG_대리점카드충전_BK.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점카드충전_BK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_대리점카드충전_BK.DefaultCellStyle = DataGridViewCellStyle13
        Me.DBG_대리점카드충전_BK.Location = New System.Drawing.Point(226, 638)
        Me.DBG_대리점카드충전_BK.Name = "DBG_대리점카드충전_BK"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점카드충전_BK.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DBG_대리점카드충전_BK.RowHeadersVisible = False
        Me.DBG_대리점카드충전_BK.RowTemplate.Height = 23
        Me.DBG_대리점카드충전_BK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_대리점카드충전_BK.Size = New System.Drawing.Size(135, 109)
        Me.DBG_대리점카드충전_BK.TabIndex = 325
        Me.DBG_대리점카드충전_BK.Visible = False
        '
        'dbg대리점충전내역_카드충전상세내역
        '
        Me.dbg대리점충전내역_카드충전상세내역.AllowUserToAddRows = False
        Me.dbg대리점충전내역_카드충전상세내역.AllowUserToResizeRows = False
        Me.dbg대리점충전내역_카드충전상세내역.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg대리점충전내역_카드충전상세내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg대리점충전내역_카드충전상세내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dbg대리점충전내역_카드충전상세내역.ColumnHeadersHeight = 28
        Me.dbg대리점충전내역_카드충전상세내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dbg대리점충전내역_카드충전상세내역.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CA_일자, Me.CA_입출, Me.CA_금액, Me.CA_대리점명, Me.CA_상점명})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg대리점충전내역_카드충전상세내역.DefaultCellStyle = DataGridViewCellStyle17
        Me.dbg대리점충전내역_카드충전상세내역.Location = New System.Drawing.Point(4, 813)
        Me.dbg대리점충전내역_카드충전상세내역.Name = "dbg대리점충전내역_카드충전상세내역"
        Me.dbg대리점충전내역_카드충전상세내역.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg대리점충전내역_카드충전상세내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dbg대리점충전내역_카드충전상세내역.RowHeadersVisible = False
        Me.dbg대리점충전내역_카드충전상세내역.RowTemplate.Height = 23
        Me.dbg대리점충전내역_카드충전상세내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg대리점충전내역_카드충전상세내역.Size = New System.Drawing.Size(1503, 276)
        Me.dbg대리점충전내역_카드충전상세내역.TabIndex = 324
        '
        'CA_일자
        '
        Me.CA_일자.HeaderText = "일자"
        Me.CA_일자.Name = "CA_일자"
        Me.CA_일자.ReadOnly = True
        '
        'CA_입출
        '
        Me.CA_입출.HeaderText = "적요"
        Me.CA_입출.Name = "CA_입출"
        Me.CA_입출.ReadOnly = True
        Me.CA_입출.Width = 70
        '
        'CA_금액
        '
        DataGridViewCellStyle20.Format = "N0"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.CA_금액.DefaultCellStyle = DataGridViewCellStyle20
        Me.CA_금액.HeaderText = "금액"
        Me.CA_금액.Name = "CA_금액"
        Me.CA_금액.ReadOnly = True
        Me.CA_금액.Width = 70
        '
        'CA_대리점명
        '
        Me.CA_대리점명.HeaderText = "대리점명"
        Me.CA_대리점명.Name = "CA_대리점명"
        Me.CA_대리점명.ReadOnly = True
        Me.CA_대리점명.Width = 200
        '
        'CA_상점명
        '
        Me.CA_상점명.HeaderText = "상점명"
        Me.CA_상점명.Name = "CA_상점명"
        Me.CA_상점명.ReadOnly = True
        Me.CA_상점명.Width = 200
        '
        'P_대리점_적요선택
        '
        Me.P_대리점_적요선택.BackColor = System.Drawing.Color.Gainsboro
        Me.P_대리점_적요선택.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_대리점_적요선택.Controls.Add(Me.btn_대리점_적요선택_확인)
        Me.P_대리점_적요선택.Controls.Add(Me.DBG_대리점_적요선택)
        Me.P_대리점_적요선택.Location = New System.Drawing.Point(261, 89)
        Me.P_대리점_적요선택.Name = "P_대리점_적요선택"
        Me.P_대리점_적요선택.Size = New System.Drawing.Size(245, 269)
        Me.P_대리점_적요선택.TabIndex = 312
        Me.P_대리점_적요선택.Visible = False
        '
        'btn_대리점_적요선택_확인
        '
        Me.btn_대리점_적요선택_확인.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_대리점_적요선택_확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_대리점_적요선택_확인.Location = New System.Drawing.Point(157, 241)
        Me.btn_대리점_적요선택_확인.Name = "btn_대리점_적요선택_확인"
        Me.btn_대리점_적요선택_확인.Size = New System.Drawing.Size(83, 26)
        Me.btn_대리점_적요선택_확인.TabIndex = 1
        Me.btn_대리점_적요선택_확인.Text = "선택완료"
        Me.btn_대리점_적요선택_확인.UseVisualStyleBackColor = False
        '
        'DBG_대리점_적요선택
        '
        Me.DBG_대리점_적요선택.AllowUserToAddRows = False
        Me.DBG_대리점_적요선택.AllowUserToDeleteRows = False
        Me.DBG_대리점_적요선택.AllowUserToResizeRows = False
        Me.DBG_대리점_적요선택.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_대리점_적요선택.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점_적요선택.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DBG_대리점_적요선택.ColumnHeadersHeight = 28
        Me.DBG_대리점_적요선택.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_대리점_적요선택.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn3, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_대리점_적요선택.DefaultCellStyle = DataGridViewCellStyle28
        Me.DBG_대리점_적요선택.Location = New System.Drawing.Point(3, 4)
        Me.DBG_대리점_적요선택.Name = "DBG_대리점_적요선택"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점_적요선택.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.DBG_대리점_적요선택.RowHeadersVisible = False
        Me.DBG_대리점_적요선택.RowTemplate.Height = 23
        Me.DBG_대리점_적요선택.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DBG_대리점_적요선택.Size = New System.Drawing.Size(237, 234)
        Me.DBG_대리점_적요선택.TabIndex = 0
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "선택"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "적요"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'txt_대리점_대리점검색
        '
        Me.txt_대리점_대리점검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_대리점검색.Location = New System.Drawing.Point(620, 37)
        Me.txt_대리점_대리점검색.Name = "txt_대리점_대리점검색"
        Me.txt_대리점_대리점검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_대리점_대리점검색.TabIndex = 321
        '
        'txt_대리점_상점검색
        '
        Me.txt_대리점_상점검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_상점검색.Location = New System.Drawing.Point(362, 38)
        Me.txt_대리점_상점검색.Name = "txt_대리점_상점검색"
        Me.txt_대리점_상점검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_대리점_상점검색.TabIndex = 320
        '
        'txt_대리점_기사검색
        '
        Me.txt_대리점_기사검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_기사검색.Location = New System.Drawing.Point(105, 36)
        Me.txt_대리점_기사검색.Name = "txt_대리점_기사검색"
        Me.txt_대리점_기사검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_대리점_기사검색.TabIndex = 319
        '
        'P_대리점검색_시간
        '
        Me.P_대리점검색_시간.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_대리점검색_시간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_대리점검색_시간.Controls.Add(Me.Label126)
        Me.P_대리점검색_시간.Location = New System.Drawing.Point(339, 364)
        Me.P_대리점검색_시간.Name = "P_대리점검색_시간"
        Me.P_대리점검색_시간.Size = New System.Drawing.Size(212, 107)
        Me.P_대리점검색_시간.TabIndex = 318
        Me.P_대리점검색_시간.Visible = False
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label126.Location = New System.Drawing.Point(32, 28)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(148, 49)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "자료를 모으는 중입니다."
        '
        'DBG_대리점검색
        '
        Me.DBG_대리점검색.AllowUserToAddRows = False
        Me.DBG_대리점검색.AllowUserToResizeRows = False
        Me.DBG_대리점검색.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점검색.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_대리점검색.DefaultCellStyle = DataGridViewCellStyle23
        Me.DBG_대리점검색.Location = New System.Drawing.Point(67, 221)
        Me.DBG_대리점검색.Name = "DBG_대리점검색"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점검색.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DBG_대리점검색.RowHeadersVisible = False
        Me.DBG_대리점검색.RowTemplate.Height = 23
        Me.DBG_대리점검색.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_대리점검색.Size = New System.Drawing.Size(135, 109)
        Me.DBG_대리점검색.TabIndex = 317
        Me.DBG_대리점검색.Visible = False
        '
        'DBG_대리점_적요선택_원본
        '
        Me.DBG_대리점_적요선택_원본.AllowUserToAddRows = False
        Me.DBG_대리점_적요선택_원본.AllowUserToResizeRows = False
        Me.DBG_대리점_적요선택_원본.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점_적요선택_원본.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_대리점_적요선택_원본.DefaultCellStyle = DataGridViewCellStyle26
        Me.DBG_대리점_적요선택_원본.Location = New System.Drawing.Point(67, 354)
        Me.DBG_대리점_적요선택_원본.Name = "DBG_대리점_적요선택_원본"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_대리점_적요선택_원본.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DBG_대리점_적요선택_원본.RowHeadersVisible = False
        Me.DBG_대리점_적요선택_원본.RowTemplate.Height = 23
        Me.DBG_대리점_적요선택_원본.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_대리점_적요선택_원본.Size = New System.Drawing.Size(135, 109)
        Me.DBG_대리점_적요선택_원본.TabIndex = 313
        Me.DBG_대리점_적요선택_원본.Visible = False
        '
        'Btn_대리점적요_선택
        '
        Me.Btn_대리점적요_선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_대리점적요_선택.Location = New System.Drawing.Point(261, 65)
        Me.Btn_대리점적요_선택.Name = "Btn_대리점적요_선택"
        Me.Btn_대리점적요_선택.Size = New System.Drawing.Size(101, 26)
        Me.Btn_대리점적요_선택.TabIndex = 311
        Me.Btn_대리점적요_선택.Text = "기타사용"
        Me.Btn_대리점적요_선택.UseVisualStyleBackColor = False
        '
        'CHK_대리점_출금검색
        '
        Me.CHK_대리점_출금검색.AutoSize = True
        Me.CHK_대리점_출금검색.Location = New System.Drawing.Point(634, 72)
        Me.CHK_대리점_출금검색.Name = "CHK_대리점_출금검색"
        Me.CHK_대리점_출금검색.Size = New System.Drawing.Size(48, 16)
        Me.CHK_대리점_출금검색.TabIndex = 310
        Me.CHK_대리점_출금검색.Text = "입금"
        Me.CHK_대리점_출금검색.UseVisualStyleBackColor = True
        '
        'CHK_대리점_입금검색
        '
        Me.CHK_대리점_입금검색.AutoSize = True
        Me.CHK_대리점_입금검색.Location = New System.Drawing.Point(713, 71)
        Me.CHK_대리점_입금검색.Name = "CHK_대리점_입금검색"
        Me.CHK_대리점_입금검색.Size = New System.Drawing.Size(48, 16)
        Me.CHK_대리점_입금검색.TabIndex = 310
        Me.CHK_대리점_입금검색.Text = "출금"
        Me.CHK_대리점_입금검색.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Location = New System.Drawing.Point(519, 37)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(100, 24)
        Me.Label121.TabIndex = 308
        Me.Label121.Text = "검색어"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(261, 37)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(100, 24)
        Me.Label120.TabIndex = 308
        Me.Label120.Text = "입출구분"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_대리점검색_초기화
        '
        Me.Btn_대리점검색_초기화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_대리점검색_초기화.Location = New System.Drawing.Point(519, 68)
        Me.Btn_대리점검색_초기화.Name = "Btn_대리점검색_초기화"
        Me.Btn_대리점검색_초기화.Size = New System.Drawing.Size(100, 23)
        Me.Btn_대리점검색_초기화.TabIndex = 307
        Me.Btn_대리점검색_초기화.Text = "조회하기"
        Me.Btn_대리점검색_초기화.UseVisualStyleBackColor = False
        '
        'txt_대리점_적요검색
        '
        Me.txt_대리점_적요검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_대리점_적요검색.Location = New System.Drawing.Point(105, 63)
        Me.txt_대리점_적요검색.Name = "txt_대리점_적요검색"
        Me.txt_대리점_적요검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_대리점_적요검색.TabIndex = 302
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label118.Location = New System.Drawing.Point(4, 62)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(100, 24)
        Me.Label118.TabIndex = 300
        Me.Label118.Text = "상점명"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(4, 36)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 24)
        Me.Label119.TabIndex = 301
        Me.Label119.Text = "대리점명"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P_기타내역
        '
        Me.P_기타내역.Controls.Add(Me.lab이전잔액금액)
        Me.P_기타내역.Controls.Add(Me.dbg충전상세내역)
        Me.P_기타내역.Controls.Add(Me.Label21)
        Me.P_기타내역.Controls.Add(Me.lab이전일자)
        Me.P_기타내역.Location = New System.Drawing.Point(537, 198)
        Me.P_기타내역.Name = "P_기타내역"
        Me.P_기타내역.Size = New System.Drawing.Size(507, 342)
        Me.P_기타내역.TabIndex = 296
        Me.P_기타내역.Visible = False
        '
        'lab이전잔액금액
        '
        Me.lab이전잔액금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab이전잔액금액.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab이전잔액금액.Location = New System.Drawing.Point(362, 54)
        Me.lab이전잔액금액.Name = "lab이전잔액금액"
        Me.lab이전잔액금액.Size = New System.Drawing.Size(175, 24)
        Me.lab이전잔액금액.TabIndex = 104
        Me.lab이전잔액금액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lab이전잔액금액.Visible = False
        '
        'dbg충전상세내역
        '
        Me.dbg충전상세내역.AllowUserToResizeRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg충전상세내역.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dbg충전상세내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg충전상세내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전상세내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg충전상세내역.DefaultCellStyle = DataGridViewCellStyle4
        Me.dbg충전상세내역.Location = New System.Drawing.Point(18, 3)
        Me.dbg충전상세내역.Name = "dbg충전상세내역"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전상세내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dbg충전상세내역.RowHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dbg충전상세내역.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dbg충전상세내역.RowTemplate.Height = 23
        Me.dbg충전상세내역.Size = New System.Drawing.Size(232, 35)
        Me.dbg충전상세내역.TabIndex = 94
        Me.dbg충전상세내역.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(21, 125)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(99, 24)
        Me.Label21.TabIndex = 98
        Me.Label21.Text = "대리점"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.Visible = False
        '
        'lab이전일자
        '
        Me.lab이전일자.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab이전일자.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab이전일자.Location = New System.Drawing.Point(330, 163)
        Me.lab이전일자.Name = "lab이전일자"
        Me.lab이전일자.Size = New System.Drawing.Size(191, 24)
        Me.lab이전일자.TabIndex = 105
        Me.lab이전일자.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lab이전일자.Visible = False
        '
        'dbg대리점충전내역
        '
        Me.dbg대리점충전내역.AllowUserToAddRows = False
        Me.dbg대리점충전내역.AllowUserToResizeRows = False
        Me.dbg대리점충전내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg대리점충전내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg대리점충전내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg대리점충전내역.ColumnHeadersHeight = 28
        Me.dbg대리점충전내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg대리점충전내역.DefaultCellStyle = DataGridViewCellStyle8
        Me.dbg대리점충전내역.Location = New System.Drawing.Point(4, 95)
        Me.dbg대리점충전내역.Name = "dbg대리점충전내역"
        Me.dbg대리점충전내역.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg대리점충전내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dbg대리점충전내역.RowHeadersVisible = False
        Me.dbg대리점충전내역.RowTemplate.Height = 23
        Me.dbg대리점충전내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg대리점충전내역.Size = New System.Drawing.Size(1503, 712)
        Me.dbg대리점충전내역.TabIndex = 149
        '
        'Label112
        '
        Me.Label112.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label112.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label112.Location = New System.Drawing.Point(4, 4)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(1507, 27)
        Me.Label112.TabIndex = 295
        Me.Label112.Text = "검색된 입출 내역입니다."
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Back_GW_DB읽기_대리점
        '
        Me.Back_GW_DB읽기_대리점.WorkerReportsProgress = True
        '
        'tim_키입력1초
        '
        Me.tim_키입력1초.Interval = 1000
        '
        'Btn_상세내역엑셀
        '
        Me.Btn_상세내역엑셀.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_상세내역엑셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_상세내역엑셀.Location = New System.Drawing.Point(1375, 7)
        Me.Btn_상세내역엑셀.Name = "Btn_상세내역엑셀"
        Me.Btn_상세내역엑셀.Size = New System.Drawing.Size(147, 25)
        Me.Btn_상세내역엑셀.TabIndex = 301
        Me.Btn_상세내역엑셀.Text = "CYLETIX 입출내역 Excel"
        Me.Btn_상세내역엑셀.UseVisualStyleBackColor = False
        '
        'btn_충전내역상세보기
        '
        Me.btn_충전내역상세보기.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_충전내역상세보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_충전내역상세보기.Location = New System.Drawing.Point(1178, 7)
        Me.btn_충전내역상세보기.Name = "btn_충전내역상세보기"
        Me.btn_충전내역상세보기.Size = New System.Drawing.Size(147, 25)
        Me.btn_충전내역상세보기.TabIndex = 302
        Me.btn_충전내역상세보기.Text = "기타사용처 Excel"
        Me.btn_충전내역상세보기.UseVisualStyleBackColor = False
        '
        'Btn_종료
        '
        Me.Btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_종료.Location = New System.Drawing.Point(1032, 7)
        Me.Btn_종료.Name = "Btn_종료"
        Me.Btn_종료.Size = New System.Drawing.Size(124, 25)
        Me.Btn_종료.TabIndex = 303
        Me.Btn_종료.Text = "닫기"
        Me.Btn_종료.UseVisualStyleBackColor = False
        '
        'P_지사관리자_대리점선택
        '
        Me.P_지사관리자_대리점선택.Controls.Add(Me.btn_상점_상점소속지사명)
        Me.P_지사관리자_대리점선택.Controls.Add(Me.cmb_상점_기본대리점명)
        Me.P_지사관리자_대리점선택.Location = New System.Drawing.Point(575, 2)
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
        Me.btn_상점_상점소속지사명.Text = "지사 선택"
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
        'Frm_01_통계_대리점_입출상세내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1529, 1133)
        Me.Controls.Add(Me.P_지사관리자_대리점선택)
        Me.Controls.Add(Me.Btn_종료)
        Me.Controls.Add(Me.btn_충전내역상세보기)
        Me.Controls.Add(Me.Btn_상세내역엑셀)
        Me.Controls.Add(Me.P_대리점입출내역)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.msk충전시작)
        Me.Controls.Add(Me.msk충전종료)
        Me.Controls.Add(Me.btn충전내역보기)
        Me.Controls.Add(Me.Label5)
        Me.Name = "Frm_01_통계_대리점_입출상세내역"
        Me.Text = "대리점 입출내역 상세보기"
        Me.P_대리점입출내역.ResumeLayout(False)
        Me.P_대리점입출내역.PerformLayout()
        CType(Me.DBG_대리점카드충전_BK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg대리점충전내역_카드충전상세내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_대리점_적요선택.ResumeLayout(False)
        CType(Me.DBG_대리점_적요선택, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_대리점검색_시간.ResumeLayout(False)
        CType(Me.DBG_대리점검색, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_대리점_적요선택_원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_기타내역.ResumeLayout(False)
        CType(Me.dbg충전상세내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg대리점충전내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_지사관리자_대리점선택.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents msk충전시작 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk충전종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn충전내역보기 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents P_대리점입출내역 As System.Windows.Forms.Panel
    Friend WithEvents DBG_대리점카드충전_BK As System.Windows.Forms.DataGridView
    Friend WithEvents dbg대리점충전내역_카드충전상세내역 As System.Windows.Forms.DataGridView
    Friend WithEvents CA_일자 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CA_입출 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CA_금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CA_대리점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CA_상점명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P_대리점_적요선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_대리점_적요선택_확인 As System.Windows.Forms.Button
    Friend WithEvents DBG_대리점_적요선택 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_대리점_대리점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt_대리점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents txt_대리점_기사검색 As System.Windows.Forms.TextBox
    Friend WithEvents P_대리점검색_시간 As System.Windows.Forms.Panel
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents DBG_대리점검색 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_대리점_적요선택_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_대리점적요_선택 As System.Windows.Forms.Button
    Friend WithEvents CHK_대리점_출금검색 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_대리점_입금검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Btn_대리점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents txt_대리점_적요검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents P_기타내역 As System.Windows.Forms.Panel
    Friend WithEvents lab이전잔액금액 As System.Windows.Forms.Label
    Friend WithEvents dbg충전상세내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lab이전일자 As System.Windows.Forms.Label
    Friend WithEvents dbg대리점충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Back_GW_DB읽기_대리점 As System.ComponentModel.BackgroundWorker
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents Btn_상세내역엑셀 As System.Windows.Forms.Button
    Friend WithEvents btn_충전내역상세보기 As System.Windows.Forms.Button
    Friend WithEvents Btn_종료 As System.Windows.Forms.Button
    Friend WithEvents P_지사관리자_대리점선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents cmb_상점_기본대리점명 As System.Windows.Forms.ComboBox
End Class
End Namespace
