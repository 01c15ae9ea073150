Imports ZENNENO.관리자함수
Imports ZENNENO.공용함수
Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form


    Public Sub 충전금액환불()
        If AppSettings.Defaults.RetryCount = 1 Then
            Exit Sub
        End If

        Dim 입력내용 As String
        Dim A_충전금액 As Long
        입력내용 = MSG_일반_환불신청합니다
        A_충전금액 = 0
        If _isDirectEntryAllowed Then
            AppGlobals.GlobalState.BB_변경입력내용 = AppGlobals.GlobalState.BB_변경입력내용 + MSG_본_사유_정상처리건_차량운행KM + CStr(ResultCount) + " Km)"

            Call App.DataAccess.ReportBuilder.SaveRecord(ResultCount, MSG_일반_환불신청합니다, A_충전금액, 입력내용, _agencyCode, AppGlobals.GlobalState.DatabaseName, Me.Name)
            Exit Sub
        End If

        If AppGlobals.GlobalState.주문건외_요금합계 <> 0 Then
            Call App.DataAccess.ReportBuilder.SaveRecord(AppGlobals.GlobalState.주문건외_요금합계, MSG_일반_환불신청합니다, A_충전금액, 입력내용, _agencyCode, AppGlobals.GlobalState.DatabaseName, Me.Name)
            Exit Sub
        End If

        AppGlobals.GlobalState.BB_변경입력내용 = AppGlobals.GlobalState.BB_변경입력내용 + MSG_본_사유_정상처리건_차량운행KM + CStr(ResultCount) + " Km)"

        Call App.DataAccess.ReportBuilder.SaveRecord(ResultCount, MSG_일반_환불신청합니다, A_충전금액, 입력내용, _agencyCode, AppGlobals.GlobalState.DatabaseName, Me.Name)

    End Sub
    Private Sub OnRightClickShowWarning(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If _isDirectEntryAllowed Then
                MsgBox(MSG_반품_주문취소_시_할인_오류, MsgBoxStyle.Critical)
            End If
        End If

    End Sub
    Public Sub 영업시간읽어오기()

        Dim S_지금시간 As String
        S_지금시간 = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

        Dim R_DR As SqlClient.SqlDataReader
        R_DR = Nothing

        Dim CON As New SqlClient.SqlConnection
        Dim SS As String
        SS = ""
        SS = MSG_영업시간_조회합니다
        SS = SS + " 해당도시코드 = '" + AppGlobals.GlobalState.DatabaseName + "'"
        Try
            DataAccess2.ServerRegistry.Database.GetReader(CON, SS, R_DR)
            If R_DR.Read Then
                _businessStartHour = CInt(Val(R_DR(FLD_시작시)))
                _businessStartMinute = CInt(Val(R_DR(FLD_시작분)))
                _businessEndHour = CInt(Val(R_DR(FLD_마지막시)))
                _businessEndMinute = CInt(Val(R_DR(FLD_마지막분)))
                _businessCloseFlag = CInt(Val(R_DR(FLD_최대운행거리)))

            Else
                _businessStartHour = 0

            End If

            DataAccess2.ServerRegistry.Database.CloseReader(CON, R_DR)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(CON, R_DR)
            App.Configuration.RecordLoader.InsertLogEntry(SS, ex.Message, AppGlobals.GlobalState.DatabaseName, Me.Name, 0, "")

        End Try
    End Sub
    Private Sub OnMapSearchClick(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.f_지도에서챙겨온것 = True
        Call 지도검색하기()
    End Sub

    Private Sub OnShowCurrentRateClick(sender As Object, e As EventArgs)
        Call 현재책정된요금표시()
    End Sub

    Public Sub 현재책정된요금표시()
        If AppGlobals.GlobalState.S_택배기사여부 = 1 Then
            My.Forms.f거래명세서출력창열기.ShowDialog()
        Else
            My.Forms.frm_거리요금설정내용.ShowDialog()
        End If


    End Sub
    Private Sub OnCurrentRateMenuClick(sender As Object, e As EventArgs)
        현재책정된요금표시()
    End Sub

    Private Sub OnCurrentRateButtonClick(sender As Object, e As EventArgs)
        현재책정된요금표시()
    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnFavoriteLoad2Click(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(2)
    End Sub

    Private Sub OnFavoriteLoad3Click(sender As Object, e As EventArgs)
        가나다_주소즐겨찾기_읽어오기(3)
    End Sub

    Private Sub OnAllFavoritesLoadClick(sender As Object, e As EventArgs)
        전체가나다_주소즐겨찾기_읽어오기()
    End Sub

    Private Sub OnServiceTimeTick(sender As Object, e As EventArgs)
        '변수에 영업시간 체크
        If AppGlobals.GlobalState.영업시간체크중지 Then
            Exit Sub

        End If
        If AppSession.CommissionState.PeriodDays >= 1 Then
            Call 해당시간여부확인()
        Else
            Exit Sub
        End If
    End Sub
    Public Sub 해당시간여부확인()
        Dim S_현재시간 As String
        S_현재시간 = ""
        S_현재시간 = Format(Now, "HH:mm:ss")
        If AppSession.CommissionState.TierFlag = 2 Then
            If AppSession.CommissionState.PeriodStart < AppSession.CommissionState.LowerBoundCode Then
                If S_현재시간 < AppSession.CommissionState.LowerBoundCode Or S_현재시간 >= AppSession.CommissionState.PeriodStart Then
                    Call 대리점상태읽기()
                End If
            Else
                If S_현재시간 >= AppSession.CommissionState.PeriodStart Then
                    Call 대리점상태읽기()
                End If
            End If
        Else
            If AppSession.CommissionState.PeriodStart < AppSession.CommissionState.LowerBoundCode Then
                If S_현재시간 >= AppSession.CommissionState.LowerBoundCode Or S_현재시간 < AppSession.CommissionState.PeriodStart Then
                    Call 대리점상태읽기()
                End If
            Else
                If S_현재시간 >= AppSession.CommissionState.LowerBoundCode And S_현재시간 < AppSession.CommissionState.PeriodStart Then
                    Call 대리점상태읽기()
                End If
            End If
        End If
    End Sub
    Private Sub OnLocationPanelClick(sender As Object, e As EventArgs)
        If GetPreviewBrowser2().Visible = True Then
        Else
            목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        End If

        GetHeaderPanel().Visible = False

    End Sub
    Private Sub OnDeliveryAreaReady(sender As Object, e As EventArgs)
        _isClosing = True
        If _deliveryAreaPending = True Then
            Call 배달가능지역선택표시하기()

        End If
    End Sub
    Public Sub 거리요금제테이블읽어오기2005(ByVal s동명 As String, ByVal i해당지역 As Integer)
        Dim SS As String
        Dim i건 As Integer
        Dim i번 As Integer

        SS = ""
        i번 = 0
        i건 = 0
        Dim s주소 As String
        Dim bool덱스터여부 As Boolean
        Dim i순서 As Integer
        Dim s주소배열() As String


        s주소 = Trim(AppGlobals.GlobalState.s하차지주소)
        bool덱스터여부 = False
        s주소배열 = s주소.Split(","c)
        i순서 = s주소배열.Length

        SS = MSG_동지역읽기

        If i순서 = 1 Then
            SS = SS + "   해당도시코드  = '" + SqlLiteralText(AppGlobals.GlobalState.s하차지주소) + "'"
            SS = SS + " or 가능동2 = '" + SqlLiteralText(AppGlobals.GlobalState.s하차지주소) + "')"
        Else
            SS = SS + "   해당도시코드  = '" + SqlLiteralText(s주소배열(0)) + "'"
            SS = SS + " or 가능동2 = '" + SqlLiteralText(s주소배열(0)) + "'"
            For i번호 = 1 To i순서 - 1
                SS = SS + " or 가능동2 = '" + SqlLiteralText(s주소배열(i번호)) + "'"
            Next
            SS = SS + ")"
        End If

        SS = SS + s동명
        SS = SS + "' and 해당도시코드 = '" + AppGlobals.GlobalState.DatabaseName + "'"

        SS = SS + " order by 해당코드"


        If DataAccess2.ServerRegistry.Database.GetDatatable(SS, _dongDataAdapter, _dongDataTable) = False Then
            GridRowCount = GetDataGridView2().RowCount
            Exit Sub
        Else
            GetDataGridView2().DataSource = _dongDataTable
        End If

        GetDataGridView2().Columns(FLD_해당버전번호).Visible = False
        GetDataGridView2().Columns(FLD_입력ID).Visible = False
        GetDataGridView2().Columns(FLD_입력날짜).Visible = False
        GetDataGridView2().Columns(FLD_입력이름).Visible = False
        GetDataGridView2().Columns(FLD_수정ID).Visible = False
        GetDataGridView2().Columns(FLD_수정날짜).Visible = False
        GetDataGridView2().Columns(FLD_수정이름).Visible = False

        GridRowCount = GetDataGridView2().RowCount

    End Sub

    Private Shared Function SqlLiteralText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

    Private Sub OnCheckboxMutexDown(sender As Object, e As MouseEventArgs)
        If GetIncludeTaxCheckBox().Checked Then
            GetAllowDiscountCheckBox().Checked = False
        Else
            Exit Sub
        End If
    End Sub

    Private Sub OnCheckboxMutexUp(sender As Object, e As MouseEventArgs)
        If GetAllowDiscountCheckBox().Checked Then
            GetIncludeTaxCheckBox().Checked = False
        Else
            Exit Sub
        End If
    End Sub
    Public Function 정상적인날짜인지검사(ByVal S_일자 As String) As Boolean
        Dim DT_입력달 As Date

        Return Date.TryParse(S_일자, DT_입력달)

    End Function
    Public Sub 전체가나다_주소즐겨찾기_읽어오기()
        Dim SS As String
        SS = "select  a.* ,  a.주소1구 + ' ' + a.주소2동 + ' ' +  a.주소3가지역 + ' ' + a.건물명 as 주소건물명 "
        SS = SS + " from   " + _agencyCode + "  as a  where a.해당도시코드 = '" + AppGlobals.GlobalState.DatabaseName + "' and a.차단여부 = 0 "
        SS = SS + " order by 주소건물명 "

        If DataAccess2.ServerRegistry.Database.GetDatatable(SS, _favoriteAddressAdapter, _favoriteAddressTable) = False Then
        Else
            GetOrderGrid().DataSource = _favoriteAddressTable
        End If

        ZoneRateCount = GetOrderGrid().RowCount
        If ZoneRateCount > 0 Then
            GetButton11().Font = New Font(GetButton11().Font, FontStyle.Bold)
            GetButton11().Text = "전체 즐겨찾기 상위 주소"
        Else
            GetButton11().Text = "전체 즐겨찾기 상위 주소"
        End If
    End Sub
    Public Sub 입력한동이있는지확인표시하기()
        '입력한동의 건수만큼 다시 읽어서  리스트뷰에 출력한다.
        Dim i시작, n순번 As Integer
        Dim SS_검색STR As String
        Dim SS_전체주소 As String
        Dim S_동이름 As String
        Dim S_권역명 As String
        Dim SS_원래주소 As String
        Dim L_요금 As Long
        Dim L_거리 As Long
        L_요금 = 0
        L_거리 = 0
        SS_전체주소 = ""
        SS_검색STR = ""
        S_동이름 = ""
        S_권역명 = ""
        SS_검색STR = _approvalNote
        On Error Resume Next
        GetOrderGrid2().RowCount = 0  '뷰를 클리어한다. 기존에  있는 것을  지우고 가야한다.

        GetOrderGrid2().Columns(0).Width = 270
        GetOrderGrid2().Columns(1).Width = 80

        GetOrderGrid2().Columns(0).Width = GetFilterPanel2().Width - 80 - 5
        GetOrderGrid2().Columns(1).Width = 80 - 0

        i시작 = 0
        n순번 = 0
        For i시작 = 0 To ZoneRateCount - 1
            SS_원래주소 = ""
            SS_전체주소 = ""
            L_요금 = 0
            L_거리 = 0
            S_동이름 = ""
            S_권역명 = ""
            SS_원래주소 = GetOrderGrid().Rows(i시작).Cells(2).Value.ToString()
            SS_전체주소 = Replace(SS_원래주소, " ", "")
            L_요금 = GetOrderGrid().Rows(i시작).Cells(FLD_기본요금).Value
            L_거리 = GetOrderGrid().Rows(i시작).Cells(FLD_거리요금).Value + (AppSession.CommissionState.SettlementRound * AppSession.CommissionState.SettlementLimit)
            S_동이름 = GetOrderGrid().Rows(i시작).Cells(FLD_주소2동).Value.ToString().Trim()

            S_권역명 = GetOrderGrid().Rows(i시작).Cells(FLD_권역명).Value.ToString().Trim()

            If InStr(SS_전체주소, SS_검색STR) > 0 Then
                GetOrderGrid2().Rows.Add()
                GetOrderGrid2().Rows(n순번).Cells(0).Value = SS_원래주소
                GetOrderGrid2().Rows(n순번).Cells(1).Value = L_거리
                GetOrderGrid2().Rows(n순번).Cells(2).Value = L_요금
                GetOrderGrid2().Rows(n순번).Cells(3).Value = S_동이름
                GetOrderGrid2().Rows(n순번).Cells(4).Value = S_권역명

                If AppSession.CommissionState.SettlementRound = 1 And AppSession.CommissionState.SettlementLimit > 0 Then
                    GetOrderGrid2().Rows(n순번).Cells(1).Style.ForeColor = Color.Red

                Else
                    GetOrderGrid2().Rows(n순번).Cells(1).Style.ForeColor = Color.Black

                End If
                n순번 = n순번 + 1
            End If

            GetOrderGrid2().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GetOrderGrid2().Columns(2).DefaultCellStyle.Format = "N0"

        Next

    End Sub
    Private Sub InitExceptionAreas()

        GetOrderGrid2().Visible = False
        해당동_예외지역_DB_읽기()
        _exceptionRowCount = GetItemGrid().RowCount

        If GetItemGrid().RowCount > 0 Then
            Call 해당동_읽은DB_예외지역_지도에표시하기()
        Else
        End If
        Longitude = ""
        Latitude = ""
        _distanceText = ""
        If _mapLatitude = "" Then
            LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(GetPreviewBrowser2(), AppGlobals.GlobalState.가로, AppGlobals.GlobalState.세로, 0)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser2(), AppGlobals.GlobalState.가로, AppGlobals.GlobalState.세로)
            GetPreviewBrowser2().Visible = True
        Else
            LayoutHelpers.BrowserScriptHelper.InvokeScriptWithLabel(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, 0)
            LayoutHelpers.BrowserScriptHelper.InvokeScriptPair(GetPreviewBrowser2(), _mapLatitude, _mapLongitude)
            GetPreviewBrowser2().Visible = True

        End If

        _exceptionListLoaded = True

    End Sub
End Class
End Namespace
