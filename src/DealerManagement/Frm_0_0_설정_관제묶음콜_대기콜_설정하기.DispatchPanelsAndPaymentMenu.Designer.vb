Namespace ZENNENO
Partial Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents _showStoreRadiusDriverCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _voucherRead15SecTimer As System.Windows.Forms.Timer
    Friend WithEvents _driverLocationView5SecTimer As System.Windows.Forms.Timer
    Friend WithEvents _storeLocationView5SecTimer As System.Windows.Forms.Timer
    Friend WithEvents _waitingMessagePanel As System.Windows.Forms.Panel
    Friend WithEvents _controlPanel As System.Windows.Forms.Panel
    Friend WithEvents _receiptStatusMovablePanel As MovablePanel
    Friend WithEvents _mapViewMovablePanel As MovablePanel
    Friend WithEvents _forcedDispatchMovablePanel As MovablePanel
    Friend WithEvents _forcedDispatchPanel As System.Windows.Forms.Panel
    Friend WithEvents _receiptStatusPanel As System.Windows.Forms.Panel
    Friend WithEvents _selectAllVouchersButton As System.Windows.Forms.Button
    Friend WithEvents _mapViewPanel As System.Windows.Forms.Panel
    Friend WithEvents _assignCallCloseButton As System.Windows.Forms.Button
    Friend WithEvents _callButton As System.Windows.Forms.Button
    Friend WithEvents _leftButton As System.Windows.Forms.Button
    Friend WithEvents _downButton As System.Windows.Forms.Button
    Friend WithEvents _rightButton As System.Windows.Forms.Button
    Friend WithEvents _upButton As System.Windows.Forms.Button
    Friend WithEvents _assignCallButton As System.Windows.Forms.Button
    Friend WithEvents _contentChangeMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _assignDriverMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cancelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cardCashMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cardPrepaidMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cashCardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cashPrepaidMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _prepaidCashMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
