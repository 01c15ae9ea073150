Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _driverReadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents _driverReadTimer As System.Windows.Forms.Timer
    Friend WithEvents _agencyMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents _driverReceiptStatusGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _voucherReadTimer As System.Windows.Forms.Timer
    Friend WithEvents _showAllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _endMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _startMinuteInput As NumberInputControl.NumberInput
    Friend WithEvents _receiptTimePanel As System.Windows.Forms.Panel
    Friend WithEvents _showAllReceiptCallsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _zonePanel As System.Windows.Forms.Panel
    Friend WithEvents _listPanel As System.Windows.Forms.Panel
    Friend WithEvents _checkTimeButton As System.Windows.Forms.Button
    Friend WithEvents _optionsButton As System.Windows.Forms.Button
    Friend WithEvents _restLabel As System.Windows.Forms.Label
    Friend WithEvents _countLabel As System.Windows.Forms.Label
    Friend WithEvents _inProgressLabel As System.Windows.Forms.Label
    Friend WithEvents _receiptLabel As System.Windows.Forms.Label
    Friend WithEvents _allLabel As System.Windows.Forms.Label
    Friend WithEvents _newCallShowStoreCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _newCallShowDestinationCheck As System.Windows.Forms.CheckBox

End Class
End Namespace
