Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_통계_F_관제지사접수통계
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_0_통계_F_관제지사접수통계))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_일별엑셀전송 = New System.Windows.Forms.Button()
        Me.Btn_검색 = New System.Windows.Forms.Button()
        Me.msk검색시작일자 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.msk검색종료일자 = New System.Windows.Forms.MaskedTextBox()
        Me.btn_종료 = New System.Windows.Forms.Button()
        Me.DBG_통계보기 = New System.Windows.Forms.DataGridView()
        Me.tab_기사통계 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_엑셀전송 = New System.Windows.Forms.Button()
        Me.btn_종료2 = New System.Windows.Forms.Button()
        Me.IconLIST = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.DBG_통계보기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_기사통계.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 26)
        Me.Label1.TabIndex = 437
        Me.Label1.Text = "접수일"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_일별엑셀전송
        '
        Me.Btn_일별엑셀전송.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_일별엑셀전송.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_일별엑셀전송.Location = New System.Drawing.Point(1224, 6)
        Me.Btn_일별엑셀전송.Name = "Btn_일별엑셀전송"
        Me.Btn_일별엑셀전송.Size = New System.Drawing.Size(102, 24)
        Me.Btn_일별엑셀전송.TabIndex = 436
        Me.Btn_일별엑셀전송.Text = "엑셀내보내기"
        Me.Btn_일별엑셀전송.UseVisualStyleBackColor = False
        '
        'Btn_검색
        '
        Me.Btn_검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_검색.Location = New System.Drawing.Point(297, 5)
        Me.Btn_검색.Name = "Btn_검색"
        Me.Btn_검색.Size = New System.Drawing.Size(90, 27)
        Me.Btn_검색.TabIndex = 435
        Me.Btn_검색.Text = "검색"
        Me.Btn_검색.UseVisualStyleBackColor = False
        '
        'msk검색시작일자
        '
        Me.msk검색시작일자.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색시작일자.Location = New System.Drawing.Point(71, 6)
        Me.msk검색시작일자.Mask = "0000-00-00"
        Me.msk검색시작일자.Name = "msk검색시작일자"
        Me.msk검색시작일자.Size = New System.Drawing.Size(95, 25)
        Me.msk검색시작일자.TabIndex = 432
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(170, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 434
        Me.Label7.Text = "~ "
        '
        'msk검색종료일자
        '
        Me.msk검색종료일자.Font = New System.Drawing.Font("돋움체", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.msk검색종료일자.Location = New System.Drawing.Point(202, 6)
        Me.msk검색종료일자.Mask = "0000-00-00"
        Me.msk검색종료일자.Name = "msk검색종료일자"
        Me.msk검색종료일자.Size = New System.Drawing.Size(91, 25)
        Me.msk검색종료일자.TabIndex = 433
        '
        'btn_종료
        '
        Me.btn_종료.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료.Location = New System.Drawing.Point(1332, 6)
        Me.btn_종료.Name = "btn_종료"
        Me.btn_종료.Size = New System.Drawing.Size(94, 24)
        Me.btn_종료.TabIndex = 438
        Me.btn_종료.Text = "종료"
        Me.btn_종료.UseVisualStyleBackColor = False
        '
        'DBG_통계보기
        '
        Me.DBG_통계보기.AllowUserToDeleteRows = False
        Me.DBG_통계보기.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBG_통계보기.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBG_통계보기.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DBG_통계보기.ColumnHeadersHeight = 37
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DBG_통계보기.DefaultCellStyle = DataGridViewCellStyle2
        Me.DBG_통계보기.Location = New System.Drawing.Point(6, 36)
        Me.DBG_통계보기.Name = "DBG_통계보기"
        Me.DBG_통계보기.ReadOnly = True
        Me.DBG_통계보기.RowHeadersVisible = False
        Me.DBG_통계보기.RowTemplate.Height = 23
        Me.DBG_통계보기.Size = New System.Drawing.Size(1403, 875)
        Me.DBG_통계보기.TabIndex = 439
        '
        'tab_기사통계
        '
        Me.tab_기사통계.Controls.Add(Me.TabPage1)
        Me.tab_기사통계.ImageList = Me.IconLIST
        Me.tab_기사통계.Location = New System.Drawing.Point(4, 6)
        Me.tab_기사통계.Name = "tab_기사통계"
        Me.tab_기사통계.SelectedIndex = 0
        Me.tab_기사통계.Size = New System.Drawing.Size(1423, 960)
        Me.tab_기사통계.TabIndex = 440
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.btn_엑셀전송)
        Me.TabPage1.Controls.Add(Me.btn_종료2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.msk검색종료일자)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Btn_검색)
        Me.TabPage1.Controls.Add(Me.msk검색시작일자)
        Me.TabPage1.Controls.Add(Me.DBG_통계보기)
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1415, 917)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "관제지사 접수통계"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(411, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 12)
        Me.Label2.TabIndex = 447
        Me.Label2.Text = "※ 접수, 장매출, 타사 이관건, 출동 건수는 자타사 이관, 매출포함"
        '
        'btn_엑셀전송
        '
        Me.btn_엑셀전송.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_엑셀전송.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn_엑셀전송.Location = New System.Drawing.Point(1162, 5)
        Me.btn_엑셀전송.Name = "btn_엑셀전송"
        Me.btn_엑셀전송.Size = New System.Drawing.Size(130, 27)
        Me.btn_엑셀전송.TabIndex = 446
        Me.btn_엑셀전송.Text = "엑셀전송"
        Me.btn_엑셀전송.UseVisualStyleBackColor = False
        '
        'btn_종료2
        '
        Me.btn_종료2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_종료2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_종료2.Location = New System.Drawing.Point(1298, 3)
        Me.btn_종료2.Name = "btn_종료2"
        Me.btn_종료2.Size = New System.Drawing.Size(110, 31)
        Me.btn_종료2.TabIndex = 445
        Me.btn_종료2.Text = "종료"
        Me.btn_종료2.UseVisualStyleBackColor = False
        '
        'IconLIST
        '
        Me.IconLIST.ImageStream = CType(resources.GetObject("IconLIST.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconLIST.TransparentColor = System.Drawing.Color.Transparent
        Me.IconLIST.Images.SetKeyName(0, "Straight icon.png")
        Me.IconLIST.Images.SetKeyName(1, "Import icon.png")
        Me.IconLIST.Images.SetKeyName(2, "GPS icon.png")
        Me.IconLIST.Images.SetKeyName(3, "Map Settings icon.png")
        Me.IconLIST.Images.SetKeyName(4, "Android1 icon.png")
        Me.IconLIST.Images.SetKeyName(5, "Health icon.png")
        Me.IconLIST.Images.SetKeyName(6, "Mail box icon.png")
        Me.IconLIST.Images.SetKeyName(7, "Szex icon.png")
        Me.IconLIST.Images.SetKeyName(8, "Thief icon.png")
        '
        'Frm_0_통계_F_관제지사접수통계
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1429, 966)
        Me.Controls.Add(Me.tab_기사통계)
        Me.Controls.Add(Me.btn_종료)
        Me.Controls.Add(Me.Btn_일별엑셀전송)
        Me.Name = "Frm_0_통계_F_관제지사접수통계"
        Me.Text = "접수통계"
        CType(Me.DBG_통계보기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_기사통계.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_일별엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents Btn_검색 As System.Windows.Forms.Button
    Friend WithEvents msk검색시작일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msk검색종료일자 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn_종료 As System.Windows.Forms.Button
    Friend WithEvents DBG_통계보기 As System.Windows.Forms.DataGridView
    Friend WithEvents tab_기사통계 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents IconLIST As System.Windows.Forms.ImageList
    Friend WithEvents btn_종료2 As System.Windows.Forms.Button
    Friend WithEvents btn_엑셀전송 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
