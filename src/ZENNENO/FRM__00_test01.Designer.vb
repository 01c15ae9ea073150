Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM__00_test01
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MovablePanel3 = New Global.ZENNENO.MovablePanel()
        Me.MovablePanel2 = New Global.ZENNENO.MovablePanel()
        Me.MovablePanel1 = New Global.ZENNENO.MovablePanel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(495, 168)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(189, 150)
        Me.DataGridView1.TabIndex = 3
        '
        'MovablePanel3
        '
        Me.MovablePanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MovablePanel3.Location = New System.Drawing.Point(13, 324)
        Me.MovablePanel3.Name = "MovablePanel3"
        Me.MovablePanel3.Size = New System.Drawing.Size(671, 193)
        Me.MovablePanel3.TabIndex = 2
        '
        'MovablePanel2
        '
        Me.MovablePanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MovablePanel2.Location = New System.Drawing.Point(493, 12)
        Me.MovablePanel2.Name = "MovablePanel2"
        Me.MovablePanel2.Size = New System.Drawing.Size(191, 150)
        Me.MovablePanel2.TabIndex = 1
        '
        'MovablePanel1
        '
        Me.MovablePanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MovablePanel1.Location = New System.Drawing.Point(13, 12)
        Me.MovablePanel1.Name = "MovablePanel1"
        Me.MovablePanel1.Size = New System.Drawing.Size(465, 294)
        Me.MovablePanel1.TabIndex = 0
        '
        'FRM__00_test01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 538)
        Me.Controls.Add(Me.MovablePanel3)
        Me.Controls.Add(Me.MovablePanel2)
        Me.Controls.Add(Me.MovablePanel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "FRM__00_test01"
        Me.Text = "FRM_00_test01"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MovablePanel1 As MovablePanel
    Friend WithEvents MovablePanel2 As MovablePanel
    Friend WithEvents MovablePanel3 As MovablePanel
    Friend WithEvents DataGridView1 As DataGridView
End Class
End Namespace
