Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_도착시간변경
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
        Me.lab도착시간 = New System.Windows.Forms.Label()
        Me.btn_도착시간변경설정 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lab원래시간 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lab도착지연시간 = New System.Windows.Forms.Label()
        Me.btn1분연장 = New System.Windows.Forms.Button()
        Me.btn5분연장 = New System.Windows.Forms.Button()
        Me.btn초기화 = New System.Windows.Forms.Button()
        Me.btn1분감소 = New System.Windows.Forms.Button()
        Me.btn5뷴감소 = New System.Windows.Forms.Button()
        Me.lab도착시간변경취소 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab도착시간
        '
        Me.lab도착시간.BackColor = System.Drawing.Color.LightBlue
        Me.lab도착시간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab도착시간.Font = New System.Drawing.Font("Gulim", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab도착시간.Location = New System.Drawing.Point(15, 106)
        Me.lab도착시간.Name = "lab도착시간"
        Me.lab도착시간.Size = New System.Drawing.Size(215, 46)
        Me.lab도착시간.TabIndex = 340
        Me.lab도착시간.Text = "2006-05-10"
        Me.lab도착시간.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_도착시간변경설정
        '
        Me.btn_도착시간변경설정.BackColor = System.Drawing.Color.Azure
        Me.btn_도착시간변경설정.Font = New System.Drawing.Font("Gulim", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_도착시간변경설정.Location = New System.Drawing.Point(232, 397)
        Me.btn_도착시간변경설정.Name = "btn_도착시간변경설정"
        Me.btn_도착시간변경설정.Size = New System.Drawing.Size(186, 48)
        Me.btn_도착시간변경설정.TabIndex = 341
        Me.btn_도착시간변경설정.Text = "설정"
        Me.btn_도착시간변경설정.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 49)
        Me.Label4.TabIndex = 354
        Me.Label4.Text = "버스 도착시간 변경"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lab원래시간)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lab도착지연시간)
        Me.Panel1.Controls.Add(Me.lab도착시간)
        Me.Panel1.Location = New System.Drawing.Point(9, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 313)
        Me.Panel1.TabIndex = 355
        '
        'lab원래시간
        '
        Me.lab원래시간.BackColor = System.Drawing.Color.LightBlue
        Me.lab원래시간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab원래시간.Font = New System.Drawing.Font("Gulim", 18.0!)
        Me.lab원래시간.ForeColor = System.Drawing.Color.Gray
        Me.lab원래시간.Location = New System.Drawing.Point(13, 11)
        Me.lab원래시간.Name = "lab원래시간"
        Me.lab원래시간.Size = New System.Drawing.Size(217, 44)
        Me.lab원래시간.TabIndex = 343
        Me.lab원래시간.Text = "2006-05-10  11:11:11"
        Me.lab원래시간.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Gulim", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(93, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 31)
        Me.Label2.TabIndex = 342
        Me.Label2.Text = "지연"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab도착지연시간
        '
        Me.lab도착지연시간.Font = New System.Drawing.Font("Gulim", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab도착지연시간.ForeColor = System.Drawing.Color.Red
        Me.lab도착지연시간.Location = New System.Drawing.Point(26, 195)
        Me.lab도착지연시간.Name = "lab도착지연시간"
        Me.lab도착지연시간.Size = New System.Drawing.Size(191, 76)
        Me.lab도착지연시간.TabIndex = 341
        Me.lab도착지연시간.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn1분연장
        '
        Me.btn1분연장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn1분연장.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn1분연장.Location = New System.Drawing.Point(265, 65)
        Me.btn1분연장.Name = "btn1분연장"
        Me.btn1분연장.Size = New System.Drawing.Size(153, 55)
        Me.btn1분연장.TabIndex = 356
        Me.btn1분연장.Text = "+ 1 분"
        Me.btn1분연장.UseVisualStyleBackColor = False
        '
        'btn5분연장
        '
        Me.btn5분연장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn5분연장.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn5분연장.Location = New System.Drawing.Point(266, 130)
        Me.btn5분연장.Name = "btn5분연장"
        Me.btn5분연장.Size = New System.Drawing.Size(152, 55)
        Me.btn5분연장.TabIndex = 356
        Me.btn5분연장.Text = "+ 5 분"
        Me.btn5분연장.UseVisualStyleBackColor = False
        '
        'btn초기화
        '
        Me.btn초기화.BackColor = System.Drawing.Color.Azure
        Me.btn초기화.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn초기화.Location = New System.Drawing.Point(266, 195)
        Me.btn초기화.Name = "btn초기화"
        Me.btn초기화.Size = New System.Drawing.Size(152, 55)
        Me.btn초기화.TabIndex = 356
        Me.btn초기화.Text = "초기화"
        Me.btn초기화.UseVisualStyleBackColor = False
        '
        'btn1분감소
        '
        Me.btn1분감소.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn1분감소.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn1분감소.Location = New System.Drawing.Point(266, 260)
        Me.btn1분감소.Name = "btn1분감소"
        Me.btn1분감소.Size = New System.Drawing.Size(152, 55)
        Me.btn1분감소.TabIndex = 356
        Me.btn1분감소.Text = "- 1 분"
        Me.btn1분감소.UseVisualStyleBackColor = False
        '
        'btn5뷴감소
        '
        Me.btn5뷴감소.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn5뷴감소.Font = New System.Drawing.Font("Gulim", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn5뷴감소.Location = New System.Drawing.Point(266, 325)
        Me.btn5뷴감소.Name = "btn5뷴감소"
        Me.btn5뷴감소.Size = New System.Drawing.Size(152, 55)
        Me.btn5뷴감소.TabIndex = 356
        Me.btn5뷴감소.Text = "- 5 분"
        Me.btn5뷴감소.UseVisualStyleBackColor = False
        '
        'lab도착시간변경취소
        '
        Me.lab도착시간변경취소.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lab도착시간변경취소.Font = New System.Drawing.Font("Gulim", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lab도착시간변경취소.Location = New System.Drawing.Point(9, 397)
        Me.lab도착시간변경취소.Name = "lab도착시간변경취소"
        Me.lab도착시간변경취소.Size = New System.Drawing.Size(186, 48)
        Me.lab도착시간변경취소.TabIndex = 357
        Me.lab도착시간변경취소.Text = "취소"
        Me.lab도착시간변경취소.UseVisualStyleBackColor = False
        '
        'frm_도착시간변경
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(426, 462)
        Me.Controls.Add(Me.lab도착시간변경취소)
        Me.Controls.Add(Me.btn5뷴감소)
        Me.Controls.Add(Me.btn1분감소)
        Me.Controls.Add(Me.btn초기화)
        Me.Controls.Add(Me.btn5분연장)
        Me.Controls.Add(Me.btn1분연장)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btn_도착시간변경설정)
        Me.MaximizeBox = False
        Me.Name = "frm_도착시간변경"
        Me.Text = "버스 도착시간 변경"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab도착시간 As System.Windows.Forms.Label
    Friend WithEvents btn_도착시간변경설정 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn1분연장 As System.Windows.Forms.Button
    Friend WithEvents lab도착지연시간 As System.Windows.Forms.Label
    Friend WithEvents btn5분연장 As System.Windows.Forms.Button
    Friend WithEvents btn초기화 As System.Windows.Forms.Button
    Friend WithEvents btn1분감소 As System.Windows.Forms.Button
    Friend WithEvents btn5뷴감소 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lab도착시간변경취소 As System.Windows.Forms.Button
    Friend WithEvents lab원래시간 As System.Windows.Forms.Label
End Class
End Namespace
