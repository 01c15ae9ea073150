Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoUpgrade1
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
    '디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoUpgrade1))
        Me.AutoCloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RedBarPicture = New System.Windows.Forms.PictureBox()
        Me.BlueBarPicture = New System.Windows.Forms.PictureBox()
        Me.CurrentStatusLabel = New System.Windows.Forms.Label()
        Me.TotalStatusLabel = New System.Windows.Forms.Label()
        CType(Me.RedBarPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlueBarPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AutoCloseTimer
        '
        Me.AutoCloseTimer.Interval = 1000
        '
        'RedBarPicture
        '
        Me.RedBarPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RedBarPicture.ErrorImage = CType(resources.GetObject("picBarRed.ErrorImage"), System.Drawing.Image)
        Me.RedBarPicture.Image = CType(resources.GetObject("picBarRed.Image"), System.Drawing.Image)
        Me.RedBarPicture.InitialImage = CType(resources.GetObject("picBarRed.InitialImage"), System.Drawing.Image)
        Me.RedBarPicture.Location = New System.Drawing.Point(128, 210)
        Me.RedBarPicture.Name = "picBarRed"
        Me.RedBarPicture.Size = New System.Drawing.Size(10, 27)
        Me.RedBarPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RedBarPicture.TabIndex = 0
        Me.RedBarPicture.TabStop = False
        '
        'BlueBarPicture
        '
        Me.BlueBarPicture.BackgroundImage = CType(resources.GetObject("picBarBlue.BackgroundImage"), System.Drawing.Image)
        Me.BlueBarPicture.Image = CType(resources.GetObject("picBarBlue.Image"), System.Drawing.Image)
        Me.BlueBarPicture.Location = New System.Drawing.Point(128, 277)
        Me.BlueBarPicture.Name = "picBarBlue"
        Me.BlueBarPicture.Size = New System.Drawing.Size(10, 27)
        Me.BlueBarPicture.TabIndex = 1
        Me.BlueBarPicture.TabStop = False
        '
        'CurrentStatusLabel
        '
        Me.CurrentStatusLabel.AutoEllipsis = True
        Me.CurrentStatusLabel.BackColor = System.Drawing.Color.White
        Me.CurrentStatusLabel.Location = New System.Drawing.Point(124, 307)
        Me.CurrentStatusLabel.Name = "lblStatusCurrent"
        Me.CurrentStatusLabel.Size = New System.Drawing.Size(381, 21)
        Me.CurrentStatusLabel.TabIndex = 3
        Me.CurrentStatusLabel.Text = "파일"
        Me.CurrentStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotalStatusLabel
        '
        Me.TotalStatusLabel.AutoEllipsis = True
        Me.TotalStatusLabel.BackColor = System.Drawing.Color.White
        Me.TotalStatusLabel.Location = New System.Drawing.Point(124, 241)
        Me.TotalStatusLabel.Name = "lblStatusTotal"
        Me.TotalStatusLabel.Size = New System.Drawing.Size(381, 21)
        Me.TotalStatusLabel.TabIndex = 4
        Me.TotalStatusLabel.Text = "전체"
        Me.TotalStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmAutoUpgrade1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(619, 436)
        Me.Controls.Add(Me.TotalStatusLabel)
        Me.Controls.Add(Me.CurrentStatusLabel)
        Me.Controls.Add(Me.BlueBarPicture)
        Me.Controls.Add(Me.RedBarPicture)
        Me.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frmAutoUpgrade1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.RedBarPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlueBarPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AutoCloseTimer As System.Windows.Forms.Timer
    Friend WithEvents RedBarPicture As System.Windows.Forms.PictureBox
    Friend WithEvents BlueBarPicture As System.Windows.Forms.PictureBox
    Friend WithEvents CurrentStatusLabel As System.Windows.Forms.Label
    Friend WithEvents TotalStatusLabel As System.Windows.Forms.Label
End Class
End Namespace
