Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_00_통계_상점입출상세내역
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Button17 = New System.Windows.Forms.Button
        Me.msk충전시작 = New System.Windows.Forms.MaskedTextBox
        Me.msk충전종료 = New System.Windows.Forms.MaskedTextBox
        Me.btn충전내역보기 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.P_상점입출내역 = New System.Windows.Forms.Panel
        Me.P_상점_적요선택 = New System.Windows.Forms.Panel
        Me.btn_상점_적요선택_확인 = New System.Windows.Forms.Button
        Me.DBG_상점_적요선택 = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txt_상점_상점검색 = New System.Windows.Forms.TextBox
        Me.p_대기메세지 = New System.Windows.Forms.Panel
        Me.Label127 = New System.Windows.Forms.Label
        Me.DBG_상점_적요선택_원본 = New System.Windows.Forms.DataGridView
        Me.P_상점검색_시간 = New System.Windows.Forms.Panel
        Me.Label125 = New System.Windows.Forms.Label
        Me.DBG_상점검색 = New System.Windows.Forms.DataGridView
        Me.dbg상점충전내역 = New System.Windows.Forms.DataGridView
        Me.Btn_상점적요_선택 = New System.Windows.Forms.Button
        Me.btn_상점검색_초기화 = New System.Windows.Forms.Button
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.txt_상점_적요검색 = New System.Windows.Forms.TextBox
        Me.tim_키입력1초 = New System.Windows.Forms.Timer(Me.components)
        Me.Back_GW_DB읽기_상점 = New System.ComponentModel.BackgroundWorker
        Me.btn상점충전내역 = New System.Windows.Forms.Button
        Me.btn_종료 = New System.Windows.Forms.Button
        Me.P_지사관리자_대리점선택 = New System.Windows.Forms.Panel
        Me.btn_상점_상점소속지사명 = New System.Windows.Forms.Button
        Me.cmb_상점_기본대리점명 = New System.Windows.Forms.ComboBox
        Me.P_상점입출내역.SuspendLayout()
        Me.P_상점_적요선택.SuspendLayout()
        CType(Me.DBG_상점_적요선택, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_대기메세지.SuspendLayout()
        CType(Me.DBG_상점_적요선택_원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_상점검색_시간.SuspendLayout()
        CType(Me.DBG_상점검색, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg상점충전내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_지사관리자_대리점선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(9, 10)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(71, 25)
        Me.Button17.TabIndex = 155
        Me.Button17.Text = "나가기"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'msk충전시작
        '
        Me.msk충전시작.Location = New System.Drawing.Point(87, 12)
        Me.msk충전시작.Mask = "####-##-##"
        Me.msk충전시작.Name = "msk충전시작"
        Me.msk충전시작.Size = New System.Drawing.Size(70, 21)
        Me.msk충전시작.TabIndex = 152
        '
        'msk충전종료
        '
        Me.msk충전종료.Location = New System.Drawing.Point(195, 12)
        Me.msk충전종료.Mask = "####-##-##"
        Me.msk충전종료.Name = "msk충전종료"
        Me.msk충전종료.Size = New System.Drawing.Size(73, 21)
        Me.msk충전종료.TabIndex = 154
        '
        'btn충전내역보기
        '
        Me.btn충전내역보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn충전내역보기.Location = New System.Drawing.Point(303, 10)
        Me.btn충전내역보기.Name = "btn충전내역보기"
        Me.btn충전내역보기.Size = New System.Drawing.Size(105, 25)
        Me.btn충전내역보기.TabIndex = 153
        Me.btn충전내역보기.Text = "다시읽기"
        Me.btn충전내역보기.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(162, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 156
        Me.Label5.Text = "~~~"
        '
        'P_상점입출내역
        '
        Me.P_상점입출내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_상점입출내역.Controls.Add(Me.P_상점_적요선택)
        Me.P_상점입출내역.Controls.Add(Me.txt_상점_상점검색)
        Me.P_상점입출내역.Controls.Add(Me.p_대기메세지)
        Me.P_상점입출내역.Controls.Add(Me.DBG_상점_적요선택_원본)
        Me.P_상점입출내역.Controls.Add(Me.P_상점검색_시간)
        Me.P_상점입출내역.Controls.Add(Me.DBG_상점검색)
        Me.P_상점입출내역.Controls.Add(Me.dbg상점충전내역)
        Me.P_상점입출내역.Controls.Add(Me.Btn_상점적요_선택)
        Me.P_상점입출내역.Controls.Add(Me.btn_상점검색_초기화)
        Me.P_상점입출내역.Controls.Add(Me.Label111)
        Me.P_상점입출내역.Controls.Add(Me.Label116)
        Me.P_상점입출내역.Controls.Add(Me.Label117)
        Me.P_상점입출내역.Controls.Add(Me.txt_상점_적요검색)
        Me.P_상점입출내역.Location = New System.Drawing.Point(4, 41)
        Me.P_상점입출내역.Name = "P_상점입출내역"
        Me.P_상점입출내역.Size = New System.Drawing.Size(1372, 945)
        Me.P_상점입출내역.TabIndex = 299
        '
        'P_상점_적요선택
        '
        Me.P_상점_적요선택.BackColor = System.Drawing.Color.Gainsboro
        Me.P_상점_적요선택.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_상점_적요선택.Controls.Add(Me.btn_상점_적요선택_확인)
        Me.P_상점_적요선택.Controls.Add(Me.DBG_상점_적요선택)
        Me.P_상점_적요선택.Location = New System.Drawing.Point(257, 90)
        Me.P_상점_적요선택.Name = "P_상점_적요선택"
        Me.P_상점_적요선택.Size = New System.Drawing.Size(245, 189)
        Me.P_상점_적요선택.TabIndex = 302
        Me.P_상점_적요선택.Visible = False
        '
        'btn_상점_적요선택_확인
        '
        Me.btn_상점_적요선택_확인.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_상점_적요선택_확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_상점_적요선택_확인.Location = New System.Drawing.Point(157, 161)
        Me.btn_상점_적요선택_확인.Name = "btn_상점_적요선택_확인"
        Me.btn_상점_적요선택_확인.Size = New System.Drawing.Size(83, 26)
        Me.btn_상점_적요선택_확인.TabIndex = 1
        Me.btn_상점_적요선택_확인.Text = "선택종료"
        Me.btn_상점_적요선택_확인.UseVisualStyleBackColor = False
        '
        'DBG_상점_적요선택
        '
        Me.DBG_상점_적요선택.AllowUserToAddRows = False
        Me.DBG_상점_적요선택.AllowUserToDeleteRows = False
        Me.DBG_상점_적요선택.AllowUserToResizeRows = False
        Me.DBG_상점_적요선택.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_상점_적요선택.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_상점_적요선택.ColumnHeadersHeight = 28
        Me.DBG_상점_적요선택.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_상점_적요선택.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_상점_적요선택.DefaultCellStyle = DataGridViewCellStyle5
        Me.DBG_상점_적요선택.Location = New System.Drawing.Point(3, 4)
        Me.DBG_상점_적요선택.Name = "DBG_상점_적요선택"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DBG_상점_적요선택.RowHeadersVisible = False
        Me.DBG_상점_적요선택.RowTemplate.Height = 23
        Me.DBG_상점_적요선택.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DBG_상점_적요선택.Size = New System.Drawing.Size(237, 154)
        Me.DBG_상점_적요선택.TabIndex = 0
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "선택"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "계정"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'txt_상점_상점검색
        '
        Me.txt_상점_상점검색.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_상점_상점검색.Location = New System.Drawing.Point(104, 36)
        Me.txt_상점_상점검색.Name = "txt_상점_상점검색"
        Me.txt_상점_상점검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_상점_상점검색.TabIndex = 309
        '
        'p_대기메세지
        '
        Me.p_대기메세지.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.p_대기메세지.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_대기메세지.Controls.Add(Me.Label127)
        Me.p_대기메세지.Location = New System.Drawing.Point(432, 298)
        Me.p_대기메세지.Name = "p_대기메세지"
        Me.p_대기메세지.Size = New System.Drawing.Size(212, 107)
        Me.p_대기메세지.TabIndex = 308
        Me.p_대기메세지.Visible = False
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label127.Location = New System.Drawing.Point(32, 28)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(148, 49)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "읽고있는 중입니다 잠시만 기다리세요"
        '
        'DBG_상점_적요선택_원본
        '
        Me.DBG_상점_적요선택_원본.AllowUserToAddRows = False
        Me.DBG_상점_적요선택_원본.AllowUserToResizeRows = False
        Me.DBG_상점_적요선택_원본.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택_원본.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_상점_적요선택_원본.DefaultCellStyle = DataGridViewCellStyle8
        Me.DBG_상점_적요선택_원본.Location = New System.Drawing.Point(586, 571)
        Me.DBG_상점_적요선택_원본.Name = "DBG_상점_적요선택_원본"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택_원본.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DBG_상점_적요선택_원본.RowHeadersVisible = False
        Me.DBG_상점_적요선택_원본.RowTemplate.Height = 23
        Me.DBG_상점_적요선택_원본.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_상점_적요선택_원본.Size = New System.Drawing.Size(135, 109)
        Me.DBG_상점_적요선택_원본.TabIndex = 307
        Me.DBG_상점_적요선택_원본.Visible = False
        '
        'P_상점검색_시간
        '
        Me.P_상점검색_시간.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_상점검색_시간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_상점검색_시간.Controls.Add(Me.Label125)
        Me.P_상점검색_시간.Location = New System.Drawing.Point(432, 431)
        Me.P_상점검색_시간.Name = "P_상점검색_시간"
        Me.P_상점검색_시간.Size = New System.Drawing.Size(212, 107)
        Me.P_상점검색_시간.TabIndex = 307
        Me.P_상점검색_시간.Visible = False
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label125.Location = New System.Drawing.Point(32, 28)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(148, 49)
        Me.Label125.TabIndex = 0
        Me.Label125.Text = "읽고있는 중입니다 잠시만 기다리세요"
        '
        'DBG_상점검색
        '
        Me.DBG_상점검색.AllowUserToAddRows = False
        Me.DBG_상점검색.AllowUserToResizeRows = False
        Me.DBG_상점검색.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점검색.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_상점검색.DefaultCellStyle = DataGridViewCellStyle11
        Me.DBG_상점검색.Location = New System.Drawing.Point(3, 91)
        Me.DBG_상점검색.MultiSelect = False
        Me.DBG_상점검색.Name = "DBG_상점검색"
        Me.DBG_상점검색.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점검색.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DBG_상점검색.RowHeadersVisible = False
        Me.DBG_상점검색.RowTemplate.Height = 23
        Me.DBG_상점검색.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_상점검색.Size = New System.Drawing.Size(290, 848)
        Me.DBG_상점검색.TabIndex = 306
        '
        'dbg상점충전내역
        '
        Me.dbg상점충전내역.AllowUserToAddRows = False
        Me.dbg상점충전내역.AllowUserToResizeRows = False
        Me.dbg상점충전내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg상점충전내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg상점충전내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dbg상점충전내역.ColumnHeadersHeight = 28
        Me.dbg상점충전내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg상점충전내역.DefaultCellStyle = DataGridViewCellStyle3
        Me.dbg상점충전내역.Location = New System.Drawing.Point(299, 94)
        Me.dbg상점충전내역.Name = "dbg상점충전내역"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg상점충전내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dbg상점충전내역.RowHeadersVisible = False
        Me.dbg상점충전내역.RowTemplate.Height = 23
        Me.dbg상점충전내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg상점충전내역.Size = New System.Drawing.Size(1069, 846)
        Me.dbg상점충전내역.TabIndex = 303
        '
        'Btn_상점적요_선택
        '
        Me.Btn_상점적요_선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_상점적요_선택.Location = New System.Drawing.Point(257, 63)
        Me.Btn_상점적요_선택.Name = "Btn_상점적요_선택"
        Me.Btn_상점적요_선택.Size = New System.Drawing.Size(113, 26)
        Me.Btn_상점적요_선택.TabIndex = 301
        Me.Btn_상점적요_선택.Text = "적요선택(F7)"
        Me.Btn_상점적요_선택.UseVisualStyleBackColor = False
        '
        'btn_상점검색_초기화
        '
        Me.btn_상점검색_초기화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_상점검색_초기화.Location = New System.Drawing.Point(256, 38)
        Me.btn_상점검색_초기화.Name = "btn_상점검색_초기화"
        Me.btn_상점검색_초기화.Size = New System.Drawing.Size(114, 23)
        Me.btn_상점검색_초기화.TabIndex = 299
        Me.btn_상점검색_초기화.Text = "검색조건초기화"
        Me.btn_상점검색_초기화.UseVisualStyleBackColor = False
        '
        'Label111
        '
        Me.Label111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label111.Location = New System.Drawing.Point(3, 4)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(1365, 27)
        Me.Label111.TabIndex = 295
        Me.Label111.Text = "거래처 입출비"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(3, 36)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(100, 24)
        Me.Label116.TabIndex = 296
        Me.Label116.Text = "상점/번호/주소"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Location = New System.Drawing.Point(3, 62)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(100, 24)
        Me.Label117.TabIndex = 296
        Me.Label117.Text = "거래처 적요 기능"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_상점_적요검색
        '
        Me.txt_상점_적요검색.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_상점_적요검색.Location = New System.Drawing.Point(104, 63)
        Me.txt_상점_적요검색.Name = "txt_상점_적요검색"
        Me.txt_상점_적요검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_상점_적요검색.TabIndex = 297
        '
        'tim_키입력1초
        '
        Me.tim_키입력1초.Interval = 1000
        '
        'Back_GW_DB읽기_상점
        '
        Me.Back_GW_DB읽기_상점.WorkerReportsProgress = True
        '
        'btn상점충전내역
        '
        Me.btn상점충전내역.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn상점충전내역.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn상점충전내역.Location = New System.Drawing.Point(1078, 10)
        Me.btn상점충전내역.Name = "btn상점충전내역"
        Me.btn상점충전내역.Size = New System.Drawing.Size(147, 25)
        Me.btn상점충전내역.TabIndex = 300
        Me.btn상점충전내역.Text = "충전내역 다시읽기(F9)"
        Me.btn상점충전내역.UseVisualStyleBackColor = False
        '
        'btn_종료
        '
        Me.btn_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(1275, 10)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(97, 26)
        Me.btn_종료.TabIndex = 312
        Me.btn_종료.Text = "종료(ESC)"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'P_지사관리자_대리점선택
        '
        Me.P_지사관리자_대리점선택.Controls.Add(Me.btn_상점_상점소속지사명)
        Me.P_지사관리자_대리점선택.Controls.Add(Me.cmb_상점_기본대리점명)
        Me.P_지사관리자_대리점선택.Location = New System.Drawing.Point(519, 2)
        Me.P_지사관리자_대리점선택.Name = "P_지사관리자_대리점선택"
        Me.P_지사관리자_대리점선택.Size = New System.Drawing.Size(338, 34)
        Me.P_지사관리자_대리점선택.TabIndex = 825
        Me.P_지사관리자_대리점선택.Visible = False
        '
        'btn_상점_상점소속지사명
        '
        Me.btn_상점_상점소속지사명.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_상점_상점소속지사명.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_상점_상점소속지사명.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_상점_상점소속지사명.Location = New System.Drawing.Point(3, 4)
        Me.btn_상점_상점소속지사명.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_상점_상점소속지사명.Name = "btn_상점_상점소속지사명"
        Me.btn_상점_상점소속지사명.Size = New System.Drawing.Size(97, 25)
        Me.btn_상점_상점소속지사명.TabIndex = 384
        Me.btn_상점_상점소속지사명.Text = "기본대리점"
        Me.btn_상점_상점소속지사명.UseVisualStyleBackColor = False
        '
        'cmb_상점_기본대리점명
        '
        Me.cmb_상점_기본대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_상점_기본대리점명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_상점_기본대리점명.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmb_상점_기본대리점명.FormattingEnabled = True
        Me.cmb_상점_기본대리점명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.cmb_상점_기본대리점명.Location = New System.Drawing.Point(101, 6)
        Me.cmb_상점_기본대리점명.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmb_상점_기본대리점명.Name = "cmb_상점_기본대리점명"
        Me.cmb_상점_기본대리점명.Size = New System.Drawing.Size(225, 21)
        Me.cmb_상점_기본대리점명.TabIndex = 377
        '
        'Frm_00_통계_상점입출상세내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1380, 992)
        Me.Controls.Add(Me.P_지사관리자_대리점선택)
        Me.Controls.Add(Me.btn_종료)
        Me.Controls.Add(Me.btn상점충전내역)
        Me.Controls.Add(Me.P_상점입출내역)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.msk충전시작)
        Me.Controls.Add(Me.msk충전종료)
        Me.Controls.Add(Me.btn충전내역보기)
        Me.Controls.Add(Me.Label5)
        Me.Name = "Frm_00_통계_상점입출상세내역"
        Me.Text = "Frm_00_통계_상점입출상세내역"
        Me.P_상점입출내역.ResumeLayout(False)
        Me.P_상점입출내역.PerformLayout()
        Me.P_상점_적요선택.ResumeLayout(False)
        CType(Me.DBG_상점_적요선택, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_대기메세지.ResumeLayout(False)
        CType(Me.DBG_상점_적요선택_원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_상점검색_시간.ResumeLayout(False)
        CType(Me.DBG_상점검색, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg상점충전내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_지사관리자_대리점선택.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents msk충전시작 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk충전종료 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn충전내역보기 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents P_상점입출내역 As System.Windows.Forms.Panel
    Friend WithEvents P_상점_적요선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_적요선택_확인 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점_적요선택 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_상점_상점검색 As System.Windows.Forms.TextBox
    Friend WithEvents p_대기메세지 As System.Windows.Forms.Panel
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents DBG_상점_적요선택_원본 As System.Windows.Forms.DataGridView
    Friend WithEvents P_상점검색_시간 As System.Windows.Forms.Panel
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents DBG_상점검색 As System.Windows.Forms.DataGridView
    Friend WithEvents dbg상점충전내역 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_상점적요_선택 As System.Windows.Forms.Button
    Friend WithEvents btn_상점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents txt_상점_적요검색 As System.Windows.Forms.TextBox
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents Back_GW_DB읽기_상점 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn상점충전내역 As System.Windows.Forms.Button
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents P_지사관리자_대리점선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents cmb_상점_기본대리점명 As System.Windows.Forms.ComboBox
End Class
End Namespace
