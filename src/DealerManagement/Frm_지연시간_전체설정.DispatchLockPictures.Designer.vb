Namespace ZENNENO
Partial Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExtraTimeSettingPanel As System.Windows.Forms.Panel
    Friend WithEvents DelayTime20MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime30MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime40MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SettingLabel8 As System.Windows.Forms.Label
    Friend WithEvents SettingLabel2 As System.Windows.Forms.Label
    Friend WithEvents ReceptionCallAssignPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionCallWaitPicture As System.Windows.Forms.PictureBox
    Friend WithEvents HoverPicture06 As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime99MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime01MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime05MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime10MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime15MinPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOnMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LockModeOnMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOnMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LockModeOnMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOnSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LockModeOnSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOffMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOffSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LockModeOffMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DispatchQuickOffMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LockModeOffSdPicture As System.Windows.Forms.PictureBox
End Class
End Namespace
