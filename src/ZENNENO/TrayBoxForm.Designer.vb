Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrayBoxForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrayBoxForm))
        Me.lifeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblName = New System.Windows.Forms.Label()
        Me.picBack0 = New System.Windows.Forms.PictureBox()
        Me.picBack1 = New System.Windows.Forms.PictureBox()
        Me.picX = New System.Windows.Forms.PictureBox()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.timerCheckLeave = New System.Windows.Forms.Timer(Me.components)
        Me.lab_NMsgID = New System.Windows.Forms.Label()
        CType(Me.picBack0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lifeTimer
        '
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblName.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(12, 9)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(232, 26)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Contoso 정보봇"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picBack0
        '
        Me.picBack0.Image = CType(resources.GetObject("picBack0.Image"), System.Drawing.Image)
        Me.picBack0.Location = New System.Drawing.Point(0, 0)
        Me.picBack0.Name = "picBack0"
        Me.picBack0.Size = New System.Drawing.Size(325, 100)
        Me.picBack0.TabIndex = 2
        Me.picBack0.TabStop = False
        '
        'picBack1
        '
        Me.picBack1.Image = CType(resources.GetObject("picBack1.Image"), System.Drawing.Image)
        Me.picBack1.Location = New System.Drawing.Point(0, 0)
        Me.picBack1.Name = "picBack1"
        Me.picBack1.Size = New System.Drawing.Size(325, 100)
        Me.picBack1.TabIndex = 3
        Me.picBack1.TabStop = False
        '
        'picX
        '
        Me.picX.Image = CType(resources.GetObject("picX.Image"), System.Drawing.Image)
        Me.picX.Location = New System.Drawing.Point(250, 17)
        Me.picX.Name = "picX"
        Me.picX.Size = New System.Drawing.Size(68, 68)
        Me.picX.TabIndex = 4
        Me.picX.TabStop = False
        Me.picX.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.lblMsg.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.White
        Me.lblMsg.Location = New System.Drawing.Point(12, 40)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(232, 49)
        Me.lblMsg.TabIndex = 5
        Me.lblMsg.Text = "지금 돈받고 리딩 전 신급들어옴오급망이야ㅗ그머멈이야ㅓ미아ㅓ밍ㅈㄷㅈㄷ겨ㅑ더"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timerCheckLeave
        '
        '
        'lab_NMsgID
        '
        Me.lab_NMsgID.Location = New System.Drawing.Point(180, 8)
        Me.lab_NMsgID.Name = "lab_NMsgID"
        Me.lab_NMsgID.Size = New System.Drawing.Size(53, 27)
        Me.lab_NMsgID.TabIndex = 6
        Me.lab_NMsgID.Visible = False
        '
        'TrayBoxForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(325, 100)
        Me.Controls.Add(Me.lab_NMsgID)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.picX)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.picBack0)
        Me.Controls.Add(Me.picBack1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "TrayBoxForm"
        Me.Opacity = 0.95R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "TrayBox"
        Me.TopMost = True
        CType(Me.picBack0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lifeTimer As System.Windows.Forms.Timer
    Private WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents picBack0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1 As System.Windows.Forms.PictureBox
    Friend WithEvents picX As System.Windows.Forms.PictureBox
    Private WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents timerCheckLeave As System.Windows.Forms.Timer
    Friend WithEvents lab_NMsgID As System.Windows.Forms.Label
End Class
End Namespace
