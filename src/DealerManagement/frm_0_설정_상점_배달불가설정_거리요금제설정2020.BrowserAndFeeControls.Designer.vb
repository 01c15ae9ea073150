Namespace ZENNENO
Partial Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DistanceFeeBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents FeeBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents AddRowButton As System.Windows.Forms.Button
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents DistanceTab As System.Windows.Forms.TabPage
    Friend WithEvents DeliveryTab As System.Windows.Forms.TabPage
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents FeeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents HelpBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ReportBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents RemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LimitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents ZoneGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents SummaryGrid As System.Windows.Forms.DataGridView
End Class
End Namespace
