' Members that the code of Frm_01_가상계좌_대리점_상점_기사충전하기 uses under other names. Its InitializeComponent
' creates the controls below under these names; the code reaches some of them through the Get accessors.
Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기

    ' Controls that InitializeComponent creates and no other part declares.
    Friend WithEvents NameTitleLabel As System.Windows.Forms.Label
    Friend WithEvents NameValueLabel As System.Windows.Forms.Label
    Friend WithEvents ShopGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreAgencySearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShopAddButton As System.Windows.Forms.Button
    Friend WithEvents ShopUrlLabel As System.Windows.Forms.Label
    Friend WithEvents ShopNameLabel As System.Windows.Forms.Label
    Friend WithEvents ShopEditButton As System.Windows.Forms.Button
    Friend WithEvents StoreSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DriverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DriverAgencySearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgentAddButton As System.Windows.Forms.Button
    Friend WithEvents AgentUrlLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents AgentEditButton As System.Windows.Forms.Button
    Friend WithEvents DriverSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RecordGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ImageTab As System.Windows.Forms.TabPage
    Friend WithEvents HistoryTab As System.Windows.Forms.TabPage

    ' The charge history grid of the last tab: the designer creates it as ChargeGrid, the handlers
    ' of the column widths and the export name it _chargeHistoryGrid.
    Friend Property ChargeGrid As System.Windows.Forms.DataGridView
        Get
            Return _chargeHistoryGrid
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            _chargeHistoryGrid = value
        End Set
    End Property

    ' Accessors under which the code reads the controls: each grid and search box of the tabs, the
    ' selected target's code (NoticeLabel) and name (NameValueLabel) on the charge panel.
    Friend Function GetChargeGrid() As System.Windows.Forms.DataGridView
        Return _chargeHistoryGrid
    End Function
    Friend Function GetRecordGrid() As System.Windows.Forms.DataGridView
        Return RecordGrid
    End Function
    Friend Function GetShopGrid() As System.Windows.Forms.DataGridView
        Return ShopGrid
    End Function
    Friend Function GetDriverGrid() As System.Windows.Forms.DataGridView
        Return DriverGrid
    End Function
    Friend Function GetStoreAgencySearchTextBox() As System.Windows.Forms.TextBox
        Return StoreAgencySearchTextBox
    End Function
    Friend Function GetStoreSearchTextBox() As System.Windows.Forms.TextBox
        Return StoreSearchTextBox
    End Function
    Friend Function GetDriverSearchTextBox() As System.Windows.Forms.TextBox
        Return DriverSearchTextBox
    End Function
    Friend Function GetDriverAgencySearchTextBox() As System.Windows.Forms.TextBox
        Return DriverAgencySearchTextBox
    End Function
    Friend Function GetNoticeLabel() As System.Windows.Forms.Label
        Return NoticeLabel
    End Function
    Friend ReadOnly Property TargetDetailTextBox As System.Windows.Forms.Label
        Get
            Return NameValueLabel
        End Get
    End Property
    Friend ReadOnly Property 입금_쪽지 As System.Windows.Forms.Label
        Get
            Return NameValueLabel
        End Get
    End Property
End Class
End Namespace
