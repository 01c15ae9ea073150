Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents SetLogoPicture4 As System.Windows.Forms.PictureBox
    Friend WithEvents GetCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents GetSearchButton11 As System.Windows.Forms.Button
    Friend WithEvents GetSaveButton9 As System.Windows.Forms.Button
    Friend WithEvents GetDealerGrid5 As System.Windows.Forms.DataGridView
    Friend WithEvents GetDetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetDealerNameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDealerCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetPhoneColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAddressColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetRemarkColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetAddButton3 As System.Windows.Forms.Button
    Friend WithEvents SetDeleteButton As System.Windows.Forms.Button
    Friend WithEvents GetEditButton As System.Windows.Forms.Button
    Friend WithEvents GetRefreshButton4 As System.Windows.Forms.Button
    Friend WithEvents GetActiveCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GetAutoCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GetPrintCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GetExportCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetFilterCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GetSelectAllCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GetCloseButton7 As System.Windows.Forms.Button
    Friend WithEvents GetSubmitButton As System.Windows.Forms.Button
    Friend WithEvents GetCancelButton5 As System.Windows.Forms.Button
    Friend WithEvents GetLockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetStatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetSearchTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GetCountLabel4 As System.Windows.Forms.Label
    Friend WithEvents GetNewButton As System.Windows.Forms.Button
    Friend WithEvents GetPrintButton3 As System.Windows.Forms.Button
    Friend WithEvents GetHelpButton As System.Windows.Forms.Button
    Friend WithEvents GetButtonPanel4 As System.Windows.Forms.Panel
    Friend WithEvents GetChartPanel As System.Windows.Forms.Panel
End Class
End Namespace
