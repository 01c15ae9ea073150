Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_접수내용변경하기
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

    'Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.txt결과메모변경 = New System.Windows.Forms.TextBox()
        Me.txt대리점명 = New System.Windows.Forms.TextBox()
        Me.txt수수료 = New System.Windows.Forms.TextBox()
        Me.txt목적지변경 = New System.Windows.Forms.TextBox()
        Me.cmb배달요금 = New System.Windows.Forms.ComboBox()
        Me.cmb처리결과2 = New System.Windows.Forms.ComboBox()
        Me.cmb업체명2 = New System.Windows.Forms.ComboBox()
        Me.cmb기사명2 = New System.Windows.Forms.ComboBox()
        Me.lab전표번호 = New System.Windows.Forms.Label()
        Me.lab완료일시 = New System.Windows.Forms.Label()
        Me.lab배정일시 = New System.Windows.Forms.Label()
        Me.lab발생일시 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.Location = New System.Drawing.Point(720, 107)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(65, 60)
        Me.Button13.TabIndex = 72
        Me.Button13.Text = "변경"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'txt결과메모변경
        '
        Me.txt결과메모변경.Location = New System.Drawing.Point(575, 48)
        Me.txt결과메모변경.Name = "txt결과메모변경"
        Me.txt결과메모변경.Size = New System.Drawing.Size(199, 21)
        Me.txt결과메모변경.TabIndex = 68
        '
        'txt대리점명
        '
        Me.txt대리점명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txt대리점명.Location = New System.Drawing.Point(859, 50)
        Me.txt대리점명.Name = "txt대리점명"
        Me.txt대리점명.Size = New System.Drawing.Size(144, 21)
        Me.txt대리점명.TabIndex = 70
        '
        'txt수수료
        '
        Me.txt수수료.Location = New System.Drawing.Point(859, 30)
        Me.txt수수료.Name = "txt수수료"
        Me.txt수수료.Size = New System.Drawing.Size(144, 21)
        Me.txt수수료.TabIndex = 71
        '
        'txt목적지변경
        '
        Me.txt목적지변경.Location = New System.Drawing.Point(575, 28)
        Me.txt목적지변경.Name = "txt목적지변경"
        Me.txt목적지변경.Size = New System.Drawing.Size(199, 21)
        Me.txt목적지변경.TabIndex = 69
        '
        'cmb배달요금
        '
        Me.cmb배달요금.FormattingEnabled = True
        Me.cmb배달요금.Location = New System.Drawing.Point(322, 70)
        Me.cmb배달요금.Name = "cmb배달요금"
        Me.cmb배달요금.Size = New System.Drawing.Size(177, 20)
        Me.cmb배달요금.TabIndex = 65
        '
        'cmb처리결과2
        '
        Me.cmb처리결과2.AutoCompleteCustomSource.AddRange(New String() {"배송완료", "배송취소", "목적지변경", "장거리거부", "상품파손"})
        Me.cmb처리결과2.FormattingEnabled = True
        Me.cmb처리결과2.Items.AddRange(New Object() {"배송완료", "배송취소", "목적지변경", "장거리거부", "상품파손", "픽업불량", "스크래치"})
        Me.cmb처리결과2.Location = New System.Drawing.Point(575, 69)
        Me.cmb처리결과2.Name = "cmb처리결과2"
        Me.cmb처리결과2.Size = New System.Drawing.Size(199, 20)
        Me.cmb처리결과2.TabIndex = 64
        '
        'cmb업체명2
        '
        Me.cmb업체명2.FormattingEnabled = True
        Me.cmb업체명2.Location = New System.Drawing.Point(322, 50)
        Me.cmb업체명2.Name = "cmb업체명2"
        Me.cmb업체명2.Size = New System.Drawing.Size(177, 20)
        Me.cmb업체명2.TabIndex = 67
        '
        'cmb기사명2
        '
        Me.cmb기사명2.FormattingEnabled = True
        Me.cmb기사명2.Location = New System.Drawing.Point(322, 29)
        Me.cmb기사명2.Name = "cmb기사명2"
        Me.cmb기사명2.Size = New System.Drawing.Size(177, 20)
        Me.cmb기사명2.TabIndex = 66
        '
        'lab전표번호
        '
        Me.lab전표번호.BackColor = System.Drawing.Color.White
        Me.lab전표번호.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab전표번호.Location = New System.Drawing.Point(859, 71)
        Me.lab전표번호.Name = "lab전표번호"
        Me.lab전표번호.Size = New System.Drawing.Size(144, 19)
        Me.lab전표번호.TabIndex = 61
        Me.lab전표번호.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab완료일시
        '
        Me.lab완료일시.BackColor = System.Drawing.Color.White
        Me.lab완료일시.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab완료일시.Location = New System.Drawing.Point(84, 70)
        Me.lab완료일시.Name = "lab완료일시"
        Me.lab완료일시.Size = New System.Drawing.Size(160, 19)
        Me.lab완료일시.TabIndex = 62
        Me.lab완료일시.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab배정일시
        '
        Me.lab배정일시.BackColor = System.Drawing.Color.White
        Me.lab배정일시.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab배정일시.Location = New System.Drawing.Point(84, 50)
        Me.lab배정일시.Name = "lab배정일시"
        Me.lab배정일시.Size = New System.Drawing.Size(160, 19)
        Me.lab배정일시.TabIndex = 63
        Me.lab배정일시.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab발생일시
        '
        Me.lab발생일시.BackColor = System.Drawing.Color.White
        Me.lab발생일시.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab발생일시.Location = New System.Drawing.Point(85, 29)
        Me.lab발생일시.Name = "lab발생일시"
        Me.lab발생일시.Size = New System.Drawing.Size(160, 19)
        Me.lab발생일시.TabIndex = 60
        Me.lab발생일시.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(780, 69)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(79, 22)
        Me.Button12.TabIndex = 51
        Me.Button12.Text = "주소복사"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(248, 68)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(74, 22)
        Me.Button6.TabIndex = 52
        Me.Button6.Text = "상품불량"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(2, 68)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 22)
        Me.Button3.TabIndex = 48
        Me.Button3.Text = "목적지"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(505, 68)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(70, 22)
        Me.Button11.TabIndex = 49
        Me.Button11.Text = "기사(-)"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(505, 48)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(70, 22)
        Me.Button8.TabIndex = 50
        Me.Button8.Text = "업체(-)"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(248, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(74, 22)
        Me.Button5.TabIndex = 56
        Me.Button5.Text = "장거리거부"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(780, 49)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(79, 22)
        Me.Button14.TabIndex = 57
        Me.Button14.Text = "거리복사"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(780, 29)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(79, 22)
        Me.Button10.TabIndex = 58
        Me.Button10.Text = "수수료 조정"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(505, 28)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(70, 22)
        Me.Button7.TabIndex = 59
        Me.Button7.Text = "결과수정"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(2, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 22)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "요금제"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(248, 28)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(74, 22)
        Me.Button4.TabIndex = 54
        Me.Button4.Text = "배송취소"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 22)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "배송완료"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(11, 107)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(65, 60)
        Me.Button9.TabIndex = 72
        Me.Button9.Text = "변경"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'frm_접수내용변경하기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 185)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.txt결과메모변경)
        Me.Controls.Add(Me.txt대리점명)
        Me.Controls.Add(Me.txt수수료)
        Me.Controls.Add(Me.txt목적지변경)
        Me.Controls.Add(Me.cmb배달요금)
        Me.Controls.Add(Me.cmb처리결과2)
        Me.Controls.Add(Me.cmb업체명2)
        Me.Controls.Add(Me.cmb기사명2)
        Me.Controls.Add(Me.lab전표번호)
        Me.Controls.Add(Me.lab완료일시)
        Me.Controls.Add(Me.lab배정일시)
        Me.Controls.Add(Me.lab발생일시)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frm_접수내용변경하기"
        Me.Text = "접수내용변경하기"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents txt결과메모변경 As System.Windows.Forms.TextBox
    Friend WithEvents txt대리점명 As System.Windows.Forms.TextBox
    Friend WithEvents txt수수료 As System.Windows.Forms.TextBox
    Friend WithEvents txt목적지변경 As System.Windows.Forms.TextBox
    Friend WithEvents cmb배달요금 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb처리결과2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb업체명2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb기사명2 As System.Windows.Forms.ComboBox
    Friend WithEvents lab전표번호 As System.Windows.Forms.Label
    Friend WithEvents lab완료일시 As System.Windows.Forms.Label
    Friend WithEvents lab배정일시 As System.Windows.Forms.Label
    Friend WithEvents lab발생일시 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class
End Namespace
