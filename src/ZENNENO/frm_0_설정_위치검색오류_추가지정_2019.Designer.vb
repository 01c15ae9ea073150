Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_0_설정_위치검색오류_추가지정_2019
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.wwwMap = New System.Windows.Forms.WebBrowser()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSavePosition = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.DBg_등록주소 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_검색문자열 = New System.Windows.Forms.TextBox()
        Me.Btn_등록목적지검색 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_검색문자 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_검색주소 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_신주소 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_구주소 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_위도 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_경도 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_구분동 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_대리점지정 = New System.Windows.Forms.TextBox()
        Me.cmb서버선택 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_지역 = New System.Windows.Forms.TextBox()
        Me.삭제선택 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lab_좌표변경 = New System.Windows.Forms.Label()
        CType(Me.DBg_등록주소, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.삭제선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "검색주소"
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(84, 325)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(712, 21)
        Me.txtAddress.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(804, 321)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(118, 29)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "위치검색하기"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'wwwMap
        '
        Me.wwwMap.AllowWebBrowserDrop = False
        Me.wwwMap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wwwMap.IsWebBrowserContextMenuEnabled = False
        Me.wwwMap.Location = New System.Drawing.Point(12, 354)
        Me.wwwMap.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwMap.Name = "wwwMap"
        Me.wwwMap.ScriptErrorsSuppressed = True
        Me.wwwMap.ScrollBarsEnabled = False
        Me.wwwMap.Size = New System.Drawing.Size(910, 261)
        Me.wwwMap.TabIndex = 3
        Me.wwwMap.WebBrowserShortcutsEnabled = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(553, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "※ 위치검색 도우미를 통해 간편하게 좌표를 가져오실 수 있습니다. (기존 좌표는 유지됩니다.)"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(631, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "선택된 좌표"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'btnSavePosition
        '
        Me.btnSavePosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSavePosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSavePosition.Location = New System.Drawing.Point(635, 698)
        Me.btnSavePosition.Name = "btnSavePosition"
        Me.btnSavePosition.Size = New System.Drawing.Size(161, 29)
        Me.btnSavePosition.TabIndex = 6
        Me.btnSavePosition.Text = "(좌표)목록 저장하기"
        Me.btnSavePosition.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(802, 698)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(115, 29)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소및종료"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'DBg_등록주소
        '
        Me.DBg_등록주소.AllowUserToAddRows = False
        Me.DBg_등록주소.BackgroundColor = System.Drawing.Color.White
        Me.DBg_등록주소.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DBg_등록주소.Location = New System.Drawing.Point(12, 63)
        Me.DBg_등록주소.Name = "DBg_등록주소"
        Me.DBg_등록주소.ReadOnly = True
        Me.DBg_등록주소.RowHeadersVisible = False
        Me.DBg_등록주소.RowTemplate.Height = 23
        Me.DBg_등록주소.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DBg_등록주소.Size = New System.Drawing.Size(914, 233)
        Me.DBg_등록주소.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "[검색]주소(문자열)"
        '
        'txt_검색문자열
        '
        Me.txt_검색문자열.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_검색문자열.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_검색문자열.Location = New System.Drawing.Point(167, 37)
        Me.txt_검색문자열.Name = "txt_검색문자열"
        Me.txt_검색문자열.Size = New System.Drawing.Size(629, 21)
        Me.txt_검색문자열.TabIndex = 1
        '
        'Btn_등록목적지검색
        '
        Me.Btn_등록목적지검색.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_등록목적지검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_등록목적지검색.Location = New System.Drawing.Point(804, 33)
        Me.Btn_등록목적지검색.Name = "Btn_등록목적지검색"
        Me.Btn_등록목적지검색.Size = New System.Drawing.Size(118, 29)
        Me.Btn_등록목적지검색.TabIndex = 2
        Me.Btn_등록목적지검색.Text = "목적지검색"
        Me.Btn_등록목적지검색.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(14, 622)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 21)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "검색문자열"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_검색문자
        '
        Me.txt_검색문자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_검색문자.Location = New System.Drawing.Point(70, 622)
        Me.txt_검색문자.Name = "txt_검색문자"
        Me.txt_검색문자.Size = New System.Drawing.Size(377, 21)
        Me.txt_검색문자.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(453, 621)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 21)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "검색주소"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_검색주소
        '
        Me.txt_검색주소.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_검색주소.Location = New System.Drawing.Point(550, 621)
        Me.txt_검색주소.Name = "txt_검색주소"
        Me.txt_검색주소.Size = New System.Drawing.Size(372, 21)
        Me.txt_검색주소.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(14, 643)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 21)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "신주소"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_신주소
        '
        Me.txt_신주소.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_신주소.Location = New System.Drawing.Point(70, 643)
        Me.txt_신주소.Name = "txt_신주소"
        Me.txt_신주소.Size = New System.Drawing.Size(377, 21)
        Me.txt_신주소.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(453, 643)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 21)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "구주소"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_구주소
        '
        Me.txt_구주소.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_구주소.Location = New System.Drawing.Point(550, 643)
        Me.txt_구주소.Name = "txt_구주소"
        Me.txt_구주소.Size = New System.Drawing.Size(372, 21)
        Me.txt_구주소.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(14, 667)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 21)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "위도"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_위도
        '
        Me.txt_위도.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_위도.Location = New System.Drawing.Point(70, 667)
        Me.txt_위도.Name = "txt_위도"
        Me.txt_위도.Size = New System.Drawing.Size(140, 21)
        Me.txt_위도.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(254, 667)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 21)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "경도"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_경도
        '
        Me.txt_경도.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_경도.Location = New System.Drawing.Point(310, 667)
        Me.txt_경도.Name = "txt_경도"
        Me.txt_경도.Size = New System.Drawing.Size(137, 21)
        Me.txt_경도.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(453, 665)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 21)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "구분동(?,*,#)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_구분동
        '
        Me.txt_구분동.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_구분동.Location = New System.Drawing.Point(550, 665)
        Me.txt_구분동.Name = "txt_구분동"
        Me.txt_구분동.Size = New System.Drawing.Size(96, 21)
        Me.txt_구분동.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(648, 665)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 21)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "대리점지정"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_대리점지정
        '
        Me.txt_대리점지정.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_대리점지정.Location = New System.Drawing.Point(715, 665)
        Me.txt_대리점지정.Name = "txt_대리점지정"
        Me.txt_대리점지정.Size = New System.Drawing.Size(207, 21)
        Me.txt_대리점지정.TabIndex = 10
        '
        'cmb서버선택
        '
        Me.cmb서버선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cmb서버선택.FormattingEnabled = True
        Me.cmb서버선택.Items.AddRange(New Object() {"서버선택"})
        Me.cmb서버선택.Location = New System.Drawing.Point(731, 9)
        Me.cmb서버선택.Name = "cmb서버선택"
        Me.cmb서버선택.Size = New System.Drawing.Size(195, 20)
        Me.cmb서버선택.TabIndex = 267
        Me.cmb서버선택.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(14, 691)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 21)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "지역명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_지역
        '
        Me.txt_지역.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_지역.Location = New System.Drawing.Point(71, 691)
        Me.txt_지역.Name = "txt_지역"
        Me.txt_지역.Size = New System.Drawing.Size(206, 21)
        Me.txt_지역.TabIndex = 10
        '
        '삭제선택
        '
        Me.삭제선택.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택삭제ToolStripMenuItem})
        Me.삭제선택.Name = "삭제선택"
        Me.삭제선택.Size = New System.Drawing.Size(123, 26)
        '
        '선택삭제ToolStripMenuItem
        '
        Me.선택삭제ToolStripMenuItem.Name = "선택삭제ToolStripMenuItem"
        Me.선택삭제ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.선택삭제ToolStripMenuItem.Text = "선택삭제"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(88, 307)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(411, 12)
        Me.Label14.TabIndex = 268
        Me.Label14.Text = "※ 하단의 입력된 값을 수정하실 필요는 없습니다. 위치조정시에만 이용합니다."
        '
        'Lab_좌표변경
        '
        Me.Lab_좌표변경.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lab_좌표변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_좌표변경.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_좌표변경.Location = New System.Drawing.Point(310, 698)
        Me.Lab_좌표변경.Name = "Lab_좌표변경"
        Me.Lab_좌표변경.Size = New System.Drawing.Size(319, 28)
        Me.Lab_좌표변경.TabIndex = 269
        Me.Lab_좌표변경.Text = "변경된 좌표가 있습니다. 적용하시겠습니까?"
        Me.Lab_좌표변경.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lab_좌표변경.Visible = False
        '
        'frm_0_설정_위치검색오류_추가지정_2019
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 730)
        Me.Controls.Add(Me.Lab_좌표변경)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmb서버선택)
        Me.Controls.Add(Me.txt_지역)
        Me.Controls.Add(Me.txt_대리점지정)
        Me.Controls.Add(Me.txt_구주소)
        Me.Controls.Add(Me.txt_구분동)
        Me.Controls.Add(Me.txt_신주소)
        Me.Controls.Add(Me.txt_검색주소)
        Me.Controls.Add(Me.txt_경도)
        Me.Controls.Add(Me.txt_위도)
        Me.Controls.Add(Me.txt_검색문자)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DBg_등록주소)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSavePosition)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.wwwMap)
        Me.Controls.Add(Me.Btn_등록목적지검색)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.txt_검색문자열)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_0_설정_위치검색오류_추가지정_2019"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[위치검색] 목적지 재설정(2019년)"
        CType(Me.DBg_등록주소, System.ComponentModel.ISupportInitialize).EndInit()
        Me.삭제선택.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents wwwMap As System.Windows.Forms.WebBrowser
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSavePosition As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents DBg_등록주소 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_검색문자열 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_등록목적지검색 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_검색문자 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_검색주소 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_신주소 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_구주소 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_위도 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_경도 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_구분동 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_대리점지정 As System.Windows.Forms.TextBox
    Friend WithEvents cmb서버선택 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_지역 As System.Windows.Forms.TextBox
    Friend WithEvents 삭제선택 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lab_좌표변경 As System.Windows.Forms.Label
End Class
End Namespace
