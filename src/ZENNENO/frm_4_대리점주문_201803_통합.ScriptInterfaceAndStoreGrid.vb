' Receives callbacks from a web map script through a COM-visible object, and handles a click in
' the store list grid. ScriptInterface's address-search callback sets or clears global search
' flags. It then pulls the address, coordinates, zoom and a row index out of the returned text
' into GlobalState, and when the index is zero it swaps the preview browser for the direct search
' results. The grid click handler reads the current row and writes a record only when a count
' query for that row's idx returns zero. It then copies the row's fields into the form's controls,
' stores the row's coordinates, computes the distance, and positions and draws the map and fees in
' the second preview browser. 목적지위도경도_GPS_좌표를_가지고_위치표시하기 repeats the distance and map steps for
' coordinates already held in Latitude and Longitude.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the two map paths: the destination method stores its flag here after
    ''' CalculateDistance, and the grid click passes this field to CalculateDistance.
    ''' </summary>
    Dim _distanceFlag As Boolean

    ''' <summary>
    ''' ComVisible exposes the public methods to COM, which is what lets page script call these
    ''' callbacks.
    ''' </summary>
    <ComVisible(True)>
    Public Class ScriptInterface

        Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' 다음에서 호출되는 곳
        ''' </summary>
        Public Sub wwwCallBackPostDaumResult(sOkFlag01 As String, sXmlResult As String)

            ' A matching OK flag clears the current full address and sets the searching flag; any
            ' other value only clears the searching flag.
            If sOkFlag01 = StringTable.StringTable.GetResourceString(1140340) Then

                GlobalState.G_변환중_fullAddr = ""
                GlobalState.G_검색중 = True

            Else
                GlobalState.G_검색중 = False

            End If

            ' Reset to 0 on every callback, whether or not the search succeeded.
            GlobalState.G_Check_Internet_MAP_temp = 0

            ' DoEvents pumps pending window messages before parsing, so queued UI work can run
            ' here and other handlers may re-enter.
            System.Windows.Forms.Application.DoEvents()


            ' Each field is cut from the result text by ExtractBetween using a resource key and
            ' kept as a string in GlobalState.
            GlobalState.G_변환중_fullAddr = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1140346)))
            GlobalState.G_변환중_lng = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1140374)))
            GlobalState.G_변환중_lat = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1140400)))
            GlobalState.G_변환중_zoomLevel = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1140412)))

            ' Val returns 0 when the combined text has no leading number, so a missing index gives
            ' 0 instead of throwing; CInt then converts the Double.
            GlobalState.G_검색결과_지도저장행_idx2 = CInt(Val(StringTable.StringTable.GetResourceString(1140430) & ScriptTools.Helpers.ExtractBetween(sXmlResult, StringTable.StringTable.GetResourceString(1140436))))

            ' Only index 0 hides the map preview and shows the direct name-search results instead;
            ' a nonzero index leaves the browser as it is.
            If GlobalState.G_검색결과_지도저장행_idx2 = 0 Then
                My.Forms.frm_4_대리점주문_201803_통합.PreviewBrowser().Visible = False
                My.Forms.frm_4_대리점주문_201803_통합.직접검색_명칭검색_결과표시하기_20230915()
            End If

        End Sub

        ''' <summary>
        ''' 지도 검색후 확대축소 이동 후 결과
        ''' </summary>
        Public Sub wwwCallBackCenterPos(sCenterLat As String, sCenterLng As String, sZoom As String)

        End Sub

        ''' <summary>
        ''' 도로명 검색후에 호출되는 부분
        ''' </summary>
        Public Sub wwwCallBackClickXml(sXml As String)
            ' The raw XML is stored unparsed; the centre, click and drag callbacks have empty
            ' bodies, so those map events are accepted and ignored.
            sPolygonXmlStore = sXml
        End Sub


        ''' <summary>
        ''' 지도상 클릭한곳
        ''' </summary>
        Public Sub wwwCallBackClick(sCenterLat As String, sCenterLng As String)
        End Sub

        ''' <summary>
        ''' 지도 드레그 시작
        ''' </summary>
        Public Sub wwwCallBackDragStart()

        End Sub

        ''' <summary>
        ''' 지도 드레그 끝
        ''' </summary>
        Public Sub wwwCallBackDragEnd()
        End Sub

    End Class


    ''' <summary>
    ''' Every value is read from CurrentRow rather than from e.RowIndex, so this relies on the grid
    ''' having already made the clicked row current.
    ''' </summary>
    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim con As SqlConnection
        Dim ICount As Long
        Dim objds As SqlDataReader

        If GetSaveButton3().Visible = True Then GetSaveButton3().Visible = False


        ' Hiding the grid does not clear its current row, which is still read below.
        GetStoreListGrid().Visible = False

        ' These six row values feed both the existence query and the write statement.
        Dim idx As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139504)).Value.ToString
        Dim 상점ID As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139516)).Value.ToString
        Dim 상점명 As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139528)).Value.ToString
        Dim 대표자명 As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139540)).Value.ToString
        Dim 담당자명 As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139552)).Value.ToString
        Dim 지역3 As String = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1139566)).Value.ToString


        objds = Nothing

        con = New SqlConnection


        Dim strQueryy As String
        strQueryy = StringTable.StringTable.GetResourceString(1139580)
        ' Single quotes are doubled so that a quote inside idx stays within the SQL string
        ' literal; the database name comes from GlobalState.DatabaseName.
        strQueryy = strQueryy & StringTable.StringTable.GetResourceString(1139640) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1139674) & idx.Replace("'", "''") & StringTable.StringTable.GetResourceString(1139702)


        ' Long.Parse throws if the prefixed scalar result is not a whole number.
        ICount = Long.Parse(StringTable.StringTable.GetResourceString(1139712) & DataAccess2.ServerRegistry.Server01.GetOneValue(strQueryy))
        ' A positive count means the record already exists and nothing is written.
        If ICount > 0 Then
        Else
            ' The statement carries idx, 상점ID, 상점명, 대표자명, 담당자명 and 지역3, each with its quotes
            ' escaped, plus the current time in a resource format.
            Dim strQuery As String = StringTable.StringTable.GetResourceString(1139718)


            strQuery += StringTable.StringTable.GetResourceString(1139768)
            strQuery += StringTable.StringTable.GetResourceString(1139914)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1139936) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1139944)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1139954) & idx.Replace("'", "''") & StringTable.StringTable.GetResourceString(1139962)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1139972) & 상점ID.Replace("'", "''") & StringTable.StringTable.GetResourceString(1139980)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1139990) & 상점명.Replace("'", "''") & StringTable.StringTable.GetResourceString(1139998)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1140008) & 대표자명.Replace("'", "''") & StringTable.StringTable.GetResourceString(1140016)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1140026) & 담당자명.Replace("'", "''") & StringTable.StringTable.GetResourceString(1140034)
            strQuery = strQuery & StringTable.StringTable.GetResourceString(1140044) & 지역3.Replace("'", "''") & StringTable.StringTable.GetResourceString(1140052)
            strQuery += StringTable.StringTable.GetResourceString(1140062)
            strQuery += StringTable.StringTable.GetResourceString(1140080)

            strQuery = strQuery & StringTable.StringTable.GetResourceString(1140096) & Format(Now, StringTable.StringTable.GetResourceString(1140104)) & StringTable.StringTable.GetResourceString(1140128)
            strQuery += StringTable.StringTable.GetResourceString(1140144)

            ' A return of -1 counts as failure and shows the full SQL in a critical message box;
            ' the handler continues in either case.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(strQuery) <> -1 Then

            Else
                MsgBox(strQuery & StringTable.StringTable.GetResourceString(1140156), MsgBoxStyle.Critical)
            End If

        End If


        IsSearchMatched = False

        Dim i As Integer = 0

        ' Items are compared in order after a resource substring is stripped, and the first match
        ' sets the combo text to the item's full text; with no match the text stays unchanged.
        For i = 0 To GetDealerComboBox().Items.Count - 1

            If GetDealerComboBox().Items(i).ToString.Replace(StringTable.StringTable.GetResourceString(1140220), "") = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140226)).Value.ToString Then
                GetDealerComboBox().Text = GetDealerComboBox().Items(i).ToString

                Exit For
            End If

        Next

        ' Set regardless of whether a dealer matched.
        IsItemSelected = True


        RemarkTextBox().Text = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140238)).Value.ToString
        PhoneInput().Text = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140250)).Value.ToString

        GetCustomerCodeBox().Text = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140266)).Value.ToString

        StatusLabel().Text = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140282)).Value.ToString
        GetNoteTextBox().Text = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140300)).Value.ToString

        ' Switches panels: the toolbar, footer and customer grid are hidden; the button and
        ' summary panels are shown; the order panel and its grid are hidden.
        GetToolbarPanel().Visible = False
        GetFooterPanel().Visible = False
        GetCustomerGrid().Visible = False


        If GetButtonPanel().Visible = True Then
        Else
            GetButtonPanel().Visible = True
        End If


        SummaryPanel().Visible = True
        ' The tax and discount options are reset for each newly chosen store.
        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False

        SummaryPanel().BringToFront()
        OrderPanel().Visible = False

        GetOrderGrid2().Visible = False

        GetButton11().Visible = True

        GetNoteTextBox().Visible = True


        RadioOptionE().Checked = True

        _isClosing = False

        ' The coordinates are kept as grid strings and are also copied into _contactPhone and
        ' _contactEmail.
        Latitude = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140316)).Value.ToString

        Longitude = GetStoreListGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(1140328)).Value.ToString


        _contactPhone = Latitude
        _contactEmail = Longitude


        ' CalculateDistance must run before _distanceText is read; Val takes its leading number
        ' and CLng rounds it, so "12.6" gives 13 and "12.5" gives 12.
        Call CalculateDistance(_distanceFlag)
        GlobalState.DistanceValue = CLng(Val(_distanceText))

        GetFooterPanel().Visible = False
        GetToolbarPanel().Visible = False
        GetButtonPanel().Visible = True
        SummaryPanel().Visible = True
        SummaryPanel().BringToFront()

        ' The map is positioned before the browser is shown and the exception areas are drawn. The
        ' popup then gets the map centre, the store coordinates and the distance.
        Call wwwmap지도위치정하기(0)

        GetPreviewBrowser2().Visible = True

        Call 해당상점예외지역_전체그리기()
        Call 해당상점예외지역_전체그리기()

        Call LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True)

        ' The fee display runs between the popup navigation and ShowStatusBox, which also receives
        ' ResultCount.
        Call 지도검색결과_요금_표시하기_20170413()

        Call LayoutHelpers.BrowserScriptHelper.ShowStatusBox(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True, ResultCount)

        GetPrintButton2().Focus()

    End Sub

    ''' <summary>
    ''' Uses the Latitude and Longitude already set rather than reading them from a row. A fresh
    ''' False flag goes to CalculateDistance and is then kept in _distanceFlag for later grid
    ''' clicks.
    ''' </summary>
    Public Sub 목적지위도경도_GPS_좌표를_가지고_위치표시하기()
        Dim b_stop_cmb As Boolean = False
        Call CalculateDistance(b_stop_cmb)
        GlobalState.DistanceValue = CLng(Val(_distanceText))
        _distanceFlag = b_stop_cmb
        _cardSelectionCancelled = True
        Call 목적지표시_일경우_필요한_버턴초기화()

        ' Exception areas are drawn here only when MapInt is 1, whereas the grid click always
        ' draws them.
        If GlobalState.MapInt = 1 Then Call 해당상점예외지역_전체그리기()

        Call wwwmap지도위치정하기(0)


        GetPreviewBrowser2().Visible = True

        ' Same navigation and fee display as the grid click, but without ShowStatusBox or moving
        ' focus.
        Call LayoutHelpers.BrowserScriptHelper.NavigateToPopup(GetPreviewBrowser2(), _mapLatitude, _mapLongitude, Latitude, Longitude, _distanceText, True)

        Call 지도검색결과_요금_표시하기_20170413()
    End Sub

End Class
End Namespace
