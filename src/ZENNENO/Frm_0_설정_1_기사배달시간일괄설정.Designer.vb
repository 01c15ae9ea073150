Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_1_기사배달시간일괄설정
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.분2 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.N_기사_근무종료분 = New System.Windows.Forms.NumericUpDown()
        Me.N_기사_근무시작분 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.N_기사_근무종료시 = New System.Windows.Forms.NumericUpDown()
        Me.N_기사_근무시작시 = New System.Windows.Forms.NumericUpDown()
        Me.btn_변경 = New System.Windows.Forms.Button()
        Me.dbg_기사 = New System.Windows.Forms.DataGridView()
        Me.포장완료사용 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.기사_성명 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.기사_업무시간 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.기사_휴대전화 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DBG_기사원본 = New System.Windows.Forms.DataGridView()
        Me.btn_종료 = New System.Windows.Forms.Button()
        CType(Me.N_기사_근무종료분, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_기사_근무시작분, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_기사_근무종료시, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N_기사_근무시작시, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_기사, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_기사원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '분2
        '
        Me.분2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.분2.AutoSize = True
        Me.분2.Location = New System.Drawing.Point(347, 641)
        Me.분2.Name = "분2"
        Me.분2.Size = New System.Drawing.Size(41, 12)
        Me.분2.TabIndex = 371
        Me.분2.Text = "종료 분"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(198, 640)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 372
        Me.Label31.Text = "시작 분"
        '
        'N_기사_근무종료분
        '
        Me.N_기사_근무종료분.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.N_기사_근무종료분.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.N_기사_근무종료분.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N_기사_근무종료분.Location = New System.Drawing.Point(301, 634)
        Me.N_기사_근무종료분.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.N_기사_근무종료분.Name = "N_기사_근무종료분"
        Me.N_기사_근무종료분.Size = New System.Drawing.Size(44, 22)
        Me.N_기사_근무종료분.TabIndex = 370
        '
        'N_기사_근무시작분
        '
        Me.N_기사_근무시작분.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.N_기사_근무시작분.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.N_기사_근무시작분.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N_기사_근무시작분.Location = New System.Drawing.Point(153, 634)
        Me.N_기사_근무시작분.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.N_기사_근무시작분.Name = "N_기사_근무시작분"
        Me.N_기사_근무시작분.Size = New System.Drawing.Size(44, 22)
        Me.N_기사_근무시작분.TabIndex = 368
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(285, 641)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 373
        Me.Label32.Text = "~"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(136, 639)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 374
        Me.Label33.Text = "~"
        '
        'N_기사_근무종료시
        '
        Me.N_기사_근무종료시.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.N_기사_근무종료시.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.N_기사_근무종료시.Location = New System.Drawing.Point(241, 634)
        Me.N_기사_근무종료시.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.N_기사_근무종료시.Name = "N_기사_근무종료시"
        Me.N_기사_근무종료시.Size = New System.Drawing.Size(44, 22)
        Me.N_기사_근무종료시.TabIndex = 369
        Me.N_기사_근무종료시.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'N_기사_근무시작시
        '
        Me.N_기사_근무시작시.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.N_기사_근무시작시.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.N_기사_근무시작시.Location = New System.Drawing.Point(94, 634)
        Me.N_기사_근무시작시.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.N_기사_근무시작시.Name = "N_기사_근무시작시"
        Me.N_기사_근무시작시.Size = New System.Drawing.Size(41, 22)
        Me.N_기사_근무시작시.TabIndex = 367
        Me.N_기사_근무시작시.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'btn_변경
        '
        Me.btn_변경.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_변경.Location = New System.Drawing.Point(390, 627)
        Me.btn_변경.Name = "btn_변경"
        Me.btn_변경.Size = New System.Drawing.Size(87, 34)
        Me.btn_변경.TabIndex = 375
        Me.btn_변경.Text = "일괄설정"
        Me.btn_변경.UseVisualStyleBackColor = False
        '
        'dbg_기사
        '
        Me.dbg_기사.AllowUserToAddRows = False
        Me.dbg_기사.AllowUserToResizeColumns = False
        Me.dbg_기사.AllowUserToResizeRows = False
        Me.dbg_기사.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_기사.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_기사.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dbg_기사.ColumnHeadersHeight = 28
        Me.dbg_기사.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.포장완료사용, Me.기사_성명, Me.기사_업무시간, Me.기사_휴대전화, Me.RECNO})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_기사.DefaultCellStyle = DataGridViewCellStyle12
        Me.dbg_기사.Location = New System.Drawing.Point(0, 1)
        Me.dbg_기사.Name = "dbg_기사"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_기사.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dbg_기사.RowHeadersVisible = False
        Me.dbg_기사.RowTemplate.Height = 23
        Me.dbg_기사.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_기사.Size = New System.Drawing.Size(482, 620)
        Me.dbg_기사.TabIndex = 376
        '
        '포장완료사용
        '
        Me.포장완료사용.HeaderText = ""
        Me.포장완료사용.Name = "포장완료사용"
        '
        '기사_성명
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.기사_성명.DefaultCellStyle = DataGridViewCellStyle11
        Me.기사_성명.HeaderText = "기사명"
        Me.기사_성명.Name = "기사_성명"
        Me.기사_성명.Width = 120
        '
        '기사_업무시간
        '
        Me.기사_업무시간.HeaderText = "배달 업무시간"
        Me.기사_업무시간.Name = "기사_업무시간"
        Me.기사_업무시간.Width = 140
        '
        '기사_휴대전화
        '
        Me.기사_휴대전화.HeaderText = "휴대전화"
        Me.기사_휴대전화.Name = "기사_휴대전화"
        '
        'RECNO
        '
        Me.RECNO.HeaderText = "RECNO"
        Me.RECNO.Name = "RECNO"
        Me.RECNO.Visible = False
        '
        'DBG_기사원본
        '
        Me.DBG_기사원본.AllowUserToAddRows = False
        Me.DBG_기사원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_기사원본.Location = New System.Drawing.Point(42, 510)
        Me.DBG_기사원본.Name = "DBG_기사원본"
        Me.DBG_기사원본.RowTemplate.Height = 23
        Me.DBG_기사원본.Size = New System.Drawing.Size(155, 58)
        Me.DBG_기사원본.TabIndex = 377
        Me.DBG_기사원본.Visible = False
        '
        'btn_종료
        '
        Me.btn_종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(2, 628)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(75, 31)
        Me.btn_종료.TabIndex = 378
        Me.btn_종료.Text = "종  료"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'Frm_0_설정_1_기사배달시간일괄설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 666)
        Me.Controls.Add(Me.btn_종료)
        Me.Controls.Add(Me.DBG_기사원본)
        Me.Controls.Add(Me.dbg_기사)
        Me.Controls.Add(Me.btn_변경)
        Me.Controls.Add(Me.분2)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.N_기사_근무종료분)
        Me.Controls.Add(Me.N_기사_근무시작분)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.N_기사_근무종료시)
        Me.Controls.Add(Me.N_기사_근무시작시)
        Me.Name = "Frm_0_설정_1_기사배달시간일괄설정"
        Me.Text = "배달기사 일괄설정"
        CType(Me.N_기사_근무종료분, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_기사_근무시작분, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_기사_근무종료시, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N_기사_근무시작시, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_기사, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_기사원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 분2 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents N_기사_근무종료분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N_기사_근무시작분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents N_기사_근무종료시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents N_기사_근무시작시 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_변경 As System.Windows.Forms.Button
    Friend WithEvents dbg_기사 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_기사원본 As System.Windows.Forms.DataGridView
    Friend WithEvents 포장완료사용 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 기사_성명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기사_업무시간 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 기사_휴대전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
End Class
End Namespace
