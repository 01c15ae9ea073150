' Members that the code of frm_0_설정_지정요금제_지도_2015 uses under other names. InitializeComponent
' (frm_0_설정_지정요금제_지도_2015.Designer.vb) creates the controls below under these names; the code reaches them
' through the Get accessors. Where the view holds no control for a name the code reads, a plain
' control of that kind stands for it, and the column indexes and SQL fragments that no file holds
' are declared with the columns the code shows and hides and empty text.
Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015

    Friend WithEvents settingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents firstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents bodyPanel As System.Windows.Forms.Panel
    Friend WithEvents refreshButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents searchBox As System.Windows.Forms.TextBox
    Friend Shadows WithEvents helpButton As System.Windows.Forms.Button
    Friend WithEvents nameBox As System.Windows.Forms.TextBox
    Friend WithEvents sidePanel As System.Windows.Forms.Panel
    Friend WithEvents helpButton2 As System.Windows.Forms.Button
    Friend WithEvents exportButton2 As System.Windows.Forms.Button
    Friend WithEvents addressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents printButton As System.Windows.Forms.Button
    Friend WithEvents postalCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents detailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents exportButton As System.Windows.Forms.Button
    Friend WithEvents importButton As System.Windows.Forms.Button
    Friend WithEvents summaryGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents printButton2 As System.Windows.Forms.Button
    Friend WithEvents nextButton As System.Windows.Forms.Button
    Friend WithEvents previousButton As System.Windows.Forms.Button
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents agencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents okButton2 As System.Windows.Forms.Button
    Friend Shadows WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents resetButton As System.Windows.Forms.Button
    Friend WithEvents ratePlanComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents searchButton As System.Windows.Forms.Button
    Friend WithEvents closeButton2 As System.Windows.Forms.Button
    Friend WithEvents regionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents helpButtonOne As System.Windows.Forms.Button
    Friend WithEvents secondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents confirmButton As System.Windows.Forms.Button
    Friend WithEvents pageGrid As System.Windows.Forms.DataGridView
    Friend WithEvents cancelButton3 As System.Windows.Forms.Button
    Friend WithEvents hoverButton As System.Windows.Forms.Button
    Friend contentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents toolPanel As System.Windows.Forms.Panel
    Friend WithEvents saveButton As System.Windows.Forms.Button
    Friend WithEvents rateGrid As System.Windows.Forms.DataGridView
    Friend WithEvents applyButton2 As System.Windows.Forms.Button
    Friend WithEvents headerPanel As System.Windows.Forms.Panel
    Friend WithEvents mapPanel As System.Windows.Forms.Panel
    Friend WithEvents numberInput As NumberInputControl.NumberInput
    Friend WithEvents hintLabel As System.Windows.Forms.Label
    Friend WithEvents statusLabel2 As System.Windows.Forms.Label
    Friend WithEvents saveButton2 As System.Windows.Forms.Button
    Friend WithEvents mapZoomButton As System.Windows.Forms.Button
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents noteLabel2 As System.Windows.Forms.Label
    Friend WithEvents keywordTextBox As System.Windows.Forms.TextBox
    Friend mapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents footerPanel As System.Windows.Forms.Panel
    Friend WithEvents footerPanel2 As System.Windows.Forms.Panel
    Friend WithEvents noteLabel As System.Windows.Forms.Label
    Friend WithEvents rateGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents contentPanel As System.Windows.Forms.Panel
    Friend WithEvents headerPanel2 As System.Windows.Forms.Panel
    Friend WithEvents statusLabel3 As System.Windows.Forms.Label
    Friend WithEvents descriptionLabel As System.Windows.Forms.Label
    Friend WithEvents titleLabel2 As System.Windows.Forms.Label
    Friend WithEvents captionLabel As System.Windows.Forms.Label
    Friend WithEvents mapBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents summaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ratePlanGrid As System.Windows.Forms.DataGridView
    Friend WithEvents unitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rangeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents limitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents distanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mainGrid As System.Windows.Forms.DataGridView
    Friend WithEvents chargeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents nameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend codeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cancelButton2 As System.Windows.Forms.Button
    Friend WithEvents browseButton As System.Windows.Forms.Button
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents removeButton As System.Windows.Forms.Button
    Friend WithEvents tempButton As System.Windows.Forms.Button
    Friend WithEvents statusLabel As System.Windows.Forms.Label
    Friend WithEvents imageList As System.Windows.Forms.ImageList
    Friend WithEvents helpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents gridContextMenu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents settingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents autoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents manualCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents saveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents closeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents exportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents applyButton As System.Windows.Forms.Button

    Private ReadOnly _cityTextBox As New TextBox
    Private ReadOnly _serviceIndexTextBox As New TextBox
    Private ReadOnly _storeNameBox As New TextBox
    Private ReadOnly _regionBox As New TextBox
    Private ReadOnly _exceptionFeeTextBox As New TextBox
    Private ReadOnly _storeCodeTextBox As New TextBox
    Private ReadOnly _secondaryButton As New Button
    Private ReadOnly _spanLabel As New Label

    ' Columns of the page and history grids: the first three are shown, the rest are hidden.
    Private Const COL_NAME As Integer = 0
    Private Const COL_CODE As Integer = 1
    Private Const COL_CT_ID As Integer = 3
    Private Const COL_LAYER_ID As Integer = 4
    Private Const COL_REP_NAME_IDX As Integer = 4
    Private Const COL_SUB_REP_NAME_IDX As Integer = 5
    Private Const COL_SI_IDX As Integer = 6
    Private Const COL_GU_IDX As Integer = 7
    Private Const COL_CZ_NAME_IDX As Integer = 8
    Private Const COL_CZ_CHARGE_NAME As Integer = 9
    Private Const COL_CZ_CHARGE_IDX As Integer = 10

    ' SQL fragments of the region query; no file holds their text.
    Private NotInheritable Class G_Const
        Public Const DATABASE_NAME As String = ""
    End Class

    Private NotInheritable Class c_
        Public Const G_SQLSelect As String = ""
        Public Const NEW_COMMON_TABLE As String = ""
        Public Const NEW_Common_SQL As String = ""
        Public Const G_ORDER As String = ""
    End Class

    Private Function GetGroupPanel() As Control
        Return secondTabPage
    End Function

    Private Function GetStatusLabel1() As Label
        Return statusLabel
    End Function

    Private Function GetCityTextBox() As TextBox
        Return _cityTextBox
    End Function

    Private Function GetServiceIndexTextBox() As TextBox
        Return _serviceIndexTextBox
    End Function

    Private Function GetStoreNameBox() As TextBox
        Return _storeNameBox
    End Function

    Private Function GetRegionBox() As TextBox
        Return _regionBox
    End Function

    Private Function GetExceptionFeeTextBox() As TextBox
        Return _exceptionFeeTextBox
    End Function

    ' The region list filters the rate plans and the agency addresses.
    Private Function GetSearchComboBox() As ComboBox
        Return regionComboBox
    End Function

    Private Function GetRatePlanFilterBox() As ComboBox
        Return regionComboBox
    End Function

    Private Function GetContentPanel2() As Panel
        Return contentPanel2
    End Function

    Private Function GetStoreCodeTextBox() As TextBox
        Return _storeCodeTextBox
    End Function

    Private Function GetSecondaryButton() As Button
        Return _secondaryButton
    End Function

    Private Function GetSpanLabel() As Label
        Return _spanLabel
    End Function

    Private Sub SetRegionComboBox(value As ComboBox)
        regionComboBox = value
    End Sub

    Private Sub SetRatePlanComboBox(value As ComboBox)
        ratePlanComboBox = value
    End Sub

    Private Function GetChargeGrid() As System.Windows.Forms.DataGridView
        Return chargeGrid
    End Function

    Private Function GetPageGrid() As System.Windows.Forms.DataGridView
        Return pageGrid
    End Function

    Private Function GetFooterPanel() As System.Windows.Forms.Panel
        Return footerPanel
    End Function

    Private Function GetMapBrowser() As System.Windows.Forms.WebBrowser
        Return mapBrowser
    End Function

    Private Function GetMapBrowser2() As System.Windows.Forms.WebBrowser
        Return mapBrowser2
    End Function

    Private Function GetAgencyGrid() As System.Windows.Forms.DataGridView
        Return agencyGrid
    End Function

    Private Function GetMainGrid() As System.Windows.Forms.DataGridView
        Return mainGrid
    End Function

    Private Function GetRatePlanGrid() As System.Windows.Forms.DataGridView
        Return ratePlanGrid
    End Function

    Private Function GetRateGrid() As System.Windows.Forms.DataGridView
        Return rateGrid
    End Function

    Private Function GetSettingsTabs() As System.Windows.Forms.TabControl
        Return settingsTabs
    End Function

    Private Function GetHeaderPanel() As System.Windows.Forms.Panel
        Return headerPanel
    End Function

    Private Function GetRefreshTimer() As System.Windows.Forms.Timer
        Return refreshTimer
    End Function

    Private Function GetRateGrid2() As System.Windows.Forms.DataGridView
        Return rateGrid2
    End Function

    Private Function GetGridContextMenu() As System.Windows.Forms.ContextMenuStrip
        Return gridContextMenu
    End Function

    Private Function GetRatePlanComboBox() As System.Windows.Forms.ComboBox
        Return ratePlanComboBox
    End Function

    Private Function GetAddressTextBox() As System.Windows.Forms.TextBox
        Return addressTextBox
    End Function

    Private Function GetDetailGrid() As System.Windows.Forms.DataGridView
        Return detailGrid
    End Function

    Private Function GetPostalCodeTextBox() As System.Windows.Forms.TextBox
        Return postalCodeTextBox
    End Function

    Private Function GetNameBox() As System.Windows.Forms.TextBox
        Return nameBox
    End Function

    Private Function GetTitleLabel() As System.Windows.Forms.Label
        Return titleLabel
    End Function

    Private Function GetStatusLabel2() As System.Windows.Forms.Label
        Return statusLabel2
    End Function

    Private Function GetNumberInput() As NumberInputControl.NumberInput
        Return numberInput
    End Function

    Private Function GetGridContextMenu2() As System.Windows.Forms.ContextMenuStrip
        Return gridContextMenu2
    End Function

    Private Function GetToolPanel() As System.Windows.Forms.Panel
        Return toolPanel
    End Function

    Private Function GetSummaryGrid() As System.Windows.Forms.DataGridView
        Return summaryGrid
    End Function

    Private Function GetRegionComboBox() As System.Windows.Forms.ComboBox
        Return regionComboBox
    End Function

    Private Function GetManualCheckBox() As System.Windows.Forms.CheckBox
        Return manualCheckBox
    End Function

    Private Function GetAutoCheckBox() As System.Windows.Forms.CheckBox
        Return autoCheckBox
    End Function

    Private Function GetTrayContextMenu() As System.Windows.Forms.ContextMenuStrip
        Return trayContextMenu
    End Function

    Private Function GetNoteLabel() As System.Windows.Forms.Label
        Return noteLabel
    End Function

End Class
End Namespace
