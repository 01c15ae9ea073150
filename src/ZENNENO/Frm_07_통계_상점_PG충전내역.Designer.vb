Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_07_통계_상점_PG충전내역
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
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.ExcelButton = New System.Windows.Forms.Button()
        Me.StoreListButton = New System.Windows.Forms.Button()
        Me.StoreDetailGrid = New System.Windows.Forms.DataGridView()
        Me.StoreSummaryGrid = New System.Windows.Forms.DataGridView()
        Me.ShowAllButton = New System.Windows.Forms.Button()
        Me.AgencyPanel = New System.Windows.Forms.Panel()
        Me.BranchButton = New System.Windows.Forms.Button()
        Me.AgencyComboBox = New System.Windows.Forms.ComboBox()
        CType(Me.StoreDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreSummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AgencyPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(6, 8)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk시작일자"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 77
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(103, 8)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk종료일자"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 76
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(1139, 6)
        Me.CloseButton.Name = "btn종료"
        Me.CloseButton.Size = New System.Drawing.Size(60, 24)
        Me.CloseButton.TabIndex = 79
        Me.CloseButton.Text = "종료"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(76, 11)
        Me.CaptionLabel.Name = "Label1"
        Me.CaptionLabel.Size = New System.Drawing.Size(29, 12)
        Me.CaptionLabel.TabIndex = 78
        Me.CaptionLabel.Text = "당월"
        '
        'ExcelButton
        '
        Me.ExcelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExcelButton.Location = New System.Drawing.Point(942, 4)
        Me.ExcelButton.Name = "btn엑셀"
        Me.ExcelButton.Size = New System.Drawing.Size(110, 28)
        Me.ExcelButton.TabIndex = 79
        Me.ExcelButton.Text = "엑셀로 내보내기"
        Me.ExcelButton.UseVisualStyleBackColor = False
        '
        'StoreListButton
        '
        Me.StoreListButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StoreListButton.Location = New System.Drawing.Point(183, 4)
        Me.StoreListButton.Name = "Btn_통계확인"
        Me.StoreListButton.Size = New System.Drawing.Size(104, 29)
        Me.StoreListButton.TabIndex = 89
        Me.StoreListButton.Text = "상점별리스트 보기"
        Me.StoreListButton.UseVisualStyleBackColor = False
        '
        'StoreDetailGrid
        '
        Me.StoreDetailGrid.AllowUserToAddRows = False
        Me.StoreDetailGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.StoreDetailGrid.BackgroundColor = System.Drawing.Color.White
        Me.StoreDetailGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreDetailGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.StoreDetailGrid.Location = New System.Drawing.Point(363, 38)
        Me.StoreDetailGrid.Name = "dbg_상점상세리스트"
        Me.StoreDetailGrid.RowHeadersVisible = False
        Me.StoreDetailGrid.RowTemplate.Height = 23
        Me.StoreDetailGrid.Size = New System.Drawing.Size(1101, 847)
        Me.StoreDetailGrid.TabIndex = 132
        '
        'StoreSummaryGrid
        '
        Me.StoreSummaryGrid.AllowUserToAddRows = False
        Me.StoreSummaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StoreSummaryGrid.BackgroundColor = System.Drawing.Color.White
        Me.StoreSummaryGrid.ColumnHeadersHeight = 28
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreSummaryGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.StoreSummaryGrid.Location = New System.Drawing.Point(6, 38)
        Me.StoreSummaryGrid.MultiSelect = False
        Me.StoreSummaryGrid.Name = "DBG_PG_상점별"
        Me.StoreSummaryGrid.ReadOnly = True
        Me.StoreSummaryGrid.RowHeadersVisible = False
        Me.StoreSummaryGrid.RowTemplate.Height = 23
        Me.StoreSummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreSummaryGrid.Size = New System.Drawing.Size(351, 847)
        Me.StoreSummaryGrid.TabIndex = 134
        '
        'ShowAllButton
        '
        Me.ShowAllButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ShowAllButton.Location = New System.Drawing.Point(738, 5)
        Me.ShowAllButton.Name = "Btn_전체보기"
        Me.ShowAllButton.Size = New System.Drawing.Size(129, 27)
        Me.ShowAllButton.TabIndex = 135
        Me.ShowAllButton.Text = "전체 지사 확인"
        Me.ShowAllButton.UseVisualStyleBackColor = False
        '
        'AgencyPanel
        '
        Me.AgencyPanel.Controls.Add(Me.BranchButton)
        Me.AgencyPanel.Controls.Add(Me.AgencyComboBox)
        Me.AgencyPanel.Location = New System.Drawing.Point(361, 2)
        Me.AgencyPanel.Name = "P_지사관리자_대리점선택"
        Me.AgencyPanel.Size = New System.Drawing.Size(338, 34)
        Me.AgencyPanel.TabIndex = 825
        Me.AgencyPanel.Visible = False
        '
        'BranchButton
        '
        Me.BranchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BranchButton.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BranchButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BranchButton.Location = New System.Drawing.Point(3, 4)
        Me.BranchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BranchButton.Name = "btn_상점_상점소속지사명"
        Me.BranchButton.Size = New System.Drawing.Size(97, 25)
        Me.BranchButton.TabIndex = 384
        Me.BranchButton.Text = "대리점선택"
        Me.BranchButton.UseVisualStyleBackColor = False
        '
        'AgencyComboBox
        '
        Me.AgencyComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgencyComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgencyComboBox.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgencyComboBox.FormattingEnabled = True
        Me.AgencyComboBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.AgencyComboBox.Location = New System.Drawing.Point(101, 6)
        Me.AgencyComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AgencyComboBox.Name = "cmb_상점_기본대리점명"
        Me.AgencyComboBox.Size = New System.Drawing.Size(225, 21)
        Me.AgencyComboBox.TabIndex = 377
        '
        'Frm_07_통계_상점_PG충전내역
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1476, 888)
        Me.Controls.Add(Me.AgencyPanel)
        Me.Controls.Add(Me.ShowAllButton)
        Me.Controls.Add(Me.StoreSummaryGrid)
        Me.Controls.Add(Me.StoreListButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.ExcelButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.StoreDetailGrid)
        Me.Name = "Frm_07_통계_상점_PG충전내역"
        Me.Text = "PG충전내역"
        CType(Me.StoreDetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreSummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AgencyPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ExcelButton As System.Windows.Forms.Button
    Friend WithEvents StoreListButton As System.Windows.Forms.Button
    Friend WithEvents StoreDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreSummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ShowAllButton As System.Windows.Forms.Button
    Friend WithEvents AgencyPanel As System.Windows.Forms.Panel
    Friend WithEvents BranchButton As System.Windows.Forms.Button
    Friend WithEvents AgencyComboBox As System.Windows.Forms.ComboBox
End Class
End Namespace
