Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_대리점충전하기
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt입출메모 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt금액 = New NumberInputControl.NumberInput()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dbg명단 = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.dbg충전내역 = New System.Windows.Forms.DataGridView()
        Me.btn내역보기 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbcall종류 = New System.Windows.Forms.ComboBox()
        Me.lab대리점잔액 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.cmb대리점명 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lab이전잔액금액 = New System.Windows.Forms.Label()
        Me.lab입금액 = New System.Windows.Forms.Label()
        Me.lab출금액 = New System.Windows.Forms.Label()
        Me.lab입금 = New System.Windows.Forms.Label()
        Me.lab이전일자 = New System.Windows.Forms.Label()
        Me.lab출금 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lab현재잔액 = New System.Windows.Forms.Label()
        Me.cmb종류 = New System.Windows.Forms.ComboBox()
        Me.msk검색시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg명단, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg충전내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel1.Controls.Add(Me.txt입출메모)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt금액)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(505, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 63)
        Me.Panel1.TabIndex = 82
        '
        'txt입출메모
        '
        Me.txt입출메모.Location = New System.Drawing.Point(87, 35)
        Me.txt입출메모.Name = "txt입출메모"
        Me.txt입출메모.Size = New System.Drawing.Size(244, 21)
        Me.txt입출메모.TabIndex = 55
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(13, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "입계좌코드"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(13, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 21)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "충전 금액"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt금액
        '
        Me.txt금액.AcceptsReturn = True
        Me.txt금액.AcceptsTab = True
        Me.txt금액.Location = New System.Drawing.Point(87, 8)
        Me.txt금액.MaxLength = 12
        Me.txt금액.Name = "txt금액"
        Me.txt금액.Size = New System.Drawing.Size(112, 21)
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
        Me.Button1.Location = New System.Drawing.Point(337, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 21)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "충전내용 입력후 클릭"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dbg명단
        '
        Me.dbg명단.AllowUserToAddRows = False
        Me.dbg명단.AllowUserToResizeRows = False
        Me.dbg명단.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg명단.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg명단.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg명단.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg명단.Location = New System.Drawing.Point(5, 75)
        Me.dbg명단.Name = "dbg명단"
        Me.dbg명단.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg명단.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg명단.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dbg명단.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg명단.RowTemplate.Height = 23
        Me.dbg명단.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg명단.Size = New System.Drawing.Size(299, 539)
        Me.dbg명단.TabIndex = 81
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(895, 618)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 27)
        Me.Button3.TabIndex = 80
        Me.Button3.Text = "닫기"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'dbg충전내역
        '
        Me.dbg충전내역.AllowUserToAddRows = False
        Me.dbg충전내역.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dbg충전내역.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dbg충전내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg충전내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg충전내역.DefaultCellStyle = DataGridViewCellStyle7
        Me.dbg충전내역.Location = New System.Drawing.Point(309, 105)
        Me.dbg충전내역.Name = "dbg충전내역"
        Me.dbg충전내역.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg충전내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dbg충전내역.RowHeadersVisible = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dbg충전내역.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dbg충전내역.RowTemplate.Height = 23
        Me.dbg충전내역.Size = New System.Drawing.Size(690, 476)
        Me.dbg충전내역.TabIndex = 79
        '
        'btn내역보기
        '
        Me.btn내역보기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn내역보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn내역보기.Location = New System.Drawing.Point(407, 621)
        Me.btn내역보기.Name = "btn내역보기"
        Me.btn내역보기.Size = New System.Drawing.Size(83, 27)
        Me.btn내역보기.TabIndex = 89
        Me.btn내역보기.Text = "충전 내역"
        Me.btn내역보기.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(180, 628)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "부터"
        '
        'cmbcall종류
        '
        Me.cmbcall종류.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbcall종류.FormattingEnabled = True
        Me.cmbcall종류.Items.AddRange(New Object() {"직접 입력"})
        Me.cmbcall종류.Location = New System.Drawing.Point(147, 41)
        Me.cmbcall종류.Name = "cmbcall종류"
        Me.cmbcall종류.Size = New System.Drawing.Size(228, 21)
        Me.cmbcall종류.TabIndex = 73
        Me.cmbcall종류.Text = "충전 종류 선택"
        '
        'lab대리점잔액
        '
        Me.lab대리점잔액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab대리점잔액.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab대리점잔액.Location = New System.Drawing.Point(389, 40)
        Me.lab대리점잔액.Name = "lab대리점잔액"
        Me.lab대리점잔액.Size = New System.Drawing.Size(101, 21)
        Me.lab대리점잔액.TabIndex = 66
        Me.lab대리점잔액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(5, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 21)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "검색 시작 날짜"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(6, 620)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(79, 25)
        Me.Button6.TabIndex = 75
        Me.Button6.Text = "검 색"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(389, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 21)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "대리점 잔액"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 21)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "포인트 충전할 대리점"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn확인
        '
        Me.btn확인.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn확인.Location = New System.Drawing.Point(574, 622)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(92, 25)
        Me.btn확인.TabIndex = 84
        Me.btn확인.Text = "확인"
        Me.btn확인.UseVisualStyleBackColor = True
        '
        'cmb대리점명
        '
        Me.cmb대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmb대리점명.FormattingEnabled = True
        Me.cmb대리점명.Location = New System.Drawing.Point(145, 12)
        Me.cmb대리점명.Name = "cmb대리점명"
        Me.cmb대리점명.Size = New System.Drawing.Size(229, 20)
        Me.cmb대리점명.TabIndex = 85
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(709, 620)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 26)
        Me.Button2.TabIndex = 56
        Me.Button2.Text = "충전 하기"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(310, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 24)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "충전 내역"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(309, 584)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 27)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "이전 잔액"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab이전잔액금액
        '
        Me.lab이전잔액금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab이전잔액금액.Location = New System.Drawing.Point(822, 78)
        Me.lab이전잔액금액.Name = "lab이전잔액금액"
        Me.lab이전잔액금액.Size = New System.Drawing.Size(175, 24)
        Me.lab이전잔액금액.TabIndex = 86
        Me.lab이전잔액금액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab입금액
        '
        Me.lab입금액.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab입금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab입금액.Location = New System.Drawing.Point(485, 584)
        Me.lab입금액.Name = "lab입금액"
        Me.lab입금액.Size = New System.Drawing.Size(122, 27)
        Me.lab입금액.TabIndex = 86
        Me.lab입금액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab출금액
        '
        Me.lab출금액.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab출금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab출금액.Location = New System.Drawing.Point(672, 584)
        Me.lab출금액.Name = "lab출금액"
        Me.lab출금액.Size = New System.Drawing.Size(128, 27)
        Me.lab출금액.TabIndex = 86
        Me.lab출금액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab입금
        '
        Me.lab입금.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab입금.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab입금.Location = New System.Drawing.Point(425, 584)
        Me.lab입금.Name = "lab입금"
        Me.lab입금.Size = New System.Drawing.Size(54, 27)
        Me.lab입금.TabIndex = 86
        Me.lab입금.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab이전일자
        '
        Me.lab이전일자.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab이전일자.Location = New System.Drawing.Point(416, 78)
        Me.lab이전일자.Name = "lab이전일자"
        Me.lab이전일자.Size = New System.Drawing.Size(191, 24)
        Me.lab이전일자.TabIndex = 86
        Me.lab이전일자.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab출금
        '
        Me.lab출금.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab출금.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab출금.Location = New System.Drawing.Point(624, 584)
        Me.lab출금.Name = "lab출금"
        Me.lab출금.Size = New System.Drawing.Size(42, 27)
        Me.lab출금.TabIndex = 86
        Me.lab출금.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(821, 584)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 27)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "현재"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab현재잔액
        '
        Me.lab현재잔액.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab현재잔액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab현재잔액.Location = New System.Drawing.Point(869, 584)
        Me.lab현재잔액.Name = "lab현재잔액"
        Me.lab현재잔액.Size = New System.Drawing.Size(128, 27)
        Me.lab현재잔액.TabIndex = 86
        Me.lab현재잔액.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb종류
        '
        Me.cmb종류.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb종류.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb종류.FormattingEnabled = True
        Me.cmb종류.Items.AddRange(New Object() {"", "직접 입력", "영업점 입금"})
        Me.cmb종류.Location = New System.Drawing.Point(311, 624)
        Me.cmb종류.Name = "cmb종류"
        Me.cmb종류.Size = New System.Drawing.Size(80, 21)
        Me.cmb종류.TabIndex = 87
        Me.cmb종류.Text = "입금 종류"
        '
        'msk검색시작일자
        '
        Me.msk검색시작일자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk검색시작일자.Location = New System.Drawing.Point(84, 622)
        Me.msk검색시작일자.Mask = "0000-00-00"
        Me.msk검색시작일자.Name = "msk검색시작일자"
        Me.msk검색시작일자.Size = New System.Drawing.Size(94, 21)
        Me.msk검색시작일자.TabIndex = 88
        '
        'msk종료일자
        '
        Me.msk종료일자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.msk종료일자.Location = New System.Drawing.Point(210, 623)
        Me.msk종료일자.Mask = "0000-00-00"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(94, 21)
        Me.msk종료일자.TabIndex = 90
        '
        'frm_대리점충전하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1012, 657)
        Me.Controls.Add(Me.msk종료일자)
        Me.Controls.Add(Me.msk검색시작일자)
        Me.Controls.Add(Me.cmb종류)
        Me.Controls.Add(Me.lab현재잔액)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lab출금액)
        Me.Controls.Add(Me.lab출금)
        Me.Controls.Add(Me.lab입금)
        Me.Controls.Add(Me.lab입금액)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lab이전잔액금액)
        Me.Controls.Add(Me.lab이전일자)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmb대리점명)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg명단)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.dbg충전내역)
        Me.Controls.Add(Me.btn내역보기)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbcall종류)
        Me.Controls.Add(Me.lab대리점잔액)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frm_대리점충전하기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "충전 하기"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg명단, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg충전내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt입출메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt금액 As NumberInputControl.NumberInput
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dbg명단 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dbg충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn내역보기 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbcall종류 As System.Windows.Forms.ComboBox
    Friend WithEvents lab대리점잔액 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents cmb대리점명 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lab이전잔액금액 As System.Windows.Forms.Label
    Friend WithEvents lab입금액 As System.Windows.Forms.Label
    Friend WithEvents lab출금액 As System.Windows.Forms.Label
    Friend WithEvents lab입금 As System.Windows.Forms.Label
    Friend WithEvents lab이전일자 As System.Windows.Forms.Label
    Friend WithEvents lab출금 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lab현재잔액 As System.Windows.Forms.Label
    Friend WithEvents cmb종류 As System.Windows.Forms.ComboBox
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
End Class
End Namespace
