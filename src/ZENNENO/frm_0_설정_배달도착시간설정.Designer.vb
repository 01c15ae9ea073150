Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_배달도착시간설정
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_0_설정_배달도착시간설정))
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.StoreGrid = New System.Windows.Forms.DataGridView()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.TimeComboBox = New System.Windows.Forms.ComboBox()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.TimeButton = New System.Windows.Forms.Button()
        Me.ImagePanel = New System.Windows.Forms.Panel()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn종료
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(23, 525)
        Me.ExitButton.Name = "btn종료"
        Me.ExitButton.Size = New System.Drawing.Size(107, 28)
        Me.ExitButton.TabIndex = 22
        Me.ExitButton.Text = "닫기"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'dbg상점명
        '
        Me.StoreGrid.AllowUserToAddRows = False
        Me.StoreGrid.AllowUserToResizeRows = False
        Me.StoreGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.StoreGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.StoreGrid.GridColor = System.Drawing.SystemColors.AppWorkspace
        Me.StoreGrid.Location = New System.Drawing.Point(320, 38)
        Me.StoreGrid.Name = "dbg상점명"
        Me.StoreGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.StoreGrid.RowHeadersVisible = False
        Me.StoreGrid.RowTemplate.Height = 23
        Me.StoreGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreGrid.Size = New System.Drawing.Size(373, 481)
        Me.StoreGrid.TabIndex = 14
        '
        'Label1
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(4, 5)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(783, 30)
        Me.HeaderLabel.TabIndex = 23
        Me.HeaderLabel.Text = "등록상점의 배달도착시간을 설정하실 수 있습니다. 해당배달시간 전, 후 15분 이내에만 설정을 변경하실수 있으므로 시간을 잘" & _
            " 선택하여 주시기 바랍니다."
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel.Location = New System.Drawing.Point(320, 525)
        Me.StatusLabel.Name = "Label2"
        Me.StatusLabel.Size = New System.Drawing.Size(125, 26)
        Me.StatusLabel.TabIndex = 24
        Me.StatusLabel.Text = "배달도착시간 : "
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb시간
        '
        Me.TimeComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TimeComboBox.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TimeComboBox.FormattingEnabled = True
        Me.TimeComboBox.Items.AddRange(New Object() {"", "11시", "12시", "13시", "14시", "15시", "16시", "17시", "18시", "19시", "20시"})
        Me.TimeComboBox.Location = New System.Drawing.Point(451, 527)
        Me.TimeComboBox.Name = "cmb시간"
        Me.TimeComboBox.Size = New System.Drawing.Size(72, 24)
        Me.TimeComboBox.TabIndex = 25
        Me.TimeComboBox.Text = "시로 설정"
        '
        'Label3
        '
        Me.UnitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(529, 535)
        Me.UnitLabel.Name = "Label3"
        Me.UnitLabel.Size = New System.Drawing.Size(17, 12)
        Me.UnitLabel.TabIndex = 26
        Me.UnitLabel.Text = "시"
        '
        'btn시간설정
        '
        Me.TimeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TimeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimeButton.Location = New System.Drawing.Point(552, 525)
        Me.TimeButton.Name = "btn시간설정"
        Me.TimeButton.Size = New System.Drawing.Size(141, 27)
        Me.TimeButton.TabIndex = 27
        Me.TimeButton.Text = "도착시간 설정"
        Me.TimeButton.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.ImagePanel.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.ImagePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImagePanel.Enabled = False
        Me.ImagePanel.Location = New System.Drawing.Point(4, 39)
        Me.ImagePanel.Name = "Panel1"
        Me.ImagePanel.Size = New System.Drawing.Size(310, 243)
        Me.ImagePanel.TabIndex = 28
        '
        'lab_설명
        '
        Me.DescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescriptionLabel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.Red
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 298)
        Me.DescriptionLabel.Name = "lab_설명"
        Me.DescriptionLabel.Size = New System.Drawing.Size(310, 179)
        Me.DescriptionLabel.TabIndex = 29
        Me.DescriptionLabel.Text = resources.GetString("lab_설명.Text")
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_0_설정_배달도착시간설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 556)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.ImagePanel)
        Me.Controls.Add(Me.TimeButton)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.TimeComboBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.StoreGrid)
        Me.Name = "frm_0_설정_배달도착시간설정"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "배달도착시간 설정"
        CType(Me.StoreGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents StoreGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TimeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents TimeButton As System.Windows.Forms.Button
    Friend WithEvents ImagePanel As Panel
    Friend WithEvents DescriptionLabel As Label
End Class
End Namespace
