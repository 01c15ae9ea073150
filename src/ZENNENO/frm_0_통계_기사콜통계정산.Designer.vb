Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_통계_기사콜통계정산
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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.lab기사명 = New System.Windows.Forms.Label()
        Me.dbg기사통계 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.dbg기사통계, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lab기사명
        '
        Me.lab기사명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lab기사명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab기사명.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab기사명.Location = New System.Drawing.Point(8, 9)
        Me.lab기사명.Name = "lab기사명"
        Me.lab기사명.Size = New System.Drawing.Size(966, 41)
        Me.lab기사명.TabIndex = 0
        Me.lab기사명.Text = "통계"
        Me.lab기사명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg기사통계
        '
        Me.dbg기사통계.AllowUserToAddRows = False
        Me.dbg기사통계.AllowUserToResizeRows = False
        Me.dbg기사통계.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg기사통계.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg기사통계.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg기사통계.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg기사통계.Location = New System.Drawing.Point(8, 68)
        Me.dbg기사통계.Name = "dbg기사통계"
        Me.dbg기사통계.RowHeadersVisible = False
        Me.dbg기사통계.RowTemplate.Height = 23
        Me.dbg기사통계.Size = New System.Drawing.Size(966, 394)
        Me.dbg기사통계.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(376, 470)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 34)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "닫기"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frm_0_통계_기사콜통계정산
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 511)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dbg기사통계)
        Me.Controls.Add(Me.lab기사명)
        Me.Name = "frm_0_통계_기사콜통계정산"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기사별 콜수"
        CType(Me.dbg기사통계, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab기사명 As System.Windows.Forms.Label
    Friend WithEvents dbg기사통계 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
End Namespace
