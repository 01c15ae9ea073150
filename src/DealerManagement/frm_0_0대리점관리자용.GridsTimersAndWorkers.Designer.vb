Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents dealerGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents refreshTimer2 As System.Windows.Forms.Timer
    Friend WithEvents statusTimer As System.Windows.Forms.Timer
    Friend WithEvents mainPanel2 As System.Windows.Forms.Panel
    Friend WithEvents filterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents iconList As System.Windows.Forms.ImageList
    Friend WithEvents listGrid As System.Windows.Forms.DataGridView
    Friend WithEvents summaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents accountGrid As System.Windows.Forms.DataGridView
    Friend WithEvents loadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents saveWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents dealerLabel As System.Windows.Forms.Label
    Friend WithEvents amountLabel3 As System.Windows.Forms.Label
    Friend WithEvents reloadTimer As System.Windows.Forms.Timer
    Friend WithEvents footerPanel2 As System.Windows.Forms.Panel
End Class
End Namespace
