Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Private _apartmentTable As System.Data.DataTable
    Private _dataAdapter As System.Data.SqlClient.SqlDataAdapter
    '같은지역 총갯수 
    '영업시간테이블
    Private _businessStartHour As Integer
    Private _businessStartMinute As Integer
    Private _businessEndHour As Integer
    Private _businessEndMinute As Integer
    Private _businessBreakMinutes As Integer

    Private _currentDateTime As String
    Private _cachedDate As String

    '지역별 거리 시작거리 

    Private _isDirtyFare As Boolean

    '=================================================================
    '여기서는 시작일자, 종료일자 만들어준다 
    Public Sub P시작종료일자계산하기(ByVal D시작일자 As String, ByVal d종료일자 As String, ByRef 시작일자 As String, ByRef 종료일자 As String)
        Dim s_일자계산 As String = Format(Now(), "yyyy-MM-dd")

        '시작일자와 종료일자를 산정한다
        If Hour(Now()) >= 0 And Hour(Now()) <= 6 Then
            If D시작일자 = d종료일자 Then
                If s_일자계산 = D시작일자 Then
                    시작일자 = DateAdd("D", -1, D시작일자) + " 23:59:59"
                    종료일자 = D시작일자 + " 23:59:59"
                Else
                    시작일자 = D시작일자 + " 00:00:00"
                    종료일자 = DateAdd("D", 1, d종료일자) + " 00:00:00"
                End If
            Else
                시작일자 = D시작일자 + " 00:00:00"
                종료일자 = DateAdd("D", 1, d종료일자) + " 00:00:00"
            End If
        Else
            시작일자 = D시작일자 + " 00:00:00"
            종료일자 = DateAdd("D", 1, d종료일자) + " 00:00:00"
        End If

    End Sub

    '=================================================================

    Public Sub 아파트카테고리있는지없는지검사(ByVal s동명 As String, ByVal i해당지역 As Integer)

        If Me.GetLocationGrid2().RowCount <= 1 Then Exit Sub

        Dim s아파트명 As String

        s아파트명 = ""
        '화면에 그리드가 뿌려지는 경우 아파트이름을 검사한다 
        For i = 0 To GetLocationGrid2().RowCount - 1
            '아파트명이 같은게 없으면 
            If s아파트명 <> GetLocationGrid2().Rows(i).Cells("아파트명").Value.ToString.Trim Then
                HasApartmentCategory = True
                Exit Sub
            End If
        Next i

    End Sub

    '=================================================================

    Public Sub 거리요금구간설정금액읽기()
        Dim s거리요금구간설정금액 As String
        Dim i변수 As Integer


        s거리요금구간설정금액 = Trim(AppGlobals.GlobalState.DistanceFareRangeSetting)
        i변수 = 0
        Dim s임시변수 As String = ""
        On Error GoTo 오류H
        Dim i거리 As Integer
        Dim i_거리 As Long
        Dim i_요금 As Long
        Dim i_출발요금 As Long
        Dim s금액(0) As String
        Dim i문자길이 As Integer

        s금액 = s거리요금구간설정금액.Split(",")
        i문자길이 = s금액.Length()

        For i = 0 To 99
            RangeLowerBounds(i) = 0
            RangeUpperBounds(i) = 0
            RangeSurcharges(i) = 0
        Next i

        If i문자길이 < 3 Then
            Exit Sub
        End If

        i거리 = 0

        For i = 0 To i문자길이 - 1 Step 3
            i_거리 = 0
            i_요금 = 0
            i_출발요금 = 0
            i_거리 = Val(s금액(i)) '거리
            i_요금 = Val(s금액(i + 1))
            i_출발요금 = Val(s금액(i + 2))

            RangeLowerBounds(i거리) = i_거리
            RangeUpperBounds(i거리) = i_요금
            RangeSurcharges(i거리) = i_출발요금
            i거리 = i거리 + 1

        Next i


오류H:

    End Sub

    '=================================================================

    Public Sub 대리점ID읽어오기()
        Dim dataReader As SqlClient.SqlDataReader = Nothing
        Dim sqlConnection1 As SqlClient.SqlConnection = New SqlClient.SqlConnection

        On Error GoTo 오류H

        Dim sSQL As String

        sSQL = ""
        sSQL = "select*from 가상대리점테이블 where 대리점코드 = " & AppGlobals.GlobalState.DealerCode & " order by 대리점ID "
        DataAccess2.ServerRegistry.Database.GetReader(sqlConnection1, sSQL, dataReader)

        If dataReader.Read Then
            AppGlobals.GlobalState.DealerRegistrationNumber = Val(dataReader("대리점_등록번호"))
        End If

        DataAccess2.ServerRegistry.Database.CloseReader(sqlConnection1, dataReader)
        Exit Sub
오류H:
        DataAccess2.ServerRegistry.Database.CloseReader(sqlConnection1, dataReader)
        Exit Sub
    End Sub
    '=================================================================

    Public Sub 현재시간읽어오기()
        _currentDateTime = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        If Mid(_currentDateTime, 1, 10) <> _cachedDate Then
            _cachedDate = Mid(_currentDateTime, 1, 10)
        End If
    End Sub
    '=================================================================

    '추가로 읽기
    Private Sub OnFavoriteAllClick(sender As System.Object, e As System.EventArgs)
        전체가나다_주소즐겨찾기_읽어오기()
    End Sub

    Private Sub OnFavorite1Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(1)
    End Sub

    Private Sub OnFavorite4Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(4)
    End Sub

    Private Sub OnFavorite5Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(5)
    End Sub

    Private Sub OnFavorite6Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(6)
    End Sub

    Private Sub OnFavorite7Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(7)
    End Sub

    Private Sub OnFavorite8Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(8)
    End Sub

    Private Sub OnFavorite9Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(9)
    End Sub

    Private Sub OnFavorite10Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(10)
    End Sub

    Private Sub OnFavorite11Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(11)
    End Sub

    Private Sub OnFavorite12Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(12)
    End Sub

    Private Sub OnFavorite13Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(13)
    End Sub

    Private Sub OnFavorite14Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(14)
    End Sub

    Private Sub OnFavorite16Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(16)
    End Sub

    Private Sub OnHideClick(sender As System.Object, e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub OnMouseDownShowError(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If _isDirtyFare Then
                MsgBox("현재 대화형모드 입니다. ", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Public Sub 영업시간읽어오기()
        Dim S_현재시각 As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        Dim dataReader As SqlClient.SqlDataReader = Nothing
        Dim sqlConnection1 As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim sSql As String = ""

        sSql = "Select*From 영업시간테이블"
        sSql = sSql & " where 대리점코드 = " & AppGlobals.GlobalState.DealerCode & ""

        Try
            DataAccess2.ServerRegistry.Database.GetReader(sqlConnection1, sSql, dataReader)

            If dataReader.Read Then
                _businessStartHour = Val(dataReader("영업시작시간시"))
                _businessStartMinute = Val(dataReader("영업시작시간분"))
                _businessEndHour = Val(dataReader("영업종료시간시"))
                _businessEndMinute = Val(dataReader("영업종료시간분"))
                _businessBreakMinutes = Val(dataReader("자동배달지정시행전영업시간허용시간분"))
            Else
                _businessStartHour = 0
            End If
            DataAccess2.ServerRegistry.Database.CloseReader(sqlConnection1, dataReader)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(sqlConnection1, dataReader)
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(1258726), StringTable.StringTable.GetResourceString(1258742), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(1258762), 0, StringTable.StringTable.GetResourceString(1258778))
        End Try
    End Sub

    Private Sub OnSearchMapClick(sender As System.Object, e As System.EventArgs)
        AppGlobals.GlobalState.MapSearchRequested = True
        지도검색하기()
    End Sub

    Private Sub OnShowRateClick(sender As System.Object, e As System.EventArgs)
        현재책정된요금표시()
    End Sub

    Public Sub 현재책정된요금표시()
        If AppGlobals.GlobalState.FareDisplayMode = 1 Then
            Call frm_구간요금설정내용.ShowDialog()
        Else
            frm_거리요금설정내용.ShowDialog()
        End If
    End Sub


    Private Sub OnShowCurrentFareClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        현재책정된요금표시()
    End Sub


    Private Sub OnShowCurrentFareButtonClick(sender As System.Object, e As System.EventArgs)
        현재책정된요금표시()
    End Sub

    Private Sub OnPlaceholderClick(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OnFavorite2Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(2)
    End Sub

    Private Sub OnFavorite3Click(sender As System.Object, e As System.EventArgs)
        가나다_주소즐겨찾기_읽어오기(3)
    End Sub

    Private Sub OnFavoriteAll2Click(sender As System.Object, e As System.EventArgs)
        전체가나다_주소즐겨찾기_읽어오기()
    End Sub


    Private Sub OnCheckTimeTick(sender As Object, e As EventArgs)
        If AppGlobals.GlobalState.IsTimeCheckPaused = True Then Exit Sub
        If AppSession.CommissionState.PeriodDays = 1 Then
            해당시간여부확인()
        Else

            Exit Sub
        End If
    End Sub

    Public Sub 해당시간여부확인()
        Dim S_현재시각 As String = ""

        S_현재시각 = Format(Now(), "HH:mm")

        If AppSession.CommissionState.TierFlag = 2 Then
            If AppSession.CommissionState.PeriodStart < AppSession.CommissionState.LowerBoundCode Then
                If S_현재시각 < AppSession.CommissionState.LowerBoundCode Or S_현재시각 >= AppSession.CommissionState.PeriodStart Then
                    대리점상태읽기()
                Else
                End If
            Else
                If S_현재시각 >= AppSession.CommissionState.PeriodStart Then
                    대리점상태읽기()
                Else
                End If
            End If
        Else
            If AppSession.CommissionState.PeriodStart < AppSession.CommissionState.LowerBoundCode Then
                If S_현재시각 >= AppSession.CommissionState.LowerBoundCode Or S_현재시각 < AppSession.CommissionState.PeriodStart Then
                    대리점상태읽기()
                Else
                End If
            Else
                If S_현재시각 >= AppSession.CommissionState.LowerBoundCode And S_현재시각 < AppSession.CommissionState.PeriodStart Then
                    대리점상태읽기()
                Else
                End If
            End If
        End If
    End Sub
    '=================================================================

    Private Sub OnShowMapLocation(sender As System.Object, e As System.EventArgs)


        If Me.GetInteractiveMapButton().Visible = True Then
        Else
            목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        End If

        Me.FilterPanel().Visible = False

    End Sub

    Private Sub OnMapLoaded(sender As System.Object, e As System.EventArgs)
        IsSearchSuppressed = True
        If IsDefaultScreenReady Then
            배달가능지역선택표시하기()
        End If
    End Sub

    Public Sub 거리요금제테이블읽어오기2005(ByVal s동명 As String, ByVal i해당지역 As Integer)
        Dim i_가상순번 As Integer = 0
        Dim i_렬기입력변수 As Integer = 0

        Dim s동명배열() As String
        Dim 지역명가상기입문자열 As String
        Dim i문자길이 As Integer
        Dim bSuccess As Boolean

        지역명가상기입문자열 = Trim(AppGlobals.GlobalState.RegionVirtualEntryString)

        bSuccess = False

        '지역명으로 거리요금제 다시 검사한다 
        '예,서울,부산,인천,광주,대전
        '또는
        '예광역시
        s동명배열 = 지역명가상기입문자열.Split(",")
        i문자길이 = s동명배열.Length

        Dim si As Integer
        Dim s_쿼리 As String = ""

        s_쿼리 = StringTable.StringTable.GetResourceString(1258808)

        If i문자길이 = 1 Then
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259020) & AppGlobals.GlobalState.RegionVirtualEntryString & StringTable.StringTable.GetResourceString(1259066)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259076) & AppGlobals.GlobalState.RegionVirtualEntryString & StringTable.StringTable.GetResourceString(1259112)
        Else
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259126) & s동명배열(0) & StringTable.StringTable.GetResourceString(1259170)
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259180) & s동명배열(0) & StringTable.StringTable.GetResourceString(1259214)

            For si = 1 To i문자길이 - 1
                s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259224) & s동명배열(si) & StringTable.StringTable.GetResourceString(1259258)
                s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259268) & s동명배열(si) & StringTable.StringTable.GetResourceString(1259302)
            Next si
            s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259312)
        End If

        s_쿼리 = s_쿼리 & s동명
        s_쿼리 = s_쿼리 & StringTable.StringTable.GetResourceString(1259322) & AppGlobals.GlobalState.DealerCode & StringTable.StringTable.GetResourceString(1259380)
        s_쿼리 = s_쿼리 & "  order by 대리점코드,순서"

        bSuccess = DataAccess2.ServerRegistry.Database.GetDatatable(s_쿼리, _dataAdapter, _apartmentTable)

        If bSuccess = False Then
            _rowCount = GetLocationGrid().RowCount
            Exit Sub
        Else
            GetLocationGrid().DataSource = _apartmentTable
        End If

        GetLocationGrid().Columns("요금계산식").Visible = False
        GetLocationGrid().Columns("거리요금설정").Visible = False
        GetLocationGrid().Columns("수신전화번호").Visible = False
        GetLocationGrid().Columns("지역명칭").Visible = False
        GetLocationGrid().Columns("대리점출력명칭").Visible = False
        GetLocationGrid().Columns("순서").Visible = False
        GetLocationGrid().Columns("가상순번").Visible = False

        _rowCount = GetLocationGrid().RowCount

    End Sub


    Private Sub OnCheckboxMouseDown1(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If GetCheckBox02().Checked = True Then
            GetCheckBox01().Checked = False
        Else

        End If
    End Sub

    Private Sub OnCheckboxMouseDown2(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If GetCheckBox01().Checked = True Then GetCheckBox02().Checked = False
    End Sub


    '========================================================
    Public Function 정상적인날짜인지검사(ByVal S_일자 As String) As Boolean
        Dim dResult As DateTime

        Return DateTime.TryParse(S_일자, dResult)

    End Function
End Class
End Namespace
