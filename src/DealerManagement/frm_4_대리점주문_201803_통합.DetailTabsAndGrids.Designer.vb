Namespace ZENNENO
Partial Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents GetOrderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetDetailTab As System.Windows.Forms.TabPage
    Friend WithEvents GetStatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetDateLabel As System.Windows.Forms.Label
    Friend WithEvents GetOrderGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GetAmountLabel As System.Windows.Forms.Label
    Friend WithEvents GetSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents GetItemColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GetMainTabs As System.Windows.Forms.TabControl
    Friend WithEvents GetIconList As System.Windows.Forms.ImageList
    Friend WithEvents GetItemGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetSummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetFilterPanel As System.Windows.Forms.Panel
    Friend WithEvents GetDetailGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents GetCustomerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GetToolPanel As System.Windows.Forms.Panel
    Friend WithEvents GetBottomPanel As System.Windows.Forms.Panel
    Friend WithEvents GetPreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents GetPrintButton3 As System.Windows.Forms.Button
    Friend WithEvents GetHeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents GetCloseButton2 As System.Windows.Forms.Button
    Friend WithEvents GetSaveButton2 As System.Windows.Forms.Button
    Friend WithEvents GetAddButton As System.Windows.Forms.Button
    Friend WithEvents GetDeleteButton As System.Windows.Forms.Button
    Friend WithEvents GetConfirmButton As System.Windows.Forms.Button
    Friend WithEvents GetCancelButton2 As System.Windows.Forms.Button
    Friend WithEvents GetExportButton2 As System.Windows.Forms.Button
    Friend WithEvents GetRefreshButton As System.Windows.Forms.Button
    Friend WithEvents GetResetButton As System.Windows.Forms.Button
    Friend WithEvents GetExitButton2 As System.Windows.Forms.Button
End Class
End Namespace
