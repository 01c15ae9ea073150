Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_wc_가상계좌_은행별할당202406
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
        Me.AssignPanel = New System.Windows.Forms.Panel()
        Me.AccountGrid = New System.Windows.Forms.DataGridView()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.AvailableBanksLabel = New System.Windows.Forms.Label()
        Me.ShinhanButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.AssignPanel.SuspendLayout()
        CType(Me.AccountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AssignPanel
        '
        Me.AssignPanel.BackColor = System.Drawing.Color.White
        Me.AssignPanel.Controls.Add(Me.AccountGrid)
        Me.AssignPanel.Controls.Add(Me.CountLabel)
        Me.AssignPanel.Controls.Add(Me.AvailableBanksLabel)
        Me.AssignPanel.Controls.Add(Me.ShinhanButton)
        Me.AssignPanel.Controls.Add(Me.TitleLabel)
        Me.AssignPanel.Location = New System.Drawing.Point(5, 5)
        Me.AssignPanel.Name = "P_가상계좌_은행할당"
        Me.AssignPanel.Size = New System.Drawing.Size(231, 302)
        Me.AssignPanel.TabIndex = 0
        '
        'AccountGrid
        '
        Me.AccountGrid.AllowUserToAddRows = False
        Me.AccountGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AccountGrid.Location = New System.Drawing.Point(204, 212)
        Me.AccountGrid.Name = "DBG_가상계좌_갯수"
        Me.AccountGrid.RowTemplate.Height = 23
        Me.AccountGrid.Size = New System.Drawing.Size(241, 120)
        Me.AccountGrid.TabIndex = 3
        Me.AccountGrid.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CountLabel.Location = New System.Drawing.Point(121, 50)
        Me.CountLabel.Name = "Label2"
        Me.CountLabel.Size = New System.Drawing.Size(72, 23)
        Me.CountLabel.TabIndex = 2
        Me.CountLabel.Text = "Label1"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AvailableBanksLabel
        '
        Me.AvailableBanksLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AvailableBanksLabel.Location = New System.Drawing.Point(30, 50)
        Me.AvailableBanksLabel.Name = "Lab_가능은행명"
        Me.AvailableBanksLabel.Size = New System.Drawing.Size(89, 23)
        Me.AvailableBanksLabel.TabIndex = 2
        Me.AvailableBanksLabel.Text = "가능은행명:"
        Me.AvailableBanksLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShinhanButton
        '
        Me.ShinhanButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShinhanButton.Location = New System.Drawing.Point(30, 109)
        Me.ShinhanButton.Name = "Btn_신한"
        Me.ShinhanButton.Size = New System.Drawing.Size(165, 34)
        Me.ShinhanButton.TabIndex = 1
        Me.ShinhanButton.Tag = "신한은행"
        Me.ShinhanButton.Text = "Button1"
        Me.ShinhanButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(231, 36)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "가상계좌 은행할당"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_wc_가상계좌_은행별할당202406
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 308)
        Me.Controls.Add(Me.AssignPanel)
        Me.Name = "FRM_wc_가상계좌_은행별할당202406"
        Me.Text = "FRM_wc_가상계좌_은행별할당202406"
        Me.AssignPanel.ResumeLayout(False)
        CType(Me.AccountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AssignPanel As System.Windows.Forms.Panel
    Friend WithEvents AvailableBanksLabel As System.Windows.Forms.Label
    Friend WithEvents ShinhanButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents AccountGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
