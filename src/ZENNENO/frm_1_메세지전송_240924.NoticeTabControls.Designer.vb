Namespace ZENNENO
Partial Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    Friend WithEvents messageTypeLabel As System.Windows.Forms.Label
    Friend WithEvents rereadButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents deliveryAgencyOnlyCheck As System.Windows.Forms.CheckBox
    Friend WithEvents errandIncludedCheck As System.Windows.Forms.CheckBox
    Friend WithEvents messageChangeTimer As System.Windows.Forms.Timer
    Friend WithEvents noticeTabControl As System.Windows.Forms.TabControl
    Friend WithEvents courierNoticeTab As System.Windows.Forms.TabPage
    Friend WithEvents courierMessageTab As System.Windows.Forms.TabPage
    Friend WithEvents chatSelectionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents chatExcelSendButton As System.Windows.Forms.Button
    Friend WithEvents personalSendButton As System.Windows.Forms.Button
    Friend WithEvents outgoingMessageBox As System.Windows.Forms.RichTextBox
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents contentViewBox As System.Windows.Forms.RichTextBox
    Friend WithEvents personalNoticeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents unreadPersonalGrid As System.Windows.Forms.DataGridView
    Friend WithEvents dealerGroupNoticeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents chatRecipientGrid As System.Windows.Forms.DataGridView
    Friend WithEvents sendDestinationLabel As System.Windows.Forms.Label
    Friend WithEvents auxButtonThree As System.Windows.Forms.Button
    Friend WithEvents chatTimer As System.Windows.Forms.Timer
    Friend WithEvents queueGrid As System.Windows.Forms.DataGridView
    Friend WithEvents pushChatGrid As System.Windows.Forms.DataGridView
    Friend WithEvents chatDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents storeNoticeTab As System.Windows.Forms.TabPage
    Friend WithEvents iconList As System.Windows.Forms.ImageList
    Friend WithEvents storeNoticeCountLabel As System.Windows.Forms.Label
    Friend WithEvents defaultTab As System.Windows.Forms.TabPage
    Friend WithEvents courierExcelButton As System.Windows.Forms.Button
    Friend WithEvents courierConfirmAllButton As System.Windows.Forms.Button
End Class
End Namespace
