Namespace ZENNENO
Partial Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents _keyDaButton As System.Windows.Forms.Button
    Friend WithEvents _keyRaButton As System.Windows.Forms.Button
    Friend WithEvents _keyMaButton As System.Windows.Forms.Button
    Friend WithEvents _keyBaButton As System.Windows.Forms.Button
    Friend WithEvents _keyAButton As System.Windows.Forms.Button
    Friend WithEvents _keyBButton As System.Windows.Forms.Button
    Friend WithEvents _keyCButton As System.Windows.Forms.Button
    Friend WithEvents _keyDButton As System.Windows.Forms.Button
    Friend WithEvents _keyEButton As System.Windows.Forms.Button
    Friend WithEvents _keyFButton As System.Windows.Forms.Button
    Friend WithEvents _keyGButton As System.Windows.Forms.Button
    Friend WithEvents _keySingleButton As System.Windows.Forms.Button
    Friend WithEvents _keyHouseButton As System.Windows.Forms.Button
    Friend WithEvents _keyFrontButton As System.Windows.Forms.Button
    Friend WithEvents _keyLeftButton As System.Windows.Forms.Button
    Friend WithEvents _keyCenterButton As System.Windows.Forms.Button
    Friend WithEvents _keyRightButton As System.Windows.Forms.Button
    Friend WithEvents _keyBackButton As System.Windows.Forms.Button
    Friend WithEvents _keyRearButton As System.Windows.Forms.Button
    Friend WithEvents _keyLastHouseButton As System.Windows.Forms.Button
    Friend WithEvents _keyBasementButton As System.Windows.Forms.Button
    Friend WithEvents _keyOutsideButton As System.Windows.Forms.Button
    Friend WithEvents _keySecondButton As System.Windows.Forms.Button
    Friend WithEvents _keySpaceButton As System.Windows.Forms.Button
    Friend WithEvents _keyCircleButton As System.Windows.Forms.Button
    Friend WithEvents _keySharpButton As System.Windows.Forms.Button
    Friend WithEvents _keyStarButton As System.Windows.Forms.Button
    Friend WithEvents _couponPayCheck As System.Windows.Forms.CheckBox
End Class
End Namespace
