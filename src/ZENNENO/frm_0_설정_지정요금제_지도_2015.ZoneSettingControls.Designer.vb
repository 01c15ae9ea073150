Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so one string serves every instance of this form and outlives any one window; a
    ''' value left by an earlier window is still there when the next opens. It starts as an empty
    ''' string rather than Nothing, so string calls on it work before the first assignment.
    ''' </summary>
    Public Shared sPolygonXmlStore As String = ""

    ''' <summary>
    ''' These fields are WithEvents so Handles clauses can bind to them; assigning a new control to
    ''' one of them moves those handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents _targetAmountInput As NumberInputControl.NumberInput
    Friend WithEvents _zoneMapCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _zoneCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _iconImageList As System.Windows.Forms.ImageList
    Friend WithEvents _saveAllShopSettingsButton As System.Windows.Forms.Button
    Friend WithEvents _contentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents _districtRateOriginalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _deliverableDongColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _codeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _recnoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _patentPanel As System.Windows.Forms.Panel
    Friend WithEvents _gpsZoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _gpsAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _gpsUidColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _gpsDisplayOrderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _centerSearchDataColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _zoneSavingPanel As System.Windows.Forms.Panel
    Friend WithEvents _zoneRateEditMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _addressFavoritesPanel As System.Windows.Forms.Panel
    Friend WithEvents _copyDestinationButton As System.Windows.Forms.Button
    Friend WithEvents _districtFavoriteMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _resetAllZoneRatesItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _arsZoneSettingButton As System.Windows.Forms.Button

End Class
End Namespace
