Namespace DealerManagement
Partial Class Frm_0_설정_지연시간설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents _timeOnePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _reservationOnPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _reservationOffPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _checkPlusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _checkMinusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _reservedIndicatorPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _timeTenPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _timeFivePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _panel1 As System.Windows.Forms.Panel
    Friend WithEvents _clockOnePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _clockTwoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _clockThreePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _clockFourPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _receptionUnavailablePicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _instantSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _receptionUnavailableMoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _receptionUnavailableMdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _receptionUnavailableSlPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _receptionUnavailableSdPicture As System.Windows.Forms.PictureBox
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _cancelSettingsButton As System.Windows.Forms.Button
    Friend WithEvents _saveSettingsButton As System.Windows.Forms.Button
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _directSettingNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents _instantAvailableButton As System.Windows.Forms.Button
    Friend WithEvents _reservationButton As System.Windows.Forms.Button
    Friend WithEvents _receptionUnavailableButton As System.Windows.Forms.Button
    Friend WithEvents _arrivalRadio As System.Windows.Forms.RadioButton
End Class
End Namespace
