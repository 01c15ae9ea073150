Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_E_기사거부_대리점에서_등록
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
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
    Me.NoticeLabel = New System.Windows.Forms.Label()
    Me.TitleLabel = New System.Windows.Forms.Label()
    Me.DescriptionLabel = New System.Windows.Forms.Label()
    Me.DriverListGrid = New System.Windows.Forms.DataGridView()
    Me.ShopSettingsGrid = New System.Windows.Forms.DataGridView()
    Me.SettingColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ShopNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SaveSettingsButton = New System.Windows.Forms.Button()
    Me.btn나가기 = New System.Windows.Forms.Button()
    Me.ShopStatusGrid = New System.Windows.Forms.DataGridView()
    Me.StatusLabel = New System.Windows.Forms.Label()
    CType(Me.DriverListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ShopSettingsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ShopStatusGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'NoticeLabel
    '
    Me.NoticeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.NoticeLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.NoticeLabel.Location = New System.Drawing.Point(7, 29)
    Me.NoticeLabel.Name = "Label1"
    Me.NoticeLabel.Size = New System.Drawing.Size(555, 26)
    Me.NoticeLabel.TabIndex = 0
    Me.NoticeLabel.Text = "좌측 기사목록을 선택한 후 우측에 거부하는 상점을 설정하십시오 , 디폴트는 전상점-체크되어있음"
    Me.NoticeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TitleLabel
    '
    Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.TitleLabel.Location = New System.Drawing.Point(8, 7)
    Me.TitleLabel.Name = "Label2"
    Me.TitleLabel.Size = New System.Drawing.Size(555, 22)
    Me.TitleLabel.TabIndex = 0
    Me.TitleLabel.Text = "기사리스트"
    Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'DescriptionLabel
    '
    Me.DescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.DescriptionLabel.Location = New System.Drawing.Point(6, 5)
    Me.DescriptionLabel.Name = "Label3"
    Me.DescriptionLabel.Size = New System.Drawing.Size(559, 77)
    Me.DescriptionLabel.TabIndex = 1
    '
    'DriverListGrid
    '
    Me.DriverListGrid.AllowUserToAddRows = False
    Me.DriverListGrid.AllowUserToOrderColumns = True
    Me.DriverListGrid.AllowUserToResizeRows = False
    Me.DriverListGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.DriverListGrid.BackgroundColor = System.Drawing.Color.White
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DriverListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.DriverListGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DriverListGrid.DefaultCellStyle = DataGridViewCellStyle2
    Me.DriverListGrid.Location = New System.Drawing.Point(5, 85)
    Me.DriverListGrid.Name = "dbg기사명단"
    Me.DriverListGrid.ReadOnly = True
    Me.DriverListGrid.RowHeadersVisible = False
    Me.DriverListGrid.RowTemplate.Height = 23
    Me.DriverListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.DriverListGrid.Size = New System.Drawing.Size(244, 510)
    Me.DriverListGrid.TabIndex = 2
    '
    'ShopSettingsGrid
    '
    Me.ShopSettingsGrid.AllowUserToAddRows = False
    Me.ShopSettingsGrid.AllowUserToDeleteRows = False
    Me.ShopSettingsGrid.AllowUserToOrderColumns = True
    Me.ShopSettingsGrid.AllowUserToResizeRows = False
    Me.ShopSettingsGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ShopSettingsGrid.BackgroundColor = System.Drawing.Color.White
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ShopSettingsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
    Me.ShopSettingsGrid.ColumnHeadersHeight = 32
    Me.ShopSettingsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.ShopSettingsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SettingColumn, Me.ShopNameColumn})
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.ShopSettingsGrid.DefaultCellStyle = DataGridViewCellStyle5
    Me.ShopSettingsGrid.Location = New System.Drawing.Point(251, 85)
    Me.ShopSettingsGrid.Name = "dbg상점설정"
    Me.ShopSettingsGrid.ReadOnly = True
    Me.ShopSettingsGrid.RowHeadersVisible = False
    Me.ShopSettingsGrid.RowTemplate.Height = 23
    Me.ShopSettingsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.ShopSettingsGrid.Size = New System.Drawing.Size(314, 510)
    Me.ShopSettingsGrid.TabIndex = 3
    '
    'SettingColumn
    '
    Me.SettingColumn.HeaderText = "설정"
    Me.SettingColumn.Name = "설정"
    Me.SettingColumn.ReadOnly = True
    Me.SettingColumn.Width = 70
    '
    'ShopNameColumn
    '
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.ShopNameColumn.DefaultCellStyle = DataGridViewCellStyle4
    Me.ShopNameColumn.HeaderText = "상호"
    Me.ShopNameColumn.Name = "상호"
    Me.ShopNameColumn.ReadOnly = True
    Me.ShopNameColumn.Width = 240
    '
    'SaveSettingsButton
    '
    Me.SaveSettingsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.SaveSettingsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.SaveSettingsButton.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.SaveSettingsButton.Location = New System.Drawing.Point(252, 597)
    Me.SaveSettingsButton.Name = "btn설정하기"
    Me.SaveSettingsButton.Size = New System.Drawing.Size(133, 29)
    Me.SaveSettingsButton.TabIndex = 4
    Me.SaveSettingsButton.Text = "설정      Alt+S"
    Me.SaveSettingsButton.UseVisualStyleBackColor = False
    '
    'btn나가기
    '
    Me.btn나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btn나가기.BackColor = System.Drawing.Color.White
    Me.btn나가기.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btn나가기.Location = New System.Drawing.Point(430, 597)
    Me.btn나가기.Name = "btn나가기"
    Me.btn나가기.Size = New System.Drawing.Size(133, 29)
    Me.btn나가기.TabIndex = 4
    Me.btn나가기.Text = "나가기    Alt+x"
    Me.btn나가기.UseVisualStyleBackColor = False
    '
    'ShopStatusGrid
    '
    Me.ShopStatusGrid.AllowUserToAddRows = False
    Me.ShopStatusGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ShopStatusGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.ShopStatusGrid.Location = New System.Drawing.Point(10, 604)
    Me.ShopStatusGrid.Name = "dbg상점상태"
    Me.ShopStatusGrid.RowTemplate.Height = 23
    Me.ShopStatusGrid.Size = New System.Drawing.Size(176, 21)
    Me.ShopStatusGrid.TabIndex = 5
    Me.ShopStatusGrid.Visible = False
    '
    'StatusLabel
    '
    Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
    Me.StatusLabel.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.StatusLabel.Location = New System.Drawing.Point(8, 56)
    Me.StatusLabel.Name = "Label4"
    Me.StatusLabel.Size = New System.Drawing.Size(555, 22)
    Me.StatusLabel.TabIndex = 6
    Me.StatusLabel.Text = "전상점설정     설정"
    Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'frm_0_설정_E_기사거부_대리점에서_등록
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(571, 628)
    Me.Controls.Add(Me.StatusLabel)
    Me.Controls.Add(Me.ShopStatusGrid)
    Me.Controls.Add(Me.btn나가기)
    Me.Controls.Add(Me.SaveSettingsButton)
    Me.Controls.Add(Me.ShopSettingsGrid)
    Me.Controls.Add(Me.DriverListGrid)
    Me.Controls.Add(Me.TitleLabel)
    Me.Controls.Add(Me.NoticeLabel)
    Me.Controls.Add(Me.DescriptionLabel)
    Me.Name = "frm_0_설정_E_기사거부_대리점에서_등록"
    Me.Text = "E. 기사관리- 거부설정(대리점등록)   "
    CType(Me.DriverListGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ShopSettingsGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ShopStatusGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents NoticeLabel As System.Windows.Forms.Label
  Friend WithEvents TitleLabel As System.Windows.Forms.Label
  Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
  Friend WithEvents DriverListGrid As System.Windows.Forms.DataGridView
  Friend WithEvents ShopSettingsGrid As System.Windows.Forms.DataGridView
  Friend WithEvents SaveSettingsButton As System.Windows.Forms.Button
  Friend WithEvents btn나가기 As System.Windows.Forms.Button
  Friend WithEvents ShopStatusGrid As System.Windows.Forms.DataGridView
  Friend WithEvents StatusLabel As System.Windows.Forms.Label
  Friend WithEvents SettingColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ShopNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
