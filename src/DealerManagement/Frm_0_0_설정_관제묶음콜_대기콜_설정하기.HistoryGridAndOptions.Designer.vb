Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend GroupCallGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WaitingCallGrid As System.Windows.Forms.DataGridView
    Friend SearchTextBox As TextBoxHint
    Friend CallListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents GroupPanel As System.Windows.Forms.Panel
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend AutoAssignCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PriorityCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReserveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HoldCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowAllCheckBox As System.Windows.Forms.CheckBox
    Friend FilterTextBox As TextBoxHint
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend NumberTextBox As TextBoxHint
    Friend WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents AgencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SendMessageButton As System.Windows.Forms.Button
    Friend LoadWorker As System.ComponentModel.BackgroundWorker
End Class
End Namespace
