Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContentPanel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThree As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFour As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSix As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeven As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEight As System.Windows.Forms.CheckBox
    Friend WithEvents BatchAssignCancelAllowedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEleven As System.Windows.Forms.CheckBox
    Friend WithEvents NoteLabel4 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTwelve As System.Windows.Forms.CheckBox
    Friend WithEvents CloseButton4 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxThirteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFourteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFifteen As System.Windows.Forms.CheckBox
End Class
End Namespace
