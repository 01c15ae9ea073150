' Manages the option buttons of a quick-errand order form and can keep a snapshot of the order's
' fields. Each option group works the same way: a click handler reads the sender's Name, calls the
' group's reset routine to paint every button white, then paints the chosen button yellow and
' records the choice in a field such as CustomerPhone1 to CustomerPhone4 and, in some groups, a
' label. The reset routines are public, so other code can clear a group on its own. A separate
' routine copies the current order fields into their Saved counterparts.
Imports System.Web
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Web.HttpUtility
Imports System.Windows.Forms

Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only this file reads or writes these four fields: DeliveryAddress and CouponCode are copied
    ''' into the snapshot, and SavedDeliveryAddress and SavedFeeSummary receive it.
    ''' </summary>
    Private DeliveryAddress As String
    Private SavedDeliveryAddress As String
    Private SavedFeeSummary As String
    Private CouponCode As String

    ''' <summary>
    ''' Overwrites every Saved field with the current value of its source field, so each call
    ''' replaces the previous snapshot. CustomerPhone1 to CustomerPhone3 hold the delivery, dispatch
    ''' and delivery-kind choices made by the handlers below. CustomerPhone3 is written to both
    ''' SavedDeliveryKind and SavedDeliveryKindAlt.
    ''' </summary>
    Public Sub 해당내용_임시보관하기()
        SavedPickupCompany = CustomerName
        SavedPickupPhone = DepartureAddress
        SavedPickupAddress = DropoffAddress
        SavedDropoffAddress = PickupAddress
        SavedDropoffCompany = DeliveryName
        SavedDropoffPhone = DeliveryPhone
        SavedDeliveryAddress = DeliveryAddress
        SavedDeliveryOption = CustomerPhone1
        SavedDispatchOption = CustomerPhone2
        SavedDeliveryKind = CustomerPhone3
        SavedDeliveryKindAlt = CustomerPhone3
        SavedDeliveryMemo = DeliveryMemo
        CountValue7 = ChargeAmount
        SavedFeeSummary = FeeSummary
        DropoffContactName = DropoffPlace
        SavedReturnOption = CallRecordKey
        SavedClientName = ClientName
        SavedCargoWeight = CargoWeight
        SavedCargoSize = CargoSize
        SavedScheduledTime = AreaFilter
        SavedPickupTime = DestinationLatitude
        SavedDestinationLongitude = DestinationLongitude
        SavedPromoCode = DeliveryTime
        SavedInsuranceOption = DeliveryLocation
        SavedCouponCode = CouponCode
        SavedContactName = ContactName
        SavedRiderRequest = DestinationLongitude2
        SavedContactPhone = ContactPhone
    End Sub

    ''' <summary>
    ''' The sender is typed Object, so e.Name is resolved late at run time. If the name matches no
    ''' case, the reset still runs, every button stays white and CustomerPhone1 keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub OnDeliveryButtonClick(e As Object, g As System.EventArgs)
        Dim gubun As String = e.Name
        배송버턴_초기화()
        Select Case gubun
            Case "화물전달_버튼"
                CustomerPhone1 = "화물전달"
                GetCargoDeliveryButton().BackColor = Color.Yellow
                ' Every case sets the same label text, so only CustomerPhone1 tells the cargo
                ' sizes apart.
                DeliveryOptionLabel = "화물전달"
            Case "소화물_버튼"
                CustomerPhone1 = "소화물"
                GetSmallCargoButton().BackColor = Color.Yellow
                DeliveryOptionLabel = "화물전달"
            Case "중화물_버튼"
                CustomerPhone1 = "중화물"
                GetMediumCargoButton().BackColor = Color.Yellow
                DeliveryOptionLabel = "화물전달"
            Case "손화물_버튼"
                CustomerPhone1 = "손화물"
                GetHandCargoButton().BackColor = Color.Yellow
                DeliveryOptionLabel = "화물전달"
            Case "대형화물_버튼"
                CustomerPhone1 = "대형화물"
                GetLargeCargoButton().BackColor = Color.Yellow
                DeliveryOptionLabel = "화물전달"

        End Select

    End Sub
    ''' <summary>
    ''' This is the only reset routine that also clears DetailFilter, so choosing any delivery
    ''' option empties that filter.
    ''' </summary>
    Public Sub 배송버턴_초기화()
        GetCargoDeliveryButton().BackColor = Color.White
        GetSmallCargoButton().BackColor = Color.White
        GetMediumCargoButton().BackColor = Color.White
        GetHandCargoButton().BackColor = Color.White
        GetLargeCargoButton().BackColor = Color.White
        DetailFilter = ""
    End Sub

    ''' <summary>
    ''' Works like the delivery handler. The label gets a circled-number prefix, while
    ''' CustomerPhone2 stores the plain name.
    ''' </summary>
    Private Sub OnDispatchButtonClick(e As Object, g As System.EventArgs)
        Dim gubun As String = e.Name
        배차버턴_초기화()
        Select Case gubun
            Case "직접배차_버튼"
                CustomerPhone2 = "직접배차"
                GetDirectDispatchButton().BackColor = Color.Yellow
                DispatchOptionLabel = "❶직접배차"
            Case "지정배차_버튼"
                CustomerPhone2 = "지정배차"
                GetDesignatedDispatchButton().BackColor = Color.Yellow
                DispatchOptionLabel = "❷지정배차"
            Case "자유경쟁_버튼"
                ' The stored value reads 자유배차, not the button's name 자유경쟁.
                CustomerPhone2 = "자유배차"
                GetFreeCompetitionButton().BackColor = Color.Yellow
                DispatchOptionLabel = "❸자유배차"
            Case "지입차사용_버튼"
                CustomerPhone2 = "지입차사용"
                GetContractVehicleButton().BackColor = Color.Yellow
                DispatchOptionLabel = "❹지입차사용"
            Case "당일배차_버튼"
                CustomerPhone2 = "당일배차"
                GetSameDayDispatchButton().BackColor = Color.Yellow
                DispatchOptionLabel = "❺당일배차"
        End Select

    End Sub
    Public Sub 배차버턴_초기화()

        GetDirectDispatchButton().BackColor = Color.White
        GetDesignatedDispatchButton().BackColor = Color.White
        GetFreeCompetitionButton().BackColor = Color.White
        GetContractVehicleButton().BackColor = Color.White
        GetSameDayDispatchButton().BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Sets CustomerPhone3 and DeliveryKindLabel to the same word for every choice. An unmatched
    ''' name leaves all five buttons white.
    ''' </summary>
    Private Sub OnDeliveryKindButtonClick(e As Object, g As System.EventArgs)
        Dim gubun As String = e.Name
        배달종류_초기화()
        Select Case gubun
            Case "왕복_버튼"
                CustomerPhone3 = "왕복"
                GetRoundTripButton().BackColor = Color.Yellow
                DeliveryKindLabel = "왕복"
            Case "편도_버튼"
                CustomerPhone3 = "편도"
                GetOneWayButton().BackColor = Color.Yellow
                DeliveryKindLabel = "편도"
            Case "경유_버튼"
                CustomerPhone3 = "경유"
                GetViaButton().BackColor = Color.Yellow
                DeliveryKindLabel = "경유"
            Case "합짐_버튼"
                CustomerPhone3 = "합짐"
                GetCombinedLoadButton().BackColor = Color.Yellow
                DeliveryKindLabel = "합짐"
            Case "순회배송_버튼"
                CustomerPhone3 = "순회배송"
                DeliveryKindLabel = "순회배송"
                GetCircuitDeliveryButton().BackColor = Color.Yellow
        End Select
    End Sub
    Public Sub 배달종류_초기화()
        GetRoundTripButton().BackColor = Color.White
        GetOneWayButton().BackColor = Color.White
        GetViaButton().BackColor = Color.White
        GetCombinedLoadButton().BackColor = Color.White
        GetCircuitDeliveryButton().BackColor = Color.White
    End Sub
    Public Sub 배달결제_초기화()
        GetRecipientButton().BackColor = Color.White
        GetPickupBusinessNameButton().BackColor = Color.White
        GetPersonInChargeButton().BackColor = Color.White
        GetPickupPhoneButton().BackColor = Color.White
        GetPhoneCallButton().BackColor = Color.White
    End Sub
    ''' <summary>
    ''' CustomerPhone4 takes only 인수자, 출발지 or 통화. PaymentNote tells apart buttons that share a
    ''' value: for example, 출발지상호_버튼 and 출발지전화_버튼 both store 출발지 but leave different notes.
    ''' </summary>
    Private Sub OnPaymentButtonClick(e As Object, g As System.EventArgs)

        Dim gubun As String = e.Name

        배달결제_초기화()
        Select Case gubun
            Case "인수자_버튼"
                CustomerPhone4 = "인수자"
                ' The recipient and call choices clear PaymentNote, so a note from an earlier pick
                ' does not remain.
                PaymentNote = ""
                GetRecipientButton().BackColor = Color.Yellow
            Case "출발지상호_버튼"
                CustomerPhone4 = "출발지"
                PaymentNote = "출발지상호와매칭"
                GetPickupBusinessNameButton().BackColor = Color.Yellow
            Case "담당자_버튼"
                ' The person-in-charge button stores 인수자, the same value as the recipient button;
                ' only its note marks the match with the pickup contact.
                CustomerPhone4 = "인수자"
                PaymentNote = "출발지담당자와매칭"
                GetPersonInChargeButton().BackColor = Color.Yellow
            Case "출발지전화_버튼"
                CustomerPhone4 = "출발지"
                PaymentNote = "출발지전화와매칭"
                GetPickupPhoneButton().BackColor = Color.Yellow
            Case "통화_버튼"
                CustomerPhone4 = "통화"
                PaymentNote = ""
                GetPhoneCallButton().BackColor = Color.Yellow
        End Select
    End Sub

    ''' <summary>
    ''' Takes no input from the click; it only starts call registration with the fixed argument 1.
    ''' </summary>
    Private Sub OnRoundTripCallClick(e As Object, g As System.EventArgs)
        Q_콜등록하기_시작(1)
    End Sub

    Public Sub 출발지_내용변경2023()

    End Sub
    Public Sub 도착지_내용변경2023()

    End Sub


End Class
End Namespace
