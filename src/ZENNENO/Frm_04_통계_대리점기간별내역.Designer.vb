Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_04_통계_대리점기간별내역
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
        Me.Btn_상점적요_선택 = New System.Windows.Forms.Button
        Me.p_대기메세지 = New System.Windows.Forms.Panel
        Me.Label127 = New System.Windows.Forms.Label
        Me.DBG_상점_적요선택_원본 = New System.Windows.Forms.DataGridView
        Me.P_상점검색_시간 = New System.Windows.Forms.Panel
        Me.Label125 = New System.Windows.Forms.Label
        Me.dbg_대리점내역 = New System.Windows.Forms.DataGridView
        Me.dbg_대리점내역_bk = New System.Windows.Forms.DataGridView
        Me.Label111 = New System.Windows.Forms.Label
        Me.txt_상점_상점검색 = New System.Windows.Forms.TextBox
        Me.btn_상점검색_초기화 = New System.Windows.Forms.Button
        Me.Label116 = New System.Windows.Forms.Label
        Me.tim_키입력1초 = New System.Windows.Forms.Timer(Me.components)
        Me.Back_GW_DB읽기_상점 = New System.ComponentModel.BackgroundWorker
        Me.btn_대리점통계내역 = New System.Windows.Forms.Button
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
        CType(Me.dbg_대리점내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_대리점내역_bk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_지사관리자_대리점선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(9, 10)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(71, 25)
        Me.Button17.TabIndex = 155
        Me.Button17.Text = "엑셀로 받기"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'msk충전시작
        '
        Me.msk충전시작.Location = New System.Drawing.Point(87, 12)
        Me.msk충전시작.Mask = "0000-90-90"
        Me.msk충전시작.Name = "msk충전시작"
        Me.msk충전시작.Size = New System.Drawing.Size(70, 21)
        Me.msk충전시작.TabIndex = 152
        '
        'msk충전종료
        '
        Me.msk충전종료.Location = New System.Drawing.Point(195, 12)
        Me.msk충전종료.Mask = "0000-90-90"
        Me.msk충전종료.Name = "msk충전종료"
        Me.msk충전종료.Size = New System.Drawing.Size(73, 21)
        Me.msk충전종료.TabIndex = 154
        '
        'btn충전내역보기
        '
        Me.btn충전내역보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn충전내역보기.Location = New System.Drawing.Point(278, 10)
        Me.btn충전내역보기.Name = "btn충전내역보기"
        Me.btn충전내역보기.Size = New System.Drawing.Size(105, 25)
        Me.btn충전내역보기.TabIndex = 153
        Me.btn충전내역보기.Text = "읽어오기"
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
        Me.Label5.Text = "~~~~"
        '
        'P_상점입출내역
        '
        Me.P_상점입출내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_상점입출내역.Controls.Add(Me.P_상점_적요선택)
        Me.P_상점입출내역.Controls.Add(Me.p_대기메세지)
        Me.P_상점입출내역.Controls.Add(Me.DBG_상점_적요선택_원본)
        Me.P_상점입출내역.Controls.Add(Me.P_상점검색_시간)
        Me.P_상점입출내역.Controls.Add(Me.dbg_대리점내역)
        Me.P_상점입출내역.Controls.Add(Me.dbg_대리점내역_bk)
        Me.P_상점입출내역.Controls.Add(Me.Label111)
        Me.P_상점입출내역.Location = New System.Drawing.Point(4, 41)
        Me.P_상점입출내역.Name = "P_상점입출내역"
        Me.P_상점입출내역.Size = New System.Drawing.Size(1491, 945)
        Me.P_상점입출내역.TabIndex = 299
        '
        'P_상점_적요선택
        '
        Me.P_상점_적요선택.BackColor = System.Drawing.Color.Gainsboro
        Me.P_상점_적요선택.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_상점_적요선택.Controls.Add(Me.btn_상점_적요선택_확인)
        Me.P_상점_적요선택.Controls.Add(Me.DBG_상점_적요선택)
        Me.P_상점_적요선택.Controls.Add(Me.Btn_상점적요_선택)
        Me.P_상점_적요선택.Location = New System.Drawing.Point(1010, 491)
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
        Me.btn_상점_적요선택_확인.Text = "확인"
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_상점_적요선택.ColumnHeadersHeight = 28
        Me.DBG_상점_적요선택.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DBG_상점_적요선택.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_상점_적요선택.DefaultCellStyle = DataGridViewCellStyle2
        Me.DBG_상점_적요선택.Location = New System.Drawing.Point(3, 4)
        Me.DBG_상점_적요선택.Name = "DBG_상점_적요선택"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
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
        Me.DataGridViewTextBoxColumn2.HeaderText = "적요명"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'Btn_상점적요_선택
        '
        Me.Btn_상점적요_선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_상점적요_선택.Location = New System.Drawing.Point(33, 158)
        Me.Btn_상점적요_선택.Name = "Btn_상점적요_선택"
        Me.Btn_상점적요_선택.Size = New System.Drawing.Size(113, 26)
        Me.Btn_상점적요_선택.TabIndex = 301
        Me.Btn_상점적요_선택.Text = "선택 다시하기"
        Me.Btn_상점적요_선택.UseVisualStyleBackColor = False
        Me.Btn_상점적요_선택.Visible = False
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
        Me.Label127.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label127.Location = New System.Drawing.Point(32, 28)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(148, 49)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "데이터 가져오는중~~~~~~~~"
        '
        'DBG_상점_적요선택_원본
        '
        Me.DBG_상점_적요선택_원본.AllowUserToAddRows = False
        Me.DBG_상점_적요선택_원본.AllowUserToResizeRows = False
        Me.DBG_상점_적요선택_원본.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택_원본.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_상점_적요선택_원본.DefaultCellStyle = DataGridViewCellStyle5
        Me.DBG_상점_적요선택_원본.Location = New System.Drawing.Point(586, 571)
        Me.DBG_상점_적요선택_원본.Name = "DBG_상점_적요선택_원본"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_상점_적요선택_원본.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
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
        Me.Label125.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label125.Location = New System.Drawing.Point(32, 28)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(148, 49)
        Me.Label125.TabIndex = 0
        Me.Label125.Text = "데이터 가져오는중~~~~~~~~"
        '
        'dbg_대리점내역
        '
        Me.dbg_대리점내역.AllowUserToAddRows = False
        Me.dbg_대리점내역.AllowUserToResizeRows = False
        Me.dbg_대리점내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_대리점내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_대리점내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dbg_대리점내역.ColumnHeadersHeight = 32
        Me.dbg_대리점내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_대리점내역.DefaultCellStyle = DataGridViewCellStyle8
        Me.dbg_대리점내역.Location = New System.Drawing.Point(3, 34)
        Me.dbg_대리점내역.Name = "dbg_대리점내역"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_대리점내역.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dbg_대리점내역.RowHeadersVisible = False
        Me.dbg_대리점내역.RowTemplate.Height = 23
        Me.dbg_대리점내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_대리점내역.Size = New System.Drawing.Size(1484, 905)
        Me.dbg_대리점내역.TabIndex = 303
        '
        'dbg_대리점내역_bk
        '
        Me.dbg_대리점내역_bk.AllowUserToAddRows = False
        Me.dbg_대리점내역_bk.AllowUserToResizeRows = False
        Me.dbg_대리점내역_bk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbg_대리점내역_bk.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_대리점내역_bk.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dbg_대리점내역_bk.ColumnHeadersHeight = 32
        Me.dbg_대리점내역_bk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_대리점내역_bk.DefaultCellStyle = DataGridViewCellStyle11
        Me.dbg_대리점내역_bk.Location = New System.Drawing.Point(489, 79)
        Me.dbg_대리점내역_bk.Name = "dbg_대리점내역_bk"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_대리점내역_bk.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dbg_대리점내역_bk.RowHeadersVisible = False
        Me.dbg_대리점내역_bk.RowTemplate.Height = 23
        Me.dbg_대리점내역_bk.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_대리점내역_bk.Size = New System.Drawing.Size(775, 152)
        Me.dbg_대리점내역_bk.TabIndex = 303
        Me.dbg_대리점내역_bk.Visible = False
        '
        'Label111
        '
        Me.Label111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label111.Location = New System.Drawing.Point(3, 4)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(1484, 27)
        Me.Label111.TabIndex = 295
        Me.Label111.Text = "충전내역 조회"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_상점_상점검색
        '
        Me.txt_상점_상점검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_상점_상점검색.Location = New System.Drawing.Point(497, 11)
        Me.txt_상점_상점검색.Name = "txt_상점_상점검색"
        Me.txt_상점_상점검색.Size = New System.Drawing.Size(141, 22)
        Me.txt_상점_상점검색.TabIndex = 309
        Me.txt_상점_상점검색.Visible = False
        '
        'btn_상점검색_초기화
        '
        Me.btn_상점검색_초기화.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_상점검색_초기화.Location = New System.Drawing.Point(649, 13)
        Me.btn_상점검색_초기화.Name = "btn_상점검색_초기화"
        Me.btn_상점검색_초기화.Size = New System.Drawing.Size(114, 23)
        Me.btn_상점검색_초기화.TabIndex = 299
        Me.btn_상점검색_초기화.Text = "적요별 조회"
        Me.btn_상점검색_초기화.UseVisualStyleBackColor = False
        Me.btn_상점검색_초기화.Visible = False
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label116.Location = New System.Drawing.Point(396, 11)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(100, 24)
        Me.Label116.TabIndex = 296
        Me.Label116.Text = "검색어 : "
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label116.Visible = False
        '
        'tim_키입력1초
        '
        Me.tim_키입력1초.Interval = 1000
        '
        'Back_GW_DB읽기_상점
        '
        Me.Back_GW_DB읽기_상점.WorkerReportsProgress = True
        '
        'btn_대리점통계내역
        '
        Me.btn_대리점통계내역.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_대리점통계내역.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_대리점통계내역.Location = New System.Drawing.Point(1178, 10)
        Me.btn_대리점통계내역.Name = "btn_대리점통계내역"
        Me.btn_대리점통계내역.Size = New System.Drawing.Size(201, 25)
        Me.btn_대리점통계내역.TabIndex = 300
        Me.btn_대리점통계내역.Text = "통계내역 엑셀저장"
        Me.btn_대리점통계내역.UseVisualStyleBackColor = False
        '
        'btn_종료
        '
        Me.btn_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(1393, 8)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(97, 26)
        Me.btn_종료.TabIndex = 310
        Me.btn_종료.Text = "닫기"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'P_지사관리자_대리점선택
        '
        Me.P_지사관리자_대리점선택.Controls.Add(Me.btn_상점_상점소속지사명)
        Me.P_지사관리자_대리점선택.Controls.Add(Me.cmb_상점_기본대리점명)
        Me.P_지사관리자_대리점선택.Location = New System.Drawing.Point(796, 6)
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
        Me.btn_상점_상점소속지사명.Text = "대리점 선택"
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
        'Frm_04_통계_대리점기간별내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1499, 992)
        Me.Controls.Add(Me.P_지사관리자_대리점선택)
        Me.Controls.Add(Me.btn_종료)
        Me.Controls.Add(Me.btn_대리점통계내역)
        Me.Controls.Add(Me.txt_상점_상점검색)
        Me.Controls.Add(Me.P_상점입출내역)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.msk충전시작)
        Me.Controls.Add(Me.msk충전종료)
        Me.Controls.Add(Me.btn충전내역보기)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_상점검색_초기화)
        Me.Controls.Add(Me.Label116)
        Me.Name = "Frm_04_통계_대리점기간별내역"
        Me.Text = "맥스 W"
        Me.P_상점입출내역.ResumeLayout(False)
        Me.P_상점_적요선택.ResumeLayout(False)
        CType(Me.DBG_상점_적요선택, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_대기메세지.ResumeLayout(False)
        CType(Me.DBG_상점_적요선택_원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_상점검색_시간.ResumeLayout(False)
        CType(Me.dbg_대리점내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_대리점내역_bk, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents dbg_대리점내역_bk As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_상점적요_선택 As System.Windows.Forms.Button
    Friend WithEvents btn_상점검색_초기화 As System.Windows.Forms.Button
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents tim_키입력1초 As System.Windows.Forms.Timer
    Friend WithEvents Back_GW_DB읽기_상점 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_대리점통계내역 As System.Windows.Forms.Button
    Friend WithEvents dbg_대리점내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents P_지사관리자_대리점선택 As System.Windows.Forms.Panel
    Friend WithEvents btn_상점_상점소속지사명 As System.Windows.Forms.Button
    Friend WithEvents cmb_상점_기본대리점명 As System.Windows.Forms.ComboBox
End Class
End Namespace
