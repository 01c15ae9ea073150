Namespace DealerManagement
Partial Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents _timeSettingPanel As System.Windows.Forms.Panel

    Friend WithEvents _arrivalTimeLabel As System.Windows.Forms.Label
    Friend WithEvents _plusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _fiveMinutePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantUnavailablePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _minusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _tenMinutePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _oneMinutePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _oneMinuteMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _minusMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _tenMinuteMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantUnavailableMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _fiveMinuteMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _plusMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _minusMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _tenMinuteMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _oneMinuteMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantUnavailableMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _fiveMinuteMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _plusMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _minusSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _tenMinuteSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _oneMinuteSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantUnavailableSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _fiveMinuteSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _plusSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _minusSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _tenMinuteSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _oneMinuteSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantUnavailableSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _fiveMinuteSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _plusSdPicture As System.Windows.Forms.PictureBox
End Class
End Namespace
