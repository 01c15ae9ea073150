Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_통계_대리점충전내역보기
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
        Me.DateSelectCaptionButton = New System.Windows.Forms.Button()
        Me.StartDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.EndDateBox = New System.Windows.Forms.MaskedTextBox()
        Me.ViewHistoryButton = New System.Windows.Forms.Button()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.StoreChargeGrid = New System.Windows.Forms.DataGridView()
        Me.ServerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OccurredAtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InOutColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MemoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Server1Grid = New System.Windows.Forms.DataGridView()
        Me.Server2Grid = New System.Windows.Forms.DataGridView()
        Me.Server3Grid = New System.Windows.Forms.DataGridView()
        CType(Me.StoreChargeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Server1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Server2Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Server3Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateSelectCaptionButton
        '
        Me.DateSelectCaptionButton.Location = New System.Drawing.Point(2, 3)
        Me.DateSelectCaptionButton.Name = "Button17"
        Me.DateSelectCaptionButton.Size = New System.Drawing.Size(64, 21)
        Me.DateSelectCaptionButton.TabIndex = 151
        Me.DateSelectCaptionButton.Text = "날짜선택"
        Me.DateSelectCaptionButton.UseVisualStyleBackColor = True
        '
        'StartDateBox
        '
        Me.StartDateBox.Location = New System.Drawing.Point(78, 4)
        Me.StartDateBox.Mask = "0000-00-00"
        Me.StartDateBox.Name = "msk충전시작"
        Me.StartDateBox.Size = New System.Drawing.Size(70, 21)
        Me.StartDateBox.TabIndex = 149
        '
        'EndDateBox
        '
        Me.EndDateBox.Location = New System.Drawing.Point(175, 4)
        Me.EndDateBox.Mask = "0000-00-00"
        Me.EndDateBox.Name = "msk충전종료"
        Me.EndDateBox.Size = New System.Drawing.Size(73, 21)
        Me.EndDateBox.TabIndex = 152
        '
        'ViewHistoryButton
        '
        Me.ViewHistoryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ViewHistoryButton.Location = New System.Drawing.Point(294, 2)
        Me.ViewHistoryButton.Name = "btn충전내역보기"
        Me.ViewHistoryButton.Size = New System.Drawing.Size(105, 25)
        Me.ViewHistoryButton.TabIndex = 150
        Me.ViewHistoryButton.Text = "변경 새로고침"
        Me.ViewHistoryButton.UseVisualStyleBackColor = False
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSize = True
        Me.RangeLabel.BackColor = System.Drawing.Color.White
        Me.RangeLabel.Location = New System.Drawing.Point(148, 7)
        Me.RangeLabel.Name = "Label5"
        Me.RangeLabel.Size = New System.Drawing.Size(29, 12)
        Me.RangeLabel.TabIndex = 153
        Me.RangeLabel.Text = "~ ~"
        '
        'StoreChargeGrid
        '
        Me.StoreChargeGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StoreChargeGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.StoreChargeGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreChargeGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreChargeGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.StoreChargeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServerColumn, Me.DealerNameColumn, Me.OccurredAtColumn, Me.InOutColumn, Me.AmountColumn, Me.MemoColumn, Me.BalanceColumn})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StoreChargeGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.StoreChargeGrid.Location = New System.Drawing.Point(2, 31)
        Me.StoreChargeGrid.Name = "dbg상점충전내역"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StoreChargeGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.StoreChargeGrid.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.StoreChargeGrid.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.StoreChargeGrid.RowTemplate.Height = 23
        Me.StoreChargeGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StoreChargeGrid.Size = New System.Drawing.Size(988, 586)
        Me.StoreChargeGrid.TabIndex = 148
        '
        'ServerColumn
        '
        Me.ServerColumn.HeaderText = "서버"
        Me.ServerColumn.Name = "서버"
        Me.ServerColumn.Width = 110
        '
        'DealerNameColumn
        '
        Me.DealerNameColumn.HeaderText = "대리점명"
        Me.DealerNameColumn.Name = "대리점명"
        Me.DealerNameColumn.Width = 200
        '
        'OccurredAtColumn
        '
        Me.OccurredAtColumn.HeaderText = "발생일시"
        Me.OccurredAtColumn.Name = "발생일시"
        Me.OccurredAtColumn.Width = 150
        '
        'InOutColumn
        '
        Me.InOutColumn.HeaderText = "입출"
        Me.InOutColumn.Name = "입출"
        Me.InOutColumn.Width = 50
        '
        'AmountColumn
        '
        Me.AmountColumn.HeaderText = "금액"
        Me.AmountColumn.Name = "금액"
        '
        'MemoColumn
        '
        Me.MemoColumn.HeaderText = "적요"
        Me.MemoColumn.Name = "적요"
        Me.MemoColumn.Width = 200
        '
        'BalanceColumn
        '
        Me.BalanceColumn.HeaderText = "당시최종잔액"
        Me.BalanceColumn.Name = "당시최종잔액"
        Me.BalanceColumn.Width = 150
        '
        'Server1Grid
        '
        Me.Server1Grid.AllowUserToAddRows = False
        Me.Server1Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Server1Grid.Location = New System.Drawing.Point(17, 552)
        Me.Server1Grid.Name = "dbg서버1"
        Me.Server1Grid.RowTemplate.Height = 23
        Me.Server1Grid.Size = New System.Drawing.Size(194, 40)
        Me.Server1Grid.TabIndex = 268
        Me.Server1Grid.Visible = False
        '
        'Server2Grid
        '
        Me.Server2Grid.AllowUserToAddRows = False
        Me.Server2Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Server2Grid.Location = New System.Drawing.Point(294, 552)
        Me.Server2Grid.Name = "dbg서버2"
        Me.Server2Grid.RowTemplate.Height = 23
        Me.Server2Grid.Size = New System.Drawing.Size(194, 40)
        Me.Server2Grid.TabIndex = 268
        Me.Server2Grid.Visible = False
        '
        'Server3Grid
        '
        Me.Server3Grid.AllowUserToAddRows = False
        Me.Server3Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Server3Grid.Location = New System.Drawing.Point(595, 552)
        Me.Server3Grid.Name = "dbg서버3"
        Me.Server3Grid.RowTemplate.Height = 23
        Me.Server3Grid.Size = New System.Drawing.Size(194, 40)
        Me.Server3Grid.TabIndex = 268
        Me.Server3Grid.Visible = False
        '
        'frm_0_통계_대리점충전내역보기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 622)
        Me.Controls.Add(Me.Server3Grid)
        Me.Controls.Add(Me.Server2Grid)
        Me.Controls.Add(Me.Server1Grid)
        Me.Controls.Add(Me.DateSelectCaptionButton)
        Me.Controls.Add(Me.StartDateBox)
        Me.Controls.Add(Me.EndDateBox)
        Me.Controls.Add(Me.ViewHistoryButton)
        Me.Controls.Add(Me.RangeLabel)
        Me.Controls.Add(Me.StoreChargeGrid)
        Me.Name = "frm_0_통계_대리점충전내역보기"
        Me.Text = "대리점충전내역"
        CType(Me.StoreChargeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Server1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Server2Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Server3Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateSelectCaptionButton As System.Windows.Forms.Button
    Friend WithEvents StartDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents EndDateBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ViewHistoryButton As System.Windows.Forms.Button
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents StoreChargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Server1Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Server2Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Server3Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ServerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DealerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OccurredAtColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
