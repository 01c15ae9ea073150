Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_0_Url공지전달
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
        Me.P_url = New System.Windows.Forms.Panel()
        Me.R_txt = New System.Windows.Forms.RichTextBox()
        Me.www_공지 = New System.Windows.Forms.WebBrowser()
        Me.Btn_닫기 = New System.Windows.Forms.Button()
        Me.P_url.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_url
        '
        Me.P_url.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_url.BackColor = System.Drawing.Color.White
        Me.P_url.Controls.Add(Me.Btn_닫기)
        Me.P_url.Controls.Add(Me.www_공지)
        Me.P_url.Location = New System.Drawing.Point(4, 4)
        Me.P_url.Name = "P_url"
        Me.P_url.Size = New System.Drawing.Size(977, 599)
        Me.P_url.TabIndex = 0
        '
        'R_txt
        '
        Me.R_txt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R_txt.Location = New System.Drawing.Point(3, 611)
        Me.R_txt.Name = "R_txt"
        Me.R_txt.Size = New System.Drawing.Size(978, 114)
        Me.R_txt.TabIndex = 1
        Me.R_txt.Text = ""
        '
        'www_공지
        '
        Me.www_공지.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.www_공지.Location = New System.Drawing.Point(8, 8)
        Me.www_공지.MinimumSize = New System.Drawing.Size(20, 20)
        Me.www_공지.Name = "www_공지"
        Me.www_공지.Size = New System.Drawing.Size(960, 586)
        Me.www_공지.TabIndex = 0
        '
        'Btn_닫기
        '
        Me.Btn_닫기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_닫기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_닫기.Location = New System.Drawing.Point(3, 561)
        Me.Btn_닫기.Name = "Btn_닫기"
        Me.Btn_닫기.Size = New System.Drawing.Size(108, 33)
        Me.Btn_닫기.TabIndex = 1
        Me.Btn_닫기.Text = "닫기"
        Me.Btn_닫기.UseVisualStyleBackColor = False
        '
        'FRM_0_Url공지전달
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 731)
        Me.Controls.Add(Me.R_txt)
        Me.Controls.Add(Me.P_url)
        Me.Name = "FRM_0_Url공지전달"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "URL 공지문"
        Me.P_url.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P_url As System.Windows.Forms.Panel
    Friend WithEvents R_txt As System.Windows.Forms.RichTextBox
    Friend WithEvents www_공지 As System.Windows.Forms.WebBrowser
    Friend WithEvents Btn_닫기 As System.Windows.Forms.Button
End Class
End Namespace
