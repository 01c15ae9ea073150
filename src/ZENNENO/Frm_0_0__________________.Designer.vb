Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _label11 As Label
    Friend WithEvents _showAllReceiptIgnoreTimeCheck As CheckBox
    Friend WithEvents _receiptCallTimePanel As Panel
    Friend WithEvents _panel8 As Panel
    Friend WithEvents _receiptDisplayEndMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _panel9 As Panel
    Friend WithEvents _receiptDisplayStartMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _label8 As Label
    Friend WithEvents _label9 As Label
    Friend WithEvents _label10 As Label
    Friend WithEvents _label7 As Label
    Friend WithEvents _label6 As Label
    Friend WithEvents _receiptDriverRadiusCheck As CheckBox
    Friend WithEvents _showStoreDestinationOnDriverSelectCheck As CheckBox
    Friend WithEvents _label12 As Label
    Friend WithEvents _storeRadiusDriverDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents _destinationRadiusPanel As Panel
    Friend WithEvents _showDestinationDeliveryRadiusCheck As CheckBox
    Friend WithEvents _label14 As Label
    Friend WithEvents _driverDeliveryDirectionDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents _label15 As Label
    Friend WithEvents _storeRadiusPanel As Panel
    Friend WithEvents _label13 As Label
    Friend WithEvents _saveSettingsButton As Button
    Friend WithEvents _closeButton As Button
    Friend WithEvents _showAgencyNumberOnShareCheck As CheckBox
    Friend WithEvents _mapZoomSizeCombo As ComboBox
    Friend WithEvents _label16 As Label
    Friend WithEvents _setMapCenterButton As Button
    Friend WithEvents _panel7 As Panel
    Friend WithEvents _label17 As Label
    Public WithEvents tim_지도클릭_상점기사선택 As Timer
    Friend WithEvents _headerPanel As Panel
    Friend WithEvents _panel11 As Panel
    Friend WithEvents _storeRadiusDisplayInput As NumberInputControl.NumberInput
    Friend WithEvents _label18 As Label
    Friend WithEvents _label19 As Label
End Class
End Namespace
