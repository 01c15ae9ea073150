Namespace DealerManagement
Partial Class Frm_0_설정_대리점_상점관리_일괄설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_기사_상점거부 As System.Windows.Forms.Button
    Friend WithEvents BTN_기사_페널티 As System.Windows.Forms.Button
    Friend WithEvents Lab_기사_el12 As System.Windows.Forms.Label
    Friend WithEvents lab_기사_단위2 As System.Windows.Forms.Label
    Friend WithEvents B_cmb_기사_기사시간변경 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_기사_비관리업소콜당차감 As System.Windows.Forms.ComboBox
    Friend WithEvents B_cmb_기사_퀵심부름차감유형 As System.Windows.Forms.ComboBox
    Friend WithEvents B_기사콜표시지연 As System.Windows.Forms.Label
    Friend WithEvents B_기사콜갯수 As System.Windows.Forms.Label
    Friend WithEvents B_기사_페널 As System.Windows.Forms.Label
    Friend WithEvents B_기사시간변경 As System.Windows.Forms.Label
    Friend WithEvents B_비관리업소콜당차감 As System.Windows.Forms.Label
    Friend WithEvents B_차감유형 As System.Windows.Forms.Label
    Friend WithEvents B_콜차감변경 As System.Windows.Forms.Label
    Friend WithEvents B_txt_기사_계약금액 As System.Windows.Forms.TextBox
    Friend WithEvents B_txt_기사_일차감 As DealerManagement.TextBoxHint
    Friend WithEvents Lab_기사_el15 As System.Windows.Forms.Label
    Friend WithEvents Lab_기사_el14 As System.Windows.Forms.Label
    Friend WithEvents lab_기사_단위1 As System.Windows.Forms.Label
    Friend WithEvents B_cmb_기사_배달대행차감유형 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents B_목적지변경 As System.Windows.Forms.Label
    Friend WithEvents B_원천징수_적립 As System.Windows.Forms.Label
End Class
End Namespace
