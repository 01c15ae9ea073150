Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_지사소속_대리점공유설정_하기_2019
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.DealerGrid = New System.Windows.Forms.DataGridView()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SourceGrid = New System.Windows.Forms.DataGridView()
        Me.ShareSettingsGrid = New System.Windows.Forms.DataGridView()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DealerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AllowColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReceptionPercentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompletionPercentColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceptionDelayColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompletionDelayColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ViewGroupColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerRecColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainPanel.SuspendLayout()
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShareSettingsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.DealerGrid)
        Me.MainPanel.Controls.Add(Me.CloseButton)
        Me.MainPanel.Controls.Add(Me.SourceGrid)
        Me.MainPanel.Controls.Add(Me.ShareSettingsGrid)
        Me.MainPanel.Controls.Add(Me.SaveButton)
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.Location = New System.Drawing.Point(6, 3)
        Me.MainPanel.Name = "P_공유설정_분배하기"
        Me.MainPanel.Size = New System.Drawing.Size(699, 510)
        Me.MainPanel.TabIndex = 0
        '
        'DealerGrid
        '
        Me.DealerGrid.AllowUserToAddRows = False
        Me.DealerGrid.AllowUserToResizeRows = False
        Me.DealerGrid.BackgroundColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DealerGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DealerGrid.ColumnHeadersHeight = 40
        Me.DealerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DealerGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.DealerGrid.Location = New System.Drawing.Point(6, 38)
        Me.DealerGrid.Name = "DBG_공유대리점"
        Me.DealerGrid.ReadOnly = True
        Me.DealerGrid.RowHeadersVisible = False
        Me.DealerGrid.RowTemplate.Height = 23
        Me.DealerGrid.Size = New System.Drawing.Size(223, 413)
        Me.DealerGrid.TabIndex = 159
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(5, 461)
        Me.CloseButton.Name = "btn공유설정닫기"
        Me.CloseButton.Size = New System.Drawing.Size(97, 42)
        Me.CloseButton.TabIndex = 158
        Me.CloseButton.Text = "닫기"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'SourceGrid
        '
        Me.SourceGrid.AllowUserToAddRows = False
        Me.SourceGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourceGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SourceGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.SourceGrid.Location = New System.Drawing.Point(119, 474)
        Me.SourceGrid.Name = "DBG공유1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourceGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.SourceGrid.RowTemplate.Height = 23
        Me.SourceGrid.Size = New System.Drawing.Size(124, 29)
        Me.SourceGrid.TabIndex = 157
        Me.SourceGrid.Visible = False
        '
        'ShareSettingsGrid
        '
        Me.ShareSettingsGrid.AllowUserToAddRows = False
        Me.ShareSettingsGrid.AllowUserToResizeRows = False
        Me.ShareSettingsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShareSettingsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ShareSettingsGrid.ColumnHeadersHeight = 40
        Me.ShareSettingsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ShareSettingsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DealerNameColumn, Me.AllowColumn, Me.ReceptionPercentColumn, Me.CompletionPercentColumn, Me.ReceptionDelayColumn, Me.CompletionDelayColumn, Me.ViewGroupColumn, Me.RecNoColumn, Me.DealerRecColumn})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShareSettingsGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.ShareSettingsGrid.Location = New System.Drawing.Point(234, 37)
        Me.ShareSettingsGrid.Name = "DBG공유설정"
        Me.ShareSettingsGrid.RowHeadersVisible = False
        Me.ShareSettingsGrid.RowTemplate.Height = 23
        Me.ShareSettingsGrid.Size = New System.Drawing.Size(460, 415)
        Me.ShareSettingsGrid.TabIndex = 4
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.Location = New System.Drawing.Point(581, 461)
        Me.SaveButton.Name = "BTN공유설정저장"
        Me.SaveButton.Size = New System.Drawing.Size(112, 42)
        Me.SaveButton.TabIndex = 3
        Me.SaveButton.Text = "대리점 공유설정 저장하기"
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Ivory
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(-1, -1)
        Me.TitleLabel.Name = "lab_title"
        Me.TitleLabel.Size = New System.Drawing.Size(695, 35)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "대리점 공유설정 분배하기"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DealerNameColumn
        '
        Me.DealerNameColumn.HeaderText = "대리점명"
        Me.DealerNameColumn.Name = "공유_대리점명"
        Me.DealerNameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DealerNameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DealerNameColumn.Width = 150
        '
        'AllowColumn
        '
        Me.AllowColumn.HeaderText = "허용"
        Me.AllowColumn.Name = "공유_허용여부"
        Me.AllowColumn.Width = 40
        '
        'ReceptionPercentColumn
        '
        Me.ReceptionPercentColumn.HeaderText = "T 대리점 접수%"
        Me.ReceptionPercentColumn.Name = "공유_접수퍼센트"
        Me.ReceptionPercentColumn.Width = 50
        '
        'CompletionPercentColumn
        '
        Me.CompletionPercentColumn.HeaderText = "M 대리점 완료%"
        Me.CompletionPercentColumn.Name = "공유_완료퍼센트"
        Me.CompletionPercentColumn.Width = 50
        '
        'ReceptionDelayColumn
        '
        Me.ReceptionDelayColumn.HeaderText = "T 대리점 지연분"
        Me.ReceptionDelayColumn.Name = "공유_접수대리점지연시간"
        Me.ReceptionDelayColumn.Width = 40
        '
        'CompletionDelayColumn
        '
        Me.CompletionDelayColumn.HeaderText = "M 대리점 지연분"
        Me.CompletionDelayColumn.Name = "공유_완료대리점지연시간"
        Me.CompletionDelayColumn.Width = 40
        '
        'ViewGroupColumn
        '
        Me.ViewGroupColumn.HeaderText = "보기그룹"
        Me.ViewGroupColumn.Name = "공유_보기그룹"
        Me.ViewGroupColumn.Width = 65
        '
        'RecNoColumn
        '
        Me.RecNoColumn.HeaderText = "RECNO"
        Me.RecNoColumn.Name = "공유_RECNO"
        Me.RecNoColumn.Visible = False
        '
        'DealerRecColumn
        '
        Me.DealerRecColumn.HeaderText = "대리점REC"
        Me.DealerRecColumn.Name = "공유_대리점REC"
        Me.DealerRecColumn.Visible = False
        '
        'Frm_0_설정_지사소속_대리점공유설정_하기_2019
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 521)
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "Frm_0_설정_지사소속_대리점공유설정_하기_2019"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "대리점 작업 공유설정"
        Me.MainPanel.ResumeLayout(False)
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShareSettingsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents SourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ShareSettingsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DealerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DealerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AllowColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReceptionPercentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompletionPercentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceptionDelayColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompletionDelayColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ViewGroupColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DealerRecColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
