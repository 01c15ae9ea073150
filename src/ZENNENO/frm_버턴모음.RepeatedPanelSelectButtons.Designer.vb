Namespace ZENNENO
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents driverMgmtPanelDefault As System.Windows.Forms.PictureBox
    Friend WithEvents driverMgmtPanelDown As System.Windows.Forms.PictureBox
    Friend WithEvents driverMgmtPanelOver As System.Windows.Forms.PictureBox
    Friend WithEvents storeMgmtDefault As System.Windows.Forms.PictureBox
    Friend WithEvents storeMgmtDown As System.Windows.Forms.PictureBox
    Friend WithEvents storeMgmtOver As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOnDown As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOnOver As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOnDefault As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOffDown As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOffDefault As System.Windows.Forms.PictureBox
    Friend WithEvents dispatchSimpleOffOver As System.Windows.Forms.PictureBox
    Friend WithEvents settingsPanelDown As System.Windows.Forms.PictureBox
    Friend WithEvents settingsPanelDefault As System.Windows.Forms.PictureBox
    Friend WithEvents settingsPanelOver As System.Windows.Forms.PictureBox
    Friend WithEvents selectUpDefault As System.Windows.Forms.PictureBox
    Friend WithEvents selectDownDefault As System.Windows.Forms.PictureBox
    Friend WithEvents selectUpDown As System.Windows.Forms.PictureBox
    Friend WithEvents selectDownDown As System.Windows.Forms.PictureBox
    Friend WithEvents selectUpOver As System.Windows.Forms.PictureBox
    Friend WithEvents selectDownOver As System.Windows.Forms.PictureBox
    Friend WithEvents selectUpPlain As System.Windows.Forms.PictureBox
    Friend WithEvents selectDownPlain As System.Windows.Forms.PictureBox
    Friend WithEvents driverAssignPicture As System.Windows.Forms.PictureBox
    Friend WithEvents deliveryStatusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents intakeCallWaitOnNoDefault As System.Windows.Forms.PictureBox
    Friend WithEvents intakeCallWaitOffNoDefault As System.Windows.Forms.PictureBox
    Friend WithEvents intakeCallAssignOnNoDefault As System.Windows.Forms.PictureBox
    Friend WithEvents intakeCallAssignOffNoDefault As System.Windows.Forms.PictureBox
    Friend WithEvents testContentLabel As System.Windows.Forms.Label
    Friend WithEvents menuCenterDefault As System.Windows.Forms.PictureBox
    Friend WithEvents menuCenterDown As System.Windows.Forms.PictureBox
    Friend WithEvents menuCenterOver As System.Windows.Forms.PictureBox
End Class
End Namespace
