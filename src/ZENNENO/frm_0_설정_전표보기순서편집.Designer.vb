Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_전표보기순서편집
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
        Me.SortOrderGrid = New System.Windows.Forms.DataGridView()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SortOrderCombo = New System.Windows.Forms.ComboBox()
        CType(Me.SortOrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SortOrderGrid
        '
        Me.SortOrderGrid.AllowUserToAddRows = False
        Me.SortOrderGrid.AllowUserToResizeColumns = False
        Me.SortOrderGrid.AllowUserToResizeRows = False
        Me.SortOrderGrid.BackgroundColor = System.Drawing.Color.White
        Me.SortOrderGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SortOrderGrid.Location = New System.Drawing.Point(12, 35)
        Me.SortOrderGrid.Name = "dbg정렬순서"
        Me.SortOrderGrid.RowHeadersVisible = False
        Me.SortOrderGrid.RowTemplate.Height = 23
        Me.SortOrderGrid.Size = New System.Drawing.Size(141, 204)
        Me.SortOrderGrid.TabIndex = 0
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 5)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(141, 30)
        Me.HeaderLabel.TabIndex = 1
        Me.HeaderLabel.Text = "전표보기 순서편집"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OkButton.Location = New System.Drawing.Point(14, 246)
        Me.OkButton.Name = "Button1"
        Me.OkButton.Size = New System.Drawing.Size(138, 27)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "[ 편집완료 ]"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton.Location = New System.Drawing.Point(167, 246)
        Me.CancelButton.Name = "Button2"
        Me.CancelButton.Size = New System.Drawing.Size(157, 26)
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.Text = "<< 순서설정 >>"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'SortOrderCombo
        '
        Me.SortOrderCombo.FormattingEnabled = True
        Me.SortOrderCombo.Items.AddRange(New Object() {"거래일순", "거래일순(거래순서)", "전표입력일순", "전표입력일순(거래순서)", "문서번호순", "작성자순", "섹션순", "사용자순"})
        Me.SortOrderCombo.Location = New System.Drawing.Point(167, 5)
        Me.SortOrderCombo.Name = "cmb정렬순서"
        Me.SortOrderCombo.Size = New System.Drawing.Size(157, 20)
        Me.SortOrderCombo.TabIndex = 4
        '
        'frm_0_설정_전표보기순서편집
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 277)
        Me.Controls.Add(Me.SortOrderCombo)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.SortOrderGrid)
        Me.Name = "frm_0_설정_전표보기순서편집"
        Me.Text = "전표 보기순서 편집"
        CType(Me.SortOrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SortOrderGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SortOrderCombo As System.Windows.Forms.ComboBox
End Class
End Namespace
