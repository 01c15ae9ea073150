Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_대리점_이름_변경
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

    'Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    'Windows 폼 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DealerNameLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.btn나가기 = New System.Windows.Forms.Button()
        Me.ConfirmPanel = New System.Windows.Forms.Panel()
        Me.ConfirmCancelButton = New System.Windows.Forms.Button()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ConfirmHeadingLabel = New System.Windows.Forms.Label()
        Me.NewNameLabel = New System.Windows.Forms.Label()
        Me.FootnoteLabel = New System.Windows.Forms.Label()
        Me.RegionUseCheckBox = New System.Windows.Forms.CheckBox()
        Me.NoRegionCheckBox = New System.Windows.Forms.CheckBox()
        Me.TopPanel.SuspendLayout()
        Me.ConfirmPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DealerNameLabel
        '
        Me.DealerNameLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DealerNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerNameLabel.Font = New System.Drawing.Font(My.Resources.Resource1.개인대리점명, 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DealerNameLabel.Location = New System.Drawing.Point(0, 3)
        Me.DealerNameLabel.Name = "DealerNameLabel"
        Me.DealerNameLabel.Size = New System.Drawing.Size(312, 34)
        Me.DealerNameLabel.TabIndex = 0
        Me.DealerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Font = New System.Drawing.Font(My.Resources.Resource1.Noto_Sans_CJK_KR_Bold, 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(2, 40)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(309, 39)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "레벨을 더블클릭하면 이하 사용적+하향이 동시변경(@)"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopPanel
        '
        Me.TopPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopPanel.BackColor = System.Drawing.Color.White
        Me.TopPanel.Controls.Add(Me.NoRegionCheckBox)
        Me.TopPanel.Controls.Add(Me.RegionUseCheckBox)
        Me.TopPanel.Controls.Add(Me.FootnoteLabel)
        Me.TopPanel.Controls.Add(Me.NameTextBox)
        Me.TopPanel.Controls.Add(Me.PromptLabel)
        Me.TopPanel.Location = New System.Drawing.Point(1, 88)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(309, 123)
        Me.TopPanel.TabIndex = 2
        '
        'NameTextBox
        '
        Me.NameTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameTextBox.Font = New System.Drawing.Font(My.Resources.Resource1.Noto_Sans_CJK_KR_Bold, 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NameTextBox.Location = New System.Drawing.Point(14, 54)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(268, 26)
        Me.NameTextBox.TabIndex = 56
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSize = True
        Me.PromptLabel.Font = New System.Drawing.Font(My.Resources.Resource1.나눔스퀘어_aac_bold, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PromptLabel.Location = New System.Drawing.Point(11, 20)
        Me.PromptLabel.Name = "PromptLabel"
        Me.PromptLabel.Size = New System.Drawing.Size(185, 16)
        Me.PromptLabel.TabIndex = 0
        Me.PromptLabel.Text = "변경 대리점명을 입력해 주세요."
        Me.PromptLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SubmitButton
        '
        Me.SubmitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SubmitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubmitButton.Location = New System.Drawing.Point(13, 227)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(126, 25)
        Me.SubmitButton.TabIndex = 3
        Me.SubmitButton.Text = "변경신청"
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'btn나가기
        '
        Me.btn나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn나가기.Location = New System.Drawing.Point(172, 227)
        Me.btn나가기.Name = "btn나가기"
        Me.btn나가기.Size = New System.Drawing.Size(126, 25)
        Me.btn나가기.TabIndex = 3
        Me.btn나가기.Text = "닫기"
        Me.btn나가기.UseVisualStyleBackColor = True
        '
        'ConfirmPanel
        '
        Me.ConfirmPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ConfirmPanel.Controls.Add(Me.ConfirmCancelButton)
        Me.ConfirmPanel.Controls.Add(Me.ConfirmButton)
        Me.ConfirmPanel.Controls.Add(Me.ConfirmHeadingLabel)
        Me.ConfirmPanel.Controls.Add(Me.NewNameLabel)
        Me.ConfirmPanel.Location = New System.Drawing.Point(0, 40)
        Me.ConfirmPanel.Name = "ConfirmPanel"
        Me.ConfirmPanel.Size = New System.Drawing.Size(311, 212)
        Me.ConfirmPanel.TabIndex = 4
        Me.ConfirmPanel.Visible = False
        '
        'ConfirmCancelButton
        '
        Me.ConfirmCancelButton.Location = New System.Drawing.Point(201, 149)
        Me.ConfirmCancelButton.Name = "ConfirmCancelButton"
        Me.ConfirmCancelButton.Size = New System.Drawing.Size(96, 41)
        Me.ConfirmCancelButton.TabIndex = 2
        Me.ConfirmCancelButton.Text = "취소"
        Me.ConfirmCancelButton.UseVisualStyleBackColor = True
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(70, 149)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(96, 41)
        Me.ConfirmButton.TabIndex = 2
        Me.ConfirmButton.Text = "확인"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'ConfirmHeadingLabel
        '
        Me.ConfirmHeadingLabel.AutoSize = True
        Me.ConfirmHeadingLabel.Font = New System.Drawing.Font(My.Resources.Resource1.Noto_Sans_CJK_KR_Bold, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ConfirmHeadingLabel.Location = New System.Drawing.Point(141, 24)
        Me.ConfirmHeadingLabel.Name = "ConfirmHeadingLabel"
        Me.ConfirmHeadingLabel.Size = New System.Drawing.Size(28, 21)
        Me.ConfirmHeadingLabel.TabIndex = 1
        Me.ConfirmHeadingLabel.Text = "를"
        '
        'NewNameLabel
        '
        Me.NewNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NewNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NewNameLabel.Font = New System.Drawing.Font(My.Resources.Resource1.Noto_Sans_CJK_KR_Bold, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NewNameLabel.Location = New System.Drawing.Point(12, 68)
        Me.NewNameLabel.Name = "NewNameLabel"
        Me.NewNameLabel.Size = New System.Drawing.Size(285, 37)
        Me.NewNameLabel.TabIndex = 0
        Me.NewNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FootnoteLabel
        '
        Me.FootnoteLabel.AutoSize = True
        Me.FootnoteLabel.Location = New System.Drawing.Point(20, 95)
        Me.FootnoteLabel.Name = "FootnoteLabel"
        Me.FootnoteLabel.Size = New System.Drawing.Size(69, 12)
        Me.FootnoteLabel.TabIndex = 57
        Me.FootnoteLabel.Text = "지역상관없이"
        '
        'RegionUseCheckBox
        '
        Me.RegionUseCheckBox.AutoSize = True
        Me.RegionUseCheckBox.Location = New System.Drawing.Point(95, 94)
        Me.RegionUseCheckBox.Name = "RegionUseCheckBox"
        Me.RegionUseCheckBox.Size = New System.Drawing.Size(66, 16)
        Me.RegionUseCheckBox.TabIndex = 58
        Me.RegionUseCheckBox.Text = "지역상관"
        Me.RegionUseCheckBox.UseVisualStyleBackColor = True
        '
        'NoRegionCheckBox
        '
        Me.NoRegionCheckBox.AutoSize = True
        Me.NoRegionCheckBox.Checked = True
        Me.NoRegionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NoRegionCheckBox.Location = New System.Drawing.Point(182, 94)
        Me.NoRegionCheckBox.Name = "NoRegionCheckBox"
        Me.NoRegionCheckBox.Size = New System.Drawing.Size(66, 16)
        Me.NoRegionCheckBox.TabIndex = 58
        Me.NoRegionCheckBox.Text = "지역없음"
        Me.NoRegionCheckBox.UseVisualStyleBackColor = True
        '
        'frm_대리점_이름_변경
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.ConfirmPanel)
        Me.Controls.Add(Me.btn나가기)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DealerNameLabel)
        Me.Name = "frm_대리점_이름_변경"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "대리점 이름변경 요청"
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        Me.ConfirmPanel.ResumeLayout(False)
        Me.ConfirmPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DealerNameLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents ConfirmPanel As System.Windows.Forms.Panel
    Friend WithEvents ConfirmHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmCancelButton As System.Windows.Forms.Button
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents NewNameLabel As System.Windows.Forms.Label
    Friend WithEvents NoRegionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RegionUseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FootnoteLabel As System.Windows.Forms.Label
End Class
End Namespace
