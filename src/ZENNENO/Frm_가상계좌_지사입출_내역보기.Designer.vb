Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_가상계좌_지사입출_내역보기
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn접수시간 = New System.Windows.Forms.Button()
        Me.msk시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.btn통계보기 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBG_입출내역 = New System.Windows.Forms.DataGridView()
        Me.DBG_지사내역 = New System.Windows.Forms.DataGridView()
        Me.btn_엑셀전송 = New System.Windows.Forms.Button()
        CType(Me.DBG_입출내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBG_지사내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn접수시간
        '
        Me.btn접수시간.Location = New System.Drawing.Point(3, 4)
        Me.btn접수시간.Name = "btn접수시간"
        Me.btn접수시간.Size = New System.Drawing.Size(71, 25)
        Me.btn접수시간.TabIndex = 158
        Me.btn접수시간.Text = "조 회"
        Me.btn접수시간.UseVisualStyleBackColor = True
        '
        'msk시작일자
        '
        Me.msk시작일자.Location = New System.Drawing.Point(81, 6)
        Me.msk시작일자.Mask = "0000-00-00"
        Me.msk시작일자.Name = "msk시작일자"
        Me.msk시작일자.Size = New System.Drawing.Size(70, 21)
        Me.msk시작일자.TabIndex = 160
        '
        'msk종료일자
        '
        Me.msk종료일자.Location = New System.Drawing.Point(189, 6)
        Me.msk종료일자.Mask = "0000-00-00"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(73, 21)
        Me.msk종료일자.TabIndex = 159
        '
        'btn통계보기
        '
        Me.btn통계보기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn통계보기.Location = New System.Drawing.Point(297, 2)
        Me.btn통계보기.Name = "btn통계보기"
        Me.btn통계보기.Size = New System.Drawing.Size(120, 32)
        Me.btn통계보기.TabIndex = 157
        Me.btn통계보기.Text = "전체내역보기"
        Me.btn통계보기.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(156, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "  ~  "
        '
        'DBG_입출내역
        '
        Me.DBG_입출내역.AllowUserToResizeRows = False
        Me.DBG_입출내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_입출내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_입출내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DBG_입출내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBG_입출내역.Location = New System.Drawing.Point(251, 38)
        Me.DBG_입출내역.Name = "DBG_입출내역"
        Me.DBG_입출내역.ReadOnly = True
        Me.DBG_입출내역.RowHeadersVisible = False
        Me.DBG_입출내역.RowTemplate.Height = 23
        Me.DBG_입출내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_입출내역.Size = New System.Drawing.Size(619, 653)
        Me.DBG_입출내역.TabIndex = 165
        '
        'DBG_지사내역
        '
        Me.DBG_지사내역.AllowUserToResizeRows = False
        Me.DBG_지사내역.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DBG_지사내역.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_지사내역.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DBG_지사내역.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_지사내역.DefaultCellStyle = DataGridViewCellStyle18
        Me.DBG_지사내역.Location = New System.Drawing.Point(8, 38)
        Me.DBG_지사내역.Name = "DBG_지사내역"
        Me.DBG_지사내역.ReadOnly = True
        Me.DBG_지사내역.RowHeadersVisible = False
        Me.DBG_지사내역.RowTemplate.Height = 23
        Me.DBG_지사내역.Size = New System.Drawing.Size(240, 653)
        Me.DBG_지사내역.TabIndex = 166
        '
        'btn_엑셀전송
        '
        Me.btn_엑셀전송.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_엑셀전송.Location = New System.Drawing.Point(750, 2)
        Me.btn_엑셀전송.Name = "btn_엑셀전송"
        Me.btn_엑셀전송.Size = New System.Drawing.Size(120, 32)
        Me.btn_엑셀전송.TabIndex = 157
        Me.btn_엑셀전송.Text = "엑셀전송"
        Me.btn_엑셀전송.UseVisualStyleBackColor = False
        '
        'Frm_가상계좌_지사입출_내역보기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 699)
        Me.Controls.Add(Me.DBG_지사내역)
        Me.Controls.Add(Me.DBG_입출내역)
        Me.Controls.Add(Me.btn접수시간)
        Me.Controls.Add(Me.msk시작일자)
        Me.Controls.Add(Me.msk종료일자)
        Me.Controls.Add(Me.btn_엑셀전송)
        Me.Controls.Add(Me.btn통계보기)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_가상계좌_지사입출_내역보기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "대리점 지사 입출 내역 보기"
        CType(Me.DBG_입출내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBG_지사내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn접수시간 As System.Windows.Forms.Button
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn통계보기 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBG_입출내역 As System.Windows.Forms.DataGridView
    Friend WithEvents DBG_지사내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
End Class
End Namespace
