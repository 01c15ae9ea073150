Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_가상계좌_은행별할당KICC_XX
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
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AllocationPanel = New System.Windows.Forms.Panel()
        Me.BankCountGrid = New System.Windows.Forms.DataGridView()
        Me.UnavailableLabel = New System.Windows.Forms.Label()
        Me.AvailableBanksLabel = New System.Windows.Forms.Label()
        Me.PostOfficeButton = New System.Windows.Forms.Button()
        Me.DaeguButton = New System.Windows.Forms.Button()
        Me.WoriButton = New System.Windows.Forms.Button()
        Me.KookminButton = New System.Windows.Forms.Button()
        Me.ShinhanButton = New System.Windows.Forms.Button()
        Me.NonghyupButton = New System.Windows.Forms.Button()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.AllocationPanel.SuspendLayout()
        CType(Me.BankCountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AllocationPanel
        '
        Me.AllocationPanel.BackColor = System.Drawing.Color.White
        Me.AllocationPanel.Controls.Add(Me.BankCountGrid)
        Me.AllocationPanel.Controls.Add(Me.UnavailableLabel)
        Me.AllocationPanel.Controls.Add(Me.AvailableBanksLabel)
        Me.AllocationPanel.Controls.Add(Me.PostOfficeButton)
        Me.AllocationPanel.Controls.Add(Me.DaeguButton)
        Me.AllocationPanel.Controls.Add(Me.WoriButton)
        Me.AllocationPanel.Controls.Add(Me.KookminButton)
        Me.AllocationPanel.Controls.Add(Me.ShinhanButton)
        Me.AllocationPanel.Controls.Add(Me.NonghyupButton)
        Me.AllocationPanel.Controls.Add(Me.HeaderLabel)
        Me.AllocationPanel.Location = New System.Drawing.Point(5, 5)
        Me.AllocationPanel.Name = "P_가상계좌_은행할당"
        Me.AllocationPanel.Size = New System.Drawing.Size(231, 302)
        Me.AllocationPanel.TabIndex = 0
        '
        'BankCountGrid
        '
        Me.BankCountGrid.AllowUserToAddRows = False
        Me.BankCountGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BankCountGrid.Location = New System.Drawing.Point(204, 212)
        Me.BankCountGrid.Name = "DBG_가상계좌_갯수"
        Me.BankCountGrid.RowTemplate.Height = 23
        Me.BankCountGrid.Size = New System.Drawing.Size(241, 120)
        Me.BankCountGrid.TabIndex = 3
        Me.BankCountGrid.Visible = False
        '
        'UnavailableLabel
        '
        Me.UnavailableLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UnavailableLabel.Location = New System.Drawing.Point(121, 50)
        Me.UnavailableLabel.Name = "Label2"
        Me.UnavailableLabel.Size = New System.Drawing.Size(72, 23)
        Me.UnavailableLabel.TabIndex = 2
        Me.UnavailableLabel.Text = "가능은행명"
        Me.UnavailableLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AvailableBanksLabel
        '
        Me.AvailableBanksLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AvailableBanksLabel.Location = New System.Drawing.Point(30, 50)
        Me.AvailableBanksLabel.Name = "Lab_가능은행명"
        Me.AvailableBanksLabel.Size = New System.Drawing.Size(89, 23)
        Me.AvailableBanksLabel.TabIndex = 2
        Me.AvailableBanksLabel.Text = "가능은행명"
        Me.AvailableBanksLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PostOfficeButton
        '
        Me.PostOfficeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PostOfficeButton.Location = New System.Drawing.Point(30, 249)
        Me.PostOfficeButton.Name = "Btn_우체국"
        Me.PostOfficeButton.Size = New System.Drawing.Size(165, 34)
        Me.PostOfficeButton.TabIndex = 1
        Me.PostOfficeButton.Text = "우체국"
        Me.PostOfficeButton.UseVisualStyleBackColor = False
        '
        'DaeguButton
        '
        Me.DaeguButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DaeguButton.Location = New System.Drawing.Point(30, 214)
        Me.DaeguButton.Name = "Btn_대구"
        Me.DaeguButton.Size = New System.Drawing.Size(165, 34)
        Me.DaeguButton.TabIndex = 1
        Me.DaeguButton.Text = "대구은행"
        Me.DaeguButton.UseVisualStyleBackColor = False
        '
        'WoriButton
        '
        Me.WoriButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WoriButton.Location = New System.Drawing.Point(30, 179)
        Me.WoriButton.Name = "Btn_우리"
        Me.WoriButton.Size = New System.Drawing.Size(165, 34)
        Me.WoriButton.TabIndex = 1
        Me.WoriButton.Text = "우리"
        Me.WoriButton.UseVisualStyleBackColor = False
        '
        'KookminButton
        '
        Me.KookminButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KookminButton.Location = New System.Drawing.Point(30, 144)
        Me.KookminButton.Name = "Btn_국민"
        Me.KookminButton.Size = New System.Drawing.Size(165, 34)
        Me.KookminButton.TabIndex = 1
        Me.KookminButton.Text = "국민"
        Me.KookminButton.UseVisualStyleBackColor = False
        '
        'ShinhanButton
        '
        Me.ShinhanButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShinhanButton.Location = New System.Drawing.Point(30, 109)
        Me.ShinhanButton.Name = "Btn_신한"
        Me.ShinhanButton.Size = New System.Drawing.Size(165, 34)
        Me.ShinhanButton.TabIndex = 1
        Me.ShinhanButton.Text = "신한"
        Me.ShinhanButton.UseVisualStyleBackColor = False
        '
        'NonghyupButton
        '
        Me.NonghyupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NonghyupButton.Location = New System.Drawing.Point(30, 74)
        Me.NonghyupButton.Name = "Btn_농협"
        Me.NonghyupButton.Size = New System.Drawing.Size(165, 34)
        Me.NonghyupButton.TabIndex = 1
        Me.NonghyupButton.Text = "농협"
        Me.NonghyupButton.UseVisualStyleBackColor = False
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(231, 36)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "KICC 가상계좌 은행별 할당건수 안내"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_가상계좌_은행별할당KICC_XX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 308)
        Me.Controls.Add(Me.AllocationPanel)
        Me.Name = "FRM_가상계좌_은행별할당KICC_XX"
        Me.Text = "FRM_가상계좌_은행별할당KICC_XX"
        Me.AllocationPanel.ResumeLayout(False)
        CType(Me.BankCountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AllocationPanel As System.Windows.Forms.Panel
    Friend WithEvents AvailableBanksLabel As System.Windows.Forms.Label
    Friend WithEvents PostOfficeButton As System.Windows.Forms.Button
    Friend WithEvents DaeguButton As System.Windows.Forms.Button
    Friend WithEvents WoriButton As System.Windows.Forms.Button
    Friend WithEvents KookminButton As System.Windows.Forms.Button
    Friend WithEvents ShinhanButton As System.Windows.Forms.Button
    Friend WithEvents NonghyupButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents UnavailableLabel As System.Windows.Forms.Label
    Friend WithEvents BankCountGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
