Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_그룹충전하기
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DBG_그룹명_원본 = New System.Windows.Forms.DataGridView()
        Me.Dbg_가불내역 = New System.Windows.Forms.DataGridView()
        Me.dbg_그룹_가불_최종잔액_원본_리스트 = New System.Windows.Forms.DataGridView()
        Me.dbg_그룹_최종잔액_원본_리스트 = New System.Windows.Forms.DataGridView()
        Me.lab그룹_가불_포인트잔액 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn_엑셀전송 = New System.Windows.Forms.Button()
        Me.충전_가불잔액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lab잔액합계 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CMb_충전종류 = New System.Windows.Forms.ComboBox()
        Me.txt입출메모 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt금액 = New NumberInputControl.NumberInput()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lab그룹명 = New System.Windows.Forms.Label()
        Me.충전_잔액 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbg명단 = New System.Windows.Forms.DataGridView()
        Me.충전_상호 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.dbg충전내역 = New System.Windows.Forms.DataGridView()
        Me.lab대리점명 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.msk검색시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk검색종료 = New System.Windows.Forms.MaskedTextBox()
        Me.cmb그룹명 = New System.Windows.Forms.ComboBox()
        Me.lab그룹잔액 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.DBG_그룹명_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dbg_가불내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_그룹_가불_최종잔액_원본_리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_그룹_최종잔액_원본_리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg명단, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg충전내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DBG_그룹명_원본
        '
        Me.DBG_그룹명_원본.AllowUserToAddRows = False
        Me.DBG_그룹명_원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_그룹명_원본.Location = New System.Drawing.Point(494, 396)
        Me.DBG_그룹명_원본.Name = "DBG_그룹명_원본"
        Me.DBG_그룹명_원본.RowHeadersVisible = False
        Me.DBG_그룹명_원본.RowTemplate.Height = 23
        Me.DBG_그룹명_원본.Size = New System.Drawing.Size(228, 211)
        Me.DBG_그룹명_원본.TabIndex = 159
        Me.DBG_그룹명_원본.Visible = False
        '
        'Dbg_가불내역
        '
        Me.Dbg_가불내역.AllowUserToAddRows = False
        Me.Dbg_가불내역.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dbg_가불내역.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Dbg_가불내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dbg_가불내역.Location = New System.Drawing.Point(313, 512)
        Me.Dbg_가불내역.Name = "Dbg_가불내역"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dbg_가불내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Dbg_가불내역.RowHeadersVisible = False
        Me.Dbg_가불내역.RowTemplate.Height = 23
        Me.Dbg_가불내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dbg_가불내역.Size = New System.Drawing.Size(690, 109)
        Me.Dbg_가불내역.TabIndex = 158
        '
        'dbg_그룹_가불_최종잔액_원본_리스트
        '
        Me.dbg_그룹_가불_최종잔액_원본_리스트.AllowUserToAddRows = False
        Me.dbg_그룹_가불_최종잔액_원본_리스트.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_그룹_가불_최종잔액_원본_리스트.Location = New System.Drawing.Point(675, 89)
        Me.dbg_그룹_가불_최종잔액_원본_리스트.Name = "dbg_그룹_가불_최종잔액_원본_리스트"
        Me.dbg_그룹_가불_최종잔액_원본_리스트.RowHeadersVisible = False
        Me.dbg_그룹_가불_최종잔액_원본_리스트.RowTemplate.Height = 23
        Me.dbg_그룹_가불_최종잔액_원본_리스트.Size = New System.Drawing.Size(264, 290)
        Me.dbg_그룹_가불_최종잔액_원본_리스트.TabIndex = 157
        Me.dbg_그룹_가불_최종잔액_원본_리스트.Visible = False
        '
        'dbg_그룹_최종잔액_원본_리스트
        '
        Me.dbg_그룹_최종잔액_원본_리스트.AllowUserToAddRows = False
        Me.dbg_그룹_최종잔액_원본_리스트.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_그룹_최종잔액_원본_리스트.Location = New System.Drawing.Point(351, 89)
        Me.dbg_그룹_최종잔액_원본_리스트.Name = "dbg_그룹_최종잔액_원본_리스트"
        Me.dbg_그룹_최종잔액_원본_리스트.RowHeadersVisible = False
        Me.dbg_그룹_최종잔액_원본_리스트.RowTemplate.Height = 23
        Me.dbg_그룹_최종잔액_원본_리스트.Size = New System.Drawing.Size(264, 290)
        Me.dbg_그룹_최종잔액_원본_리스트.TabIndex = 156
        Me.dbg_그룹_최종잔액_원본_리스트.Visible = False
        '
        'lab그룹_가불_포인트잔액
        '
        Me.lab그룹_가불_포인트잔액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lab그룹_가불_포인트잔액.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab그룹_가불_포인트잔액.Location = New System.Drawing.Point(420, 40)
        Me.lab그룹_가불_포인트잔액.Name = "lab그룹_가불_포인트잔액"
        Me.lab그룹_가불_포인트잔액.Size = New System.Drawing.Size(101, 21)
        Me.lab그룹_가불_포인트잔액.TabIndex = 154
        Me.lab그룹_가불_포인트잔액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(313, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 21)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "가불포인트"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_엑셀전송
        '
        Me.btn_엑셀전송.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_엑셀전송.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_엑셀전송.Location = New System.Drawing.Point(896, 627)
        Me.btn_엑셀전송.Name = "btn_엑셀전송"
        Me.btn_엑셀전송.Size = New System.Drawing.Size(104, 27)
        Me.btn_엑셀전송.TabIndex = 153
        Me.btn_엑셀전송.Text = "가불내역 엑셀전송"
        Me.btn_엑셀전송.UseVisualStyleBackColor = False
        '
        '충전_가불잔액
        '
        Me.충전_가불잔액.HeaderText = "가불잔액"
        Me.충전_가불잔액.Name = "충전_가불잔액"
        Me.충전_가불잔액.ReadOnly = True
        Me.충전_가불잔액.Width = 70
        '
        'lab잔액합계
        '
        Me.lab잔액합계.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab잔액합계.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab잔액합계.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab잔액합계.ForeColor = System.Drawing.Color.Red
        Me.lab잔액합계.Location = New System.Drawing.Point(12, 627)
        Me.lab잔액합계.Name = "lab잔액합계"
        Me.lab잔액합계.Size = New System.Drawing.Size(296, 23)
        Me.lab잔액합계.TabIndex = 152
        Me.lab잔액합계.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel1.Controls.Add(Me.CMb_충전종류)
        Me.Panel1.Controls.Add(Me.txt입출메모)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txt금액)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lab그룹명)
        Me.Panel1.Location = New System.Drawing.Point(529, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(474, 63)
        Me.Panel1.TabIndex = 151
        '
        'CMb_충전종류
        '
        Me.CMb_충전종류.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMb_충전종류.FormattingEnabled = True
        Me.CMb_충전종류.Items.AddRange(New Object() {"계정잔액", "그룹잔액", "가불잔액충전"})
        Me.CMb_충전종류.Location = New System.Drawing.Point(198, 8)
        Me.CMb_충전종류.Name = "CMb_충전종류"
        Me.CMb_충전종류.Size = New System.Drawing.Size(75, 20)
        Me.CMb_충전종류.TabIndex = 134
        '
        'txt입출메모
        '
        Me.txt입출메모.Location = New System.Drawing.Point(87, 35)
        Me.txt입출메모.Name = "txt입출메모"
        Me.txt입출메모.Size = New System.Drawing.Size(268, 21)
        Me.txt입출메모.TabIndex = 55
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(13, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 21)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "금액"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(13, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "입출메모"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt금액
        '
        Me.txt금액.AcceptsReturn = True
        Me.txt금액.AcceptsTab = True
        Me.txt금액.Location = New System.Drawing.Point(277, 8)
        Me.txt금액.MaxLength = 12
        Me.txt금액.Name = "txt금액"
        Me.txt금액.Size = New System.Drawing.Size(77, 21)
        Me.txt금액.TabIndex = 53
        Me.txt금액.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt금액.TextNoComma = ""
        Me.txt금액.Use1000Comma = True
        Me.txt금액.UseEnterKey = False
        Me.txt금액.UseFloatBelowZeroSize = 2
        Me.txt금액.UseFloatInput = False
        Me.txt금액.UseMinusInput = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(372, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 49)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "충전"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lab그룹명
        '
        Me.lab그룹명.BackColor = System.Drawing.Color.White
        Me.lab그룹명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab그룹명.Location = New System.Drawing.Point(87, 7)
        Me.lab그룹명.Name = "lab그룹명"
        Me.lab그룹명.Size = New System.Drawing.Size(106, 21)
        Me.lab그룹명.TabIndex = 88
        Me.lab그룹명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '충전_잔액
        '
        Me.충전_잔액.HeaderText = "잔액"
        Me.충전_잔액.Name = "충전_잔액"
        Me.충전_잔액.ReadOnly = True
        Me.충전_잔액.Width = 70
        '
        'dbg명단
        '
        Me.dbg명단.AllowUserToAddRows = False
        Me.dbg명단.AllowUserToResizeRows = False
        Me.dbg명단.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg명단.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg명단.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg명단.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dbg명단.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.충전_상호, Me.충전_잔액, Me.충전_가불잔액})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg명단.DefaultCellStyle = DataGridViewCellStyle5
        Me.dbg명단.Location = New System.Drawing.Point(8, 74)
        Me.dbg명단.Name = "dbg명단"
        Me.dbg명단.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg명단.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dbg명단.RowHeadersVisible = False
        Me.dbg명단.RowTemplate.Height = 23
        Me.dbg명단.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg명단.Size = New System.Drawing.Size(302, 546)
        Me.dbg명단.TabIndex = 150
        '
        '충전_상호
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.충전_상호.DefaultCellStyle = DataGridViewCellStyle4
        Me.충전_상호.HeaderText = "상호"
        Me.충전_상호.Name = "충전_상호"
        Me.충전_상호.ReadOnly = True
        Me.충전_상호.Width = 140
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(335, 407)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 27)
        Me.Button3.TabIndex = 149
        Me.Button3.Text = "엑셀 전송"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'dbg충전내역
        '
        Me.dbg충전내역.AllowUserToAddRows = False
        Me.dbg충전내역.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg충전내역.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg충전내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg충전내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dbg충전내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg충전내역.DefaultCellStyle = DataGridViewCellStyle9
        Me.dbg충전내역.Location = New System.Drawing.Point(313, 74)
        Me.dbg충전내역.Name = "dbg충전내역"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dbg충전내역.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dbg충전내역.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg충전내역.RowTemplate.Height = 23
        Me.dbg충전내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg충전내역.Size = New System.Drawing.Size(690, 432)
        Me.dbg충전내역.TabIndex = 148
        '
        'lab대리점명
        '
        Me.lab대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lab대리점명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab대리점명.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab대리점명.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab대리점명.Location = New System.Drawing.Point(104, 11)
        Me.lab대리점명.Name = "lab대리점명"
        Me.lab대리점명.Size = New System.Drawing.Size(204, 21)
        Me.lab대리점명.TabIndex = 138
        Me.lab대리점명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(539, 627)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 27)
        Me.Button4.TabIndex = 147
        Me.Button4.Text = "조회하기"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(410, 635)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "~~"
        '
        'msk검색시작일자
        '
        Me.msk검색시작일자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk검색시작일자.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색시작일자.Location = New System.Drawing.Point(314, 627)
        Me.msk검색시작일자.Mask = "0000-00-00"
        Me.msk검색시작일자.Name = "msk검색시작일자"
        Me.msk검색시작일자.Size = New System.Drawing.Size(95, 25)
        Me.msk검색시작일자.TabIndex = 144
        '
        'msk검색종료
        '
        Me.msk검색종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk검색종료.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색종료.Location = New System.Drawing.Point(442, 627)
        Me.msk검색종료.Mask = "0000-00-00"
        Me.msk검색종료.Name = "msk검색종료"
        Me.msk검색종료.Size = New System.Drawing.Size(91, 25)
        Me.msk검색종료.TabIndex = 145
        '
        'cmb그룹명
        '
        Me.cmb그룹명.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb그룹명.FormattingEnabled = True
        Me.cmb그룹명.Location = New System.Drawing.Point(104, 40)
        Me.cmb그룹명.Name = "cmb그룹명"
        Me.cmb그룹명.Size = New System.Drawing.Size(204, 21)
        Me.cmb그룹명.TabIndex = 143
        '
        'lab그룹잔액
        '
        Me.lab그룹잔액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab그룹잔액.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab그룹잔액.Location = New System.Drawing.Point(420, 13)
        Me.lab그룹잔액.Name = "lab그룹잔액"
        Me.lab그룹잔액.Size = New System.Drawing.Size(101, 21)
        Me.lab그룹잔액.TabIndex = 141
        Me.lab그룹잔액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(10, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 21)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "대리점"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(9, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 21)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "그룹명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(313, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 21)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "그룹잔액"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_그룹충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 664)
        Me.Controls.Add(Me.DBG_그룹명_원본)
        Me.Controls.Add(Me.Dbg_가불내역)
        Me.Controls.Add(Me.dbg_그룹_가불_최종잔액_원본_리스트)
        Me.Controls.Add(Me.dbg_그룹_최종잔액_원본_리스트)
        Me.Controls.Add(Me.lab그룹_가불_포인트잔액)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btn_엑셀전송)
        Me.Controls.Add(Me.lab잔액합계)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg명단)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.dbg충전내역)
        Me.Controls.Add(Me.lab대리점명)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.msk검색시작일자)
        Me.Controls.Add(Me.msk검색종료)
        Me.Controls.Add(Me.cmb그룹명)
        Me.Controls.Add(Me.lab그룹잔액)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frm_그룹충전하기"
        Me.Text = "그룹충전하기"
        CType(Me.DBG_그룹명_원본, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dbg_가불내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_그룹_가불_최종잔액_원본_리스트, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_그룹_최종잔액_원본_리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg명단, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg충전내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DBG_그룹명_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents Dbg_가불내역 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_그룹_가불_최종잔액_원본_리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg_그룹_최종잔액_원본_리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents lab그룹_가불_포인트잔액 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents 충전_가불잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lab잔액합계 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CMb_충전종류 As System.Windows.Forms.ComboBox
    Friend WithEvents txt입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt금액 As NumberInputControl.NumberInput
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lab그룹명 As System.Windows.Forms.Label
    Friend WithEvents 충전_잔액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg명단 As System.Windows.Forms.DataGridView
    Friend WithEvents 충전_상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dbg충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents lab대리점명 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk검색종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmb그룹명 As System.Windows.Forms.ComboBox
    Friend WithEvents lab그룹잔액 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
End Namespace
