Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_상점위치및메세지보내기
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PhoneCaption = New System.Windows.Forms.Label()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.ShopNameCaptionLabel = New System.Windows.Forms.Label()
        Me.CurrentTimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FixedFeeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ShopNameLabel = New System.Windows.Forms.Label()
        Me.DealerNoticeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DistanceFeeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NoticeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BusinessHoursPushTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BusinessHoursTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UpgradeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ShopPushTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NoticePushTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CancelAssignmentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurchargePushTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ChangeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MapBrowser = New System.Windows.Forms.WebBrowser()
        Me.SendButton = New System.Windows.Forms.Button()
        Me.NoticeTextBox = New System.Windows.Forms.RichTextBox()
        Me.ContentContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PhoneCaption
        '
        Me.PhoneCaption.BackColor = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.PhoneCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PhoneCaption.Location = New System.Drawing.Point(3, 25)
        Me.PhoneCaption.Name = "PhoneCaption"
        Me.PhoneCaption.Size = New System.Drawing.Size(107, 23)
        Me.PhoneCaption.TabIndex = 216
        Me.PhoneCaption.Text = ""
        Me.PhoneCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhoneLabel
        '
        Me.PhoneLabel.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.PhoneLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PhoneLabel.Location = New System.Drawing.Point(109, 25)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(235, 23)
        Me.PhoneLabel.TabIndex = 217
        Me.PhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShopNameCaptionLabel
        '
        Me.ShopNameCaptionLabel.BackColor = System.Drawing.Color.FromArgb(255, 255, 220)
        Me.ShopNameCaptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopNameCaptionLabel.Font = New System.Drawing.Font(Me.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopNameCaptionLabel.Location = New System.Drawing.Point(3, 3)
        Me.ShopNameCaptionLabel.Name = "ShopNameCaptionLabel"
        Me.ShopNameCaptionLabel.Size = New System.Drawing.Size(107, 23)
        Me.ShopNameCaptionLabel.TabIndex = 214
        Me.ShopNameCaptionLabel.Text = ""
        Me.ShopNameCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrentTimeTimer
        '
        Me.CurrentTimeTimer.Enabled = True
        Me.CurrentTimeTimer.Interval = 500
        '
        'FixedFeeTimer
        '
        Me.FixedFeeTimer.Interval = 5
        '
        'ShopNameLabel
        '
        Me.ShopNameLabel.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.ShopNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShopNameLabel.Font = New System.Drawing.Font(Me.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ShopNameLabel.Location = New System.Drawing.Point(109, 3)
        Me.ShopNameLabel.Name = "ShopNameLabel"
        Me.ShopNameLabel.Size = New System.Drawing.Size(235, 23)
        Me.ShopNameLabel.TabIndex = 215
        Me.ShopNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DealerNoticeTimer
        '
        Me.DealerNoticeTimer.Interval = 5
        '
        'DistanceFeeTimer
        '
        Me.DistanceFeeTimer.Interval = 5
        '
        'NoticeTimer
        '
        Me.NoticeTimer.Enabled = True
        Me.NoticeTimer.Interval = 100000
        '
        'BusinessHoursPushTimer
        '
        Me.BusinessHoursPushTimer.Interval = 5
        '
        'BusinessHoursTimer
        '
        Me.BusinessHoursTimer.Enabled = True
        Me.BusinessHoursTimer.Interval = 100000
        '
        'UpgradeTimer
        '
        Me.UpgradeTimer.Interval = 5
        '
        'ShopPushTimer
        '
        Me.ShopPushTimer.Interval = 5
        '
        'NoticePushTimer
        '
        Me.NoticePushTimer.Interval = 5
        '
        'CancelAssignmentMenuItem
        '
        Me.CancelAssignmentMenuItem.Name = "CancelAssignmentMenuItem"
        Me.CancelAssignmentMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.CancelAssignmentMenuItem.Text = "기사배정취소하기"
        '
        'SurchargePushTimer
        '
        Me.SurchargePushTimer.Interval = 5
        '
        'ChangeMenuItem
        '
        Me.ChangeMenuItem.Name = "ChangeMenuItem"
        Me.ChangeMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ChangeMenuItem.Text = "변경"
        '
        'ContentContextMenu
        '
        Me.ContentContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeMenuItem, Me.CancelAssignmentMenuItem})
        Me.ContentContextMenu.Name = "ContentContextMenu"
        Me.ContentContextMenu.Size = New System.Drawing.Size(179, 48)
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 15000
        '
        'MapBrowser
        '
        Me.MapBrowser.AllowWebBrowserDrop = False
        Me.MapBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapBrowser.IsWebBrowserContextMenuEnabled = False
        Me.MapBrowser.Location = New System.Drawing.Point(3, 137)
        Me.MapBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.MapBrowser.Name = "MapBrowser"
        Me.MapBrowser.ScriptErrorsSuppressed = True
        Me.MapBrowser.ScrollBarsEnabled = False
        Me.MapBrowser.Size = New System.Drawing.Size(341, 312)
        Me.MapBrowser.TabIndex = 218
        Me.MapBrowser.WebBrowserShortcutsEnabled = False
        '
        'SendButton
        '
        Me.SendButton.BackColor = System.Drawing.Color.FromArgb(160, 190, 120)
        Me.SendButton.Font = New System.Drawing.Font(Me.Font.FontFamily, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SendButton.Location = New System.Drawing.Point(282, 49)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(62, 82)
        Me.SendButton.TabIndex = 220
        Me.SendButton.Text = ""
        Me.SendButton.UseVisualStyleBackColor = False
        '
        'NoticeTextBox
        '
        Me.NoticeTextBox.BackColor = System.Drawing.Color.White
        Me.NoticeTextBox.Location = New System.Drawing.Point(3, 51)
        Me.NoticeTextBox.Name = "NoticeTextBox"
        Me.NoticeTextBox.Size = New System.Drawing.Size(278, 80)
        Me.NoticeTextBox.TabIndex = 219
        Me.NoticeTextBox.Text = ""
        '
        'frm_상점위치및메세지보내기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 455)
        Me.Controls.Add(Me.NoticeTextBox)
        Me.Controls.Add(Me.SendButton)
        Me.Controls.Add(Me.PhoneCaption)
        Me.Controls.Add(Me.PhoneLabel)
        Me.Controls.Add(Me.ShopNameCaptionLabel)
        Me.Controls.Add(Me.MapBrowser)
        Me.Controls.Add(Me.ShopNameLabel)
        Me.Name = "frm_상점위치및메세지보내기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.ContentContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PhoneCaption As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents ShopNameCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents CurrentTimeTimer As System.Windows.Forms.Timer
    Friend WithEvents FixedFeeTimer As System.Windows.Forms.Timer
    Friend WithEvents ShopNameLabel As System.Windows.Forms.Label
    Friend WithEvents DealerNoticeTimer As System.Windows.Forms.Timer
    Friend WithEvents DistanceFeeTimer As System.Windows.Forms.Timer
    Friend WithEvents NoticeTimer As System.Windows.Forms.Timer
    Friend WithEvents BusinessHoursPushTimer As System.Windows.Forms.Timer
    Friend WithEvents BusinessHoursTimer As System.Windows.Forms.Timer
    Friend WithEvents UpgradeTimer As System.Windows.Forms.Timer
    Friend WithEvents ShopPushTimer As System.Windows.Forms.Timer
    Friend WithEvents NoticePushTimer As System.Windows.Forms.Timer
    Friend WithEvents CancelAssignmentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SurchargePushTimer As System.Windows.Forms.Timer
    Friend WithEvents ChangeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents NoticeTextBox As System.Windows.Forms.RichTextBox
End Class
End Namespace
