' Members that the code of frm_대리점_상점_주문위치변경_2016통합 uses under other names: each one-line-purpose accessor
' below points a name at the control or field it stands for, and the fields below are the ones that stand nowhere else.
Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합

    Friend Property GetApartmentGrid As DataGridView
        Get
            Return _apartmentSearchGrid
        End Get
        Set(value As DataGridView)
            _apartmentSearchGrid = value
        End Set
    End Property

    Friend Property txt_guyek_search As TextBoxHint
        Get
            Return _addressSearchBox
        End Get
        Set(value As TextBoxHint)
            _addressSearchBox = value
        End Set
    End Property

    Friend Property DestinationGrid As System.Windows.Forms.DataGridView
        Get
            Return locationGrid2
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            locationGrid2 = value
        End Set
    End Property

    Friend Property grd_choose_adding As DataGridView
        Get
            Return _dataGridView2
        End Get
        Set(value As DataGridView)
            _dataGridView2 = value
        End Set
    End Property

    Friend Property wb_juso_guyek_search As System.Windows.Forms.WebBrowser
        Get
            Return searchMapBrowser
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            searchMapBrowser = value
        End Set
    End Property

    Friend Property _webBrowserMap As System.Windows.Forms.WebBrowser
        Get
            Return webBrowser1
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            webBrowser1 = value
        End Set
    End Property

    Friend Property 웹브라우져 As System.Windows.Forms.WebBrowser
        Get
            Return webBrowser1
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            webBrowser1 = value
        End Set
    End Property

    Friend Property wbMap As System.Windows.Forms.WebBrowser
        Get
            Return webBrowser1
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            webBrowser1 = value
        End Set
    End Property

    Friend Property wb지도보기 As System.Windows.Forms.WebBrowser
        Get
            Return webBrowser1
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            webBrowser1 = value
        End Set
    End Property

    Friend Property wb_지도불러오기 As System.Windows.Forms.WebBrowser
        Get
            Return webBrowser1
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            webBrowser1 = value
        End Set
    End Property

    Friend Property MapBrowser As System.Windows.Forms.WebBrowser
        Get
            Return _mapBrowser2
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            _mapBrowser2 = value
        End Set
    End Property

    Friend Property MapWebBrowser As System.Windows.Forms.WebBrowser
        Get
            Return _mapBrowser2
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            _mapBrowser2 = value
        End Set
    End Property

    Friend Property md지도보기 As System.Windows.Forms.WebBrowser
        Get
            Return _mapBrowser2
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            _mapBrowser2 = value
        End Set
    End Property

    Friend Property GetMapBrowser As System.Windows.Forms.WebBrowser
        Get
            Return _mapBrowser2
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            _mapBrowser2 = value
        End Set
    End Property

    Friend Property MainTabControl As TabControl
        Get
            Return _orderTabControl
        End Get
        Set(value As TabControl)
            _orderTabControl = value
        End Set
    End Property

    Friend Property tabAddress As System.Windows.Forms.TabControl
        Get
            Return _fareTabControl
        End Get
        Set(value As System.Windows.Forms.TabControl)
            _fareTabControl = value
        End Set
    End Property

    Friend Property CMB배달가능 As System.Windows.Forms.ComboBox
        Get
            Return _deliveryAreaCombo
        End Get
        Set(value As System.Windows.Forms.ComboBox)
            _deliveryAreaCombo = value
        End Set
    End Property

    Friend Property DongSelectPanel As System.Windows.Forms.Panel
        Get
            Return _dongAddressPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            _dongAddressPanel = value
        End Set
    End Property

    Friend Property FixedRatePanel As System.Windows.Forms.Panel
        Get
            Return fixedFarePanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            fixedFarePanel = value
        End Set
    End Property

    Friend Property CustomerPanel As System.Windows.Forms.Panel
        Get
            Return newCustomerPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            newCustomerPanel = value
        End Set
    End Property

    Friend Property PB_지도지번검색 As System.Windows.Forms.Button
        Get
            Return _mapSearchButton2
        End Get
        Set(value As System.Windows.Forms.Button)
            _mapSearchButton2 = value
        End Set
    End Property

    Friend Property btn선택요금제주소지설정 As System.Windows.Forms.Button
        Get
            Return _fixedFareDestButton
        End Get
        Set(value As System.Windows.Forms.Button)
            _fixedFareDestButton = value
        End Set
    End Property

    Friend Property InitButton As System.Windows.Forms.Button
        Get
            Return _backToPanelButton
        End Get
        Set(value As System.Windows.Forms.Button)
            _backToPanelButton = value
        End Set
    End Property

    Friend Property p_중지버턴 As System.Windows.Forms.Panel
        Get
            Return _initButtonPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            _initButtonPanel = value
        End Set
    End Property

    Private g_DANGOL_DESSND As String = ""
    Private gstr적용지역주소 As String = ""
    Private gINT기본료포함연장_출발지점 As Integer
    Private v_전체화면사이즈에서찾아준값 As Integer
    Private gs_상점_지번주소 As String = ""
    Private v거리 As Long
    Private gs_상점_동이름 As String = ""
    Private gl_승차요금제요금 As Long
    Private gs_상점_지역명 As String = ""
    Private v_출발지타입 As Integer
    Private gs_상점_출발좌표1 As String = ""
    Private gINT출발지점요금_거리내요금 As Integer
    Private gINT기준거리_연장거리추가요금 As Integer
    Private v_주문_목적지_금액 As Long
    Private gi_상점_호출옵션 As Integer
    Private tms_입력된거리m As Long
    Private gi_요금제_묶음거리_m As Integer
    Private gstr적용_배경_선택지역_주소 As String = ""
    Private g_CopyOrAdd_Number As Integer
    Private g_DAUM_ADDR_TYPE As Integer
    Private g_DES_DONG As String = ""
    Private g_DestFullAddr As String = ""
    Private gi_주문변경_구분 As Integer
    Private gs_상점_출발호출좌표 As String = ""
    Private gs_상점_시도코드 As String = ""
    Private gs_상점_상세주소 As String = ""
    Private gs_상점_목적지좌표 As String = ""
    Private gs_상점_코드 As String = ""
    Private gs_상점_위치 As String = ""
    Private gi_상점_활성여부 As Integer
    Private gi_요금제_초기거리_m As Integer
    Private gi_요금제_초기금액_리본 As Integer
    Private gl_시간요금제_추가금액_임시 As Long
    Private txt_업체변경할증_계산값 As Long
    Private txt_업체변경할증_거리요금제_계산값 As Long
    Private txt_업체변경_할증값_읽어온값 As Long
    Private txt_업체변경_기본배달료 As Long
    Private txt_업체변경_기타비용 As Long
    Private txt_업체변경_화물추가동네 As Long
    Private 할증미사용여부 As Boolean
    Private MyTodoStoreID As String = ""
    Private gstr_동번지 As String = ""
    Private gb기본화면여부 As Boolean
    Private gstr선택번지정보 As String = ""
    Private gb읍면동찾기여부Check As Boolean
    Private gStr적용년월업무 As String = ""
    Private gstr_대리점ID As String = ""
    Private S고정요금제비 As Integer
    Private g_DestAddr As String = ""
    Private g_DEST_NAME As Integer
    Private g_SelectedAddr As String = ""
    Private g_ADD_MARK_Dong_USE As Boolean
    Private g_DEST_BEONJI As String = ""
    Private v_목적지구 As String = ""
    Private v_목적지동 As String = ""
    Private v_주문_부가세 As Long
    Private v_거리요금_구분 As Integer
    Private v_주소지크게설정 As Boolean
    Private v_검색문자열 As String = ""
    Private AreaName As String = ""
    Private gi_대리점_로그인횟수 As Integer
    Private gb_상점_카드선결제_최종확인 As Boolean
    Private gi_사용자_셋팅상태 As Integer
    Private gi_사용자_세부설정옵션화면 As Integer
    Private gs_기사수수료 As String = ""
    Private gs_대리점수수료 As String = ""
    Private gs_상점_출발상세주소1 As String = ""
    Private gl_대리점_상점_금액저장_값 As Long
    Private gl_상점_입력금액 As Long
    Private gi_요금제_묶음거리_추가금액 As Integer
    Private gl_거리요금제_추가금액 As Long
    Private gl_거리요금제_묶음거리_추가금액_임시 As Long
    Private gs_대리점_아이디 As String = ""
    Private gSon_Order_Setup_Seoul As String = ""
    Private txt_대리점코드 As String = ""
    Private txt_업체코드 As String = ""
    Private Text_업체명 As String = ""
    Private Text_전화번호 As String = ""
    Private gBF_식당1_양식2 As Integer
    Private BF_시조_Lat As Double
    Private BF_시조_Lng As Double
    Private gb초기화면여부 As Boolean
    Private gb추가거리요금기준여부 As Boolean
    Private g_ORIG_DONG As String = ""
    Private g_List_Number As Integer
    Private g_ENTER_KEY_ACTION As Boolean
    Private lb_시간모드반영하기 As Boolean
    Private p_화물자차입력중 As Boolean
    Friend WithEvents dgv_상점List As DataGridView
    Friend WithEvents FixedRateGrid As DataGridView
    Friend WithEvents GetDongGrid As DataGridView
    Friend WithEvents 주소검색그리드선택 As DataGridView
    Friend WithEvents cmb_동선택 As ComboBox
    Friend WithEvents cmb_동선택_text As ComboBox
    Friend WithEvents cb_도시선택 As ComboBox
    Friend WithEvents cbo동구분 As ComboBox
    Friend WithEvents DongComboBox As ComboBox
    Friend WithEvents GetAreaComboBox As ComboBox
    Friend WithEvents DestinationDongComboBox As ComboBox
    Friend WithEvents RegionComboBox As ComboBox
    Friend WithEvents cmb_지역선택 As ComboBox
    Friend WithEvents TextBox_지번위치검색 As ComboBox
    Friend WithEvents cmb_세부설정확인 As ComboBox
    Friend WithEvents cmb지역그룹 As ComboBox
    Friend WithEvents cmb_Eup_myun As ComboBox
    Friend WithEvents cmb_수발주타입 As ComboBox
    Friend WithEvents tb직접검색 As TextBox
    Friend WithEvents ShortCodeTextBox As TextBox
    Friend WithEvents DestinationAmountTextBox As TextBox
    Friend WithEvents AddressTextBox As TextBox
    Friend WithEvents GetRegionInput As TextBox
    Friend WithEvents DestinationLotNumberTextBox As TextBox
    Friend WithEvents txt출발지_상호 As TextBox
    Friend WithEvents tbID As TextBox
    Friend WithEvents TextBox_동선택 As TextBox
    Friend WithEvents tb상점주소 As TextBox
    Friend WithEvents DetailInputTextBox As TextBox
    Friend WithEvents txt_출발주소 As TextBox
    Friend WithEvents PlaceTextBox As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents txt_지역명 As TextBox
    Friend WithEvents AddressDetailTextBox As TextBox
    Friend WithEvents txt_지번주소 As TextBox
    Friend WithEvents GetRegionSelector As TextBox
    Friend WithEvents txt_기사수수료 As TextBox
    Friend WithEvents GetNameTextBox As TextBox
    Friend WithEvents GetDetailTextBox As TextBox
    Friend WithEvents tb번지_좌측기준_좌측입력란1 As TextBox
    Friend WithEvents tbPass As TextBox
    Friend WithEvents tbsangID As TextBox
    Friend WithEvents MapPanel As Panel
    Friend WithEvents p_배치패널 As Panel
    Friend WithEvents p_그리드상단탭 As Panel
    Friend WithEvents CategoryListPanel As Panel
    Friend WithEvents p_그리드패널 As Panel
    Friend WithEvents ListContainerPanel As Panel
    Friend WithEvents DongPlacePanel As Panel
    Friend WithEvents MapContainerPanel As Panel
    Friend WithEvents NBF_PANEL As Panel
    Friend WithEvents pnl도로명선택 As Panel
    Friend WithEvents pnl지역선택 As Panel
    Friend WithEvents MapContainer As Panel
    Friend WithEvents pnl상점명검색 As Panel
    Friend WithEvents pnl출발지변경하기 As Panel
    Friend WithEvents AddressSearchPanel As Panel
    Friend WithEvents GetActivatePanel As Panel
    Friend WithEvents Panel_외부주소 As Panel
    Friend WithEvents GetDeliveryAreaGroup As GroupBox
    Friend WithEvents MapLocationButton As Button
    Friend WithEvents btnRightToLeft As Button
    Friend WithEvents RegionSelectButton As Button
    Friend WithEvents btn_지도타입_적용방식1 As Button
    Friend WithEvents btn_지도타입_적용방식4 As Button
    Friend WithEvents btn_지도타입_적용방식9 As Button
    Friend WithEvents btn_지도타입_적용방식17 As Button
    Friend WithEvents btn_지도타입_적용방식23 As Button
    Friend WithEvents btn_지도타입_적용방식32 As Button
    Friend WithEvents GetAddressSearchButton As Button
    Friend WithEvents GetInteractiveMapButton As Button
    Friend WithEvents btn_guyek_select1 As Button
    Friend WithEvents btn_guyek_select2 As Button
    Friend WithEvents btn_추가내용 As Button
    Friend WithEvents click_Change As Button
    Friend WithEvents lbl_Bunmu_row_length As Label
    Friend WithEvents dt_date As DateTimePicker
    Friend WithEvents CheckBox30 As CheckBox

    Private Const FlagBit64 As Integer = 64
    Private Const FlagBit128 As Integer = 128

    ''' <summary>The agency server that the code names as Database.</summary>
    Private Function Database() As DBClass
        Return DataAccess2.ServerRegistry.Server01
    End Function

    ''' <summary>The section-fare settings form that the fare display opens.</summary>
    Private ReadOnly Property frm_구간요금설정내용 As frm_0_통계_구간요금설정보기
        Get
            Return My.Forms.frm_0_통계_구간요금설정보기
        End Get
    End Property

    ''' <summary>The call's start coordinate that the load sets (pi_출발호출좌표), read by the map calls under these names.</summary>
    Private ReadOnly Property p_목적지_위도 As String
        Get
            Return pi_출발호출좌표
        End Get
    End Property

    Private ReadOnly Property ProvinceCode As String
        Get
            Return pi_출발호출좌표
        End Get
    End Property

    Private ReadOnly Property RegionCode As String
        Get
            Return pi_출발호출좌표
        End Get
    End Property

    Private Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" (ByVal featureEntry As Integer, ByVal flags As Integer, ByVal enable As Boolean) As Integer

    ''' <summary>Orders the filtered place rows by their distance column (6), nearest first.</summary>
    Private Sub 현위치에서_가장가까운거리를_재계산_Sort()
        If GetLocationGrid2.Columns.Count > 6 AndAlso GetLocationGrid2.RowCount > 1 Then
            GetLocationGrid2.Sort(GetLocationGrid2.Columns(6), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub

End Class
End Namespace
