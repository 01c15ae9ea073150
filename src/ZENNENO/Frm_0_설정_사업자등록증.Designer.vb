Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_0_설정_사업자등록증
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
        Me.Btn_나가기 = New System.Windows.Forms.Button()
        Me.Btn_변경저장 = New System.Windows.Forms.Button()
        Me.LAB_대리점명 = New System.Windows.Forms.Label()
        Me.P_사업자번호선택 = New System.Windows.Forms.Panel()
        Me.l사업자등록번 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TXT_사업자1 = New System.Windows.Forms.TextBox()
        Me.TXT_사업자2 = New System.Windows.Forms.TextBox()
        Me.TXT_사업자3 = New System.Windows.Forms.TextBox()
        Me.txt_사업자등록증_주소 = New System.Windows.Forms.TextBox()
        Me.Lab_상점_el16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_사업자등록증_종목 = New System.Windows.Forms.TextBox()
        Me.txt_사업자등록증_대표 = New System.Windows.Forms.TextBox()
        Me.txt_사업자등록증_상호 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5_V = New System.Windows.Forms.Label()
        Me.txt_사업자등록증_업태 = New System.Windows.Forms.TextBox()
        Me.TXT_전화_FAX = New System.Windows.Forms.TextBox()
        Me.TXT_전화1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_전화2 = New System.Windows.Forms.TextBox()
        Me.CHK_확인여부 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_주민번호앞 = New System.Windows.Forms.TextBox()
        Me.txt_주민번호뒤 = New System.Windows.Forms.TextBox()
        Me.Btn_사업자등록증_불러오 = New System.Windows.Forms.Button()
        Me.Btn_등록증올리기 = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Txt_등록거부_메모 = New System.Windows.Forms.TextBox()
        Me.P_사업자번호선택.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_나가기
        '
        Me.Btn_나가기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_나가기.Location = New System.Drawing.Point(13, 337)
        Me.Btn_나가기.Name = "Btn_나가기"
        Me.Btn_나가기.Size = New System.Drawing.Size(104, 40)
        Me.Btn_나가기.TabIndex = 107
        Me.Btn_나가기.Text = "나가기"
        Me.Btn_나가기.UseVisualStyleBackColor = False
        '
        'Btn_변경저장
        '
        Me.Btn_변경저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_변경저장.Location = New System.Drawing.Point(620, 337)
        Me.Btn_변경저장.Name = "Btn_변경저장"
        Me.Btn_변경저장.Size = New System.Drawing.Size(160, 40)
        Me.Btn_변경저장.TabIndex = 8047
        Me.Btn_변경저장.Text = "변경저장"
        Me.Btn_변경저장.UseVisualStyleBackColor = False
        '
        'LAB_대리점명
        '
        Me.LAB_대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LAB_대리점명.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LAB_대리점명.Location = New System.Drawing.Point(7, 15)
        Me.LAB_대리점명.Name = "LAB_대리점명"
        Me.LAB_대리점명.Size = New System.Drawing.Size(781, 40)
        Me.LAB_대리점명.TabIndex = 109
        Me.LAB_대리점명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P_사업자번호선택
        '
        Me.P_사업자번호선택.Controls.Add(Me.l사업자등록번)
        Me.P_사업자번호선택.Controls.Add(Me.Label36)
        Me.P_사업자번호선택.Controls.Add(Me.Label37)
        Me.P_사업자번호선택.Controls.Add(Me.TXT_사업자1)
        Me.P_사업자번호선택.Controls.Add(Me.TXT_사업자2)
        Me.P_사업자번호선택.Controls.Add(Me.TXT_사업자3)
        Me.P_사업자번호선택.Location = New System.Drawing.Point(9, 67)
        Me.P_사업자번호선택.Name = "P_사업자번호선택"
        Me.P_사업자번호선택.Size = New System.Drawing.Size(318, 29)
        Me.P_사업자번호선택.TabIndex = 8036
        '
        'l사업자등록번
        '
        Me.l사업자등록번.BackColor = System.Drawing.Color.White
        Me.l사업자등록번.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l사업자등록번.Location = New System.Drawing.Point(3, 3)
        Me.l사업자등록번.Name = "l사업자등록번"
        Me.l사업자등록번.Size = New System.Drawing.Size(118, 23)
        Me.l사업자등록번.TabIndex = 8016
        Me.l사업자등록번.Text = "사업자등록번호"
        Me.l사업자등록번.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label36.Location = New System.Drawing.Point(161, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 15)
        Me.Label36.TabIndex = 8023
        Me.Label36.Text = "-"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label37.Location = New System.Drawing.Point(201, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 15)
        Me.Label37.TabIndex = 8022
        Me.Label37.Text = "-"
        '
        'TXT_사업자1
        '
        Me.TXT_사업자1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TXT_사업자1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_사업자1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.TXT_사업자1.Location = New System.Drawing.Point(127, 3)
        Me.TXT_사업자1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TXT_사업자1.MaxLength = 3
        Me.TXT_사업자1.Name = "TXT_사업자1"
        Me.TXT_사업자1.Size = New System.Drawing.Size(33, 23)
        Me.TXT_사업자1.TabIndex = 8019
        Me.TXT_사업자1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_사업자2
        '
        Me.TXT_사업자2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TXT_사업자2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_사업자2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.TXT_사업자2.Location = New System.Drawing.Point(177, 3)
        Me.TXT_사업자2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TXT_사업자2.MaxLength = 2
        Me.TXT_사업자2.Name = "TXT_사업자2"
        Me.TXT_사업자2.Size = New System.Drawing.Size(24, 23)
        Me.TXT_사업자2.TabIndex = 8020
        Me.TXT_사업자2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_사업자3
        '
        Me.TXT_사업자3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TXT_사업자3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TXT_사업자3.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.TXT_사업자3.Location = New System.Drawing.Point(217, 3)
        Me.TXT_사업자3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TXT_사업자3.MaxLength = 5
        Me.TXT_사업자3.Name = "TXT_사업자3"
        Me.TXT_사업자3.Size = New System.Drawing.Size(44, 23)
        Me.TXT_사업자3.TabIndex = 8021
        Me.TXT_사업자3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_사업자등록증_주소
        '
        Me.txt_사업자등록증_주소.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_사업자등록증_주소.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_사업자등록증_주소.Location = New System.Drawing.Point(132, 206)
        Me.txt_사업자등록증_주소.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_사업자등록증_주소.Name = "txt_사업자등록증_주소"
        Me.txt_사업자등록증_주소.Size = New System.Drawing.Size(645, 23)
        Me.txt_사업자등록증_주소.TabIndex = 8044
        '
        'Lab_상점_el16
        '
        Me.Lab_상점_el16.BackColor = System.Drawing.Color.White
        Me.Lab_상점_el16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_상점_el16.Location = New System.Drawing.Point(12, 206)
        Me.Lab_상점_el16.Name = "Lab_상점_el16"
        Me.Lab_상점_el16.Size = New System.Drawing.Size(118, 23)
        Me.Lab_상점_el16.TabIndex = 8050
        Me.Lab_상점_el16.Text = "사업자등록증 주소1"
        Me.Lab_상점_el16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(396, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(221, 12)
        Me.Label10.TabIndex = 8041
        Me.Label10.Text = "사업자등록증 상의 개/법인명을 정확히 입력"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(396, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(173, 12)
        Me.Label11.TabIndex = 8040
        Me.Label11.Text = "사업자등록증 상의 상호명 입력"
        '
        'txt_사업자등록증_종목
        '
        Me.txt_사업자등록증_종목.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_사업자등록증_종목.Location = New System.Drawing.Point(133, 234)
        Me.txt_사업자등록증_종목.Name = "txt_사업자등록증_종목"
        Me.txt_사업자등록증_종목.Size = New System.Drawing.Size(258, 21)
        Me.txt_사업자등록증_종목.TabIndex = 8045
        '
        'txt_사업자등록증_대표
        '
        Me.txt_사업자등록증_대표.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_사업자등록증_대표.Location = New System.Drawing.Point(132, 130)
        Me.txt_사업자등록증_대표.Name = "txt_사업자등록증_대표"
        Me.txt_사업자등록증_대표.Size = New System.Drawing.Size(258, 21)
        Me.txt_사업자등록증_대표.TabIndex = 8038
        '
        'txt_사업자등록증_상호
        '
        Me.txt_사업자등록증_상호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_사업자등록증_상호.Location = New System.Drawing.Point(132, 104)
        Me.txt_사업자등록증_상호.Name = "txt_사업자등록증_상호"
        Me.txt_사업자등록증_상호.Size = New System.Drawing.Size(258, 21)
        Me.txt_사업자등록증_상호.TabIndex = 8037
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(13, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 23)
        Me.Label2.TabIndex = 8050
        Me.Label2.Text = "업종"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(396, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 23)
        Me.Label14.TabIndex = 8050
        Me.Label14.Text = "업태"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(12, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 23)
        Me.Label8.TabIndex = 8050
        Me.Label8.Text = "대표자 이름"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5_V
        '
        Me.Label5_V.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5_V.Location = New System.Drawing.Point(12, 102)
        Me.Label5_V.Name = "Label5_V"
        Me.Label5_V.Size = New System.Drawing.Size(117, 23)
        Me.Label5_V.TabIndex = 8050
        Me.Label5_V.Text = "상 호"
        Me.Label5_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_사업자등록증_업태
        '
        Me.txt_사업자등록증_업태.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_사업자등록증_업태.Location = New System.Drawing.Point(519, 232)
        Me.txt_사업자등록증_업태.Name = "txt_사업자등록증_업태"
        Me.txt_사업자등록증_업태.Size = New System.Drawing.Size(258, 21)
        Me.txt_사업자등록증_업태.TabIndex = 8046
        '
        'TXT_전화_FAX
        '
        Me.TXT_전화_FAX.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TXT_전화_FAX.Location = New System.Drawing.Point(595, 180)
        Me.TXT_전화_FAX.Name = "TXT_전화_FAX"
        Me.TXT_전화_FAX.Size = New System.Drawing.Size(182, 21)
        Me.TXT_전화_FAX.TabIndex = 8043
        '
        'TXT_전화1
        '
        Me.TXT_전화1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TXT_전화1.Location = New System.Drawing.Point(133, 182)
        Me.TXT_전화1.Name = "TXT_전화1"
        Me.TXT_전화1.Size = New System.Drawing.Size(156, 21)
        Me.TXT_전화1.TabIndex = 8041
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(13, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 23)
        Me.Label3.TabIndex = 8050
        Me.Label3.Text = "전화번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(472, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 23)
        Me.Label4.TabIndex = 8050
        Me.Label4.Text = "팩스번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_전화2
        '
        Me.TXT_전화2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TXT_전화2.Location = New System.Drawing.Point(295, 182)
        Me.TXT_전화2.Name = "TXT_전화2"
        Me.TXT_전화2.Size = New System.Drawing.Size(156, 21)
        Me.TXT_전화2.TabIndex = 8042
        '
        'CHK_확인여부
        '
        Me.CHK_확인여부.AutoSize = True
        Me.CHK_확인여부.Enabled = False
        Me.CHK_확인여부.Location = New System.Drawing.Point(399, 67)
        Me.CHK_확인여부.Name = "CHK_확인여부"
        Me.CHK_확인여부.Size = New System.Drawing.Size(108, 16)
        Me.CHK_확인여부.TabIndex = 8055
        Me.CHK_확인여부.Text = "등록증 확인여부"
        Me.CHK_확인여부.UseVisualStyleBackColor = True
        Me.CHK_확인여부.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(13, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 23)
        Me.Label1.TabIndex = 8047
        Me.Label1.Text = "주민번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_주민번호앞
        '
        Me.txt_주민번호앞.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_주민번호앞.Location = New System.Drawing.Point(133, 156)
        Me.txt_주민번호앞.MaxLength = 6
        Me.txt_주민번호앞.Name = "txt_주민번호앞"
        Me.txt_주민번호앞.Size = New System.Drawing.Size(156, 21)
        Me.txt_주민번호앞.TabIndex = 8039
        Me.txt_주민번호앞.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_주민번호뒤
        '
        Me.txt_주민번호뒤.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_주민번호뒤.Location = New System.Drawing.Point(295, 155)
        Me.txt_주민번호뒤.MaxLength = 7
        Me.txt_주민번호뒤.Name = "txt_주민번호뒤"
        Me.txt_주민번호뒤.Size = New System.Drawing.Size(156, 21)
        Me.txt_주민번호뒤.TabIndex = 8040
        Me.txt_주민번호뒤.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_사업자등록증_불러오
        '
        Me.Btn_사업자등록증_불러오.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_사업자등록증_불러오.Location = New System.Drawing.Point(637, 63)
        Me.Btn_사업자등록증_불러오.Name = "Btn_사업자등록증_불러오"
        Me.Btn_사업자등록증_불러오.Size = New System.Drawing.Size(146, 31)
        Me.Btn_사업자등록증_불러오.TabIndex = 8057
        Me.Btn_사업자등록증_불러오.Text = "등록증 이미지 확인"
        Me.Btn_사업자등록증_불러오.UseVisualStyleBackColor = False
        '
        'Btn_등록증올리기
        '
        Me.Btn_등록증올리기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_등록증올리기.Location = New System.Drawing.Point(153, 339)
        Me.Btn_등록증올리기.Name = "Btn_등록증올리기"
        Me.Btn_등록증올리기.Size = New System.Drawing.Size(117, 34)
        Me.Btn_등록증올리기.TabIndex = 8059
        Me.Btn_등록증올리기.Text = "등록증 올리기"
        Me.Btn_등록증올리기.UseVisualStyleBackColor = False
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(15, 259)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(115, 23)
        Me.Label52.TabIndex = 8061
        Me.Label52.Text = "등록거부사유"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_등록거부_메모
        '
        Me.Txt_등록거부_메모.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Txt_등록거부_메모.Location = New System.Drawing.Point(134, 261)
        Me.Txt_등록거부_메모.Name = "Txt_등록거부_메모"
        Me.Txt_등록거부_메모.Size = New System.Drawing.Size(643, 21)
        Me.Txt_등록거부_메모.TabIndex = 8060
        '
        'Frm_0_설정_사업자등록증
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 385)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Txt_등록거부_메모)
        Me.Controls.Add(Me.Btn_등록증올리기)
        Me.Controls.Add(Me.Btn_사업자등록증_불러오)
        Me.Controls.Add(Me.CHK_확인여부)
        Me.Controls.Add(Me.TXT_전화_FAX)
        Me.Controls.Add(Me.TXT_전화2)
        Me.Controls.Add(Me.txt_주민번호뒤)
        Me.Controls.Add(Me.txt_주민번호앞)
        Me.Controls.Add(Me.TXT_전화1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_사업자등록증_업태)
        Me.Controls.Add(Me.txt_사업자등록증_주소)
        Me.Controls.Add(Me.Lab_상점_el16)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_사업자등록증_종목)
        Me.Controls.Add(Me.txt_사업자등록증_대표)
        Me.Controls.Add(Me.txt_사업자등록증_상호)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5_V)
        Me.Controls.Add(Me.P_사업자번호선택)
        Me.Controls.Add(Me.LAB_대리점명)
        Me.Controls.Add(Me.Btn_변경저장)
        Me.Controls.Add(Me.Btn_나가기)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_0_설정_사업자등록증"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사업자등록증"
        Me.P_사업자번호선택.ResumeLayout(False)
        Me.P_사업자번호선택.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_나가기 As System.Windows.Forms.Button
    Friend WithEvents Btn_변경저장 As System.Windows.Forms.Button
    Friend WithEvents LAB_대리점명 As System.Windows.Forms.Label
    Friend WithEvents P_사업자번호선택 As System.Windows.Forms.Panel
    Friend WithEvents l사업자등록번 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TXT_사업자1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_사업자2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_사업자3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_주소 As System.Windows.Forms.TextBox
    Friend WithEvents Lab_상점_el16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_사업자등록증_종목 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_대표 As System.Windows.Forms.TextBox
    Friend WithEvents txt_사업자등록증_상호 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5_V As System.Windows.Forms.Label
    Friend WithEvents txt_사업자등록증_업태 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_전화_FAX As System.Windows.Forms.TextBox
    Friend WithEvents TXT_전화1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_전화2 As System.Windows.Forms.TextBox
    Friend WithEvents CHK_확인여부 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_주민번호앞 As System.Windows.Forms.TextBox
    Friend WithEvents txt_주민번호뒤 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_사업자등록증_불러오 As System.Windows.Forms.Button
    Private WithEvents Btn_등록증올리기 As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Txt_등록거부_메모 As System.Windows.Forms.TextBox
End Class
End Namespace
