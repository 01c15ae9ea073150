Namespace ZENNENO
Partial Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents RechargePanel As System.Windows.Forms.Panel
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents AmountInput As NumberInputControl.NumberInput
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents StartDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BalanceLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateMaskBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ShopLabel As System.Windows.Forms.Label
    Friend WithEvents AgentLabel As System.Windows.Forms.Label
    Friend WithEvents DriverLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents FeeLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents AccountTab As System.Windows.Forms.TabPage
    Friend WithEvents ChargeTab As System.Windows.Forms.TabPage
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
