Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_기사_이름_변경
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
        Me.Lab_기사명 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txt_기사변경 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn신청하기 = New System.Windows.Forms.Button
        Me.btn나가기 = New System.Windows.Forms.Button
        Me.P_기사_변경확인 = New System.Windows.Forms.Panel
        Me.btn_기사이름_변경취소 = New System.Windows.Forms.Button
        Me.btn_기사이름_변경확인 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.lab_기사변경후 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.P_기사_변경확인.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_기사명
        '
        Me.Lab_기사명.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_기사명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_기사명.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lab_기사명.Location = New System.Drawing.Point(0, 3)
        Me.Lab_기사명.Name = "Lab_기사명"
        Me.Lab_기사명.Size = New System.Drawing.Size(312, 34)
        Me.Lab_기사명.TabIndex = 0
        Me.Lab_기사명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(309, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "하루노동 앱 로그인의 기사님 성명(이름) 정보 수정을 신청하시겠습니까?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.txt_기사변경)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(1, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(309, 114)
        Me.Panel1.TabIndex = 2
        '
        'txt_기사변경
        '
        Me.txt_기사변경.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_기사변경.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt_기사변경.Location = New System.Drawing.Point(14, 54)
        Me.txt_기사변경.Name = "txt_기사변경"
        Me.txt_기사변경.Size = New System.Drawing.Size(268, 26)
        Me.txt_기사변경.TabIndex = 56
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "변경할 기사님 성명(이름)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn신청하기
        '
        Me.btn신청하기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn신청하기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn신청하기.Location = New System.Drawing.Point(13, 227)
        Me.btn신청하기.Name = "btn신청하기"
        Me.btn신청하기.Size = New System.Drawing.Size(126, 25)
        Me.btn신청하기.TabIndex = 3
        Me.btn신청하기.Text = "신청하기"
        Me.btn신청하기.UseVisualStyleBackColor = False
        '
        'btn나가기
        '
        Me.btn나가기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn나가기.Location = New System.Drawing.Point(172, 227)
        Me.btn나가기.Name = "btn나가기"
        Me.btn나가기.Size = New System.Drawing.Size(126, 25)
        Me.btn나가기.TabIndex = 3
        Me.btn나가기.Text = "취소하기"
        Me.btn나가기.UseVisualStyleBackColor = True
        '
        'P_기사_변경확인
        '
        Me.P_기사_변경확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_기사_변경확인.Controls.Add(Me.btn_기사이름_변경취소)
        Me.P_기사_변경확인.Controls.Add(Me.btn_기사이름_변경확인)
        Me.P_기사_변경확인.Controls.Add(Me.Label3)
        Me.P_기사_변경확인.Controls.Add(Me.lab_기사변경후)
        Me.P_기사_변경확인.Location = New System.Drawing.Point(0, 40)
        Me.P_기사_변경확인.Name = "P_기사_변경확인"
        Me.P_기사_변경확인.Size = New System.Drawing.Size(311, 212)
        Me.P_기사_변경확인.TabIndex = 4
        Me.P_기사_변경확인.Visible = False
        '
        'btn_기사이름_변경취소
        '
        Me.btn_기사이름_변경취소.Location = New System.Drawing.Point(201, 149)
        Me.btn_기사이름_변경취소.Name = "btn_기사이름_변경취소"
        Me.btn_기사이름_변경취소.Size = New System.Drawing.Size(96, 41)
        Me.btn_기사이름_변경취소.TabIndex = 2
        Me.btn_기사이름_변경취소.Text = "취소"
        Me.btn_기사이름_변경취소.UseVisualStyleBackColor = True
        '
        'btn_기사이름_변경확인
        '
        Me.btn_기사이름_변경확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_기사이름_변경확인.Location = New System.Drawing.Point(70, 149)
        Me.btn_기사이름_변경확인.Name = "btn_기사이름_변경확인"
        Me.btn_기사이름_변경확인.Size = New System.Drawing.Size(96, 41)
        Me.btn_기사이름_변경확인.TabIndex = 2
        Me.btn_기사이름_변경확인.Text = "확인"
        Me.btn_기사이름_변경확인.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(141, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 21)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "▶"
        '
        'lab_기사변경후
        '
        Me.lab_기사변경후.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab_기사변경후.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_기사변경후.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab_기사변경후.Location = New System.Drawing.Point(12, 68)
        Me.lab_기사변경후.Name = "lab_기사변경후"
        Me.lab_기사변경후.Size = New System.Drawing.Size(285, 37)
        Me.lab_기사변경후.TabIndex = 0
        Me.lab_기사변경후.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_기사_이름_변경
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.P_기사_변경확인)
        Me.Controls.Add(Me.btn나가기)
        Me.Controls.Add(Me.btn신청하기)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_기사명)
        Me.Name = "frm_기사_이름_변경"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기사_이름_변경"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_기사_변경확인.ResumeLayout(False)
        Me.P_기사_변경확인.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lab_기사명 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_기사변경 As System.Windows.Forms.TextBox
    Friend WithEvents btn신청하기 As System.Windows.Forms.Button
    Friend WithEvents btn나가기 As System.Windows.Forms.Button
    Friend WithEvents P_기사_변경확인 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_기사이름_변경취소 As System.Windows.Forms.Button
    Friend WithEvents btn_기사이름_변경확인 As System.Windows.Forms.Button
    Friend WithEvents lab_기사변경후 As System.Windows.Forms.Label
End Class
End Namespace
