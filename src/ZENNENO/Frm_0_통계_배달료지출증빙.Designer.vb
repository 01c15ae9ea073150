Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_통계_배달료지출증빙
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn분기별검색 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk주의내용 = New System.Windows.Forms.CheckBox()
        Me.P_KOVAN = New System.Windows.Forms.Panel()
        Me.btn_기사별합계명세서 = New System.Windows.Forms.Button()
        Me.Chk4분기 = New System.Windows.Forms.CheckBox()
        Me.CHK3분기 = New System.Windows.Forms.CheckBox()
        Me.CHK2분기 = New System.Windows.Forms.CheckBox()
        Me.CHK1분기 = New System.Windows.Forms.CheckBox()
        Me.msk시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.msk종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DBG_거래내역 = New System.Windows.Forms.DataGridView()
        Me.dbg_기사이름 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lab주의1 = New System.Windows.Forms.Label()
        Me.btn_기사별상세내용엑셀 = New System.Windows.Forms.Button()
        Me.btn_기사별합계엑셀 = New System.Windows.Forms.Button()
        Me.P_KOVAN.SuspendLayout()
        CType(Me.DBG_거래내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_기사이름, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn분기별검색
        '
        Me.btn분기별검색.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn분기별검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn분기별검색.Enabled = False
        Me.btn분기별검색.Location = New System.Drawing.Point(614, 28)
        Me.btn분기별검색.Name = "btn분기별검색"
        Me.btn분기별검색.Size = New System.Drawing.Size(90, 35)
        Me.btn분기별검색.TabIndex = 12
        Me.btn분기별검색.Text = "분기별검색"
        Me.btn분기별검색.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(7, 469)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "주의 !!!!!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk주의내용
        '
        Me.chk주의내용.AutoSize = True
        Me.chk주의내용.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk주의내용.ForeColor = System.Drawing.Color.Red
        Me.chk주의내용.Location = New System.Drawing.Point(456, 43)
        Me.chk주의내용.Name = "chk주의내용"
        Me.chk주의내용.Size = New System.Drawing.Size(143, 16)
        Me.chk주의내용.TabIndex = 16
        Me.chk주의내용.Text = "거래처 12개이상 금지"
        Me.chk주의내용.UseVisualStyleBackColor = True
        '
        'P_KOVAN
        '
        Me.P_KOVAN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_KOVAN.Controls.Add(Me.btn_기사별합계명세서)
        Me.P_KOVAN.Controls.Add(Me.Chk4분기)
        Me.P_KOVAN.Controls.Add(Me.CHK3분기)
        Me.P_KOVAN.Controls.Add(Me.CHK2분기)
        Me.P_KOVAN.Controls.Add(Me.CHK1분기)
        Me.P_KOVAN.Controls.Add(Me.msk시작일자)
        Me.P_KOVAN.Controls.Add(Me.msk종료일자)
        Me.P_KOVAN.Controls.Add(Me.Label4)
        Me.P_KOVAN.Controls.Add(Me.DBG_거래내역)
        Me.P_KOVAN.Controls.Add(Me.dbg_기사이름)
        Me.P_KOVAN.Controls.Add(Me.Label3)
        Me.P_KOVAN.Controls.Add(Me.Label2)
        Me.P_KOVAN.Controls.Add(Me.Panel1)
        Me.P_KOVAN.Controls.Add(Me.chk주의내용)
        Me.P_KOVAN.Controls.Add(Me.Label1)
        Me.P_KOVAN.Controls.Add(Me.btn_기사별상세내용엑셀)
        Me.P_KOVAN.Controls.Add(Me.btn_기사별합계엑셀)
        Me.P_KOVAN.Controls.Add(Me.btn분기별검색)
        Me.P_KOVAN.Location = New System.Drawing.Point(1, 9)
        Me.P_KOVAN.Name = "P_KOVAN"
        Me.P_KOVAN.Size = New System.Drawing.Size(913, 580)
        Me.P_KOVAN.TabIndex = 18
        '
        'btn_기사별합계명세서
        '
        Me.btn_기사별합계명세서.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_기사별합계명세서.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_기사별합계명세서.Location = New System.Drawing.Point(707, 462)
        Me.btn_기사별합계명세서.Name = "btn_기사별합계명세서"
        Me.btn_기사별합계명세서.Size = New System.Drawing.Size(195, 31)
        Me.btn_기사별합계명세서.TabIndex = 43
        Me.btn_기사별합계명세서.Text = "기사별 합계내역 엑셀Page"
        Me.btn_기사별합계명세서.UseVisualStyleBackColor = False
        '
        'Chk4분기
        '
        Me.Chk4분기.AutoSize = True
        Me.Chk4분기.Location = New System.Drawing.Point(370, 45)
        Me.Chk4분기.Name = "Chk4분기"
        Me.Chk4분기.Size = New System.Drawing.Size(54, 16)
        Me.Chk4분기.TabIndex = 41
        Me.Chk4분기.Text = "4분기"
        Me.Chk4분기.UseVisualStyleBackColor = True
        '
        'CHK3분기
        '
        Me.CHK3분기.AutoSize = True
        Me.CHK3분기.Location = New System.Drawing.Point(310, 45)
        Me.CHK3분기.Name = "CHK3분기"
        Me.CHK3분기.Size = New System.Drawing.Size(54, 16)
        Me.CHK3분기.TabIndex = 42
        Me.CHK3분기.Text = "3분기"
        Me.CHK3분기.UseVisualStyleBackColor = True
        '
        'CHK2분기
        '
        Me.CHK2분기.AutoSize = True
        Me.CHK2분기.Location = New System.Drawing.Point(249, 45)
        Me.CHK2분기.Name = "CHK2분기"
        Me.CHK2분기.Size = New System.Drawing.Size(54, 16)
        Me.CHK2분기.TabIndex = 39
        Me.CHK2분기.Text = "2분기"
        Me.CHK2분기.UseVisualStyleBackColor = True
        '
        'CHK1분기
        '
        Me.CHK1분기.AutoSize = True
        Me.CHK1분기.Location = New System.Drawing.Point(188, 45)
        Me.CHK1분기.Name = "CHK1분기"
        Me.CHK1분기.Size = New System.Drawing.Size(54, 16)
        Me.CHK1분기.TabIndex = 40
        Me.CHK1분기.Text = "1분기"
        Me.CHK1분기.UseVisualStyleBackColor = True
        '
        'msk시작일자
        '
        Me.msk시작일자.BackColor = System.Drawing.Color.White
        Me.msk시작일자.Location = New System.Drawing.Point(9, 42)
        Me.msk시작일자.Mask = "0000-00-00"
        Me.msk시작일자.Name = "msk시작일자"
        Me.msk시작일자.Size = New System.Drawing.Size(70, 21)
        Me.msk시작일자.TabIndex = 37
        '
        'msk종료일자
        '
        Me.msk종료일자.BackColor = System.Drawing.Color.White
        Me.msk종료일자.Location = New System.Drawing.Point(94, 42)
        Me.msk종료일자.Mask = "0000-00-00"
        Me.msk종료일자.Name = "msk종료일자"
        Me.msk종료일자.Size = New System.Drawing.Size(73, 21)
        Me.msk종료일자.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "~"
        '
        'DBG_거래내역
        '
        Me.DBG_거래내역.AllowUserToAddRows = False
        Me.DBG_거래내역.AllowUserToResizeRows = False
        Me.DBG_거래내역.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_거래내역.BackgroundColor = System.Drawing.Color.White
        Me.DBG_거래내역.ColumnHeadersHeight = 26
        Me.DBG_거래내역.Location = New System.Drawing.Point(490, 72)
        Me.DBG_거래내역.Name = "DBG_거래내역"
        Me.DBG_거래내역.ReadOnly = True
        Me.DBG_거래내역.RowHeadersVisible = False
        Me.DBG_거래내역.RowTemplate.Height = 23
        Me.DBG_거래내역.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBG_거래내역.Size = New System.Drawing.Size(436, 387)
        Me.DBG_거래내역.TabIndex = 21
        '
        'dbg_기사이름
        '
        Me.dbg_기사이름.AllowUserToAddRows = False
        Me.dbg_기사이름.AllowUserToResizeRows = False
        Me.dbg_기사이름.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dbg_기사이름.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_기사이름.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dbg_기사이름.ColumnHeadersHeight = 32
        Me.dbg_기사이름.Location = New System.Drawing.Point(9, 72)
        Me.dbg_기사이름.Name = "dbg_기사이름"
        Me.dbg_기사이름.ReadOnly = True
        Me.dbg_기사이름.RowHeadersVisible = False
        Me.dbg_기사이름.RowTemplate.Height = 23
        Me.dbg_기사이름.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_기사이름.Size = New System.Drawing.Size(478, 387)
        Me.dbg_기사이름.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림체", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 21)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "기사별 배달료 지출내역"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(160, 470)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(439, 22)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "합계높은순으로"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lab주의1)
        Me.Panel1.Location = New System.Drawing.Point(6, 496)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 82)
        Me.Panel1.TabIndex = 17
        '
        'lab주의1
        '
        Me.lab주의1.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab주의1.ForeColor = System.Drawing.Color.Red
        Me.lab주의1.Location = New System.Drawing.Point(3, 3)
        Me.lab주의1.Name = "lab주의1"
        Me.lab주의1.Size = New System.Drawing.Size(888, 74)
        Me.lab주의1.TabIndex = 0
        Me.lab주의1.Text = "주의1"
        '
        'btn_기사별상세내용엑셀
        '
        Me.btn_기사별상세내용엑셀.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_기사별상세내용엑셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_기사별상세내용엑셀.Enabled = False
        Me.btn_기사별상세내용엑셀.Location = New System.Drawing.Point(812, 28)
        Me.btn_기사별상세내용엑셀.Name = "btn_기사별상세내용엑셀"
        Me.btn_기사별상세내용엑셀.Size = New System.Drawing.Size(90, 35)
        Me.btn_기사별상세내용엑셀.TabIndex = 12
        Me.btn_기사별상세내용엑셀.Text = "엑셀변환"
        Me.btn_기사별상세내용엑셀.UseVisualStyleBackColor = False
        '
        'btn_기사별합계엑셀
        '
        Me.btn_기사별합계엑셀.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_기사별합계엑셀.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_기사별합계엑셀.Enabled = False
        Me.btn_기사별합계엑셀.Location = New System.Drawing.Point(716, 28)
        Me.btn_기사별합계엑셀.Name = "btn_기사별합계엑셀"
        Me.btn_기사별합계엑셀.Size = New System.Drawing.Size(90, 35)
        Me.btn_기사별합계엑셀.TabIndex = 12
        Me.btn_기사별합계엑셀.Text = "엑셀변환"
        Me.btn_기사별합계엑셀.UseVisualStyleBackColor = False
        '
        'Frm_0_통계_배달료지출증빙
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(919, 592)
        Me.Controls.Add(Me.P_KOVAN)
        Me.Name = "Frm_0_통계_배달료지출증빙"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기사별 배달료 지출증빙(대만)"
        Me.P_KOVAN.ResumeLayout(False)
        Me.P_KOVAN.PerformLayout()
        CType(Me.DBG_거래내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_기사이름, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn분기별검색 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk주의내용 As System.Windows.Forms.CheckBox
    Friend WithEvents P_KOVAN As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dbg_기사이름 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lab주의1 As System.Windows.Forms.Label
    Friend WithEvents DBG_거래내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_기사별상세내용엑셀 As System.Windows.Forms.Button
    Friend WithEvents btn_기사별합계엑셀 As System.Windows.Forms.Button
    Friend WithEvents msk시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chk4분기 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK3분기 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK2분기 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK1분기 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_기사별합계명세서 As System.Windows.Forms.Button
End Class
End Namespace
