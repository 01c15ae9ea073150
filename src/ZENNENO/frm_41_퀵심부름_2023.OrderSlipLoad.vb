' Loads one saved errand order slip back into the form. The grid row chosen by index supplies a
' serial number and a url, and these pick one record from 전표작성목록 for the current database name.
' That record comes back as a single text block, and TryExtractBetween reads section/key pairs out
' of it into form-level fields and input boxes. The four fee inputs are summed into the total
' label, and four option groups each get at most one button coloured yellow. The map routine runs
' for point 1 or 2 when both of that point's fields hold text, and the loaded content is then
' handed to 해당내용_임시보관하기.
Imports System.Web
Imports Microsoft.Office.Interop
Imports System.Xml.XPath
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Net.Dns
Imports System.DirectoryServices
Imports CefSharp
Imports CefSharp.WinForms
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits Form

    ''' <summary>
    ''' Receives the 직급 value from the 출발지정보 section, which is then shown in get_AddressInput.
    ''' </summary>
    Dim ContactTitle As String

    ''' <summary>
    ''' i_index must be a valid row index of OrderGrid. The cm_일련번호2 cell must convert with CLng,
    ''' and the cm_url2 cell must be non-Nothing for ToString to succeed.
    ''' </summary>
    Public Sub Q_해당전표_심부름주문전표_읽어오기(ByVal i_index As Integer)

        CountValue13 = CLng(OrderGrid.Rows(i_index).Cells("cm_일련번호2").Value)
        ' The url held here only selects the record. Later, the 출발지1/이름 extraction writes into the
        ' same CustomerName field.
        CustomerName = OrderGrid.Rows(i_index).Cells("cm_url2").Value.ToString.Trim

        ' A blank url ends the load before any query runs, so every field and box keeps its
        ' previous content.
        If CustomerName.Trim = "" Then

            Exit Sub

        End If


        Dim rs As SqlDataReader = Nothing
        Dim conn As New SqlConnection

        Dim bRet As Boolean


        Dim Str_Commend As String = ""


        Str_Commend = "SELECT * FROM 전표작성목록  "

        ' Single quotes in the database name and the url are doubled, so for example O'Neil
        ' becomes O''Neil inside the literal. The Long serial number is appended unquoted as a
        ' numeric comparison.
        Str_Commend = Str_Commend & " where 고객코드 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' and url = '" & Replace(CustomerName, "'", "''") & "' and number = " & CountValue13

        Dim Str_주문내용 As String = ""

        ' GetOneValue returns one string, and every extraction below parses that same text.
        Str_주문내용 = DataAccess2.ServerRegistry.Server01.GetOneValue(Str_Commend)

        bRet = False


        ' Each call passes the record text, a section label and a key, and the value lands in the
        ' last argument. These twelve calls read 이름, 지역 and 전화 for 출발지1 through 출발지4.
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지1", "이름", CustomerName)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지1", "지역", DepartureAddress)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지1", "전화", DropoffAddress)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지2", "이름", PickupAddress)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지2", "지역", DeliveryName)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지2", "전화", DeliveryPhone)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지3", "이름", DeliveryAddress)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지3", "지역", DeliveryMemo)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지3", "전화", DestinationLatitude)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지4", "이름", DestinationLongitude)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지4", "지역", DestinationLongitude2)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지4", "전화", ContactPhone)

        ' The 대기, 바로, 나눔 and 지방 keys of the 금액 section feed the four option selectors handled by
        ' the Select Case blocks further down.
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "대기", CustomerPhone1)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "바로", CustomerPhone2)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "나눔", CustomerPhone3)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "지방", CustomerPhone4)

        Dim Str_금액 As String = ""
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "금액", Str_금액)
        GetDistanceSurchargeInput.Text = Str_금액

        Dim Str_수수료 As String = ""
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "수수료", Str_수수료)
        GetWaitingSurchargeInput.Text = Str_수수료

        Dim Str_할인금액 As String = ""
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "할인금액", Str_할인금액)
        GetOtherSurchargeInput.Text = Str_할인금액

        Dim Str_추가금액 As String = ""
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "금액", "추가금액", Str_추가금액)
        GetDeliveryFeeInput.Text = Str_추가금액

        ' Joins the four comma-free fee texts with dashes. For example, 12000, 3000, 0 and 2000
        ' give "12000-3000-0-2000".
        FeeSummary = GetDistanceSurchargeInput.TextNoComma + "-" + GetWaitingSurchargeInput.TextNoComma + "-" + GetOtherSurchargeInput.TextNoComma + "-" + GetDeliveryFeeInput.TextNoComma

        ' Val turns an empty text into 0, so a missing fee adds nothing. Using the same example,
        ' the sum is 17000, which Format shows as "17,000".
        Dim n_공급가액 As Long = Val(GetDistanceSurchargeInput.TextNoComma) + Val(GetWaitingSurchargeInput.TextNoComma) + Val(GetOtherSurchargeInput.TextNoComma) + Val(GetDeliveryFeeInput.TextNoComma)

        TotalAmountLabel.Text = Format(n_공급가액, "#,##0")

        배송버턴_초기화()


        ' 배송버턴_초기화 runs first, and then at most one delivery button is set to yellow. A value that
        ' matches no case leaves none of them yellow.
        Select Case CustomerPhone1

            Case "대기"

                CustomerPhone1 = "대기"
                GetCargoDeliveryButton.BackColor = Color.Yellow

            Case "콜발생"

                CustomerPhone1 = "콜발생"
                GetSmallCargoButton.BackColor = Color.Yellow

            Case "바로"

                CustomerPhone1 = "바로"
                GetMediumCargoButton.BackColor = Color.Yellow

            Case "선택"

                CustomerPhone1 = "선택"
                GetHandCargoButton.BackColor = Color.Yellow

            Case "예약"

                CustomerPhone1 = "예약"
                GetLargeCargoButton.BackColor = Color.Yellow

        End Select

        배차버턴_초기화()


        ' After 배차버턴_초기화, the dispatch value chooses at most one yellow button, in the same way as
        ' the block above.
        Select Case CustomerPhone2

            Case "24시"

                CustomerPhone2 = "24시"
                GetDirectDispatchButton.BackColor = Color.Yellow

            Case "전국"

                CustomerPhone2 = "전국"
                GetDesignatedDispatchButton.BackColor = Color.Yellow

            Case "수도"

                CustomerPhone2 = "수도"
                GetFreeCompetitionButton.BackColor = Color.Yellow

            Case "서울"

                CustomerPhone2 = "서울"
                GetContractVehicleButton.BackColor = Color.Yellow

            Case "지방"

                CustomerPhone2 = "지방"
                GetSameDayDispatchButton.BackColor = Color.Yellow

        End Select

        배달결제_초기화()
        ' PaymentNote is cleared first, so a value that matches no case leaves it empty.
        PaymentNote = ""

        ' Four of the five cases store a different label than the matched value. For example, 구간제한
        ' becomes 구간배차 and 전국확산 becomes 원콜.
        Select Case CustomerPhone4

            Case "전체발생"

                CustomerPhone4 = "전체발생"
                GetRecipientButton.BackColor = Color.Yellow
                PaymentNote = "전체발생"


            Case "구간제한"

                CustomerPhone4 = "구간제한"
                GetPickupBusinessNameButton.BackColor = Color.Yellow
                PaymentNote = "구간배차"

            Case "최초선착"

                CustomerPhone4 = "최초선착"
                GetPersonInChargeButton.BackColor = Color.Yellow
                PaymentNote = "선착순"

            Case "등업발생"

                CustomerPhone4 = "등업발생"
                GetPickupPhoneButton.BackColor = Color.Yellow
                PaymentNote = "급상승"

            Case "전국확산"

                CustomerPhone4 = "전국확산"
                GetPhoneCallButton.BackColor = Color.Yellow
                PaymentNote = "원콜"

        End Select

        배달종류_초기화()

        ' 배달종류_초기화 runs before this selection, which colours at most one delivery type button.
        Select Case CustomerPhone3

            Case "퀵서비스"

                CustomerPhone3 = "퀵서비스"
                GetRoundTripButton.BackColor = Color.Yellow

            Case "대리운전"

                CustomerPhone3 = "대리운전"
                GetOneWayButton.BackColor = Color.Yellow

            Case "심부름센터"

                CustomerPhone3 = "심부름센터"
                GetViaButton.BackColor = Color.Yellow

            Case "택배"

                CustomerPhone3 = "택배"
                GetCombinedLoadButton.BackColor = Color.Yellow

            Case "포장이사"

                CustomerPhone3 = "포장이사"
                GetCircuitDeliveryButton.BackColor = Color.Yellow

        End Select

        ' The 출발지정보 keys fill the text boxes directly, each box taking the value just read into
        ' its field.
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "표시", ClientName)
        GetPhoneBox.Text = ClientName
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "금액", CargoWeight)
        get_NoteInput.Text = CargoWeight

        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "거래처", CargoSize)
        GetAddressBox.Text = CargoSize

        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "대리점", AreaFilter)
        GetNoteBox.Text = AreaFilter

        ' Both lines read the same 출발지정보/전화 key into DestinationLatitude and DestinationLongitude.
        ' They target the fields filled earlier from 출발지3/전화 and 출발지4/이름, and whatever is left
        ' there is what the point-1 map check sees.
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "전화", DestinationLatitude)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "전화", DestinationLongitude)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "부서", DeliveryTime)
        GetCommentBox.Text = DeliveryTime

        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "담당", DeliveryLocation)
        get_PickupInput.Text = DeliveryLocation

        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "직급", ContactTitle)
        get_AddressInput.Text = ContactTitle

        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "출발지정보", "지역", ContactName)
        GetSearchBox.Text = ContactName

        ' These target the fields earlier filled from 출발지4/지역 and 출발지4/전화, and the result drives
        ' the point-2 map check.
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "도착지정보", "주소", DestinationLongitude2)
        bRet = App.Configuration.RecordLoader.TryExtractBetween(Str_주문내용, "도착지정보", "전화", ContactPhone)

        ' In VB, Nothing compares equal to "", so an unset field also skips the map call. Point 1
        ' and point 2 are checked independently, so either one, both or neither may be drawn.
        If DestinationLatitude <> "" And DestinationLongitude <> "" Then
            Q_심부름_퀵_Q_도착지_지도표시_20230602(1)
        End If

        If DestinationLongitude2 <> "" And ContactPhone <> "" Then
            Q_심부름_퀵_Q_도착지_지도표시_20230602(2)
        End If

        해당내용_임시보관하기()

    End Sub


End Class
End Namespace
