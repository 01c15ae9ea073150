Namespace ZENNENO
Partial Class Frm_지연시간_전체설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents LockModeOffMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOnMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOffMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOnMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOffMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IndividualDelaySlOnPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IndividualDelaySlOffPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IndividualDelaySdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IndividualDelayMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents IndividualDelayMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOnMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOnMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOnSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOnSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOffMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOffMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionAssignOffSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ReceptionWaitOffSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime40MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime40MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime40MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime40MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime01MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime01MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime01MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime01MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime99MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime99MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime99MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime99MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SettingLabel3 As System.Windows.Forms.Label
    Friend WithEvents SettingLabel1 As System.Windows.Forms.Label
    Friend WithEvents SettingLabel4 As System.Windows.Forms.Label
    Friend WithEvents DelayTime00MinSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime00MinSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime00MinMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime00MinMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DelayTime30MinSlPicture As System.Windows.Forms.PictureBox
End Class
End Namespace
