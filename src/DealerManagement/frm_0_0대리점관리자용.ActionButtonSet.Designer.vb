Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActionButton01 As System.Windows.Forms.Button
    Friend WithEvents ActionButton02 As System.Windows.Forms.Button
    Friend WithEvents ActionButton03 As System.Windows.Forms.Button
    Friend WithEvents ActionButton04 As System.Windows.Forms.Button
    Friend WithEvents ActionButton05 As System.Windows.Forms.Button
    Friend WithEvents ActionButton06 As System.Windows.Forms.Button
    Friend WithEvents ActionButton07 As System.Windows.Forms.Button
    Friend WithEvents ActionButton08 As System.Windows.Forms.Button
    Friend WithEvents ActionButton09 As System.Windows.Forms.Button
    Friend WithEvents ActionButton11 As System.Windows.Forms.Button
    Friend WithEvents ActionButton122 As System.Windows.Forms.Button
    Friend WithEvents ActionButton132 As System.Windows.Forms.Button
    Friend WithEvents ActionButton16 As System.Windows.Forms.Button
    Friend WithEvents ActionButton17 As System.Windows.Forms.Button
    Friend WithEvents ActionButton18 As System.Windows.Forms.Button
    Friend WithEvents ActionButton192 As System.Windows.Forms.Button
    Friend WithEvents ActionButton21 As System.Windows.Forms.Button
    Friend WithEvents ActionButton22 As System.Windows.Forms.Button
    Friend WithEvents ActionButton23 As System.Windows.Forms.Button
End Class
End Namespace
