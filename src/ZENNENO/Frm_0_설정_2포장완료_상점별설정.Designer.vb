Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_2포장완료_상점별설정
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dbg_상점 = New System.Windows.Forms.DataGridView()
        Me.포장_상호 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.포장_사용 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.픽업_사용 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.포장_사용BK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.픽업_사용BK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Mnu_포장사용여부 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택업체_포장사용 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택업체_포장_사용안함 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_나가기 = New System.Windows.Forms.Button()
        Me.Btn_변경저장 = New System.Windows.Forms.Button()
        Me.DBG_상점원본 = New System.Windows.Forms.DataGridView()
        Me.btn_포장사용전체 = New System.Windows.Forms.Button()
        Me.btn_픽업사용 = New System.Windows.Forms.Button()
        CType(Me.dbg_상점, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mnu_포장사용여부.SuspendLayout()
        CType(Me.DBG_상점원본, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbg_상점
        '
        Me.dbg_상점.AllowUserToAddRows = False
        Me.dbg_상점.AllowUserToResizeColumns = False
        Me.dbg_상점.AllowUserToResizeRows = False
        Me.dbg_상점.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_상점.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font(Global.My.Resources.Resources.font2, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dbg_상점.ColumnHeadersHeight = 32
        Me.dbg_상점.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.포장_상호, Me.포장_사용, Me.픽업_사용, Me.포장_사용BK, Me.픽업_사용BK, Me.RECNO})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font(Global.My.Resources.Resources.font2, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_상점.DefaultCellStyle = DataGridViewCellStyle22
        Me.dbg_상점.Location = New System.Drawing.Point(0, 30)
        Me.dbg_상점.Name = "dbg_상점"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font(Global.My.Resources.Resources.font2, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_상점.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dbg_상점.RowHeadersVisible = False
        Me.dbg_상점.RowTemplate.Height = 23
        Me.dbg_상점.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_상점.Size = New System.Drawing.Size(545, 497)
        Me.dbg_상점.TabIndex = 99
        '
        '포장_상호
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.포장_상호.DefaultCellStyle = DataGridViewCellStyle19
        Me.포장_상호.HeaderText = "포장_상호"
        Me.포장_상호.Name = "포장_상호"
        Me.포장_상호.Width = 320
        '
        '포장_사용
        '
        Me.포장_사용.HeaderText = "포장_사용"
        Me.포장_사용.Name = "포장_사용"
        '
        '픽업_사용
        '
        Me.픽업_사용.HeaderText = "픽업_사용"
        Me.픽업_사용.Name = "픽업_사용"
        Me.픽업_사용.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.픽업_사용.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        '포장_사용BK
        '
        Me.포장_사용BK.HeaderText = "포장_사용BK"
        Me.포장_사용BK.Name = "포장_사용BK"
        Me.포장_사용BK.Visible = False
        '
        '픽업_사용BK
        '
        Me.픽업_사용BK.HeaderText = "픽업_사용BK"
        Me.픽업_사용BK.Name = "픽업_사용BK"
        Me.픽업_사용BK.Visible = False
        '
        'RECNO
        '
        Me.RECNO.HeaderText = "RECNO"
        Me.RECNO.Name = "RECNO"
        Me.RECNO.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(545, 29)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "매장별 포장,픽업 사용 여부"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mnu_포장사용여부
        '
        Me.Mnu_포장사용여부.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택업체_포장사용, Me.선택업체_포장_사용안함, Me.취소})
        Me.Mnu_포장사용여부.Name = "Mnu_포장사용여부"
        Me.Mnu_포장사용여부.Size = New System.Drawing.Size(191, 70)
        '
        '선택업체_포장사용
        '
        Me.선택업체_포장사용.Name = "선택업체_포장사용"
        Me.선택업체_포장사용.Size = New System.Drawing.Size(190, 22)
        Me.선택업체_포장사용.Text = "선택업체 포장사용 [전체선택]"
        '
        '선택업체_포장_사용안함
        '
        Me.선택업체_포장_사용안함.Name = "선택업체_포장_사용안함"
        Me.선택업체_포장_사용안함.Size = New System.Drawing.Size(190, 22)
        Me.선택업체_포장_사용안함.Text = "선택업체 포장사용안함"
        '
        '취소
        '
        Me.취소.Name = "취소"
        Me.취소.Size = New System.Drawing.Size(190, 22)
        Me.취소.Text = "취소"
        '
        'Btn_나가기
        '
        Me.Btn_나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_나가기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_나가기.Location = New System.Drawing.Point(3, 537)
        Me.Btn_나가기.Name = "Btn_나가기"
        Me.Btn_나가기.Size = New System.Drawing.Size(104, 28)
        Me.Btn_나가기.TabIndex = 102
        Me.Btn_나가기.Text = "나가기"
        Me.Btn_나가기.UseVisualStyleBackColor = False
        '
        'Btn_변경저장
        '
        Me.Btn_변경저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_변경저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_변경저장.Location = New System.Drawing.Point(432, 537)
        Me.Btn_변경저장.Name = "Btn_변경저장"
        Me.Btn_변경저장.Size = New System.Drawing.Size(104, 28)
        Me.Btn_변경저장.TabIndex = 102
        Me.Btn_변경저장.Text = "변경저장"
        Me.Btn_변경저장.UseVisualStyleBackColor = False
        '
        'DBG_상점원본
        '
        Me.DBG_상점원본.AllowUserToAddRows = False
        Me.DBG_상점원본.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_상점원본.Location = New System.Drawing.Point(12, 413)
        Me.DBG_상점원본.Name = "DBG_상점원본"
        Me.DBG_상점원본.RowTemplate.Height = 23
        Me.DBG_상점원본.Size = New System.Drawing.Size(155, 58)
        Me.DBG_상점원본.TabIndex = 103
        Me.DBG_상점원본.Visible = False
        '
        'btn_포장사용전체
        '
        Me.btn_포장사용전체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_포장사용전체.Location = New System.Drawing.Point(323, 32)
        Me.btn_포장사용전체.Name = "btn_포장사용전체"
        Me.btn_포장사용전체.Size = New System.Drawing.Size(97, 31)
        Me.btn_포장사용전체.TabIndex = 105
        Me.btn_포장사용전체.Text = "포장 전체선택"
        Me.btn_포장사용전체.UseVisualStyleBackColor = False
        '
        'btn_픽업사용
        '
        Me.btn_픽업사용.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_픽업사용.Location = New System.Drawing.Point(422, 32)
        Me.btn_픽업사용.Name = "btn_픽업사용"
        Me.btn_픽업사용.Size = New System.Drawing.Size(97, 31)
        Me.btn_픽업사용.TabIndex = 105
        Me.btn_픽업사용.Text = "픽업 전체선택"
        Me.btn_픽업사용.UseVisualStyleBackColor = False
        '
        'Frm_0_설정_2포장완료_상점별설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 574)
        Me.Controls.Add(Me.btn_픽업사용)
        Me.Controls.Add(Me.btn_포장사용전체)
        Me.Controls.Add(Me.DBG_상점원본)
        Me.Controls.Add(Me.Btn_나가기)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_상점)
        Me.Controls.Add(Me.Btn_변경저장)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_0_설정_2포장완료_상점별설정"
        Me.Text = "포장/픽업 상점별 사용유무"
        CType(Me.dbg_상점, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mnu_포장사용여부.ResumeLayout(False)
        CType(Me.DBG_상점원본, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_상점 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Mnu_포장사용여부 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택업체_포장사용 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 선택업체_포장_사용안함 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_나가기 As System.Windows.Forms.Button
    Friend WithEvents Btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents DBG_상점원본 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_포장사용전체 As System.Windows.Forms.Button
    Friend WithEvents btn_픽업사용 As System.Windows.Forms.Button
    Friend WithEvents 포장_상호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 포장_사용 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 픽업_사용 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 포장_사용BK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 픽업_사용BK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECNO As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
