Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _showAllReceiptIgnoreTimeCheck As CheckBox
    Friend WithEvents _receiptCallTimePanel As Panel
    Friend WithEvents _receiptDisplayEndMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _receiptDisplayStartMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _receiptDriverRadiusCheck As CheckBox
    Friend WithEvents _showStoreDestinationOnDriverSelectCheck As CheckBox
    Friend WithEvents _storeRadiusDriverDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents _destinationRadiusPanel As Panel
    Friend WithEvents _showDestinationDeliveryRadiusCheck As CheckBox
    Friend WithEvents _driverDeliveryDirectionDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents _storeRadiusPanel As Panel
    Friend WithEvents _saveSettingsButton As Button
    Friend WithEvents _showAgencyNumberOnShareCheck As CheckBox
    Friend WithEvents _mapZoomSizeCombo As ComboBox
    Friend WithEvents _setMapCenterButton As Button
    Public WithEvents tim_지도클릭_상점기사선택 As Timer
    Friend WithEvents _headerPanel As Panel
    Friend WithEvents _storeRadiusDisplayInput As NumberInputControl.NumberInput
End Class
End Namespace
