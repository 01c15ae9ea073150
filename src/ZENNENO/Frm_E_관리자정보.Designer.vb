Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_E_관리자정보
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
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.GridContacts = New System.Windows.Forms.DataGridView()
        CType(Me.GridContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExit.Location = New System.Drawing.Point(7, 420)
        Me.BtnExit.Name = "Btn_나가기"
        Me.BtnExit.Size = New System.Drawing.Size(104, 28)
        Me.BtnExit.TabIndex = 107
        Me.BtnExit.Text = "나가기"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Location = New System.Drawing.Point(231, 420)
        Me.BtnSave.Name = "Btn_변경저장"
        Me.BtnSave.Size = New System.Drawing.Size(104, 28)
        Me.BtnSave.TabIndex = 108
        Me.BtnSave.Text = "변경후 저장"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'GridContacts
        '
        Me.GridContacts.BackgroundColor = System.Drawing.Color.White
        Me.GridContacts.ColumnHeadersHeight = 28
        Me.GridContacts.Location = New System.Drawing.Point(5, 6)
        Me.GridContacts.Name = "dbg_상점관리자_연락처"
        Me.GridContacts.RowHeadersVisible = False
        Me.GridContacts.RowTemplate.Height = 23
        Me.GridContacts.Size = New System.Drawing.Size(330, 408)
        Me.GridContacts.TabIndex = 109
        '
        'Frm_E_관리자정보
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 454)
        Me.Controls.Add(Me.GridContacts)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnExit)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_E_관리자정보"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "연락처 변경"
        CType(Me.GridContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents GridContacts As System.Windows.Forms.DataGridView
End Class
End Namespace
