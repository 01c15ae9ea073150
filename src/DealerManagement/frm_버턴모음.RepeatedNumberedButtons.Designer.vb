Namespace DealerManagement
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button6 As System.Windows.Forms.PictureBox
    Friend WithEvents Button7 As System.Windows.Forms.PictureBox
    Friend WithEvents Button8 As System.Windows.Forms.PictureBox
    Friend WithEvents Button9 As System.Windows.Forms.PictureBox
    Friend WithEvents Button10 As System.Windows.Forms.PictureBox
    Friend WithEvents Button11 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.PictureBox
    Friend WithEvents Button13 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Button14 As System.Windows.Forms.PictureBox
    Friend WithEvents Button15 As System.Windows.Forms.PictureBox
    Friend WithEvents Button16 As System.Windows.Forms.PictureBox
    Friend WithEvents Button17 As System.Windows.Forms.PictureBox
    Friend WithEvents Button18 As System.Windows.Forms.PictureBox
    Friend WithEvents Button19 As System.Windows.Forms.PictureBox
    Friend WithEvents Button20 As System.Windows.Forms.PictureBox
    Friend WithEvents Button21 As System.Windows.Forms.PictureBox
    Friend WithEvents Button22 As System.Windows.Forms.PictureBox
    Friend WithEvents Button23 As System.Windows.Forms.PictureBox
    Friend WithEvents Button24 As System.Windows.Forms.PictureBox
    Friend WithEvents Button25 As System.Windows.Forms.PictureBox
    Friend WithEvents Button26 As System.Windows.Forms.PictureBox
    Friend WithEvents Button27 As System.Windows.Forms.PictureBox
    Friend WithEvents Button28 As System.Windows.Forms.PictureBox
    Friend WithEvents Button29 As System.Windows.Forms.PictureBox
    Friend WithEvents Button30 As System.Windows.Forms.PictureBox
    Friend WithEvents Button31 As System.Windows.Forms.PictureBox
    Friend WithEvents Button32 As System.Windows.Forms.PictureBox
    Friend WithEvents Button33 As System.Windows.Forms.PictureBox
    Friend WithEvents Button34 As System.Windows.Forms.PictureBox
    Friend WithEvents Button35 As System.Windows.Forms.PictureBox
    Friend WithEvents Button36 As System.Windows.Forms.PictureBox
    Friend WithEvents Button37 As System.Windows.Forms.PictureBox
    Friend WithEvents Button38 As System.Windows.Forms.PictureBox
End Class
End Namespace
