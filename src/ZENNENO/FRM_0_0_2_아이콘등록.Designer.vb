Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_0_2_아이콘등록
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.IconImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.IconListBox = New System.Windows.Forms.ListBox()
        Me.PreviewLabel = New System.Windows.Forms.Label()
        Me.ImageGrid = New System.Windows.Forms.DataGridView()
        Me.IconDropDown = New System.Windows.Forms.ListBox()
        Me.PreviewPictureBox = New System.Windows.Forms.PictureBox()
        Me.PreviewListBox = New System.Windows.Forms.ListBox()
        Me.PreviewHintLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SaveAndExitButton = New System.Windows.Forms.Button()
        Me.DealerCaptionLabel = New System.Windows.Forms.Label()
        Me.DealerNameLabel = New System.Windows.Forms.Label()
        Me.SourceGrid = New System.Windows.Forms.DataGridView()
        Me.KeyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressIconColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ProgressIconNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WaitIconColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.대기아이콘이름 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.ImageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IconImageList
        '
        Me.IconImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IconImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.IconImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'IconListBox
        '
        Me.IconListBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.IconListBox.FormattingEnabled = True
        Me.IconListBox.ItemHeight = 12
        Me.IconListBox.Location = New System.Drawing.Point(39, 680)
        Me.IconListBox.Name = "아이콘리스트"
        Me.IconListBox.Size = New System.Drawing.Size(232, 64)
        Me.IconListBox.TabIndex = 0
        Me.IconListBox.Visible = False
        '
        'PreviewLabel
        '
        Me.PreviewLabel.Location = New System.Drawing.Point(380, 792)
        Me.PreviewLabel.Name = "LAB_미리보기"
        Me.PreviewLabel.Size = New System.Drawing.Size(124, 37)
        Me.PreviewLabel.TabIndex = 1
        Me.PreviewLabel.Text = "PB_미리보기"
        Me.PreviewLabel.Visible = False
        '
        'ImageGrid
        '
        Me.ImageGrid.AllowUserToAddRows = False
        Me.ImageGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ImageGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.ImageGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImageGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ImageGrid.ColumnHeadersHeight = 32
        Me.ImageGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KeyColumn, Me.DealerNameColumn, Me.ProgressIconColumn, Me.ProgressIconNameColumn, Me.WaitIconColumn, Me.대기아이콘이름})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ImageGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ImageGrid.Location = New System.Drawing.Point(12, 129)
        Me.ImageGrid.MultiSelect = False
        Me.ImageGrid.Name = "dbg_이미지"
        Me.ImageGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImageGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ImageGrid.RowHeadersVisible = False
        Me.ImageGrid.RowTemplate.Height = 23
        Me.ImageGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ImageGrid.Size = New System.Drawing.Size(840, 660)
        Me.ImageGrid.TabIndex = 48
        '
        'IconDropDown
        '
        Me.IconDropDown.FormattingEnabled = True
        Me.IconDropDown.ItemHeight = 12
        Me.IconDropDown.Location = New System.Drawing.Point(588, 680)
        Me.IconDropDown.Name = "ListBox_Icons"
        Me.IconDropDown.Size = New System.Drawing.Size(225, 76)
        Me.IconDropDown.TabIndex = 49
        Me.IconDropDown.Visible = False
        '
        'PreviewPictureBox
        '
        Me.PreviewPictureBox.BackgroundImage = My.Resources.Resources.Picture11
        Me.PreviewPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PreviewPictureBox.Location = New System.Drawing.Point(793, 3)
        Me.PreviewPictureBox.Name = "PB_미리보기"
        Me.PreviewPictureBox.Size = New System.Drawing.Size(56, 54)
        Me.PreviewPictureBox.TabIndex = 2
        Me.PreviewPictureBox.TabStop = False
        '
        'PreviewListBox
        '
        Me.PreviewListBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.PreviewListBox.FormattingEnabled = True
        Me.PreviewListBox.ItemHeight = 12
        Me.PreviewListBox.Location = New System.Drawing.Point(532, 3)
        Me.PreviewListBox.Name = "ListBox_미리보기"
        Me.PreviewListBox.Size = New System.Drawing.Size(237, 112)
        Me.PreviewListBox.TabIndex = 0
        '
        'PreviewHintLabel
        '
        Me.PreviewHintLabel.AutoSize = True
        Me.PreviewHintLabel.Location = New System.Drawing.Point(429, 9)
        Me.PreviewHintLabel.Name = "Label1"
        Me.PreviewHintLabel.Size = New System.Drawing.Size(97, 12)
        Me.PreviewHintLabel.TabIndex = 50
        Me.PreviewHintLabel.Text = "클릭해 선택하세요"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(14, 791)
        Me.CloseButton.Name = "Btn_종"
        Me.CloseButton.Size = New System.Drawing.Size(120, 36)
        Me.CloseButton.TabIndex = 51
        Me.CloseButton.Text = "닫기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SaveAndExitButton
        '
        Me.SaveAndExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveAndExitButton.Location = New System.Drawing.Point(732, 791)
        Me.SaveAndExitButton.Name = "Btn_저장하고_나가기"
        Me.SaveAndExitButton.Size = New System.Drawing.Size(120, 36)
        Me.SaveAndExitButton.TabIndex = 51
        Me.SaveAndExitButton.Text = "저장후_닫기"
        Me.SaveAndExitButton.UseVisualStyleBackColor = False
        '
        'DealerCaptionLabel
        '
        Me.DealerCaptionLabel.BackColor = System.Drawing.Color.White
        Me.DealerCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DealerCaptionLabel.Location = New System.Drawing.Point(20, 88)
        Me.DealerCaptionLabel.Name = "Label2"
        Me.DealerCaptionLabel.Size = New System.Drawing.Size(113, 30)
        Me.DealerCaptionLabel.TabIndex = 52
        Me.DealerCaptionLabel.Text = "설정대리점"
        Me.DealerCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DealerNameLabel
        '
        Me.DealerNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DealerNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DealerNameLabel.Location = New System.Drawing.Point(135, 88)
        Me.DealerNameLabel.Name = "LAB_설정대리점"
        Me.DealerNameLabel.Size = New System.Drawing.Size(227, 30)
        Me.DealerNameLabel.TabIndex = 52
        Me.DealerNameLabel.Text = "선택된_대리점"
        Me.DealerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SourceGrid
        '
        Me.SourceGrid.AllowUserToAddRows = False
        Me.SourceGrid.AllowUserToResizeRows = False
        Me.SourceGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceGrid.BackgroundColor = System.Drawing.Color.White
        Me.SourceGrid.ColumnHeadersHeight = 26
        Me.SourceGrid.Location = New System.Drawing.Point(39, 514)
        Me.SourceGrid.Name = "DBG_대리점_설정읽어오기_원본"
        Me.SourceGrid.ReadOnly = True
        Me.SourceGrid.RowHeadersVisible = False
        Me.SourceGrid.RowTemplate.Height = 23
        Me.SourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SourceGrid.Size = New System.Drawing.Size(216, 141)
        Me.SourceGrid.TabIndex = 53
        Me.SourceGrid.Visible = False
        '
        'KeyColumn
        '
        Me.KeyColumn.HeaderText = "colname"
        Me.KeyColumn.Name = "colname"
        Me.KeyColumn.ReadOnly = True
        Me.KeyColumn.Visible = False
        Me.KeyColumn.Width = 150
        '
        'DealerNameColumn
        '
        Me.DealerNameColumn.HeaderText = "대리점명"
        Me.DealerNameColumn.Name = "대리점명"
        Me.DealerNameColumn.ReadOnly = True
        Me.DealerNameColumn.Width = 200
        '
        'ProgressIconColumn
        '
        Me.ProgressIconColumn.HeaderText = "진행 아이콘"
        Me.ProgressIconColumn.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.ProgressIconColumn.Name = "진행아이콘"
        Me.ProgressIconColumn.ReadOnly = True
        '
        'ProgressIconNameColumn
        '
        Me.ProgressIconNameColumn.HeaderText = "진행아이콘이름"
        Me.ProgressIconNameColumn.Name = "진행아이콘이름"
        Me.ProgressIconNameColumn.ReadOnly = True
        Me.ProgressIconNameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProgressIconNameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ProgressIconNameColumn.Width = 150
        '
        'WaitIconColumn
        '
        Me.WaitIconColumn.HeaderText = "대기 아이콘"
        Me.WaitIconColumn.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.WaitIconColumn.Name = "대기아이콘"
        Me.WaitIconColumn.ReadOnly = True
        '
        '대기아이콘이름
        '
        Me.대기아이콘이름.HeaderText = "대기아이콘이름"
        Me.대기아이콘이름.Name = "대기아이콘이름"
        Me.대기아이콘이름.ReadOnly = True
        Me.대기아이콘이름.Width = 150
        '
        'FRM_0_0_2_아이콘등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(864, 830)
        Me.Controls.Add(Me.SourceGrid)
        Me.Controls.Add(Me.DealerNameLabel)
        Me.Controls.Add(Me.DealerCaptionLabel)
        Me.Controls.Add(Me.SaveAndExitButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PreviewHintLabel)
        Me.Controls.Add(Me.IconDropDown)
        Me.Controls.Add(Me.PreviewListBox)
        Me.Controls.Add(Me.IconListBox)
        Me.Controls.Add(Me.ImageGrid)
        Me.Controls.Add(Me.PreviewPictureBox)
        Me.Controls.Add(Me.PreviewLabel)
        Me.Name = "FRM_0_0_2_아이콘등록"
        Me.Text = "아이콘 등록"
        CType(Me.ImageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IconImageList As System.Windows.Forms.ImageList
    Friend WithEvents IconListBox As System.Windows.Forms.ListBox
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ImageGrid As System.Windows.Forms.DataGridView
    Friend WithEvents IconDropDown As System.Windows.Forms.ListBox
    Friend WithEvents PreviewListBox As System.Windows.Forms.ListBox
    Friend WithEvents PreviewHintLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SaveAndExitButton As System.Windows.Forms.Button
    Friend WithEvents DealerCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DealerNameLabel As System.Windows.Forms.Label
    Friend WithEvents SourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents KeyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DealerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressIconColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ProgressIconNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WaitIconColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents 대기아이콘이름 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
