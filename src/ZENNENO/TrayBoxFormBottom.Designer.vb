Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrayBoxFormBottom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrayBoxFormBottom))
        Me.lifeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.picButtonOff = New System.Windows.Forms.PictureBox()
        Me.picButtonOn = New System.Windows.Forms.PictureBox()
        Me.picX = New System.Windows.Forms.PictureBox()
        Me.timerCheckLeave = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picButtonOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picButtonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picButtonOff
        '
        Me.picButtonOff.Image = CType(resources.GetObject("picButtonOff.Image"), System.Drawing.Image)
        Me.picButtonOff.Location = New System.Drawing.Point(0, 0)
        Me.picButtonOff.Name = "picButtonOff"
        Me.picButtonOff.Size = New System.Drawing.Size(325, 59)
        Me.picButtonOff.TabIndex = 2
        Me.picButtonOff.TabStop = False
        '
        'picButtonOn
        '
        Me.picButtonOn.Image = CType(resources.GetObject("picButtonOn.Image"), System.Drawing.Image)
        Me.picButtonOn.Location = New System.Drawing.Point(0, 0)
        Me.picButtonOn.Name = "picButtonOn"
        Me.picButtonOn.Size = New System.Drawing.Size(325, 59)
        Me.picButtonOn.TabIndex = 3
        Me.picButtonOn.TabStop = False
        '
        'picX
        '
        Me.picX.Image = CType(resources.GetObject("picX.Image"), System.Drawing.Image)
        Me.picX.Location = New System.Drawing.Point(275, 9)
        Me.picX.Name = "picX"
        Me.picX.Size = New System.Drawing.Size(43, 42)
        Me.picX.TabIndex = 4
        Me.picX.TabStop = False
        Me.picX.Visible = False
        '
        'TrayBoxFormBottom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(325, 59)
        Me.Controls.Add(Me.picX)
        Me.Controls.Add(Me.picButtonOff)
        Me.Controls.Add(Me.picButtonOn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "TrayBoxFormBottom"
        Me.Opacity = 0.95R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "TrayBoxForm"
        Me.TopMost = True
        CType(Me.picButtonOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picButtonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lifeTimer As System.Windows.Forms.Timer
    Friend WithEvents picButtonOff As System.Windows.Forms.PictureBox
    Friend WithEvents picButtonOn As System.Windows.Forms.PictureBox
    Friend WithEvents picX As System.Windows.Forms.PictureBox
    Friend WithEvents timerCheckLeave As System.Windows.Forms.Timer
End Class
End Namespace
