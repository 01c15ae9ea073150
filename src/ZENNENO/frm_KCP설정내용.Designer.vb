Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_KCP설정내용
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt사업자명 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lab사업자번호 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lab상호 = New System.Windows.Forms.Label()
        Me.cmbVAN = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt메모 = New System.Windows.Forms.Label()
        Me.txtCATID = New System.Windows.Forms.Label()
        Me.msk주민번호1 = New System.Windows.Forms.TextBox()
        Me.lab상점ID = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lab_상호보기 = New System.Windows.Forms.Label()
        Me.msk사업자번호1 = New System.Windows.Forms.Label()
        Me.txt사업장주소 = New System.Windows.Forms.Label()
        Me.txt대표자성명 = New System.Windows.Forms.Label()
        Me.msk핸드폰1 = New System.Windows.Forms.Label()
        Me.msk전화번호1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt사업자명
        '
        Me.txt사업자명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt사업자명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt사업자명.Font = New System.Drawing.Font("맑은 고딕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt사업자명.ForeColor = System.Drawing.Color.Navy
        Me.txt사업자명.Location = New System.Drawing.Point(135, 9)
        Me.txt사업자명.Name = "txt사업자명"
        Me.txt사업자명.Size = New System.Drawing.Size(463, 46)
        Me.txt사업자명.TabIndex = 13
        Me.txt사업자명.Text = "가나상사"
        Me.txt사업자명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(18, 421)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 23)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "실사업자번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(292, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "사업자FAX번호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab사업자번호
        '
        Me.lab사업자번호.BackColor = System.Drawing.SystemColors.Control
        Me.lab사업자번호.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab사업자번호.Location = New System.Drawing.Point(141, 421)
        Me.lab사업자번호.Name = "lab사업자번호"
        Me.lab사업자번호.Size = New System.Drawing.Size(462, 23)
        Me.lab사업자번호.TabIndex = 47
        Me.lab사업자번호.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lab사업자번호.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(17, 520)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 23)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "프로그램명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'lab상호
        '
        Me.lab상호.BackColor = System.Drawing.SystemColors.Control
        Me.lab상호.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab상호.Location = New System.Drawing.Point(140, 520)
        Me.lab상호.Name = "lab상호"
        Me.lab상호.Size = New System.Drawing.Size(463, 23)
        Me.lab상호.TabIndex = 48
        Me.lab상호.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lab상호.Visible = False
        '
        'cmbVAN
        '
        Me.cmbVAN.Enabled = False
        Me.cmbVAN.FormattingEnabled = True
        Me.cmbVAN.Items.AddRange(New Object() {"KIS"})
        Me.cmbVAN.Location = New System.Drawing.Point(415, 167)
        Me.cmbVAN.Name = "cmbVAN"
        Me.cmbVAN.Size = New System.Drawing.Size(183, 20)
        Me.cmbVAN.TabIndex = 11
        Me.cmbVAN.Text = "KIS"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(18, 430)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 23)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "서버구분"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt메모)
        Me.Panel1.Controls.Add(Me.txtCATID)
        Me.Panel1.Location = New System.Drawing.Point(7, 199)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(598, 79)
        Me.Panel1.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(6, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "사업자번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "CATID"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt메모
        '
        Me.txt메모.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt메모.Location = New System.Drawing.Point(128, 45)
        Me.txt메모.Name = "txt메모"
        Me.txt메모.Size = New System.Drawing.Size(463, 23)
        Me.txt메모.TabIndex = 73
        Me.txt메모.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCATID
        '
        Me.txtCATID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCATID.Location = New System.Drawing.Point(128, 12)
        Me.txtCATID.Name = "txtCATID"
        Me.txtCATID.Size = New System.Drawing.Size(463, 23)
        Me.txtCATID.TabIndex = 73
        Me.txtCATID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk주민번호1
        '
        Me.msk주민번호1.Location = New System.Drawing.Point(140, 449)
        Me.msk주민번호1.Name = "msk주민번호1"
        Me.msk주민번호1.Size = New System.Drawing.Size(141, 21)
        Me.msk주민번호1.TabIndex = 61
        Me.msk주민번호1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.msk주민번호1.Visible = False
        '
        'lab상점ID
        '
        Me.lab상점ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab상점ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab상점ID.Location = New System.Drawing.Point(141, 430)
        Me.lab상점ID.Name = "lab상점ID"
        Me.lab상점ID.Size = New System.Drawing.Size(463, 23)
        Me.lab상점ID.TabIndex = 46
        Me.lab상점ID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lab상점ID.Visible = False
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(12, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 23)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "대표자성명"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(17, 448)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 23)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "실대표자성명"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.Visible = False
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(12, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "사업장주소"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(292, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 23)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "사업장전화번호"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(12, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 23)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "사업장핸드폰번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(12, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "상호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_상호보기
        '
        Me.lab_상호보기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_상호보기.Location = New System.Drawing.Point(12, 9)
        Me.lab_상호보기.Name = "lab_상호보기"
        Me.lab_상호보기.Size = New System.Drawing.Size(117, 46)
        Me.lab_상호보기.TabIndex = 0
        Me.lab_상호보기.Text = "사업자명"
        Me.lab_상호보기.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'msk사업자번호1
        '
        Me.msk사업자번호1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msk사업자번호1.Location = New System.Drawing.Point(135, 70)
        Me.msk사업자번호1.Name = "msk사업자번호1"
        Me.msk사업자번호1.Size = New System.Drawing.Size(463, 23)
        Me.msk사업자번호1.TabIndex = 73
        Me.msk사업자번호1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt사업장주소
        '
        Me.txt사업장주소.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt사업장주소.Location = New System.Drawing.Point(135, 102)
        Me.txt사업장주소.Name = "txt사업장주소"
        Me.txt사업장주소.Size = New System.Drawing.Size(463, 23)
        Me.txt사업장주소.TabIndex = 73
        Me.txt사업장주소.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt대표자성명
        '
        Me.txt대표자성명.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt대표자성명.Location = New System.Drawing.Point(135, 134)
        Me.txt대표자성명.Name = "txt대표자성명"
        Me.txt대표자성명.Size = New System.Drawing.Size(141, 23)
        Me.txt대표자성명.TabIndex = 73
        Me.txt대표자성명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk핸드폰1
        '
        Me.msk핸드폰1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msk핸드폰1.Location = New System.Drawing.Point(415, 134)
        Me.msk핸드폰1.Name = "msk핸드폰1"
        Me.msk핸드폰1.Size = New System.Drawing.Size(183, 23)
        Me.msk핸드폰1.TabIndex = 73
        Me.msk핸드폰1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msk전화번호1
        '
        Me.msk전화번호1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msk전화번호1.Location = New System.Drawing.Point(135, 166)
        Me.msk전화번호1.Name = "msk전화번호1"
        Me.msk전화번호1.Size = New System.Drawing.Size(141, 23)
        Me.msk전화번호1.TabIndex = 73
        Me.msk전화번호1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_KCP설정내용
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 299)
        Me.Controls.Add(Me.msk핸드폰1)
        Me.Controls.Add(Me.msk전화번호1)
        Me.Controls.Add(Me.txt대표자성명)
        Me.Controls.Add(Me.txt사업장주소)
        Me.Controls.Add(Me.msk사업자번호1)
        Me.Controls.Add(Me.cmbVAN)
        Me.Controls.Add(Me.txt사업자명)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lab사업자번호)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lab상호)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.msk주민번호1)
        Me.Controls.Add(Me.lab상점ID)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lab_상호보기)
        Me.Name = "frm_KCP설정내용"
        Me.Text = "FORM70 - "
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt사업자명 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lab사업자번호 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lab상호 As System.Windows.Forms.Label
    Friend WithEvents cmbVAN As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents msk주민번호1 As System.Windows.Forms.TextBox
    Friend WithEvents lab상점ID As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lab_상호보기 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt메모 As System.Windows.Forms.Label
    Friend WithEvents txtCATID As System.Windows.Forms.Label
    Friend WithEvents msk사업자번호1 As System.Windows.Forms.Label
    Friend WithEvents txt사업장주소 As System.Windows.Forms.Label
    Friend WithEvents txt대표자성명 As System.Windows.Forms.Label
    Friend WithEvents msk핸드폰1 As System.Windows.Forms.Label
    Friend WithEvents msk전화번호1 As System.Windows.Forms.Label
End Class
End Namespace
