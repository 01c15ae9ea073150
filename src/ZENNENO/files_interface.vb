Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    Private b_mouse_down As Boolean
    Private _districtRateTable As System.Data.DataTable
    Private _districtRateAdapter As System.Data.SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Asks for confirmation and requires a rate-plan name in the combo box. It then walks the
    ''' detail grid and writes one row to the database for each selected address that 중복주소검색 reports
    ''' as not yet registered. Addresses that are already registered are skipped without a message.
    ''' After the loop it calls 고정요금push and then 업체별지역읽기 to refresh the view.
    ''' </summary>
    Private Sub SaveAreaPricing(ByVal sender As System.Object, ByVal e As System.EventArgs)   '업체폴리곤그리기
        ' Any runtime error jumps to ErrHandler, which skips the remaining rows and both follow-up
        ' calls. A Nothing cell value reaching .ToString is one such error.
        On Error GoTo ErrHandler
        If MsgBox("지도상에 폴리곤 첨부 후 - 업체별 폴리곤 설정[신규업체등록]", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        ' An empty combo stops here, before anything is written to the database.
        If GetRatePlanComboBox().Text = "" Then
            MsgBox("해당업체를 선택해주세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim i_row As Integer
        For i_row = 0 To GetDetailGrid().RowCount - 1
            ' A row qualifies only when its first cell is selected. ApplyAllAreaPricing instead
            ' tests the whole row's Selected flag.
            If GetDetailGrid().Rows(i_row).Cells(0).Selected = True Then
                Dim strcheck As String
                strcheck = GetDetailGrid().Rows(i_row).Cells("주소").Value.ToString
                If strcheck = "" Then
                Else
                    '현재 폴리곤 주소 기존폴리곤에 이미 등록된 주소인지 check
                    If 중복주소검색(strcheck) = False Then  '신규주소
                        Dim SQL As String
                        ' The shared SqlText is cleared and then rebuilt, so after the loop it
                        ' holds the last statement executed.
                        AppGlobals.GlobalState.SqlText = ""
                        SQL = StringTable.StringTable.GetResourceString(945462)
                        SQL = SQL & StringTable.StringTable.GetResourceString(945560)
                        ' Doubling single quotes keeps an apostrophe in the name from closing the
                        ' SQL literal; for example, a'b is sent as a''b.
                        SQL = SQL & StringTable.StringTable.GetResourceString(945586) & GetRatePlanComboBox().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(945592)
                        SQL = SQL & StringTable.StringTable.GetResourceString(945602) & GetDetailGrid().Rows(i_row).Cells("주소").Value.ToString.Replace("'", "''") & StringTable.StringTable.GetResourceString(945616)
                        SQL = SQL & StringTable.StringTable.GetResourceString(945626) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(945632)
                        SQL = SQL & StringTable.StringTable.GetResourceString(945642) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(945648)
                        SQL = SQL & (StringTable.StringTable.GetResourceString(945658) & GetDetailGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(945664)).Value & StringTable.StringTable.GetResourceString(945672))
                        SQL = SQL & StringTable.StringTable.GetResourceString(945680)
                        AppGlobals.GlobalState.SqlText = SQL

                        ' A return value of -1 means failure and anything else means success. A
                        ' failure only shows a message, and the loop carries on with the next row.
                        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

                        Else
                            MsgBox("자료저장실패 - 일련번호", MsgBoxStyle.Critical)
                        End If
                    Else
                        ' 기존주소
                    End If
                End If
            End If
        Next

        '체크된 행들 지역대별업체별요금i저장
        고정요금push()

        업체별지역읽기()
        ' Exit Sub keeps the success path from falling through into ErrHandler.
        Exit Sub
ErrHandler:
        MsgBox("자료저장실패 - " & Err.Description, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' For every summary-grid row, copies that row's value into the combo box and reprocesses every
    ''' selected detail row. New addresses get an insert keyed by the summary value. Addresses
    ''' already registered get a second statement that carries the exception fee text. With 3
    ''' summary rows and 2 selected detail rows, up to 6 statements run.
    ''' </summary>
    Private Sub ApplyAllAreaPricing(ByVal sender As System.Object, ByVal e As System.EventArgs)   '일괄저장[체크박스선택된행들]
        On Error GoTo ErrHandler

        '예외지역DB등록 (업체별로 대동,행정동강제선택변경하여 폴리곤속성으로 저장)

        Dim i_eguancount As Integer
        ' This holds the last row index, not the count. An empty grid gives -1, so the outer loop
        ' is skipped, but 고정요금push and 업체별지역읽기 still run once the user confirms.
        i_eguancount = GetSummaryGrid().RowCount - 1

        If MsgBox("지도상에 예외지역 폴리곤 첨부 후 - 예외지역 폴리곤 설정[일괄요금설정]", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        Dim i As Integer
        Dim s_checkdong As String

        For i = 0 To i_eguancount
            ' Writing this value into the combo box makes the existing-address branch below read
            ' it back as the plan name. The combo box is left showing the last summary row.
            s_checkdong = GetSummaryGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(945860)).Value.ToString

            '선택한 행의 동 -> 저장
            GetRatePlanComboBox().Text = s_checkdong

            Dim j As Integer
            Dim str_check_addr As String
            For j = 0 To GetDetailGrid().RowCount - 1
                ' Whole-row selection is tested here, unlike the first-cell test in
                ' SaveAreaPricing.
                If GetDetailGrid().Rows(j).Selected = True Then
                    str_check_addr = GetDetailGrid().Rows(j).Cells("주소").Value.ToString
                    If str_check_addr = "" Then
                    Else
                        '현재 폴리곤 주소 기존폴리곤에 이미 등록된 주소인지 check
                        If 중복주소검색(str_check_addr) = False Then  '신규주소
                            Dim SQL As String
                            AppGlobals.GlobalState.SqlText = ""
                            SQL = StringTable.StringTable.GetResourceString(945876)
                            SQL = SQL & StringTable.StringTable.GetResourceString(945974)
                            SQL = SQL & StringTable.StringTable.GetResourceString(946000) & s_checkdong.Replace("'", "''") & StringTable.StringTable.GetResourceString(946006)
                            SQL = SQL & StringTable.StringTable.GetResourceString(946016) & GetDetailGrid().Rows(j).Cells("주소").Value.ToString.Replace("'", "''") & StringTable.StringTable.GetResourceString(946030)
                            SQL = SQL & StringTable.StringTable.GetResourceString(946040) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(946046)
                            SQL = SQL & StringTable.StringTable.GetResourceString(946056) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(946062)
                            SQL = SQL & (StringTable.StringTable.GetResourceString(946072) & GetDetailGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(946078)).Value & StringTable.StringTable.GetResourceString(946086))
                            SQL = SQL & StringTable.StringTable.GetResourceString(946094)

                            AppGlobals.GlobalState.SqlText = SQL

                            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then

                            Else
                                MsgBox("자료저장실패 - 일련번호", MsgBoxStyle.Critical)
                            End If

                        Else
                            ' This is the already-registered branch. The statement combines the
                            ' grid address and str_check_addr (the same value) with the combo text
                            ' and the fee text box. Each value has its quotes doubled.
                            AppGlobals.GlobalState.SqlText = ""

                            AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(946150)
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & (StringTable.StringTable.GetResourceString(946198) & GetDetailGrid().Rows(j).Cells("주소").Value.ToString.Replace("'", "''") & StringTable.StringTable.GetResourceString(946220))
                            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(946228) & GetRatePlanComboBox().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(946260) & str_check_addr.Replace("'", "''") & StringTable.StringTable.GetResourceString(946290) & GetExceptionFeeTextBox().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(946324)

                            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
                            Else
                                MsgBox("CD_지도_MGR_예외 자료저장실패 - 일련번호", MsgBoxStyle.Critical)
                            End If

                            ' 기존주소
                        End If
                    End If
                End If
            Next

        Next

        '체크된 행들 지역대별업체별요금i저장
        고정요금push()

        업체별지역읽기()
        ' Exit Sub keeps the success path from falling through into ErrHandler.
        Exit Sub
ErrHandler:
        MsgBox("자료저장실패 - " & Err.Description, MsgBoxStyle.Critical)
    End Sub


    ''' <summary>
    ''' Decides which address is stored in _pendingAgencyName when a grid cell is pressed. A header
    ''' click (negative RowIndex) clears it. A Ctrl or Shift click leaves it unchanged, so extending
    ''' a selection does not overwrite it. Otherwise the 주소 of the clicked row in the page grid is
    ''' stored.
    ''' </summary>
    Private Sub OnGridCellMouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        ' Cleared at the start of every cell mouse-down, before any branch can exit.
        b_mouse_down = False

        If e.RowIndex < 0 Then
            _pendingAgencyName = ""
        Else
            ' If either modifier key is held, nothing is changed.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Or (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then

            Else
                '같은 행안전체크
                If _currentRowIndex = _currentRowIndex2 Then
                    ' This compares two stored row-index fields, not e.RowIndex. When they match,
                    ' the previous pending address is kept.
                    Exit Sub
                End If
                _pendingAgencyName = GetPageGrid().Rows(e.RowIndex).Cells("주소").Value.ToString  '전역변수
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always stores the raw coordinate strings. It navigates the map only while _exceptionMapDirty
    ''' is False and sets the flag first. Later calls therefore only update the stored coordinates
    ''' until the flag is cleared again. 해당상점예외지역금액설정표시 is guarded by the same flag.
    ''' </summary>
    Public Sub 지도표시하기(ByVal S_지도위도 As String, ByVal s_지도경도 As String)
        _latitudeText = S_지도위도
        _longitudeText = s_지도경도

        If _exceptionMapDirty = True Then
        Else
            _exceptionMapDirty = True
            Dim s_url As String
            ' The URL carries the parsed coordinates and the browser size minus 5 pixels. An 800
            ' by 600 browser sends 795 and 595.
            s_url = StringTable.StringTable.GetResourceString(946380) & ScriptTools.Helpers.ParseCoordinateText(S_지도위도) & StringTable.StringTable.GetResourceString(946494) & ScriptTools.Helpers.ParseCoordinateText(s_지도경도) & StringTable.StringTable.GetResourceString(946508) & (GetMapBrowser().Width - 5) & StringTable.StringTable.GetResourceString(946526) & (GetMapBrowser().Height - 5)
            NavigateAndWait(GetMapBrowser(), s_url)
        End If
    End Sub

    ''' <summary>
    ''' Loads the district rows using SlipDate and DatabaseName and binds them to the main grid. On
    ''' Error Resume Next skips any failure, and the False return of GetDatatable is ignored, so the
    ''' grid is bound to whatever _districtRateTable holds afterwards.
    ''' </summary>
    Public Sub 해당동_예외지역_DB_읽기()
        On Error Resume Next
        Dim SQL As String = ""
        SQL = StringTable.StringTable.GetResourceString(946546)
        SQL = SQL & StringTable.StringTable.GetResourceString(946604) & AppGlobals.GlobalState.SlipDate & StringTable.StringTable.GetResourceString(946634) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(946672)
        SQL = SQL & StringTable.StringTable.GetResourceString(946680)
        SQL = SQL & StringTable.StringTable.GetResourceString(946718)

        If DataAccess2.ServerRegistry.Server01.GetDatatable(SQL, _districtRateAdapter, _districtRateTable) = False Then
        End If

        GetMainGrid().DataSource = _districtRateTable
    End Sub

    ''' <summary>
    ''' Copies each main-grid row into columns 0 to 4 of the rate-plan grid and works out _areaCode.
    ''' It then draws the polygons through 해당동_읽은DB_예외지역_지도에표시하기 and clears the selection. It runs
    ''' only while _exceptionMapDirty is False.
    ''' </summary>
    Public Sub 해당상점예외지역금액설정표시()
        sPolygonXmlStore = ""

        Dim b_break As Boolean
        Dim i_code As Integer
        Dim i_row As Integer
        Dim s_name As String

        If _exceptionMapDirty = True Then
        Else
            _exceptionMapDirty = True
            ' The row count is captured once here. The drawing routine reuses _cachedCount, so
            ' that routine must follow this one while the main grid still has at least this many
            ' rows.
            _cachedCount = GetMainGrid().RowCount
            Application.DoEvents()

            b_break = False
            ' Setting RowCount sizes the rate-plan grid row for row with the main grid.
            GetRatePlanGrid().RowCount = _cachedCount
            _areaCode = 1

            For i_row = 0 To _cachedCount - 1
                ' CInt throws on a value it cannot convert. No handler exists here, so the error
                ' goes to the caller.
                i_code = CInt(GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946752)).Value)
                s_name = GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946764)).Value.ToString & StringTable.StringTable.GetResourceString(946776)

                GetRatePlanGrid().Rows(i_row).Cells(0).Value = s_name
                GetRatePlanGrid().Rows(i_row).Cells(1).Value = GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946786)).Value
                GetRatePlanGrid().Rows(i_row).Cells(2).Value = GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946794)).Value
                GetRatePlanGrid().Rows(i_row).Cells(3).Value = i_code
                GetRatePlanGrid().Rows(i_row).Cells(4).Value = GetMainGrid().Rows(i_row).Cells(4).Value.ToString.Trim

                ' _areaCode ends as the first gap in a run of codes that starts at 1, in row
                ' order. Codes 1,2,3,5 step it to 2,3,4, and then 5≠4 stops the run, leaving 4.
                ' Codes 1,1 give 2. A first code of 2 leaves it at 1.
                If Not b_break Then
                    If _areaCode = i_code Then
                        _areaCode = _areaCode + 1
                    Else
                        b_break = True
                    End If
                End If

                ' DoEvents on each row keeps the form repainting, but it also lets other event
                ' handlers run in the middle of the loop.
                Application.DoEvents()
            Next

            해당동_읽은DB_예외지역_지도에표시하기()
            GetRatePlanGrid().ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' For each of the first _cachedCount main-grid rows, builds a label from the name and the
    ''' formatted fee. It then sends a non-empty polygon to both map browsers, highlighted with that
    ''' label.
    ''' </summary>
    Public Sub 해당동_읽은DB_예외지역_지도에표시하기()
        Dim s_fee As String = ""
        Dim s_polygon As String
        Dim i_code As Integer
        Dim i_row As Integer
        Dim s_name As String

        For i_row = 0 To _cachedCount - 1
            i_code = CInt(GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946804)).Value)
            s_name = GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946816)).Value.ToString & StringTable.StringTable.GetResourceString(946828)
            s_fee = Format(GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946838)).Value, StringTable.StringTable.GetResourceString(946846))
            ' A blank formatted fee is replaced with a fixed resource text, so the label always
            ' carries some fee text.
            If Trim(s_fee) = "" Then s_fee = StringTable.StringTable.GetResourceString(946864)

            s_polygon = GetMainGrid().Rows(i_row).Cells(StringTable.StringTable.GetResourceString(946876)).Value.ToString.Trim
            ' The suffix is added only to the last row's polygon, and it is added before the
            ' emptiness test below.
            If i_row = _cachedCount - 1 Then s_polygon = s_polygon & StringTable.StringTable.GetResourceString(946890)

            If s_polygon <> "" Then
                ShowHighlightedMessage(GetMapBrowser(), s_polygon, s_name & StringTable.StringTable.GetResourceString(946948) & s_fee & StringTable.StringTable.GetResourceString(946994))
                ShowHighlightedMessage(GetMapBrowser2(), s_polygon, s_name & StringTable.StringTable.GetResourceString(947020) & s_fee & StringTable.StringTable.GetResourceString(947066))
            End If

            Application.DoEvents()
        Next
    End Sub

    '점의 경위도 읽기
    Private Function ParseDouble(ByVal d_value As String) As Double

        Dim d_temp As Double
        Try
            d_temp = Convert.ToDouble(d_value)
        Catch ex As Exception
            d_temp = 0
        End Try

        Return d_temp

    End Function

    '교차검사 선분과 선분이 교차하는지 판별
    Private Function SegmentsIntersect(ByVal line1_x1 As Double, ByVal line1_y1 As Double, ByVal line1_x2 As Double, ByVal line1_y2 As Double, ByVal line2_x1 As Double, ByVal line2_y1 As Double, ByVal line2_x2 As Double, ByVal line2_y2 As Double) As Boolean
        ' These are the direction vectors of both segments. Their cross product at the next step
        ' is the shared denominator of the two intersection parameters.
        Dim d_line1_x As Double = line1_x2 - line1_x1
        Dim d_line1_y As Double = line1_y2 - line1_y1
        Dim d_line2_x As Double = line2_x2 - line2_x1
        Dim d_line2_y As Double = line2_y2 - line2_y1

        Dim d_temp_1 As Double = (d_line1_x * d_line2_y) - (d_line2_x * d_line1_y)
        ' A zero denominator means parallel or collinear lines. Overlapping collinear segments
        ' therefore count as not intersecting.
        If d_temp_1 = 0 Then
            '두 선분이 평행이거나 한점에서 만남.
            Return False
        End If

        ' Keeping the sign of the denominator lets every later test compare numerators against it
        ' without dividing.
        Dim b_plus_check As Boolean
        If d_temp_1 > 0 Then
            b_plus_check = True
        Else
            b_plus_check = False
        End If

        Dim d_temp_2 As Double = line1_x1 - line2_x1
        Dim d_temp_3 As Double = line1_y1 - line2_y1

        ' Numerator of the parameter along the second segment. The two sign checks and the two
        ' comparisons with d_temp_1 confine both ratios between 0 and 1. For (0,0)-(2,2) against
        ' (0,2)-(2,0), the denominator is -8 and both numerators are -4. That gives ratios of 0.5
        ' and returns True at (1,1).
        Dim d_temp_4 As Double = (d_line1_x * d_temp_3) - (d_line1_y * d_temp_2)

        If d_temp_4 < 0 Then
            If b_plus_check = True Then
                Return False
            End If
        Else
            If b_plus_check = False Then
                Return False
            End If
        End If

        ' Numerator of the parameter along the first segment.
        Dim d_temp_5 As Double = (d_line2_x * d_temp_3) - (d_line2_y * d_temp_2)

        If d_temp_5 < 0 Then
            If b_plus_check = True Then
                Return False
            End If
        Else
            If b_plus_check = False Then
                Return False
            End If
        End If

        If d_temp_4 > d_temp_1 Then
            If b_plus_check = True Then
                Return False
            End If
        Else
            If b_plus_check = False Then
                Return False
            End If
        End If

        If d_temp_5 > d_temp_1 Then
            If b_plus_check = True Then
                Return False
            End If
        Else
            If b_plus_check = False Then
                Return False
            End If
        End If

        Return True

    End Function

    '매개변수 도로점 경위도, xml 폴리곤 좌표들
    Private Function IsPointInsidePolygon(ByVal this_x As String, ByVal this_y As String, ByVal str_Total_XML As String) As Boolean

        Dim d_this_x As Double
        Dim d_this_y As Double

        Dim k As Integer = 0

        ' Strings exactly 25 characters long pass through ParseCoordinateText before conversion.
        ' All other strings are converted directly.
        If Len(this_x) = 25 Then
            d_this_x = ParseDouble(ScriptTools.Helpers.ParseCoordinateText(this_x))
        Else
            d_this_x = ParseDouble(this_x)
        End If

        If Len(this_y) = 25 Then
            d_this_y = ParseDouble(ScriptTools.Helpers.ParseCoordinateText(this_y))
        Else
            d_this_y = ParseDouble(this_y)
        End If

        Dim x1, y1 As String
        Dim x2, y2 As String

        '기존polygon X, Y값 각각 리스트->string
        x1 = ""
        y1 = ""
        x2 = ""
        y2 = ""

        ' Vertices are read as numbered tags X1/Y1, X2/Y2 and so on. Without an X1 the point is
        ' reported as outside.
        x1 = ScriptTools.Helpers.ExtractBetween(str_Total_XML, "X1")
        y1 = ScriptTools.Helpers.ExtractBetween(str_Total_XML, "Y1")

        If x1.Equals("") Then
            Return False
        End If

        Dim icount As Integer
        ' The scan stops at the first missing X index or at 100000, whichever comes first.
        For icount = 2 To 100000
            x2 = ScriptTools.Helpers.ExtractBetween(str_Total_XML, "X" & icount)
            y2 = ScriptTools.Helpers.ExtractBetween(str_Total_XML, "Y" & icount)

            '마지막점인지?
            If x2.Equals("") Then
                Exit For
            End If

            ' Tests the segment from the fixed point (30, 120.0) to the tested point against each
            ' edge between consecutively numbered vertices. The last vertex closes back to X1 only
            ' if the data repeats it.
            If SegmentsIntersect(30, 120.0, d_this_x, d_this_y, ParseDouble(x1), ParseDouble(y1), ParseDouble(x2), ParseDouble(y2)) = True Then       '동쪽방향 임의 긴 선분
                k = k + 1
            End If

            ' Slides the window so that the current end vertex becomes the start of the next edge.
            x1 = x2
            y1 = y2
        Next

        ' An odd number of crossings means inside. One crossing returns True; zero or two return
        ' False.
        If k Mod 2 = 0 Then  '짝수개면 false : 폴리곤 밖
            Return False
        Else
            Return True
        End If
    End Function

End Class
End Namespace
