Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_설정_지사대리점등록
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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BranchGrid = New System.Windows.Forms.DataGridView()
        Me.BranchNameButton = New System.Windows.Forms.Button()
        Me.BranchNameLabel = New System.Windows.Forms.Label()
        Me.SelectBranchButton = New System.Windows.Forms.Button()
        Me.DealerNameLabel = New System.Windows.Forms.Label()
        Me.DealerGrid = New System.Windows.Forms.DataGridView()
        Me.RegisterButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        CType(Me.BranchGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BranchGrid
        '
        Me.BranchGrid.AllowUserToAddRows = False
        Me.BranchGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BranchGrid.BackgroundColor = System.Drawing.Color.White
        Me.BranchGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BranchGrid.Location = New System.Drawing.Point(7, 47)
        Me.BranchGrid.Name = "DBG지사명"
        Me.BranchGrid.ReadOnly = True
        Me.BranchGrid.RowHeadersVisible = False
        Me.BranchGrid.RowTemplate.Height = 23
        Me.BranchGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.BranchGrid.Size = New System.Drawing.Size(250, 474)
        Me.BranchGrid.TabIndex = 0
        '
        'BranchNameButton
        '
        Me.BranchNameButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BranchNameButton.Location = New System.Drawing.Point(7, 12)
        Me.BranchNameButton.Name = "BTN지사명"
        Me.BranchNameButton.Size = New System.Drawing.Size(80, 29)
        Me.BranchNameButton.TabIndex = 1
        Me.BranchNameButton.Text = "등 록"
        Me.BranchNameButton.UseVisualStyleBackColor = False
        '
        'BranchNameLabel
        '
        Me.BranchNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BranchNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BranchNameLabel.Location = New System.Drawing.Point(91, 15)
        Me.BranchNameLabel.Name = "lab지사명"
        Me.BranchNameLabel.Size = New System.Drawing.Size(166, 25)
        Me.BranchNameLabel.TabIndex = 2
        Me.BranchNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectBranchButton
        '
        Me.SelectBranchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SelectBranchButton.Location = New System.Drawing.Point(275, 12)
        Me.SelectBranchButton.Name = "Button1"
        Me.SelectBranchButton.Size = New System.Drawing.Size(80, 29)
        Me.SelectBranchButton.TabIndex = 1
        Me.SelectBranchButton.Text = "등 록"
        Me.SelectBranchButton.UseVisualStyleBackColor = False
        '
        'DealerNameLabel
        '
        Me.DealerNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DealerNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DealerNameLabel.Location = New System.Drawing.Point(359, 15)
        Me.DealerNameLabel.Name = "lab대리점명"
        Me.DealerNameLabel.Size = New System.Drawing.Size(327, 25)
        Me.DealerNameLabel.TabIndex = 2
        Me.DealerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DealerGrid
        '
        Me.DealerGrid.AllowUserToAddRows = False
        Me.DealerGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DealerGrid.BackgroundColor = System.Drawing.Color.White
        Me.DealerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DealerGrid.Location = New System.Drawing.Point(275, 47)
        Me.DealerGrid.Name = "DBG대리점명"
        Me.DealerGrid.ReadOnly = True
        Me.DealerGrid.RowHeadersVisible = False
        Me.DealerGrid.RowTemplate.Height = 23
        Me.DealerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DealerGrid.Size = New System.Drawing.Size(575, 474)
        Me.DealerGrid.TabIndex = 0
        '
        'RegisterButton
        '
        Me.RegisterButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RegisterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RegisterButton.Location = New System.Drawing.Point(433, 541)
        Me.RegisterButton.Name = "BTN등록"
        Me.RegisterButton.Size = New System.Drawing.Size(416, 27)
        Me.RegisterButton.TabIndex = 3
        Me.RegisterButton.Text = "초기화"
        Me.RegisterButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(10, 541)
        Me.ExitButton.Name = "btn종료"
        Me.ExitButton.Size = New System.Drawing.Size(76, 26)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = "종  료"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'FRM_0_설정_지사대리점등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(855, 579)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.RegisterButton)
        Me.Controls.Add(Me.DealerNameLabel)
        Me.Controls.Add(Me.BranchNameLabel)
        Me.Controls.Add(Me.SelectBranchButton)
        Me.Controls.Add(Me.BranchNameButton)
        Me.Controls.Add(Me.DealerGrid)
        Me.Controls.Add(Me.BranchGrid)
        Me.Name = "FRM_0_설정_지사대리점등록"
        Me.Text = "FRM_0_설정_지사대리점등록"
        CType(Me.BranchGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DealerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BranchGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BranchNameButton As System.Windows.Forms.Button
    Friend WithEvents BranchNameLabel As System.Windows.Forms.Label
    Friend WithEvents SelectBranchButton As System.Windows.Forms.Button
    Friend WithEvents DealerNameLabel As System.Windows.Forms.Label
    Friend WithEvents DealerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RegisterButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
End Namespace
