' Declares the picture-box controls of a Windows Forms window, named in stats, settings,
' receipt-stats and numbered menu groups, as one part of a partial form class.
Namespace ZENNENO
Partial Public Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend lets code in the same assembly reach each control, and WithEvents lets a Sub in this
    ''' class receive its events through a Handles clause; each field is Nothing until assigned.
    ''' </summary>
    Friend WithEvents ViewStatsSdPic As System.Windows.Forms.PictureBox
    Friend WithEvents ViewStatsMdPic As System.Windows.Forms.PictureBox
    Friend WithEvents StatsMoPic As System.Windows.Forms.PictureBox
    Friend WithEvents StatsJuPic As System.Windows.Forms.PictureBox
    Friend WithEvents StatsSdPic As System.Windows.Forms.PictureBox
    Friend WithEvents StatsMdPic As System.Windows.Forms.PictureBox
    Friend WithEvents SettingsMoPic As System.Windows.Forms.PictureBox
    Friend WithEvents SettingsJuPic As System.Windows.Forms.PictureBox
    Friend WithEvents SettingsSdPic As System.Windows.Forms.PictureBox
    Friend WithEvents SettingsMdPic As System.Windows.Forms.PictureBox
    Friend WithEvents ReceiptStatsJuPic As System.Windows.Forms.PictureBox
    Friend WithEvents ReceiptStatsSdPic As System.Windows.Forms.PictureBox
    Friend WithEvents ReceiptStatsMdPic As System.Windows.Forms.PictureBox
    Friend WithEvents ReceiptStatsMoPic As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The numbered fields are declared out of numeric order, which has no effect, since code
    ''' refers to them only by name.
    ''' </summary>
    Friend WithEvents MenuPicture24 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture25 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture26 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture27 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture31 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture30 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture29 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuPicture28 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The parameters match the System.EventHandler shape, so the method can be attached to a
    ''' control's Click event with AddHandler or a Handles clause.
    ''' </summary>
    Private Sub HandleMenuClick(ByVal e As System.Object, ByVal g As System.EventArgs)

    End Sub
End Class
End Namespace
