Namespace ZENNENO
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents freeDispatchOnDown As System.Windows.Forms.PictureBox
    Friend WithEvents freeDispatchOnOver As System.Windows.Forms.PictureBox
    Friend WithEvents freeDispatchOnDefault As System.Windows.Forms.PictureBox
    Friend WithEvents freeDispatchOffDown As System.Windows.Forms.PictureBox
    Friend WithEvents freeDispatchOffDefault As System.Windows.Forms.PictureBox
    Friend WithEvents freeDispatchOffOver As System.Windows.Forms.PictureBox
    Friend WithEvents bundleSelected As System.Windows.Forms.PictureBox
    Friend WithEvents bundleDefault As System.Windows.Forms.PictureBox
    Friend WithEvents bundleDown As System.Windows.Forms.PictureBox
    Friend WithEvents bundleOver As System.Windows.Forms.PictureBox
    Friend WithEvents agencyMgmtOver As System.Windows.Forms.PictureBox
    Friend WithEvents agencyMgmtReady As System.Windows.Forms.PictureBox
    Friend WithEvents agencyMgmtDefault As System.Windows.Forms.PictureBox
    Friend WithEvents agencyMgmtDown As System.Windows.Forms.PictureBox
    Friend WithEvents statsOver As System.Windows.Forms.PictureBox
    Friend WithEvents ViewStatsJuPic As System.Windows.Forms.PictureBox
End Class
End Namespace
