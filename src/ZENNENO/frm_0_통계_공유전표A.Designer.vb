Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_통계_공유전표A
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
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.VoucherGrid = New System.Windows.Forms.DataGridView()
    Me.CloseButton = New System.Windows.Forms.Button()
    Me.GridPanel = New System.Windows.Forms.Panel()
    Me.ExportButton = New System.Windows.Forms.Button()
    Me.AllVouchersButton = New System.Windows.Forms.Button()
    Me.IncomingButton = New System.Windows.Forms.Button()
    Me.OutgoingButton = New System.Windows.Forms.Button()
    Me.ReceiptTimeButton = New System.Windows.Forms.Button()
    Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
    Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
    Me.ViewStatsButton = New System.Windows.Forms.Button()
    Me.RangeLabel = New System.Windows.Forms.Label()
    CType(Me.VoucherGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GridPanel.SuspendLayout()
    Me.SuspendLayout()
    '
    'VoucherGrid
    '
    Me.VoucherGrid.AllowUserToAddRows = False
    Me.VoucherGrid.AllowUserToResizeRows = False
    Me.VoucherGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.VoucherGrid.BackgroundColor = System.Drawing.Color.White
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.VoucherGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
    Me.VoucherGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.VoucherGrid.DefaultCellStyle = DataGridViewCellStyle10
    Me.VoucherGrid.Location = New System.Drawing.Point(6, 6)
    Me.VoucherGrid.Name = "dbg공유전표현황"
    Me.VoucherGrid.ReadOnly = True
    Me.VoucherGrid.RowHeadersVisible = False
    Me.VoucherGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.VoucherGrid.RowTemplate.Height = 23
    Me.VoucherGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.VoucherGrid.Size = New System.Drawing.Size(988, 538)
    Me.VoucherGrid.TabIndex = 4
    '
    'CloseButton
    '
    Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.CloseButton.Location = New System.Drawing.Point(880, 3)
    Me.CloseButton.Name = "Button1"
    Me.CloseButton.Size = New System.Drawing.Size(109, 27)
    Me.CloseButton.TabIndex = 3
    Me.CloseButton.Text = "나가기"
    Me.CloseButton.UseVisualStyleBackColor = False
    '
    'GridPanel
    '
    Me.GridPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.GridPanel.BackColor = System.Drawing.Color.White
    Me.GridPanel.Controls.Add(Me.VoucherGrid)
    Me.GridPanel.Location = New System.Drawing.Point(3, 33)
    Me.GridPanel.Name = "Panel1"
    Me.GridPanel.Size = New System.Drawing.Size(994, 544)
    Me.GridPanel.TabIndex = 5
    '
    'ExportButton
    '
    Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExportButton.Location = New System.Drawing.Point(789, 4)
    Me.ExportButton.Name = "btn_엑셀전송"
    Me.ExportButton.Size = New System.Drawing.Size(85, 27)
    Me.ExportButton.TabIndex = 6
    Me.ExportButton.Text = "엑셀로 보기"
    Me.ExportButton.UseVisualStyleBackColor = False
    '
    'AllVouchersButton
    '
    Me.AllVouchersButton.Location = New System.Drawing.Point(6, 6)
    Me.AllVouchersButton.Name = "btn공유전체"
    Me.AllVouchersButton.Size = New System.Drawing.Size(86, 21)
    Me.AllVouchersButton.TabIndex = 7
    Me.AllVouchersButton.Text = "공유전체"
    Me.AllVouchersButton.UseVisualStyleBackColor = True
    '
    'IncomingButton
    '
    Me.IncomingButton.Location = New System.Drawing.Point(98, 6)
    Me.IncomingButton.Name = "btn입공유"
    Me.IncomingButton.Size = New System.Drawing.Size(86, 21)
    Me.IncomingButton.TabIndex = 7
    Me.IncomingButton.Text = "입공유전표"
    Me.IncomingButton.UseVisualStyleBackColor = True
    '
    'OutgoingButton
    '
    Me.OutgoingButton.Location = New System.Drawing.Point(190, 6)
    Me.OutgoingButton.Name = "btn출공유"
    Me.OutgoingButton.Size = New System.Drawing.Size(86, 21)
    Me.OutgoingButton.TabIndex = 7
    Me.OutgoingButton.Text = "출공유전표"
    Me.OutgoingButton.UseVisualStyleBackColor = True
    '
    'ReceiptTimeButton
    '
    Me.ReceiptTimeButton.Location = New System.Drawing.Point(346, 6)
    Me.ReceiptTimeButton.Name = "btn접수시간"
    Me.ReceiptTimeButton.Size = New System.Drawing.Size(71, 25)
    Me.ReceiptTimeButton.TabIndex = 148
    Me.ReceiptTimeButton.Text = "접수시간"
    Me.ReceiptTimeButton.UseVisualStyleBackColor = True
    '
    'StartDateBox
    '
    Me.StartDateBox.Location = New System.Drawing.Point(424, 8)
    Me.StartDateBox.Mask = "0000-00-00"
    Me.StartDateBox.Name = "msk시작일자"
    Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
    Me.StartDateBox.TabIndex = 150
    '
    'EndDateBox
    '
    Me.EndDateBox.Location = New System.Drawing.Point(532, 8)
    Me.EndDateBox.Mask = "0000-00-00"
    Me.EndDateBox.Name = "msk종료일자"
    Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
    Me.EndDateBox.TabIndex = 149
    '
    'ViewStatsButton
    '
    Me.ViewStatsButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.ViewStatsButton.Location = New System.Drawing.Point(640, 6)
    Me.ViewStatsButton.Name = "btn통계보기"
    Me.ViewStatsButton.Size = New System.Drawing.Size(105, 25)
    Me.ViewStatsButton.TabIndex = 147
    Me.ViewStatsButton.Text = "통계보기"
    Me.ViewStatsButton.UseVisualStyleBackColor = False
    '
    'RangeLabel
    '
    Me.RangeLabel.AutoSize = True
    Me.RangeLabel.BackColor = System.Drawing.Color.White
    Me.RangeLabel.Location = New System.Drawing.Point(499, 11)
    Me.RangeLabel.Name = "Label1"
    Me.RangeLabel.Size = New System.Drawing.Size(29, 12)
    Me.RangeLabel.TabIndex = 151
    Me.RangeLabel.Text = "~ 까지"
    '
    'frm_0_통계_공유전표A
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(999, 579)
    Me.Controls.Add(Me.ReceiptTimeButton)
    Me.Controls.Add(Me.StartDateBox)
    Me.Controls.Add(Me.EndDateBox)
    Me.Controls.Add(Me.ViewStatsButton)
    Me.Controls.Add(Me.RangeLabel)
    Me.Controls.Add(Me.OutgoingButton)
    Me.Controls.Add(Me.IncomingButton)
    Me.Controls.Add(Me.AllVouchersButton)
    Me.Controls.Add(Me.ExportButton)
    Me.Controls.Add(Me.GridPanel)
    Me.Controls.Add(Me.CloseButton)
    Me.Name = "frm_0_통계_공유전표A"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "공유전표 업무현황          ※ : 접수후 5분이상 경과된 접수건"
    CType(Me.VoucherGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GridPanel.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents VoucherGrid As System.Windows.Forms.DataGridView
  Friend WithEvents CloseButton As System.Windows.Forms.Button
  Friend WithEvents GridPanel As System.Windows.Forms.Panel
  Friend WithEvents ExportButton As System.Windows.Forms.Button
  Friend WithEvents AllVouchersButton As System.Windows.Forms.Button
  Friend WithEvents IncomingButton As System.Windows.Forms.Button
  Friend WithEvents OutgoingButton As System.Windows.Forms.Button
  Friend WithEvents ReceiptTimeButton As System.Windows.Forms.Button
  Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
  Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
  Friend WithEvents ViewStatsButton As System.Windows.Forms.Button
  Friend WithEvents RangeLabel As System.Windows.Forms.Label
End Class
End Namespace
