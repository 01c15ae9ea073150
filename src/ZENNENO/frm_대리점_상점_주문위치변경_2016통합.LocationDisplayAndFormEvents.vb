' Positions the form's controls on a shared layout panel, shows a destination on the embedded map
' with its fare, filters a location grid by Korean initial into a second grid, and resets the
' screen. Destination display turns the distance text into the order amount, prepares buttons and
' the map position, then pushes coordinates and labels to the browser through BrowserScriptHelper
' before the fare is shown. Almost every placement depends on v_전체화면사이즈에서찾아준값, and values above
' 100 use larger fixed offsets. Closing only hides the form, so its fields and flags survive until
' it is shown again.
Imports System.Web
Imports System.Web.HttpUtility
Imports Microsoft.Office.Interop
Imports AppGlobals
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexed by the initial code in the filter: a row also matches when its first character
    ''' equals the entry at that code.
    ''' </summary>
    Dim p_특수문자 As String()
    ''' <summary>
    ''' Extra pixels added to the filtered grid's height in the normal-size layout only.
    ''' </summary>
    Const ListOffset As Integer = 22
    ''' <summary>
    ''' Records the last initial code passed to the filter.
    ''' </summary>
    Dim SelectedInitialCode As Integer

    Public Sub 목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        ComputeDistanceText()
        ' Val reads only the leading number, so "12.5km" gives 12.5 and an empty or non-numeric
        ' text gives 0.
        v_주문_목적지_금액 = Val(DistanceText)
        IsDestinationMode = True
        목적지표시_일경우_필요한_버턴초기화()
        wwwmap지도위치정하기(0)

        Me.웹브라우져.Visible = True
        ' For store-type origins the store's exception areas are drawn before the popup is
        ' navigated.
        If v_출발지타입 = 1 Then
            해당상점예외지역_전체그리기()
        End If
        Call BrowserScriptHelper.NavigateToPopup(웹브라우져, p_목적지_위도, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)

        Call 지도검색결과_요금_표시하기()

        ' The address and coordinate used for the popup are kept as the order's destination
        ' district and dong once display is done.
        v_목적지구 = DetailAddress
        v_목적지동 = DestinationCoordinate
        IsLocationShown = True
        p_화물자차입력중 = True
    End Sub

    Private Sub HandleFormShown(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub HandleLayoutChanged(sender As System.Object, e As System.EventArgs)
        ' Any layout change re-applies every absolute position, so manual moves of these controls
        ' do not persist.
        Call 초기_모든_버턴_위치초기화()
    End Sub

    Private Sub HandleFormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs)
        ' While the map is visible, both scripts are sent for the current latitude and city before
        ' the form goes away.
        If Me.웹브라우져.Visible Then
            Call BrowserScriptHelper.InvokeScriptWithLabel(웹브라우져, p_목적지_위도, CityCode, 0)
            Call BrowserScriptHelper.InvokeScriptPair(웹브라우져, p_목적지_위도, CityCode)
        Else
        End If
        ' Only an application exit or Windows shutdown lets the close go through; every other
        ' close is cancelled and the form is hidden, so the same instance and its state are
        ' reused.
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        e.Cancel = True
        Me.Hide()
    End Sub

    Public Sub 변경전_지도검색결과_요금_표시하기()

        Me.GetDealerPanel.Visible = False

        Call 선택된_동이름에_별표_추가할증이_있는지검사한다()

        ' Shows the amount with thousand separators and a 원 suffix, e.g. 15000 becomes "15,000원".
        Me.AddressLabel.Text = Format(v_주문_목적지_금액, "#,##0원")

        ' VAT is cleared before a fare method is chosen.
        v_주문_부가세 = 0

        ' Store-type origins use the dealer's designated fare; otherwise v_거리요금_구분 = 0 selects
        ' distance calculation and any other value selects the section table.
        If v_출발지타입 = 1 Then
            Call 요금제_대리점_지정요금제인경우_거리계산_요금표시()

        ElseIf v_거리요금_구분 = 0 Then
            Call 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()

        Else
            Call 요금제_거리계산_구간요금제인경우_요금제표시_GI_거리요금구간설정1_인경우()
        End If

        Me.HeaderPanel.Visible = False

    End Sub
    Public Sub 변경전_목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        ComputeDistanceText()
        v_주문_목적지_금액 = Val(DistanceText)
        IsDestinationMode = True
        목적지표시_일경우_필요한_버턴초기화()
        wwwmap지도위치정하기(0)

        Me.웹브라우져.Visible = True
        ' Unlike the method above, a page script runs first, and the fare comes from the
        ' pre-change fare display.
        Call BrowserScriptHelper.TryRunPageScript(웹브라우져)
        If v_출발지타입 = 1 Then
            해당상점예외지역_전체그리기()
        End If
        ' With no destination coordinate, the label and pair scripts are also sent after
        ' navigation; with one, only the popup is navigated.
        If DestinationCoordinate = "" Then
            Call BrowserScriptHelper.NavigateToPopup(웹브라우져, p_목적지_위도, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)
            Call BrowserScriptHelper.InvokeScriptWithLabel(웹브라우져, p_목적지_위도, CityCode, 0)
            Call BrowserScriptHelper.InvokeScriptPair(웹브라우져, p_목적지_위도, CityCode)
        Else
            Call BrowserScriptHelper.NavigateToPopup(웹브라우져, p_목적지_위도, CityCode, DetailAddress, DestinationCoordinate, DistanceText, True)
        End If
        변경전_지도검색결과_요금_표시하기()
    End Sub
    Public Sub 초기_모든_버턴_위치초기화()
        ' Every control is re-parented to p_배치패널 and placed at absolute pixel positions; later
        ' BringToFront calls stack above earlier ones.
        Me.cmb_동선택.Parent = Me.p_배치패널
        Me.cmb_동선택.Top = 3
        Me.cmb_동선택.Left = 0

        Me.cmb_동선택_text.Parent = Me.p_배치패널
        Me.cmb_동선택_text.Top = 4
        ' The text box sits 2 pixels right of the combo, e.g. a 120-wide combo at Left 0 puts it
        ' at 122.
        Me.cmb_동선택_text.Left = Me.cmb_동선택.Width + Me.cmb_동선택.Left + 2

        Me.btnRightToLeft.Parent = Me.p_배치패널
        Me.btnRightToLeft.Top = Me.cmb_동선택.Top
        If v_전체화면사이즈에서찾아준값 > 100 Then
            ' Continuing that example with a 150-wide text box, the button lands at 120 + 0 + 2 +
            ' 150 + 2 = 274.
            Me.btnRightToLeft.Left = Me.cmb_동선택.Width + Me.cmb_동선택.Left + 2 + Me.cmb_동선택_text.Width + 2
        Else
            Me.btnRightToLeft.Left = Me.cmb_동선택.Width + Me.cmb_동선택.Left + 2 + Me.cmb_동선택_text.Width + 2
        End If

        Me.dt_date.Parent = Me.p_배치패널
        Me.dt_date.Top = 3
        Me.dt_date.Left = 0

        Me.p_그리드상단탭.Parent = Me.p_배치패널
        Me.p_그리드상단탭.BringToFront()
        Me.p_그리드상단탭.Left = -1
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.p_그리드상단탭.Top = Me.cmb_동선택_text.Height + 7 + 2
        Else
            Me.p_그리드상단탭.Top = Me.cmb_동선택_text.Height + 7
        End If

        Me.FooterPanel.Parent = Me.p_배치패널
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.FooterPanel.Top = 41
        Else
            Me.FooterPanel.Top = 34
        End If
        Me.FooterPanel.Left = 0
        Me.FooterPanel.BringToFront()

        Me.GetLocationGrid2.Parent = Me.p_배치패널
        Me.GetLocationGrid2.BringToFront()
        Me.GetLocationGrid2.Left = 1

        Me.주소검색그리드선택.Parent = Me.p_배치패널
        Me.주소검색그리드선택.BringToFront()
        Me.주소검색그리드선택.Left = 1

        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.주소검색그리드선택.Top = 201
            ' The large layout leaves 240 pixels less than the grid panel, e.g. a 600-high panel
            ' gives 360 against 408 in the normal layout.
            Me.주소검색그리드선택.Height = Me.p_그리드패널.Height - 192 - 10 - 38
            Me.GetLocationGrid2.Top = 73
        Else
            Me.주소검색그리드선택.Top = 163
            Me.주소검색그리드선택.Height = Me.p_그리드패널.Height - 192
            Me.GetLocationGrid2.Top = 35
        End If
        Me.주소검색그리드선택.Visible = False

        Me.p_중지버턴.Parent = Me.p_배치패널
        Me.p_중지버턴.BringToFront()
        Me.p_중지버턴.Left = 1
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.p_중지버턴.Top = Me.p_그리드상단탭.Top + 2
        Else
            Me.p_중지버턴.Top = Me.p_그리드상단탭.Top
        End If

        Me.GetDealerPanel.Parent = Me.p_배치패널
        Me.GetDealerPanel.BringToFront()
        Me.GetDealerPanel.Left = 1
        Me.GetDealerPanel.Top = 131


        Me.FilterPanel.Parent = Me.p_배치패널
        Me.FilterPanel.BringToFront()
        Me.FilterPanel.Top = 159
        Me.FilterPanel.Left = 1
        Me.FilterPanel.BackColor = Color.FromArgb(255, 255, 220)

        Me.HeaderPanel.Parent = Me.p_배치패널
        Me.HeaderPanel.Top = 33
        Me.HeaderPanel.Left = 1
        Me.HeaderPanel.BringToFront()
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.HeaderPanel.Top = Me.p_그리드상단탭.Top + 2
        Else
            Me.HeaderPanel.Top = Me.p_그리드상단탭.Top
        End If

        Me.GetSummaryPanel.Parent = Me.p_배치패널
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.GetSummaryPanel.Top = Me.cmb_동선택_text.Height + 6 + 2
        Else
            Me.GetSummaryPanel.Top = Me.cmb_동선택_text.Height + 6
        End If
        Me.GetSummaryPanel.Left = -1
        Me.GetSummaryPanel.BringToFront()

        Me.GetReportBrowser.Parent = Me.p_배치패널
        Me.GetReportBrowser.BringToFront()
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.GetReportBrowser.Top = Me.GetSummaryPanel.Top + 5
        Else
            Me.GetReportBrowser.Top = FlagBit32
        End If
        ' The report browser fills the layout panel except for 45 pixels.
        Me.GetReportBrowser.Height = Me.p_배치패널.Height - 45
        Me.GetReportBrowser.Width = Me.p_그리드상단탭.Width - 4
        Me.GetReportBrowser.Left = 0

        Me.cmb_수발주타입.Parent = Me.p_배치패널
        Me.cmb_수발주타입.Top = 3
        Me.cmb_수발주타입.Left = 70
    End Sub


    ''' <summary>
    ''' Rebuilds the second grid from the first, keeping rows whose name (column 2) starts in the
    ''' chosen initial's range, then puts matching dong names from the combo above them.
    ''' </summary>
    Public Sub 동선택후_아파트즐겨찾기_DATA배치를_가나다로_변경하기(ByVal i_가나다_코드 As Integer)
        ListMode = 1

        ' Any runtime error, such as a null cell or an empty name, skips that statement. It does
        ' not stop the filter, so the list can be partly filled; a row whose name is empty or
        ' cannot be read is left out.
        On Error Resume Next
        Call 초기화시_도착지_금액_목적지_변수정리()

        Dim i As Integer, ii As Integer, j As Integer, a_자음 As String
        Dim s_문자 As String = ""
        i = 0
        ii = 0

        ' Output rows are counted by i and the grid is grown one row at a time, so it starts
        ' empty.
        SelectedInitialCode = i_가나다_코드
        Me.GetLocationGrid2.RowCount = 0

        For ii = 0 To _rowCount - 1
            a_자음 = ""
            a_자음 = Me.GetLocationGrid.Rows(ii).Cells(2).Value.ToString()
            If a_자음 = "" Then Continue For
            ' Code 16 keeps names whose first character sorts above ㅎ or below ㄱ under the string
            ' comparison in effect.
            If i_가나다_코드 = 16 Then
                If (a_자음.Substring(0, 1) > "ㅎ" Or a_자음.Substring(0, 1) < "ㄱ") Then
                    GetLocationGrid2.RowCount = i + 1
                    ' Source columns 3, 4, 5, 6, 8, 10 and 12 fill target columns 1, 2, 3, 4, 5, 7
                    ' and 8.
                    GetLocationGrid2.Rows(i).Cells(1).Value = Me.GetLocationGrid.Rows(ii).Cells(3).Value.ToString()
                    GetLocationGrid2.Rows(i).Cells(2).Value = Me.GetLocationGrid.Rows(ii).Cells(4).Value.ToString()
                    GetLocationGrid2.Rows(i).Cells(3).Value = Me.GetLocationGrid.Rows(ii).Cells(5).Value.ToString()
                    GetLocationGrid2.Rows(i).Cells(4).Value = Me.GetLocationGrid.Rows(ii).Cells(6).Value.ToString()
                    GetLocationGrid2.Rows(i).Cells(5).Value = Me.GetLocationGrid.Rows(ii).Cells(8).Value.ToString()
                    GetLocationGrid2.Rows(i).Cells(7).Value = Me.GetLocationGrid.Rows(ii).Cells(10).Value.ToString()
                    ' Spaces are stripped from the address, e.g. " 서울 중구 " becomes "서울중구".
                    GetLocationGrid2.Rows(i).Cells(8).Value = CStr(Replace(Me.GetLocationGrid.Rows(ii).Cells(12).Value.ToString().Trim, " ", ""))
                    i = i + 1
                End If
            Else
                ' Other codes keep names whose first character lies from InitialRangeStarts at
                ' that code up to but not including the entry at the next code, so the table needs
                ' an entry past every code used; this branch also copies source column 1 into
                ' column 10.
                If (a_자음.Substring(0, 1) >= InitialRangeStarts(i_가나다_코드) And a_자음.Substring(0, 1) < InitialRangeStarts(i_가나다_코드 + 1)) Or (a_자음.Substring(0, 1) = p_특수문자(i_가나다_코드)) Then
                    Me.GetLocationGrid2.RowCount = i + 1
                    Me.GetLocationGrid2.Rows(i).Cells(10).Value = Me.GetLocationGrid.Rows(ii).Cells(1).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(1).Value = Me.GetLocationGrid.Rows(ii).Cells(3).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(2).Value = Me.GetLocationGrid.Rows(ii).Cells(4).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(3).Value = Me.GetLocationGrid.Rows(ii).Cells(5).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(4).Value = Me.GetLocationGrid.Rows(ii).Cells(6).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(5).Value = Me.GetLocationGrid.Rows(ii).Cells(8).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(7).Value = Me.GetLocationGrid.Rows(ii).Cells(10).Value.ToString()
                    Me.GetLocationGrid2.Rows(i).Cells(8).Value = CStr(Replace(Me.GetLocationGrid.Rows(ii).Cells(12).Value.ToString().Trim, " ", ""))
                    i = i + 1
                End If
            End If
        Next
        ' Sorting happens before the dong header rows are inserted, so those headers stay at the
        ' top.
        Call 현위치에서_가장가까운거리를_재계산_Sort()

        j = 0
        If (Me.cmb_동선택.Items.Count > 0) Then
            ' Walking the combo from last to first while inserting at index 0 keeps the dong names
            ' in combo order; the "--한글--" placeholder is skipped.
            For ii = Me.cmb_동선택.Items.Count - 1 To 0 Step -1
                If Me.cmb_동선택.Items(ii).ToString() <> "--한글--" Then
                    If (Me.cmb_동선택.Items(ii).ToString().Substring(0, 1) >= InitialRangeStarts(i_가나다_코드) And Me.cmb_동선택.Items(ii).ToString().Substring(0, 1) < InitialRangeStarts(i_가나다_코드 + 1)) Or Me.cmb_동선택.Items(ii).ToString().Substring(0, 1) = p_특수문자(i_가나다_코드) Then
                        Me.GetLocationGrid2.Rows.Insert(0, 1)
                        Me.GetLocationGrid2.Rows(0).Cells(2).Value = CStr(Replace(Me.cmb_동선택.Items(ii).ToString().Trim, " ", ""))
                        Me.GetLocationGrid2.Rows(0).Cells(1).Value = ""
                        Me.GetLocationGrid2.Rows(0).Cells(3).Value = ""
                        Me.GetLocationGrid2.Rows(0).Cells(4).Value = ""
                        Me.GetLocationGrid2.Rows(0).Cells(5).Value = ""
                        ' Header rows have blank cells apart from the name and this label, and are
                        ' marked by yellow name and next cells.
                        Me.GetLocationGrid2.Rows(0).Cells(6).Value = "저장시간대별 거리"
                        If v_전체화면사이즈에서찾아준값 > 100 Then
                            Me.GetLocationGrid2.Rows(0).Height = 35
                        Else
                        End If
                        Me.GetLocationGrid2.Rows(0).Cells(2).Style.BackColor = Color.FromArgb(255, 255, 192)
                        Me.GetLocationGrid2.Rows(0).Cells(3).Style.BackColor = Color.FromArgb(255, 255, 192)
                    End If
                End If
            Next
        End If

        Me.GetLocationGrid2.ClearSelection()
        Me.FilterPanel.Visible = False
        v_주소지크게설정 = False
        ListSelectionIndex = 0
        Me.p_그리드상단탭.Visible = False
        If Me.FooterPanel.Visible = True Then
            Me.FooterPanel.Visible = False
        End If

        Me.cmb_동선택_text.Enabled = True
        HasApartmentCategory = False

        Me.HeaderPanel.Visible = False
        HasApartmentCategory = False
        Me.GetDealerPanel.Visible = False

        Dim p_상단 As Integer
        Dim g_상단 As Integer
        Dim p_인사 As Integer
        Dim g_인사 As Integer
        p_상단 = 0
        g_상단 = 0
        p_인사 = 0
        g_인사 = 0
        If v_전체화면사이즈에서찾아준값 > 100 Then
            p_상단 = 18
            g_상단 = 45
            p_인사 = 30
            g_인사 = FlagBit32
        End If

        Me.GetLocationGrid2.Width = Me.p_그리드패널.Width - 7
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.GetLocationGrid2.Top = 201
            Me.GetLocationGrid2.Height = Me.p_그리드패널.Height - 192 - 10 - 38
        Else
            ' Here the offsets are 0, so Top is the stop button height plus 73, and the height
            ' works out to the grid panel's height minus 196, e.g. 404 for a 600-high panel.
            Me.GetLocationGrid2.Top = Me.p_중지버턴.Height + 97 - 24 + p_상단
            Me.GetLocationGrid2.Height = Me.p_그리드패널.Height - 206 + 48 - 60 + ListOffset - g_상단

        End If

        Me.GetDealerPanel.Visible = False

        Me.GetLocationGrid2.Visible = True
        ' Column 7 is shown and columns 6 and 9 hidden; the address column is 360 wide in the
        ' large layout and 300 otherwise.
        Me.GetLocationGrid2.Columns(7).Visible = True
        If v_전체화면사이즈에서찾아준값 > 100 Then
            Me.GetLocationGrid2.Columns(8).Width = 360
            Me.GetLocationGrid2.Columns(1).Width = 100
        Else
            Me.GetLocationGrid2.Columns(8).Width = 300
            Me.GetLocationGrid2.Columns(1).Width = 100
        End If
        Me.GetLocationGrid2.Columns(6).Visible = False
        Me.GetLocationGrid2.Columns(9).Visible = False

        Me.p_그리드상단탭.Visible = True
        ' The map is hidden so the filtered grid is what the user sees.
        Me.웹브라우져.Visible = False

    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state: placeholder selected in the combo, search text and
    ''' labels cleared, every result panel and grid hidden, then the dong map refreshed.
    ''' </summary>
    Public Sub 초기화면_거리요금제_전용설정_화면선택(ByVal i_고객관리끄기 As Integer, ByVal i_지도끄기 As Integer)

        cmb_동선택_text를_동선택_으로표시하기()
        Me.cmb_동선택_text.Enabled = True
        ' Widens the text box to 187 pixels.
        Me.cmb_동선택_text.Width = 91 + 96

        v_검색문자열 = ""

        Me.AddressLabel.Text = ""
        Me.StoreNameLabel.Text = ""

        Me.p_그리드상단탭.Visible = False
        If Me.FooterPanel.Visible = True Then
            Me.FooterPanel.Visible = False
        End If
        Me.GetSummaryPanel.Visible = False
        Me.HeaderPanel.Visible = False
        Me.p_중지버턴.Visible = False
        Me.GetDealerPanel.Visible = False
        Me.GetLocationGrid2.Visible = False
        Me.HeaderPanel.Visible = False
        Me.FilterPanel.Visible = False
        Me.cmb_동선택_text.Text = ""
        Me.주소검색그리드선택.Visible = False

        If v_출발지타입 = 1 Then
            i_지도끄기 = 2
        End If

        If i_지도끄기 = 0 Then
            Me.웹브라우져.Visible = False
        Else
            Me.웹브라우져.Visible = False
        End If

        ' Runs only after all panels are hidden and the search string is cleared.
        Call RefreshDongMap()

    End Sub

    ''' <summary>
    ''' Makes sure the "--한글--" placeholder is in the combo and selected, then empties the text box.
    ''' </summary>
    Public Sub cmb_동선택_text를_동선택_으로표시하기()
        On Error Resume Next

        ' IsComboUpdating stays True only while the items and selection are being changed.
        IsComboUpdating = True
        Me.cmb_동선택.Visible = True
        If Me.cmb_동선택.Items.Count = 0 Then
            Me.cmb_동선택.Items.Add("--한글--")
        End If
        ' When the placeholder is not the first item, any copy is removed and it is added again at
        ' the end, so it ends up first or last.
        If Me.cmb_동선택.Items(0) = "--한글--" Then
        Else
            Me.cmb_동선택.Items.Remove("--한글--")
            Me.cmb_동선택.Items.Add("--한글--")
        End If
        Me.cmb_동선택.SelectedItem = "--한글--"
        IsComboUpdating = False

        Me.cmb_동선택_text.Text = ""

    End Sub
End Class
End Namespace
