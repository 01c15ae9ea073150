Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports CefSharp

Namespace ZENNENO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private Components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Controls are declared WithEvents so handler methods can attach through Handles clauses.
    ''' Assigning a new instance to one of these fields moves those Handles bindings to the new
    ''' instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents NameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InitialSearchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderHistoryTabs As System.Windows.Forms.TabControl
    ''' <summary>
    ''' ImageList entries looked up by index shift when an earlier image is removed. Lookups by key
    ''' do not.
    ''' </summary>
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ErrandTab As System.Windows.Forms.TabPage
    Friend WithEvents ErrandPanel As System.Windows.Forms.Panel
    Friend WithEvents P_심부름_도착지선택 As System.Windows.Forms.Panel
    Friend WithEvents DropoffMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DropoffDetailAddressBox As TextBoxHint
    Friend WithEvents DropoffCustomerNameBox As TextBoxHint
    Friend WithEvents Caption24 As System.Windows.Forms.Label
    Friend WithEvents GridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents GridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents Caption14 As System.Windows.Forms.Label
    Friend WithEvents ActionButton87 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents ActionButton89 As System.Windows.Forms.Button
    Friend WithEvents Caption15 As System.Windows.Forms.Label
    Friend WithEvents PickupSelectPanel As System.Windows.Forms.Panel
    Friend WithEvents PickupDetailAddressBox As TextBoxHint
    Friend WithEvents PickupAddressBox As TextBoxHint
    Friend WithEvents txt_Q_출발지_고객명 As TextBoxHint
    Friend WithEvents Caption23 As System.Windows.Forms.Label
    Friend WithEvents GridView9 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView10 As System.Windows.Forms.DataGridView
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridView11 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents ActionButton69 As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents ActionButton70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents ActionButton72 As System.Windows.Forms.Button
    Friend WithEvents ActionButton73 As System.Windows.Forms.Button
    Friend WithEvents ActionButton90 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents ActionButton92 As System.Windows.Forms.Button
    Friend WithEvents ActionButton93 As System.Windows.Forms.Button
    Friend WithEvents ActionButton94 As System.Windows.Forms.Button
    Friend WithEvents ActionButton95 As System.Windows.Forms.Button
    Friend WithEvents ActionButton96 As System.Windows.Forms.Button
    Friend WithEvents ActionButton97 As System.Windows.Forms.Button
    Friend WithEvents ActionButton98 As System.Windows.Forms.Button
    Friend WithEvents ActionButton99 As System.Windows.Forms.Button
    Friend WithEvents ActionButton100 As System.Windows.Forms.Button
    Friend WithEvents ActionButton101 As System.Windows.Forms.Button
    Friend WithEvents ActionButton102 As System.Windows.Forms.Button
    Friend WithEvents ActionButton103 As System.Windows.Forms.Button
    Friend WithEvents ActionButton104 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents ActionButton106 As System.Windows.Forms.Button
    Friend WithEvents ActionButton107 As System.Windows.Forms.Button
    Friend WithEvents ActionButton108 As System.Windows.Forms.Button
    Friend WithEvents ActionButton109 As System.Windows.Forms.Button
    Friend WithEvents ActionButton110 As System.Windows.Forms.Button
    Friend WithEvents ActionButton111 As System.Windows.Forms.Button
    Friend WithEvents ActionButton112 As System.Windows.Forms.Button
    Friend WithEvents ActionButton113 As System.Windows.Forms.Button
    Friend WithEvents ActionButton114 As System.Windows.Forms.Button
    Friend WithEvents ActionButton115 As System.Windows.Forms.Button
    Friend WithEvents ActionButton116 As System.Windows.Forms.Button
    Friend WithEvents ActionButton117 As System.Windows.Forms.Button
    Friend WithEvents ActionButton118 As System.Windows.Forms.Button
    Friend WithEvents ActionButton119 As System.Windows.Forms.Button
    Friend WithEvents ActionButton120 As System.Windows.Forms.Button
    Friend WithEvents ActionButton121 As System.Windows.Forms.Button
    Friend WithEvents ActionButton122 As System.Windows.Forms.Button
    Friend WithEvents ActionButton123 As System.Windows.Forms.Button
    Friend WithEvents Button124 As System.Windows.Forms.Button
    Friend WithEvents ActionButton125 As System.Windows.Forms.Button
    Friend WithEvents ActionButton126 As System.Windows.Forms.Button
    Friend WithEvents ActionButton127 As System.Windows.Forms.Button
    Friend WithEvents ActionButton128 As System.Windows.Forms.Button
    Friend WithEvents ActionButton129 As System.Windows.Forms.Button
    Friend WithEvents ActionButton130 As System.Windows.Forms.Button
    Friend WithEvents ActionButton131 As System.Windows.Forms.Button
    Friend WithEvents ActionButton132 As System.Windows.Forms.Button
    Friend WithEvents ActionButton133 As System.Windows.Forms.Button
    Friend WithEvents ActionButton134 As System.Windows.Forms.Button
    Friend WithEvents GridView12 As System.Windows.Forms.DataGridView
    Friend WithEvents GridView13 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents WebBrowser5 As System.Windows.Forms.WebBrowser
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents ActionButton135 As System.Windows.Forms.Button
    Friend WithEvents InputTel2 As InputTel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button162 As System.Windows.Forms.Button
    Friend WithEvents p_심부름_출발_추가 As System.Windows.Forms.Panel
    Friend WithEvents P_심부름_도착_전화번호 As System.Windows.Forms.Panel

    Friend WithEvents EditContentButton As System.Windows.Forms.Button
    Friend WithEvents CancelCallButton As System.Windows.Forms.Button
    Friend WithEvents Caption45 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents DeliveryFeeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption44 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents OtherSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption47 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents WaitingSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Caption42 As System.Windows.Forms.Label
    Friend WithEvents Caption48 As System.Windows.Forms.Label
    Friend WithEvents Caption41 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents DistanceSurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ReservationTimePanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' MaskedTextBox.Text includes literals and prompt characters according to TextMaskFormat.
    ''' MaskCompleted stays False while any required position is empty, so a half-typed date can
    ''' still have a non-empty Text.
    ''' </summary>
    Friend WithEvents ReservationDateBox As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and must lie between Minimum and Maximum. Setting it
    ''' outside that range throws ArgumentOutOfRangeException, and using it as an hour or minute
    ''' needs a conversion to Integer.
    ''' </summary>
    Friend WithEvents ReservationHourUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ReservationMinuteUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CommissionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReservationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PaymentCardButton As System.Windows.Forms.Button
    Friend WithEvents Btn_Q_종류_중박스 As System.Windows.Forms.Button
    Friend WithEvents VehicleLaboButton As System.Windows.Forms.Button
    Friend WithEvents RouteViaButton As System.Windows.Forms.Button
    Friend WithEvents PaymentCollectButton As System.Windows.Forms.Button
    Friend WithEvents Btn_Q_배송_왕복 As System.Windows.Forms.Button
    Friend WithEvents Btn_Q_결제_이체 As System.Windows.Forms.Button
    Friend WithEvents Btn_Q_종류_쇼핑백 As System.Windows.Forms.Button
    Friend WithEvents Btn_Q_배송_찾아오기 As System.Windows.Forms.Button
    Friend WithEvents Btn_신규고객등록 As System.Windows.Forms.Button
    Friend WithEvents PickupMapSearchButton As System.Windows.Forms.Button
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents PickupDropoffSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SearchCloseButton As System.Windows.Forms.Button
    Friend WithEvents PickupDropoffGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Caption10 As System.Windows.Forms.Label
    Friend WithEvents PickupDropoffSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ExistingCustomerSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectCloseButton As System.Windows.Forms.Button
    Friend WithEvents dbg_Q_고객 As System.Windows.Forms.DataGridView
    Friend WithEvents CustomerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 상세주소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 휴대전화 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 추가사항 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 고객등급 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LatitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Caption13 As System.Windows.Forms.Label
    Friend WithEvents ExistingCustomerSearchBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' RadioButtons inside the same parent container uncheck each other automatically. Ones in
    ''' different panels do not, so which options exclude each other depends on the panel each
    ''' button sits in.
    ''' </summary>
    Friend WithEvents QuickCustomersOnlyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AllViewRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StoreCustomersOnlyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
    Friend WithEvents ErrandCustomerAllGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TotalAmountCaption As System.Windows.Forms.Label
    Friend WithEvents CustomerAddressSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents CustomerAddressSearchButton As System.Windows.Forms.Button
    Friend WithEvents SelectConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CustomerMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents AddressSearchButton As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CustomerDetailAddressBox As TextBoxHint
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents AddressSearchBox As TextBoxHint
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents PickupCustomerRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PickupDropoffAllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DropoffCustomerRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PickupDropoffAllGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CallTableGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PickupDropoffCustomerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffDestinationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffDirectionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffPhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffAddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffDetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffContentColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffLatitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffLongitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffFeeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffStoreColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PickupDropoffRecordColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverSearchButton As System.Windows.Forms.Button
    Friend WithEvents DriverSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents DriverSearchCloseButton As System.Windows.Forms.Button
    Friend WithEvents P_QN_기존고객_검색하기 As System.Windows.Forms.Panel
    Friend WithEvents Btn_QN_그냥닫기 As System.Windows.Forms.Button
    Friend WithEvents StoreShopNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreLongitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreLatitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StoreRecordColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents StoreCustomerNameBox As System.Windows.Forms.TextBox
    Friend WithEvents CoordinatesCaption As System.Windows.Forms.Label
    Friend WithEvents SwapPickupDropoffButton As System.Windows.Forms.Button
    Friend WithEvents Caption5 As System.Windows.Forms.Label
    Friend WithEvents SameAsPickupButton As System.Windows.Forms.Button
    Friend WithEvents AdditionalInfoBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Caption3 As System.Windows.Forms.Label
    Friend WithEvents Caption6 As System.Windows.Forms.Label
    Friend WithEvents StoreAdditionalInfoBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Caption8 As System.Windows.Forms.Label
    Friend WithEvents CustomerInfoSaveButton As System.Windows.Forms.Button
    Friend WithEvents Caption7 As System.Windows.Forms.Label
    Friend WithEvents CustomerLandlineBox As System.Windows.Forms.TextBox

    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DistanceFeeBackPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Caption11 As System.Windows.Forms.Label
    Friend WithEvents BaseDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents ExtraDistanceInput As NumberInputControl.NumberInput
    Friend WithEvents Caption25 As System.Windows.Forms.Label
    Friend WithEvents ExtraFeeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption28 As System.Windows.Forms.Label
    Friend WithEvents BaseFeeInput As NumberInputControl.NumberInput
    Friend WithEvents Caption29 As System.Windows.Forms.Label
    Friend WithEvents Caption30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SaveDistanceFeeButton As System.Windows.Forms.Button
    Friend WithEvents Caption32 As System.Windows.Forms.Label

    ''' <summary>
    ''' 21 is not a single bit. It is 16 + 4 + 1, so OR-ing it with Flag16, Flag4 or Flag1 leaves it
    ''' unchanged, and a bit test against any of those three also matches it.
    ''' </summary>
    Private Const Flag21 As Integer = 21
    ''' <summary>
    ''' The constants from 1 to 128 are each one distinct bit. Any OR of them fits in a byte and
    ''' each bit can be tested on its own. All eight together give 1+2+4+8+16+32+64+128 = 255.
    ''' </summary>
    Private Const Flag1 As Integer = 1
    Private Const Flag2 As Integer = 2
    Private Const Flag4 As Integer = 4
    ''' <summary>
    ''' Mask8 further down is also 8 but is a separate constant. Changing either one leaves the
    ''' other at 8.
    ''' </summary>
    Private Const Flag8 As Integer = 8
    Private Const Flag16 As Integer = 16
    Private Const Flag32 As Integer = 32
    Private Const Flag64 As Integer = 64
    Private Const Flag128 As Integer = 128

    ''' <summary>
    ''' This Win32 import from urlmon turns an Internet feature control on or off for the engine
    ''' behind the WebBrowser controls on this form. dwFlags chooses whether the setting applies to
    ''' the process, the thread or the registry. The return value is an HRESULT, where 0 is success
    ''' and a negative value is failure. ExactSpelling stops the runtime from looking for A or W
    ''' suffixed names. The Boolean goes across as a 4-byte Win32 BOOL by default.
    ''' SuppressUnmanagedCodeSecurity skips the per-call unmanaged-code permission stack walk. The
    ''' SendMessage import below takes its last argument ByRef As Point, so the callee gets the
    ''' address of two Int32 values laid out like a Win32 POINT and can both read and overwrite
    ''' them. Only messages whose lParam is a POINT pointer match that signature.
    ''' </summary>
    <DllImport("urlmon.dll", ExactSpelling:=True)>
    <System.Security.SuppressUnmanagedCodeSecurity>
    <System.Security.SecurityCritical>
    Public Shared Function CoInternetSetFeatureEnabled(featureEntry As Int32, dwFlags As Int32, fEnable As Boolean) As Int32
    End Function

    ' Windows 메시지 전달을 위한 함수 선언
    <DllImport("user32.dll")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wp As IntPtr, ByRef lp As Point) As Integer
    End Function

#Region "*** 심부름_2023 27번째 *** "

    Private DataTable1 As System.Data.DataTable                          '// 출발지 콤보박스 바인딩용
    ''' <summary>
    ''' SqlDataAdapter.Fill adds rows to an existing DataTable rather than replacing them. If the
    ''' table has a primary key, matching rows are merged; if not, refilling the same table without
    ''' Clear first leaves duplicate rows. This holds for every table and adapter pair declared in
    ''' this class.
    ''' </summary>
    Private SqlAdapter1 As System.Data.SqlClient.SqlDataAdapter

    ' 콜취소연속 막는 변수 

    '//  대기콜 취소 위한 변수 -- 20190328 

#End Region

#Region "*** 심부름_2023 28번째 *** "

    Private DataTable2 As System.Data.DataTable
    Private SqlAdapter2 As System.Data.SqlClient.SqlDataAdapter


    '// 클릭시 원 하나 == 마커하나 인식 
    Private WebBrowserMain As System.Windows.Forms.WebBrowser


    '// 뒤로가기
    Private Const Mask8 As Integer = 8
    ''' <summary>
    ''' With no As clause, the constant takes the type of its literal, which is Integer.
    ''' </summary>
    Private Const Port4877 = 4877

    ''' <summary>
    ''' Like sPolygonXmlStore, this is Shared. Every instance sees the same grid reference, and the
    ''' field keeps pointing at that grid after the form that set it closes, until something
    ''' reassigns it.
    ''' </summary>
    Public Shared dbg_주소직접검색2019_2020 As DataGridView
    Private DataTable3 As System.Data.DataTable
    Private SqlAdapter3 As System.Data.SqlClient.SqlDataAdapter

#End Region

#Region "*** 심부름_2023 29번째 *** "

    Private CustomerTable As System.Data.DataTable
    Private CustomerAdapter As System.Data.SqlClient.SqlDataAdapter

    '//콜테이블 선택변수

#End Region

#Region "*** form load ***"
#End Region

#Region "*** 심부름 고객 검색로직 ***"
    Private DataTable5 As System.Data.DataTable

#End Region

#Region "*** 변수 AREA *** "
    Private TextValue21 As String
    Private TextValue22 As String
    Private TextValue23 As String
    Private TextValue25 As String
    Private TextValue26 As String
    Private TextValue27 As String


    Private DataTable8 As System.Data.DataTable                    '// 도착지 고객명 콤보박스 바인딩용 (03.36)
    Private SqlAdapter8 As System.Data.SqlClient.SqlDataAdapter

#End Region

End Class
End Namespace
