Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_대리점암호입력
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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_0_대리점암호입력))
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.RememberCheckBox = New System.Windows.Forms.CheckBox()
        Me.SharedUsersGrid = New System.Windows.Forms.DataGridView()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.HiddenButton = New System.Windows.Forms.Button()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.LogoPanel = New System.Windows.Forms.Panel()
        Me.CloseLabel = New ZENNENO.TLabel()
        Me.RemoteSelectLabel = New ZENNENO.TLabel()
        Me.NewVersionLabel = New ZENNENO.TLabel()
        Me.FooterLabel = New ZENNENO.TLabel()
        CType(Me.SharedUsersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogoPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'IdTextBox
        '
        Me.IdTextBox.BackColor = System.Drawing.Color.White
        Me.IdTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(814244), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IdTextBox.ForeColor = System.Drawing.Color.Black
        Me.IdTextBox.Location = New System.Drawing.Point(186, 187)
        Me.IdTextBox.Name = "txt아이디"
        Me.IdTextBox.Size = New System.Drawing.Size(336, 28)
        Me.IdTextBox.TabIndex = 69
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.BackColor = System.Drawing.Color.White
        Me.PasswordTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PasswordTextBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(814268), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PasswordTextBox.ForeColor = System.Drawing.Color.Black
        Me.PasswordTextBox.Location = New System.Drawing.Point(186, 242)
        Me.PasswordTextBox.Name = "txt암호"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(336, 28)
        Me.PasswordTextBox.TabIndex = 70
        '
        'RememberCheckBox
        '
        Me.RememberCheckBox.AutoSize = True
        Me.RememberCheckBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RememberCheckBox.Checked = True
        Me.RememberCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RememberCheckBox.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(814290), 12.0!)
        Me.RememberCheckBox.ForeColor = System.Drawing.Color.Navy
        Me.RememberCheckBox.Location = New System.Drawing.Point(186, 313)
        Me.RememberCheckBox.Name = "chk암호기억"
        Me.RememberCheckBox.Size = New System.Drawing.Size(128, 20)
        Me.RememberCheckBox.TabIndex = 71
        Me.RememberCheckBox.Text = "암호기억하기!"
        Me.RememberCheckBox.UseVisualStyleBackColor = False
        '
        'SharedUsersGrid
        '
        Me.SharedUsersGrid.AllowUserToAddRows = False
        Me.SharedUsersGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SharedUsersGrid.Location = New System.Drawing.Point(24, 390)
        Me.SharedUsersGrid.Name = "DBG공유1"
        Me.SharedUsersGrid.RowTemplate.Height = 23
        Me.SharedUsersGrid.Size = New System.Drawing.Size(267, 39)
        Me.SharedUsersGrid.TabIndex = 77
        Me.SharedUsersGrid.Visible = False
        '
        'SizeLabel
        '
        Me.SizeLabel.BackColor = System.Drawing.Color.White
        Me.SizeLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(814350), 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SizeLabel.ForeColor = System.Drawing.Color.Navy
        Me.SizeLabel.Location = New System.Drawing.Point(13, 14)
        Me.SizeLabel.Name = "label_size"
        Me.SizeLabel.Size = New System.Drawing.Size(532, 46)
        Me.SizeLabel.TabIndex = 78
        Me.SizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HiddenButton
        '
        Me.HiddenButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.HiddenButton.Location = New System.Drawing.Point(73, 313)
        Me.HiddenButton.Name = "Button1"
        Me.HiddenButton.Size = New System.Drawing.Size(87, 20)
        Me.HiddenButton.TabIndex = 79
        Me.HiddenButton.Text = "CommandButton1 ..."
        Me.HiddenButton.UseVisualStyleBackColor = False
        Me.HiddenButton.Visible = False
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ConfirmButton.BackgroundImage = CType(resources.GetObject("but_확인.BackgroundImage"), System.Drawing.Image)
        Me.ConfirmButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ConfirmButton.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.ForeColor = System.Drawing.Color.Navy
        Me.ConfirmButton.Location = New System.Drawing.Point(414, 297)
        Me.ConfirmButton.Name = "but_확인"
        Me.ConfirmButton.Size = New System.Drawing.Size(124, 49)
        Me.ConfirmButton.TabIndex = 81
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'LogoPanel
        '
        Me.LogoPanel.BackColor = System.Drawing.Color.Transparent
        Me.LogoPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoPanel.Controls.Add(Me.SizeLabel)
        Me.LogoPanel.Location = New System.Drawing.Point(26, 57)
        Me.LogoPanel.Name = "P_로고판넬"
        Me.LogoPanel.Size = New System.Drawing.Size(565, 74)
        Me.LogoPanel.TabIndex = 83
        '
        'CloseLabel
        '
        Me.CloseLabel.BorderColor = System.Drawing.Color.Black
        Me.CloseLabel.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.CloseLabel.BorderWidth = 1.0!
        Me.CloseLabel.Image = Nothing
        Me.CloseLabel.Location = New System.Drawing.Point(563, 24)
        Me.CloseLabel.Name = "P_닫기"
        Me.CloseLabel.Size = New System.Drawing.Size(29, 27)
        Me.CloseLabel.TabIndex = 86
        Me.CloseLabel.Text = Nothing
        Me.CloseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RemoteSelectLabel
        '
        Me.RemoteSelectLabel.BorderColor = System.Drawing.Color.Black
        Me.RemoteSelectLabel.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.RemoteSelectLabel.BorderWidth = 1.0!
        Me.RemoteSelectLabel.Image = Nothing
        Me.RemoteSelectLabel.Location = New System.Drawing.Point(26, 26)
        Me.RemoteSelectLabel.Name = "원격선택"
        Me.RemoteSelectLabel.Size = New System.Drawing.Size(37, 28)
        Me.RemoteSelectLabel.TabIndex = 85
        Me.RemoteSelectLabel.Text = Nothing
        Me.RemoteSelectLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NewVersionLabel
        '
        Me.NewVersionLabel.BorderColor = System.Drawing.Color.Black
        Me.NewVersionLabel.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.NewVersionLabel.BorderWidth = 1.0!
        Me.NewVersionLabel.Image = Nothing
        Me.NewVersionLabel.Location = New System.Drawing.Point(12, 2)
        Me.NewVersionLabel.Name = "TLabel1"
        Me.NewVersionLabel.Size = New System.Drawing.Size(231, 18)
        Me.NewVersionLabel.TabIndex = 82
        Me.NewVersionLabel.Text = "TALMETRA Remote Control System"
        Me.NewVersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FooterLabel
        '
        Me.FooterLabel.BorderColor = System.Drawing.Color.Black
        Me.FooterLabel.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.FooterLabel.BorderWidth = 1.0!
        Me.FooterLabel.Font = New System.Drawing.Font(StringTable.StringTable.GetResourceString(814568), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FooterLabel.Image = Nothing
        Me.FooterLabel.Location = New System.Drawing.Point(353, 419)
        Me.FooterLabel.Name = "T_new_ver"
        Me.FooterLabel.Size = New System.Drawing.Size(238, 17)
        Me.FooterLabel.TabIndex = 87
        Me.FooterLabel.Text = "http://www.dealer-support.example"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_0_대리점암호입력
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(619, 441)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.CloseLabel)
        Me.Controls.Add(Me.RemoteSelectLabel)
        Me.Controls.Add(Me.LogoPanel)
        Me.Controls.Add(Me.NewVersionLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.HiddenButton)
        Me.Controls.Add(Me.SharedUsersGrid)
        Me.Controls.Add(Me.RememberCheckBox)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.IdTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_0_대리점암호입력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALMETRA 승인판매 관리자 암호입력"
        CType(Me.SharedUsersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogoPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RememberCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SharedUsersGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents HiddenButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents NewVersionLabel As TLabel
    Friend WithEvents LogoPanel As System.Windows.Forms.Panel
    Friend WithEvents RemoteSelectLabel As TLabel
    Friend WithEvents CloseLabel As TLabel
    Friend WithEvents FooterLabel As TLabel
End Class
End Namespace
