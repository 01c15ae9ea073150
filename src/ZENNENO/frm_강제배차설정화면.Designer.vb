Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_강제배차설정화면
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.btn강제배차설정취소 = New System.Windows.Forms.Button()
        Me.btn강제배차설정저장 = New System.Windows.Forms.Button()
        Me.chk지도연동하기 = New System.Windows.Forms.CheckBox()
        Me.chk강제배차간편화면 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.NumericUpDown1)
        Me.Panel1.Controls.Add(Me.btn강제배차설정취소)
        Me.Panel1.Controls.Add(Me.btn강제배차설정저장)
        Me.Panel1.Controls.Add(Me.chk지도연동하기)
        Me.Panel1.Controls.Add(Me.chk강제배차간편화면)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Location = New System.Drawing.Point(0, 1)
        Me.Panel1.Name = "ㅍㅁㄴㅇㅁㄴㅇ"
        Me.Panel1.Size = New System.Drawing.Size(421, 294)
        Me.Panel1.TabIndex = 214
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(282, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "설정 시 변화된 배차 가이드 가려짐"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(135, 287)
        Me.NumericUpDown1.Name = "ㄹㅆㄴㄷㄱㄱ"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 21)
        Me.NumericUpDown1.TabIndex = 5
        Me.NumericUpDown1.Visible = False
        '
        'btn강제배차설정취소
        '
        Me.btn강제배차설정취소.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.btn강제배차설정취소.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn강제배차설정취소.Location = New System.Drawing.Point(235, 230)
        Me.btn강제배차설정취소.Name = "sjdkfllfdjlk"
        Me.btn강제배차설정취소.Size = New System.Drawing.Size(153, 35)
        Me.btn강제배차설정취소.TabIndex = 3
        Me.btn강제배차설정취소.Text = "취 소"
        Me.btn강제배차설정취소.UseVisualStyleBackColor = False
        '
        'btn강제배차설정저장
        '
        Me.btn강제배차설정저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.btn강제배차설정저장.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn강제배차설정저장.Location = New System.Drawing.Point(30, 230)
        Me.btn강제배차설정저장.Name = "dlrhfeoqkffkdkdkduryTkarkdy"
        Me.btn강제배차설정저장.Size = New System.Drawing.Size(153, 35)
        Me.btn강제배차설정저장.TabIndex = 3
        Me.btn강제배차설정저장.Text = "저 장"
        Me.btn강제배차설정저장.UseVisualStyleBackColor = False
        '
        'chk지도연동하기
        '
        Me.chk지도연동하기.AutoSize = True
        Me.chk지도연동하기.Enabled = False
        Me.chk지도연동하기.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk지도연동하기.Location = New System.Drawing.Point(146, 270)
        Me.chk지도연동하기.Name = "ddtnffkdphehdgksTkdls"
        Me.chk지도연동하기.Size = New System.Drawing.Size(286, 20)
        Me.chk지도연동하기.TabIndex = 2
        Me.chk지도연동하기.Text = "지도와 배차가이드 연동상태로 실행됩니다."
        Me.chk지도연동하기.UseVisualStyleBackColor = True
        Me.chk지도연동하기.Visible = False
        '
        'chk강제배차간편화면
        '
        Me.chk강제배차간편화면.AutoSize = True
        Me.chk강제배차간편화면.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk강제배차간편화면.Location = New System.Drawing.Point(43, 156)
        Me.chk강제배차간편화면.Name = "ehwlrlclqocjfrnlrhwkdgksriakdy"
        Me.chk강제배차간편화면.Size = New System.Drawing.Size(234, 20)
        Me.chk강제배차간편화면.TabIndex = 2
        Me.chk강제배차간편화면.Text = "항상 기간설정 참고비교화면 사용"
        Me.chk강제배차간편화면.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(30, 143)
        Me.Label27.Name = "label27"
        Me.Label27.Size = New System.Drawing.Size(358, 68)
        Me.Label27.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(19, 106)
        Me.Label26.Name = "label26"
        Me.Label26.Size = New System.Drawing.Size(372, 29)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "- 기간설정 참고비교화면과 유사한 간편화면입니다."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(19, 80)
        Me.Label25.Name = "label25"
        Me.Label25.Size = New System.Drawing.Size(372, 29)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "- 지도화면과 간편화면을 연동사용 할 수 있습니다."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(19, 54)
        Me.Label22.Name = "label22"
        Me.Label22.Size = New System.Drawing.Size(372, 29)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "- 15종차이 팝업 상단에 표출 되도록 수정됩니다."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("HY울릉도B", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(109, 16)
        Me.Label17.Name = "label17"
        Me.Label17.Size = New System.Drawing.Size(218, 29)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "반드시 확인해주세요"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_강제배차설정화면
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 295)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_강제배차설정화면"
        Me.Text = "frm_강제배차설정화면"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn강제배차설정취소 As System.Windows.Forms.Button
    Friend WithEvents btn강제배차설정저장 As System.Windows.Forms.Button
    Friend WithEvents chk지도연동하기 As System.Windows.Forms.CheckBox
    Friend WithEvents chk강제배차간편화면 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
