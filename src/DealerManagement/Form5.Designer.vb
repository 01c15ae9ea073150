Namespace DealerManagement
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents menuBaebulDown As PictureBox
    Friend WithEvents menuBaebulOver As PictureBox
    Friend WithEvents menuSangmeSelected As PictureBox
    Friend WithEvents menuSangmeDefault As PictureBox
    Friend WithEvents menuSangmeDown As PictureBox
    Friend WithEvents menuSangmeOver As PictureBox
    Friend WithEvents menuCallSelected As PictureBox
    Friend WithEvents menuCallDefault As PictureBox
    Friend WithEvents menuCallDown As PictureBox
    Friend WithEvents menuCallOver As PictureBox
    Friend WithEvents label8 As Label
    Friend WithEvents label7 As Label
    Friend WithEvents label6 As Label
    Friend WithEvents label5 As Label
    Friend WithEvents label4 As Label
    Friend WithEvents menuRefreshSelected As PictureBox
    Friend WithEvents menuRefreshDefault As PictureBox
    Friend WithEvents menuRefreshDown As PictureBox
    Friend WithEvents menuRefreshOver As PictureBox
    Friend WithEvents menuSoundSelected As PictureBox
    Friend WithEvents menuSoundDefault As PictureBox
    Friend WithEvents menuSoundDown As PictureBox
    Friend WithEvents menuBundleCallOver As PictureBox
    Friend WithEvents menuSurchargeSelected As PictureBox
    Friend WithEvents menuSurchargeDefault As PictureBox
    Friend WithEvents menuSurchargeDown As PictureBox
    Friend WithEvents menuSurchargeOver As PictureBox
    Friend WithEvents menuDesignatedSelected As PictureBox
    Friend WithEvents menuDesignatedDefault As PictureBox
    Friend WithEvents menuDesignatedDown As PictureBox
    Friend WithEvents menuDesignatedOver As PictureBox
    Friend WithEvents label12 As Label
    Friend WithEvents label11 As Label
    Friend WithEvents label10 As Label
    Friend WithEvents label9 As Label
    Friend WithEvents label13 As Label
    Friend WithEvents storeChargeSelected As PictureBox
    Friend WithEvents storeChargeDefault As PictureBox
    Friend WithEvents storeChargeDown As PictureBox
    Friend WithEvents storeChargeOver As PictureBox
End Class
End Namespace
