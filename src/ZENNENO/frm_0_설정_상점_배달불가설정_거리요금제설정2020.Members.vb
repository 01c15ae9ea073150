' Members that the code of frm_0_설정_상점_배달불가설정_거리요금제설정2020 uses under other names.
' The view creates its controls in the order and of the types of the first commit's fields
' (frm_0_설정_상점_배달불가설정_거리요금제설정2020.vb), which name what each control is: SearchBox txt_대리점_동검색,
' StoreGrid DBG_대리점_동명, SearchBox2 txt_대리점_상점검색, BaseFeeGrid DBG_상점배달가능여부.
' InitializeComponent creates the controls below under these names; the code reaches them through
' the accessors.
Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020

    Friend WithEvents StoreApplyButton As System.Windows.Forms.Button
    Friend WithEvents RangeTab As System.Windows.Forms.TabPage
    Friend WithEvents DistanceSelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DistanceNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitComboColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MinDistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxDistanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SummaryFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SummaryRemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistanceAddButton As System.Windows.Forms.Button
    Friend WithEvents DistanceColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryDeleteButton As System.Windows.Forms.Button
    Friend WithEvents StoreGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StoreCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SurchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZoneGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents DistanceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ActiveColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ChargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseFormButton As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LimitColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaseFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeliveryTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReasonColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutOfRangeColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ExceptionGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ZoneLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents DeductionLabel As System.Windows.Forms.Label
    Friend WithEvents SearchBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckSettingsButton As System.Windows.Forms.Button
    Friend WithEvents BaseFeeGrid As System.Windows.Forms.DataGridView

    ' The main screen moves this panel, which holds the whole view, into its own detail panel.
    Friend Function 설정패널() As Panel
        Return ChartPanel
    End Function

    ' The same panel under the name the main screen's overlay toggle moves it by.
    Friend ReadOnly Property PictureBox3 As Panel
        Get
            Return ChartPanel
        End Get
    End Property

    ' The filtered copy of the region list is the three-column grid beside it in the map panel.
    Private ReadOnly Property FilteredRegionGrid As DataGridView
        Get
            Return BaseFeeGrid
        End Get
    End Property

    ' The loop that counts the checked areas runs over the region grid it reads.
    Private ReadOnly Property DataGridView1 As DataGridView
        Get
            Return RegionGrid
        End Get
    End Property

    ' The grid under the store-dong select-all button (btn_상점_동선택 of the first commit's fields).
    Private Function DongSearchGrid() As DataGridView
        Return BaseFeeGrid
    End Function

    Private Function GetExceptionGrid() As System.Windows.Forms.DataGridView
        Return ExceptionGrid
    End Function

    ' The dealer's dong list with its check boxes under the dong search (DBG_대리점_동명).
    Private Function GetFeeGrid() As System.Windows.Forms.DataGridView
        Return StoreGrid
    End Function

    ' The store-name search (txt_대리점_상점검색); SearchBox is the dong search.
    Private Function GetSearchBox() As System.Windows.Forms.TextBox
        Return SearchBox2
    End Function

    Private Function GetDistanceGrid() As System.Windows.Forms.DataGridView
        Return DistanceGrid
    End Function

    Private Function GetZoneGrid() As System.Windows.Forms.DataGridView
        Return ZoneGrid
    End Function

End Class
End Namespace
