' Members that the code of frm_4_대리점주문_201803_통합 uses under other names: each one-line-purpose accessor
' below points a name at the control or field it stands for, and the fields below are the ones that stand nowhere else.
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합

    Friend Property GetNoteTextBox As TextBoxHint
        Get
            Return NoteTextBox
        End Get
        Set(value As TextBoxHint)
            NoteTextBox = value
        End Set
    End Property

    Friend Property GetDealerComboBox As System.Windows.Forms.ComboBox
        Get
            Return DealerComboBox
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            DealerComboBox = value
        End Set
    End Property

    Friend Property GetOrderGrid2 As System.Windows.Forms.DataGridView
        Get
            Return OrderGrid2
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            OrderGrid2 = value
        End Set
    End Property

    Friend Property GetDataGridView2 As DataGridView
        Get
            Return DataGridView2
        End Get
        Set(value As DataGridView)
            DataGridView2 = value
        End Set
    End Property

    Friend Property GetButtonPanel As System.Windows.Forms.Panel
        Get
            Return ButtonPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            ButtonPanel = value
        End Set
    End Property

    Friend Property GetContentPanel As System.Windows.Forms.Panel
        Get
            Return ContentPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            ContentPanel = value
        End Set
    End Property

    Friend Property GetMainTabControl As System.Windows.Forms.TabControl
        Get
            Return MainTabControl
        End Get
        Set(value As System.Windows.Forms.TabControl)
            MainTabControl = value
        End Set
    End Property

    Friend Property GetCustomerCodeBox As System.Windows.Forms.TextBox
        Get
            Return CustomerCodeBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            CustomerCodeBox = value
        End Set
    End Property

    Friend Property GetToolbarPanel As System.Windows.Forms.Panel
        Get
            Return toolbarPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            toolbarPanel = value
        End Set
    End Property

    Friend Property GetFooterPanel As System.Windows.Forms.Panel
        Get
            Return FooterPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            FooterPanel = value
        End Set
    End Property

    Friend Property GetOrderTabPage As System.Windows.Forms.TabPage
        Get
            Return OrderTabPage
        End Get
        Set(value As System.Windows.Forms.TabPage)
            OrderTabPage = value
        End Set
    End Property

    Friend Property GetAllowDiscountCheckBox As System.Windows.Forms.CheckBox
        Get
            Return allowDiscountCheckBox
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            allowDiscountCheckBox = value
        End Set
    End Property

    Friend Property GetDelayImmediateRadio As System.Windows.Forms.RadioButton
        Get
            Return R지연즉시
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연즉시 = value
        End Set
    End Property

    Friend Property GetIncludeTaxCheckBox As System.Windows.Forms.CheckBox
        Get
            Return includeTaxCheckBox
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            includeTaxCheckBox = value
        End Set
    End Property

    Friend Property GetOrderGrid As System.Windows.Forms.DataGridView
        Get
            Return orderGrid
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            orderGrid = value
        End Set
    End Property

    Friend Property GetNewOrderButton As System.Windows.Forms.Button
        Get
            Return NewOrderButton
        End Get
        Set(value As System.Windows.Forms.Button)
            NewOrderButton = value
        End Set
    End Property

    Friend Property GetDelay5Radio As RadioButton
        Get
            Return R지연5
        End Get
        Set(value As RadioButton)
            R지연5 = value
        End Set
    End Property

    Friend Property GetDelay10Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연10
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연10 = value
        End Set
    End Property

    Friend Property GetButton11 As Button
        Get
            Return Button11
        End Get
        Set(value As Button)
            Button11 = value
        End Set
    End Property

    Friend Property GetSaveButton3 As System.Windows.Forms.Button
        Get
            Return SaveButton3
        End Get
        Set(value As System.Windows.Forms.Button)
            SaveButton3 = value
        End Set
    End Property

    Friend Property GetDelay15Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연15
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연15 = value
        End Set
    End Property

    Friend Property GetDelay20Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연20
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연20 = value
        End Set
    End Property

    Friend Property GetDelay25Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연25
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연25 = value
        End Set
    End Property

    Friend Property GetPrintButton2 As System.Windows.Forms.Button
        Get
            Return PrintButton2
        End Get
        Set(value As System.Windows.Forms.Button)
            PrintButton2 = value
        End Set
    End Property

    Friend Property GetDelay30Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연30
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연30 = value
        End Set
    End Property

    Friend Property GetDelay40Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연40
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연40 = value
        End Set
    End Property

    Friend Property GetDataGridView4 As DataGridView
        Get
            Return DataGridView4
        End Get
        Set(value As DataGridView)
            DataGridView4 = value
        End Set
    End Property

    Friend Property GetDelay50Radio As System.Windows.Forms.RadioButton
        Get
            Return R지연50
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            R지연50 = value
        End Set
    End Property

    Friend Property GetDataGridView3 As DataGridView
        Get
            Return DataGridView3
        End Get
        Set(value As DataGridView)
            DataGridView3 = value
        End Set
    End Property

    Friend Property GetCloseButton3 As System.Windows.Forms.Button
        Get
            Return CloseButton3
        End Get
        Set(value As System.Windows.Forms.Button)
            CloseButton3 = value
        End Set
    End Property

    Friend Property GetSelectAllCheckBox As System.Windows.Forms.CheckBox
        Get
            Return SelectAllCheckBox
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            SelectAllCheckBox = value
        End Set
    End Property

    Friend Property GetSearchTextBox As System.Windows.Forms.TextBox
        Get
            Return SearchTextBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            SearchTextBox = value
        End Set
    End Property

    Friend Property GetDataGridView5 As DataGridView
        Get
            Return DataGridView5
        End Get
        Set(value As DataGridView)
            DataGridView5 = value
        End Set
    End Property

    Friend Property GetMainPanel As System.Windows.Forms.Panel
        Get
            Return mainPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            mainPanel = value
        End Set
    End Property

    Friend Property GetShowClosedCheckBox As System.Windows.Forms.CheckBox
        Get
            Return ShowClosedCheckBox
        End Get
        Set(value As System.Windows.Forms.CheckBox)
            ShowClosedCheckBox = value
        End Set
    End Property

    Friend Property GetStatusLabel As System.Windows.Forms.Label
        Get
            Return StatusLabel
        End Get
        Set(value As System.Windows.Forms.Label)
            StatusLabel = value
        End Set
    End Property

    Friend Property GetDetailGrid As System.Windows.Forms.DataGridView
        Get
            Return detailGrid
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            detailGrid = value
        End Set
    End Property

    Friend Property GetButton10 As Button
        Get
            Return Button10
        End Get
        Set(value As Button)
            Button10 = value
        End Set
    End Property

    Friend Property GetButton12 As Button
        Get
            Return Button12
        End Get
        Set(value As Button)
            Button12 = value
        End Set
    End Property

    Friend Property GetDealerButton04 As System.Windows.Forms.Button
        Get
            Return DealerButton04
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton04 = value
        End Set
    End Property

    Friend Property GetDealerButton01 As System.Windows.Forms.Button
        Get
            Return DealerButton01
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton01 = value
        End Set
    End Property

    Friend Property GetDealerButton02 As System.Windows.Forms.Button
        Get
            Return DealerButton02
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton02 = value
        End Set
    End Property

    Friend Property GetDealerButton03 As System.Windows.Forms.Button
        Get
            Return DealerButton03
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton03 = value
        End Set
    End Property

    Friend Property GetDealerButton05 As System.Windows.Forms.Button
        Get
            Return DealerButton05
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton05 = value
        End Set
    End Property

    Friend Property GetDealerButton10 As System.Windows.Forms.Button
        Get
            Return DealerButton10
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton10 = value
        End Set
    End Property

    Friend Property GetDealerButton11 As System.Windows.Forms.Button
        Get
            Return DealerButton11
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton11 = value
        End Set
    End Property

    Friend Property GetDealerButton12 As System.Windows.Forms.Button
        Get
            Return DealerButton12
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton12 = value
        End Set
    End Property

    Friend Property GetDealerButton13 As System.Windows.Forms.Button
        Get
            Return DealerButton13
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton13 = value
        End Set
    End Property

    Friend Property GetDealerButton14 As System.Windows.Forms.Button
        Get
            Return DealerButton14
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton14 = value
        End Set
    End Property

    Friend Property GetDealerButton15 As System.Windows.Forms.Button
        Get
            Return DealerButton15
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton15 = value
        End Set
    End Property

    Friend Property GetDealerButton16 As System.Windows.Forms.Button
        Get
            Return DealerButton16
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton16 = value
        End Set
    End Property

    Friend Property GetDealerButton17 As System.Windows.Forms.Button
        Get
            Return DealerButton17
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton17 = value
        End Set
    End Property

    Friend Property GetDealerButton18 As System.Windows.Forms.Button
        Get
            Return DealerButton18
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton18 = value
        End Set
    End Property

    Friend Property GetDealerButton19 As System.Windows.Forms.Button
        Get
            Return DealerButton19
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton19 = value
        End Set
    End Property

    Friend Property GetDealerButton20 As System.Windows.Forms.Button
        Get
            Return DealerButton20
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton20 = value
        End Set
    End Property

    Friend Property GetDealerButton21 As System.Windows.Forms.Button
        Get
            Return DealerButton21
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton21 = value
        End Set
    End Property

    Friend Property GetDealerButton22 As System.Windows.Forms.Button
        Get
            Return DealerButton22
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton22 = value
        End Set
    End Property

    Friend Property GetDealerButton07 As System.Windows.Forms.Button
        Get
            Return DealerButton07
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton07 = value
        End Set
    End Property

    Friend Property GetDealerButton25 As System.Windows.Forms.Button
        Get
            Return DealerButton25
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton25 = value
        End Set
    End Property

    Friend Property GetDealerButton09 As System.Windows.Forms.Button
        Get
            Return DealerButton09
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton09 = value
        End Set
    End Property

    Friend Property GetDealerButton23 As System.Windows.Forms.Button
        Get
            Return DealerButton23
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton23 = value
        End Set
    End Property

    Friend Property GetDealerButton24 As System.Windows.Forms.Button
        Get
            Return DealerButton24
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton24 = value
        End Set
    End Property

    Friend Property GetDealerButton27 As System.Windows.Forms.Button
        Get
            Return DealerButton27
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton27 = value
        End Set
    End Property

    Friend Property GetDealerButton28 As System.Windows.Forms.Button
        Get
            Return DealerButton28
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton28 = value
        End Set
    End Property

    Friend Property GetDealerButton26 As System.Windows.Forms.Button
        Get
            Return DealerButton26
        End Get
        Set(value As System.Windows.Forms.Button)
            DealerButton26 = value
        End Set
    End Property

    Friend Property GetPrintButton As System.Windows.Forms.Button
        Get
            Return PrintButton
        End Get
        Set(value As System.Windows.Forms.Button)
            PrintButton = value
        End Set
    End Property

    Friend Property GetExportButton As System.Windows.Forms.Button
        Get
            Return ExportButton
        End Get
        Set(value As System.Windows.Forms.Button)
            ExportButton = value
        End Set
    End Property

    Friend Property GetCancelButton As System.Windows.Forms.Button
        Get
            Return cancelButton
        End Get
        Set(value As System.Windows.Forms.Button)
            cancelButton = value
        End Set
    End Property

    Friend Property GetSortByDateRadio As System.Windows.Forms.RadioButton
        Get
            Return sortByDateRadio
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            sortByDateRadio = value
        End Set
    End Property

    Friend Property GetSortByNameRadio As System.Windows.Forms.RadioButton
        Get
            Return sortByNameRadio
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            sortByNameRadio = value
        End Set
    End Property

    Friend Property GetSortByAmountRadio As System.Windows.Forms.RadioButton
        Get
            Return sortByAmountRadio
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            sortByAmountRadio = value
        End Set
    End Property

    Friend Property GetPreviewBrowser2 As System.Windows.Forms.WebBrowser
        Get
            Return GetPreviewBrowser
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            GetPreviewBrowser = value
        End Set
    End Property

    Friend Property GetResultGrid As System.Windows.Forms.DataGridView
        Get
            Return DBG_2024_지명찾기
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            DBG_2024_지명찾기 = value
        End Set
    End Property

    Friend Property GetStoreListGrid As System.Windows.Forms.DataGridView
        Get
            Return dbg상점
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            dbg상점 = value
        End Set
    End Property

    Friend Property GetAddressGrid As System.Windows.Forms.DataGridView
        Get
            Return dbg_주소직접검색2019
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            dbg_주소직접검색2019 = value
        End Set
    End Property

    Friend Property GetFilterPanel2 As System.Windows.Forms.Panel
        Get
            Return GetFilterPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            GetFilterPanel = value
        End Set
    End Property

    Friend Property GetPhoneEntryPanel As System.Windows.Forms.Panel
        Get
            Return p_거리요금제_추가입력_전화번호입력창
        End Get
        Set(value As System.Windows.Forms.Panel)
            p_거리요금제_추가입력_전화번호입력창 = value
        End Set
    End Property

    Friend Property GetCallButton As System.Windows.Forms.Button
        Get
            Return btn_통합_거리호출
        End Get
        Set(value As System.Windows.Forms.Button)
            btn_통합_거리호출 = value
        End Set
    End Property

    Friend Property GetAddButton2 As System.Windows.Forms.Button
        Get
            Return GetAddButton
        End Get
        Set(value As System.Windows.Forms.Button)
            GetAddButton = value
        End Set
    End Property

    Private _searchEnabled As Boolean
    Private _zoneCode As String
    Private Const MSG_일반_환불신청합니다 As String = ""
    Private Const MSG_본_사유_정상처리건_차량운행KM As String = ""
    Private Const MSG_반품_주문취소_시_할인_오류 As String = ""
    Private Const MSG_영업시간_조회합니다 As String = ""
    Private Const FLD_시작시 As String = "FLD_시작시"
    Private Const FLD_시작분 As String = "FLD_시작분"
    Private Const FLD_마지막시 As String = "FLD_마지막시"
    Private Const FLD_마지막분 As String = "FLD_마지막분"
    Private Const FLD_최대운행거리 As String = "FLD_최대운행거리"
    Private Const MSG_동지역읽기 As String = ""
    Private Const FLD_해당버전번호 As String = "FLD_해당버전번호"
    Private Const FLD_입력ID As String = "FLD_입력ID"
    Private Const FLD_입력날짜 As String = "FLD_입력날짜"
    Private Const FLD_입력이름 As String = "FLD_입력이름"
    Private Const FLD_수정ID As String = "FLD_수정ID"
    Private Const FLD_수정날짜 As String = "FLD_수정날짜"
    Private Const FLD_수정이름 As String = "FLD_수정이름"
    Private Const FLD_기본요금 As String = "FLD_기본요금"
    Private Const FLD_거리요금 As String = "FLD_거리요금"
    Private Const FLD_주소2동 As String = "FLD_주소2동"
    Private Const FLD_권역명 As String = "FLD_권역명"
    Friend WithEvents GetCallTextBox As TextBox
    Friend WithEvents LotNumberTextBox As TextBox
    Friend WithEvents GetAddressHelperControl As Panel
    Friend WithEvents GetPageComboBox As ComboBox
    Friend WithEvents GetDealerButton29 As Button
    Friend WithEvents GetDealerButton30 As Button
    Friend WithEvents GetUnitNumberTextBox As TextBox
    Friend WithEvents GetSuggestionList As ListBox

    ''' <summary>Ends a pass that drew each exception area of the store on the map: repaints the map.</summary>
    Private Sub FinishExceptionAreaDrawing()
        GetPreviewBrowser2().Update()
    End Sub

End Class
End Namespace
