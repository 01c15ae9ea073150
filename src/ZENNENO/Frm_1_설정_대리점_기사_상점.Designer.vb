Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_1_설정_대리점_기사_상점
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
        Me.PageBrowser = New System.Windows.Forms.WebBrowser()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SettingsPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.SettingsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PageBrowser
        '
        Me.PageBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageBrowser.Location = New System.Drawing.Point(4, 45)
        Me.PageBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PageBrowser.Name = "WEB_대리점상점기사"
        Me.PageBrowser.ScriptErrorsSuppressed = True
        Me.PageBrowser.Size = New System.Drawing.Size(682, 584)
        Me.PageBrowser.TabIndex = 0
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(581, 635)
        Me.CloseButton.Name = "Btn_닫기"
        Me.CloseButton.Size = New System.Drawing.Size(105, 40)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "닫기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SettingsPanel
        '
        Me.SettingsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsPanel.Controls.Add(Me.TitleLabel)
        Me.SettingsPanel.Location = New System.Drawing.Point(-1, 0)
        Me.SettingsPanel.Name = "P_설정"
        Me.SettingsPanel.Size = New System.Drawing.Size(697, 45)
        Me.SettingsPanel.TabIndex = 2
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 1)
        Me.TitleLabel.Name = "LAB_대리점상점기사"
        Me.TitleLabel.Size = New System.Drawing.Size(694, 42)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_1_설정_대리점_기사_상점
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 685)
        Me.Controls.Add(Me.SettingsPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PageBrowser)
        Me.Name = "Frm_1_설정_대리점_기사_상점"
        Me.Text = "Frm_1_설정_정산"
        Me.SettingsPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PageBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SettingsPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
End Namespace
