' Gathers dealer-settlement and address-favorite helpers for the form. It loads the distance-fare
' bands from a comma-separated login setting into three parallel buffers, builds business-day
' windows that run from 07:00 to 06:59:59 of the next day, counts accepted dealer calls in such a
' window, and writes withdrawals or refunds through ReportBuilder.SaveRecord. Database reads go
' through the DataAccess2 reader and datatable helpers, with single quotes doubled in every value
' spliced into SQL. A WebBrowser helper pumps the message loop until the DocumentCompleted handler
' sets the shared _isCancelled flag or about five seconds pass.
Imports System.Data.SqlClient
Imports System.Threading

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------
    '대리점 정산을 위한것

    Private G_전체_DataAdapter As SqlDataAdapter

    '시작금액, 종료금액, 콜당금액

    '웹브라우저 제어를 위해

    Private Sub NavigateAndWait(ByVal e As System.Windows.Forms.WebBrowser, ByVal G_서버파일네임 As String)


        ' _browser and _isCancelled are shared with OnBrowserDocumentCompleted, which sets the
        ' flag that ends the wait loop below.
        _browser = e

        ' Reset before subscribing so a flag left set by an earlier call cannot end this wait at
        ' once.
        _isCancelled = False

        AddHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted

        _browser.Navigate(G_서버파일네임)


        Dim al_시작시간 As Integer

        al_시작시간 = 0

        '시작함수
        '
        Do Until _isCancelled
            ' Each pass sleeps 10 ms and then pumps messages, and DoEvents is what lets
            ' DocumentCompleted run on this UI thread. After 501 passes (about 5 s of sleep) the
            ' loop stops even if the page never completed.
            al_시작시간 += 1
            Thread.Sleep(10)
            Application.DoEvents()

            If al_시작시간 > 500 Then
                Exit Do
            End If

        Loop
        ' Unsubscribes on the timeout path as well; when the handler has already removed itself,
        ' this RemoveHandler has nothing to remove.
        RemoveHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted

        ' Leaves the flag cleared for the next navigation.
        _isCancelled = False

    End Sub

    Private Sub OnBrowserDocumentCompleted(ByVal e As Object, ByVal g As WebBrowserDocumentCompletedEventArgs)

        ' DocumentCompleted can fire for individual frames before the whole page is done, so only
        ' a Complete ready state ends the wait.
        If _browser.ReadyState = WebBrowserReadyState.Complete Then
        Else
            Exit Sub
        End If

        _isCancelled = True

        RemoveHandler _browser.DocumentCompleted, AddressOf OnBrowserDocumentCompleted

    End Sub

    Private Function ToRadians(ByVal f As Double) As Double
        ' Degrees to radians, e.g. 180 gives π.
        Return f * Math.PI / 180
    End Function

    '두 지점 거리 구하기 함수
    Public Function MapGetDistance(ByVal dLat1Arg As Double, ByVal dLng1Arg As Double, ByVal dLat2Arg As Double, ByVal dLng2Arg As Double) As Double
        Dim a As Double
        Dim dLat1 As Double
        Dim dLng1 As Double
        Dim dLat2 As Double
        Dim dLng2 As Double
        Dim dBasisLat As Double
        Dim dBasisLng As Double

        dLat1 = ToRadians(dLat1Arg)
        dLng1 = ToRadians(dLng1Arg)
        dLat2 = ToRadians(dLat2Arg)
        dLng2 = ToRadians(dLng2Arg)
        dBasisLng = dLng2 - dLng1
        dBasisLat = dLat2 - dLat1


        ' Haversine term: sin² of half the latitude difference plus cos·cos·sin² of half the
        ' longitude difference.
        a = Math.Pow(Math.Sin(dBasisLat / 2), 2) + Math.Cos(dLat1) * Math.Cos(dLat2) * Math.Pow(Math.Sin(dBasisLng / 2), 2)

        ' 12753 takes the place of 2R (in km) in d = 2R·atan2(√a, √(1−a)), and ×1000 gives metres.
        ' For points one degree of latitude apart, a ≈ 7.615e-5, atan2 ≈ 0.0087266, giving about
        ' 111.29 km, i.e. about 111,290 m.
        MapGetDistance = 12753 * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a)) * 1000

    End Function

    ''' <summary>
    ''' Turns two picked "yyyy-MM-dd" dates into a start and end timestamp returned through the
    ''' ByRef arguments. Outside 00:00–06:59 the window is start 07:00:00 to the day after the end
    ''' date at 06:59:59, so picking D and E at 15:00 gives D 07:00:00 to E+1 06:59:59.
    ''' </summary>
    Public Sub P시작종료일자계산하기(ByVal D시작일자 As String, ByVal d종료일자 As String, ByRef 시작일자 As String, ByRef 종료일자 As String)

        Dim S_현재_날자 As String

        S_현재_날자 = Format(Now, "yyyy-MM-dd")

        '아침 7시전에 클릭하면 전날이 된다

        '당일날자, 새벽 00:00 ~ 07:00 까지는 시작 종료 날자가 모두 같아야 한다


        If Hour(Now) >= 0 And Hour(Now) <= 6 Then
            ' Before 07:00 with a single day D picked: if D is today, the window is D−1 00:00:00
            ' to D 06:59:59; otherwise it is D 00:00:00 to D+1 06:59:59.
            If D시작일자 = d종료일자 Then
                If S_현재_날자 = D시작일자 Then   '오늘이 선택한 출금마감날자라면
                    시작일자 = DateAdd("d", -1, D시작일자) & " 00:00:00"
                    종료일자 = D시작일자 & " 06:59:59"
                Else '다른날자 선택한 것이면
                    시작일자 = D시작일자 & " 00:00:00"
                    종료일자 = DateAdd("d", 1, d종료일자) & " 06:59:59"
                End If
            Else   '두날자가 다를 경우
                시작일자 = D시작일자 & " 00:00:00"
                종료일자 = DateAdd("d", 1, d종료일자) & " 06:59:59"
            End If
        Else

            시작일자 = D시작일자 & " 07:00:00"
            종료일자 = DateAdd("d", 1, d종료일자) & " 06:59:59"


        End If

    End Sub


    Public Sub 아파트카테고리있는지없는지검사(ByVal s동명 As String, ByVal i해당지역 As Integer)

        Dim s대리점동주간명 As String
        Dim i_전체갯수 As Integer

        If GetCustomerGrid().RowCount > 1 Then
        Else
            Exit Sub
        End If

        s대리점동주간명 = ""

        ' s대리점동주간명 stays empty, so the first row whose trimmed 대리점동네 is not empty sets
        ' IsSearchMode and returns. Grids of zero or one row never reach this loop.
        For i_전체갯수 = 0 To GetCustomerGrid().RowCount - 1

            If s대리점동주간명 <> GetCustomerGrid().Rows(i_전체갯수).Cells("대리점동네").Value.ToString.Trim Then

                IsSearchMode = True
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the fare bands from S_로그인_거리구간요금_설정. Each comma-separated triple (start, end,
    ''' per-call amount) goes to _quantityBuffer, _priceBuffer and _amountBuffer at the same index.
    ''' For example, "0,3000,500,3001,6000,800" fills index 0 with 0/3000/500 and index 1 with
    ''' 3001/6000/800.
    ''' </summary>
    Public Sub 거리요금구간설정금액읽기()


        Dim str조회금액거리요금구간구분값 As String
        Dim listWords As String()
        Dim i입력갯수, i시작 As Integer
        Dim j_구분문자열 As String

        str조회금액거리요금구간구분값 = Trim(AppGlobals.GlobalState.S_로그인_거리구간요금_설정)

        i시작 = 0
        j_구분문자열 = ""

        ' With Resume Next, a trailing group of one or two values is still stored. Its
        ' out-of-range reads are skipped, so the missing values stay at the 0 set before them.
        On Error Resume Next

        i입력갯수 = 0

        listWords = str조회금액거리요금구간구분값.Split(",")
        Dim i가장작은단위 As Integer
        Dim i가장큰단위 As Integer

        ' Indices 0–99 are cleared first, so a setting with fewer than three values leaves every
        ' band at zero.
        For i가장작은단위 = 0 To 99
            _quantityBuffer(i가장작은단위) = 0
            _priceBuffer(i가장작은단위) = 0
            _amountBuffer(i가장작은단위) = 0
        Next

        Dim l_시작단위 As Long
        Dim l_종료단위 As Long
        Dim l_콜당단위 As Long

        If listWords.Length < 3 Then Exit Sub


        i입력갯수 = 0


        For i가장큰단위 = 0 To listWords.Length - 1 Step 3

            l_시작단위 = 0
            l_종료단위 = 0
            l_콜당단위 = 0

            l_시작단위 = Val(listWords(i가장큰단위))
            l_종료단위 = Val(listWords(i가장큰단위 + 1))
            l_콜당단위 = Val(listWords(i가장큰단위 + 2))

            _quantityBuffer(i입력갯수) = l_시작단위
            _priceBuffer(i입력갯수) = l_종료단위
            _amountBuffer(i입력갯수) = l_콜당단위

            i입력갯수 = i입력갯수 + 1
        Next


    End Sub

    ''' <summary>
    ''' Reads 대표기사아이디 for the current DatabaseName into l_로그인_담당지사기사_아이디. When no row matches, the
    ''' global keeps its previous value.
    ''' </summary>
    Public Sub 대리점ID읽어오기()

#Region "대리점ID"

        Dim M_객체 As SqlConnection
        Dim M_레코드셑 As SqlDataReader

        M_레코드셑 = Nothing

        M_객체 = New SqlConnection

        On Error Resume Next

        '대리점ID

        Dim s_대리점아이디 As String

        s_대리점아이디 = ""
        s_대리점아이디 = "SELECT 대표기사아이디 FROM 시스템설정_기사매칭설정_테이블 "
        s_대리점아이디 = s_대리점아이디 & " WHERE 담당대리점아이디 ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"

        DataAccess2.ServerRegistry.Database.GetReader(M_객체, s_대리점아이디, M_레코드셑)

        If M_레코드셑.Read Then
            AppGlobals.GlobalState.l_로그인_담당지사기사_아이디 = Val(M_레코드셑.Item("대표기사아이디"))
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(M_객체, M_레코드셑)

#End Region

    End Sub

    ''' <summary>
    ''' Loads this dealer's drivers ordered by 대표ID into _orderTable and binds them to the detail
    ''' grid. _dealerRowCount is taken from the grid even when the load fails, so it then reflects
    ''' whatever the grid already showed.
    ''' </summary>
    Public Sub 담당기사읽어오기()

#Region "담당기사 읽어온다"

        Dim SQL문장 As String

        SQL문장 = " SELECT  *  FROM  배달기사_정보   "
        SQL문장 &= " WHERE 담당대리점아이디 ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' ORDER BY 대표ID ASC;"
        SQL문장 &= " SELECT @@IDENTITY;"

        If DataAccess2.ServerRegistry.Database.GetDatatable(SQL문장, G_전체_DataAdapter, _orderTable) = False Then
        Else
            GetDetailGrid().DataSource = _orderTable
        End If

        _dealerRowCount = GetDetailGrid().RowCount

#End Region

    End Sub

    ''' <summary>
    ''' _currentDate is replaced only when the first 10 characters ("yyyy-MM-dd") of the new time
    ''' differ, i.e. when the day has changed.
    ''' </summary>
    Public Sub 현재시간읽어오기()

        _currentTimeText = Format(Now, "yyyy-MM-dd HH:mm:ss")

        If Mid(_currentTimeText, 1, 10) <> _currentDate Then
            _currentDate = Mid(_currentTimeText, 1, 10)
        End If

    End Sub

#Region "주소즐겨찾기_버튼이벤트"

    '메뉴클릭 이벤트 처리

    Private Sub OnAllFavoritesClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        전체가나다_주소즐겨찾기_읽어오기()

    End Sub

    ''' <summary>
    ''' Each group handler passes its own fixed group number to 가나다_주소즐겨찾기_읽어오기.
    ''' </summary>
    Private Sub OnFavoriteGroup1Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        가나다_주소즐겨찾기_읽어오기(1)

    End Sub

    Private Sub OnFavoriteGroup4Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        가나다_주소즐겨찾기_읽어오기(4)

    End Sub

    Private Sub OnFavoriteGroup5Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        가나다_주소즐겨찾기_읽어오기(5)

    End Sub

    Private Sub OnFavoriteGroup6Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        가나다_주소즐겨찾기_읽어오기(6)

    End Sub

    Private Sub OnFavoriteGroup7Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

        가나다_주소즐겨찾기_읽어오기(7)

    End Sub

    Private Sub OnFavoriteGroup8Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(8)
    End Sub

    Private Sub OnFavoriteGroup9Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(9)
    End Sub

    Private Sub OnFavoriteGroup10Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(10)
    End Sub

    Private Sub OnFavoriteGroup11Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(11)
    End Sub

    Private Sub OnFavoriteGroup12Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(12)
    End Sub

    Private Sub OnFavoriteGroup13Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(13)
    End Sub

    Private Sub OnFavoriteGroup14Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(14)
    End Sub

    Private Sub OnFavoriteGroup16Clicked(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(16)
    End Sub

#End Region

    ''' <summary>
    ''' Hides instead of closing, so the form instance and its fields remain for later use.
    ''' </summary>
    Private Sub OnHideClicked(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Does nothing when RetryCount is 1. The account-holder label is cut to 50 characters, and the
    ''' third amount argument is always 0. _isDirectEntryAllowed picks between recording the
    ''' delivery-area amount as a postpaid sale and recording the shop fee as a prepaid per-call
    ''' withdrawal.
    ''' </summary>
    Public Sub 상점접수금액출금하기(ByVal L_선택배달지역금액 As Long, ByVal L_상점설정수수료 As Long)

        If AppSettings.Defaults.RetryCount = 1 Then Exit Sub

        Dim s_가맹점_실명 As String

        s_가맹점_실명 = Trim(Mid(AppGlobals.GlobalState.S_업무거래처명 & "/계좌주: ", 1, 50))

        Dim L_거래처_금액설정 As Long

        L_거래처_금액설정 = 0

        If _isDirectEntryAllowed = True Then
            Call App.DataAccess.ReportBuilder.SaveRecord(L_선택배달지역금액, "상점접수후불서비스 매출건", L_거래처_금액설정, s_가맹점_실명, _agencyCode, AppGlobals.GlobalState.DatabaseName, "상점_접수매출건: 0")
        Else
            Call App.DataAccess.ReportBuilder.SaveRecord(L_상점설정수수료, "상점접수선불 콜건수 수수료 출금", L_거래처_금액설정, s_가맹점_실명, _agencyCode, AppGlobals.GlobalState.DatabaseName, "상점_접수건수_설정금액출금")
        End If

    End Sub
    ''' <summary>
    ''' A record is written only when RetryCount is not 1, direct entry is allowed, the call-cost
    ''' method is 3 and the per-call amount is positive. Every other combination exits before the
    ''' label is built.
    ''' </summary>
    Public Sub 선불콜당차감출금하기()

        Dim S_가맹점_실명 As String

        If AppSettings.Defaults.RetryCount = 1 Then Exit Sub

        If _isDirectEntryAllowed = True Then

            If AppGlobals.GlobalState.I_로그인_현재콜비용처리방법 = 3 Then
                If AppGlobals.GlobalState.L_로그인_지점콜비_콜당금액 > 0 Then
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        S_가맹점_실명 = Trim(Mid("추가읽어야함" & AppGlobals.GlobalState.S_업무거래처명 & "/계좌주: ", 1, 50))

        '시스템운영비 으로
        Call App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.L_로그인_지점콜비_콜당금액, "시스템사용계약금액 으로부터 부가세포함 콜 1건비용 출금", 0, S_가맹점_실명, _agencyCode, AppGlobals.GlobalState.DatabaseName, "지사콜비용콜당출금")

    End Sub

    ''' <summary>
    ''' Counts accepted dealer calls for the window into both _acceptedCount and _priority. Here
    ''' hours 0 through 7 start at 07:00, while later clicks start at 00:00. The end is always the
    ''' day after the end date at 06:59:59.
    ''' </summary>
    Public Sub 현재대리점접수건수파악(ByVal 시작일자 As String, ByVal 종료일자 As String)

        Dim M_객체 As SqlConnection
        Dim M_레코드셑 As SqlDataReader

        Dim s_카운팅_문장 As String

        M_레코드셑 = Nothing

        M_객체 = New SqlConnection

        On Error Resume Next

        '00:00:00 미만에서 클릭할시에는
        '시작일자는 07:00:00 부터
        '종료일자는 다음날

        If Hour(Now) >= 0 And Hour(Now) <= 7 Then
            시작일자 = 시작일자 & " 07:00:00"
        Else
            시작일자 = 시작일자 & " 00:00:00"
        End If

        종료일자 = DateAdd("d", 1, 종료일자) & " 06:59:59"


        ' Counts only rows where 대리점주문 = '1', 콜취소 is '0' or '2', the charge goes to this dealer,
        ' '선불' or '기타', and either 출금전화비용 is positive or the charge is '기타'.
        s_카운팅_문장 = " SELECT COUNT(*) AS [@i_콜전화건수] FROM 대리점콜접수_테이블 "
        s_카운팅_문장 &= " WHERE "
        s_카운팅_문장 &= " 대리점주문 = '1'  "
        s_카운팅_문장 = s_카운팅_문장 & " AND (출금지점_콜비용 ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' OR 출금지점_콜비용 ='선불' OR 출금지점_콜비용 ='기타')  AND 접수대리점 ='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        s_카운팅_문장 = s_카운팅_문장 & " AND (콜취소 = '0' OR 콜취소 = '2' ) AND ( 출금전화비용 > 0 OR 출금지점_콜비용 ='기타') AND ( 접수일시 BETWEEN '" & Replace(시작일자, "'", "''") & "'  AND '" & Replace(종료일자, "'", "''") & "' )  "

        _acceptedCount = 0  '콜전화건수
        _priority = 0  '후불제건수

        DataAccess2.ServerRegistry.Database.GetReader(M_객체, s_카운팅_문장, M_레코드셑)

        ' COUNT(*) returns one row, so the body runs once. The Nothing check covers a reader that
        ' failed to open under Resume Next.
        While M_레코드셑 IsNot Nothing AndAlso M_레코드셑.Read

            _acceptedCount = M_레코드셑.Item("@i_콜전화건수")

            _priority = M_레코드셑.Item("@i_콜전화건수")

        End While

        DataAccess2.ServerRegistry.Database.CloseReader(M_객체, M_레코드셑)

    End Sub

    ''' <summary>
    ''' Looks up the 약정금액 stored for this dealer and _agencyCode over the current business window.
    ''' At 03:00 on day D the window is D−1 07:00:00 to D 06:59:59; from 07:00 it is D 07:00:00 to
    ''' D+1 06:59:59.
    ''' </summary>
    Public Sub 약정금액확인하기(ByVal 현재일자 As String)

        '약정금액

        Dim M_객체 As SqlConnection
        Dim M_레코드셑 As SqlDataReader

        Dim l_카운팅_건수 As Long
        Dim l_약정금액차액 As Long

        M_레코드셑 = Nothing

        M_객체 = New SqlConnection

        Dim s_종료_시작_일자 As String
        Dim s_종료_종료_일자 As String
        Dim s출금일자 As String

        '00:00:00 미만에서 클릭할시에는
        '시작일자는 07:00:00 부터
        '종료일자는 다음날

        If Hour(Now) >= 0 And Hour(Now) <= 6 Then
            s_종료_시작_일자 = DateAdd("d", -1, 현재일자) & " 07:00:00"
            s_종료_종료_일자 = 현재일자 & " 06:59:59"
        Else
            s_종료_시작_일자 = 현재일자 & " 07:00:00"
            s_종료_종료_일자 = DateAdd("d", 1, 현재일자) & " 06:59:59"
        End If

        s출금일자 = ""

        s출금일자 = "SELECT  약정금액  FROM dbo.기본거래처_입출금테이블_약정출금 "
        s출금일자 = s출금일자 & " WHERE (업무거래처아이디 = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "') AND (입출금자식별 ='" & Replace(_agencyCode, "'", "''") & "')"

        s출금일자 = s출금일자 & " AND 시작일자 ='" & Replace(s_종료_시작_일자, "'", "''") & "' AND 종료일자 = '" & Replace(s_종료_종료_일자, "'", "''") & "'"
        s출금일자 &= " "

        DataAccess2.ServerRegistry.Database.GetReader(M_객체, s출금일자, M_레코드셑)

        If M_레코드셑.Read Then
            l_카운팅_건수 = Val("" & M_레코드셑("약정금액"))
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(M_객체, M_레코드셑)

        '약정금액 - 기존 금액 이게 현재 금액

        l_약정금액차액 = l_카운팅_건수 - AppGlobals.GlobalState.L_로그인_약정기준금액

        ' The difference from L_로그인_약정기준금액 is capped at 0, so only shortfalls remain as negative
        ' values.
        If l_약정금액차액 > 0 Then
            l_약정금액차액 = 0
        End If

    End Sub

    ''' <summary>
    ''' Records a refund of one per-call amount under the fixed label "선불콜당환불". It is skipped when
    ''' RetryCount is 1.
    ''' </summary>
    Public Sub 상점선불수수료환불()

        Dim S_가맹점_실명 As String

        If AppSettings.Defaults.RetryCount = 1 Then Exit Sub

        '시스템운영비 으로

        S_가맹점_실명 = "선불콜당환불"
        Call App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.L_로그인_지점콜비_콜당금액, "상점수수료출금 콜대기 환불", 0, S_가맹점_실명, _agencyCode, AppGlobals.GlobalState.DatabaseName, "상점수수료")

    End Sub

End Class

End Namespace
