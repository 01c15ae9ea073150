Namespace ZENNENO
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents designTabControl As System.Windows.Forms.TabControl
    Friend WithEvents driverManageOver As System.Windows.Forms.PictureBox
    Friend WithEvents storeManageOver As System.Windows.Forms.PictureBox
    Friend WithEvents chargeHistoryOver As System.Windows.Forms.PictureBox
    Friend WithEvents driverManageReady As System.Windows.Forms.PictureBox
    Friend WithEvents driverManageDefault As System.Windows.Forms.PictureBox
    Friend WithEvents storeManageReady As System.Windows.Forms.PictureBox
    Friend WithEvents storeManageDefault As System.Windows.Forms.PictureBox
    Friend WithEvents driverManageDown As System.Windows.Forms.PictureBox
    Friend WithEvents storeManageDown As System.Windows.Forms.PictureBox
    Friend WithEvents chargeHistoryReady As System.Windows.Forms.PictureBox
    Friend WithEvents chargeHistoryDefault As System.Windows.Forms.PictureBox
    Friend WithEvents orderHistoryReady As System.Windows.Forms.PictureBox
    Friend WithEvents chargeHistoryDown As System.Windows.Forms.PictureBox
    Friend WithEvents orderHistoryDefault As System.Windows.Forms.PictureBox
    Friend WithEvents orderHistoryDown As System.Windows.Forms.PictureBox
    Friend WithEvents orderHistoryOver As System.Windows.Forms.PictureBox
    Friend WithEvents tabPageThird As System.Windows.Forms.TabPage
    Friend WithEvents delay00Selected As System.Windows.Forms.PictureBox
    Friend WithEvents delay00Default As System.Windows.Forms.PictureBox
    Friend WithEvents delay00Down As System.Windows.Forms.PictureBox
    Friend WithEvents delay00Over As System.Windows.Forms.PictureBox
    Friend WithEvents menuDelaySelected As System.Windows.Forms.PictureBox
    Friend WithEvents menuDelayDefault As System.Windows.Forms.PictureBox
    Friend WithEvents menuDelayDown As System.Windows.Forms.PictureBox
    Friend WithEvents menuDelayOver As System.Windows.Forms.PictureBox
    Friend WithEvents menuGiwiSelected As System.Windows.Forms.PictureBox
    Friend WithEvents menuGiwiDefault As System.Windows.Forms.PictureBox
    Friend WithEvents menuGiwiDown As System.Windows.Forms.PictureBox
    Friend WithEvents menuGiwiOver As System.Windows.Forms.PictureBox
    Friend WithEvents menuBaebulSelected As System.Windows.Forms.PictureBox
    Friend WithEvents menuBaebulDefault As System.Windows.Forms.PictureBox
    Friend WithEvents menuBaebulDown As System.Windows.Forms.PictureBox
End Class
End Namespace
