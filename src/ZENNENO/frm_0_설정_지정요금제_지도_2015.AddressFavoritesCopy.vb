' Form logic for copying and reassigning address favourite rows in the tSale table and for showing
' a selected row's region in two embedded map browsers. Grid selections drive the work: a row's
' cells are cached in form fields (_cachedPolygonXml, _cachedMapHtml, _lastMapResponse), and the
' SQL builders read those fields, so a field must be set before the builder that uses it is
' called. Right-clicking the rate grid fills the tray menu from the charge grid and sets
' _isMapDirty, which makes the left-click loader skip its map update. Choosing a menu item runs a
' bulk UPDATE for each selected row. SQL is built by string concatenation with single quotes
' doubled and run through ServerRegistry.Database.ExecuteSQL, whose return of -1 is treated as
' success, and each of the three SQL-running methods traps errors with its own On Error GoTo
' handler.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports CefSharp
Imports CefSharp.WinForms
Imports Microsoft.Office.Interop
Imports System.DirectoryServices
Imports System.Net.Sockets
Imports MqttLib
Imports AppGlobals
Imports DataAccess2
Imports LayoutHelpers
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the tool panel returned by GetToolPanel red; the two reset handlers below set it back
    ''' to white.
    ''' </summary>
    Private Sub HighlightButtonRed(ByVal e As Object, ByVal g As System.EventArgs)
        GetToolPanel().BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Resets both the secondary button and the tool panel to white, unlike ResetButtonColor, which
    ''' resets only the tool panel.
    ''' </summary>
    Private Sub ResetBothButtonColors(ByVal e As Object, ByVal g As System.EventArgs)
        GetSecondaryButton().BackColor = Color.White
        GetToolPanel().BackColor = Color.White
    End Sub

    Private Sub ResetButtonColor(ByVal e As Object, ByVal g As System.EventArgs)
        GetToolPanel().BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Copies the tSale rows of the current address (_currentAddressCode) onto each address
    ''' selected in the page grid, with one INSERT ... SELECT per selected target. Copied rows keep
    ''' every source column except appType, which becomes GlobalState.DatabaseName, jemok, which
    ''' becomes the target address, and regdate, which becomes the server time read once at the
    ''' start.
    ''' </summary>
    Public Sub 주소_즐겨찾기_만_복사()

        Dim i As Integer, ii As Integer, checkFirstrow As Integer
        checkFirstrow = 0
        On Error GoTo 에러

        Dim fromsaleidx As String
        Dim target_adress As String
        Dim ConChk As Integer
        Dim strSql As String
        Dim istr As String
        Dim regdate As String
        Dim chk_th As String
        Dim chk_khg As Long
        strSql = ""

        ' Read once, so every row inserted in this run gets the same regdate.
        regdate = ServerRegistry.Database.GetSqlDateTime

        ii = GetPageGrid().RowCount
        ' An empty grid returns before the footer panel is shown, so no progress panel is left
        ' visible.
        If ii < 1 Then Exit Sub
        GetFooterPanel().Visible = True
        ' Lets the footer panel paint before the blocking loop starts; the DoEvents at the end of
        ' each iteration keeps the form responsive between inserts.
        Application.DoEvents()
        For i = 0 To ii - 1
            If GetPageGrid().Rows(i).Selected Then
                ' Cell 0 holds the target address written into jemok; cell 11 goes into
                ' _pageStartRow, so after the loop that field holds the value of the last selected
                ' row.
                target_adress = GetPageGrid().Rows(i).Cells(0).Value.ToString
                _pageStartRow = GetPageGrid().Rows(i).Cells(11).Value

                ConChk = 2

                checkFirstrow = 2

                ' A selected row equal to the current address is skipped, so the source rows are
                ' never copied onto themselves.
                If _currentAddressCode <> target_adress Then

                    fromsaleidx = ""
                    chk_khg = 0
                    strSql = ""
                    strSql = ""
                    strSql = strSql & "insert into tSALE("
                    strSql = strSql & "appType,"
                    strSql = strSql & "saleKhg,"
                    strSql = strSql & "saleName,"
                    strSql = strSql & "CarOwner,"
                    strSql = strSql & "carNumber,"
                    strSql = strSql & "carType,"
                    strSql = strSql & "DongCode,"
                    strSql = strSql & "gu,"
                    strSql = strSql & "dong,"
                    strSql = strSql & "jemok,"
                    strSql = strSql & "priceSeq,"
                    strSql = strSql & "waitTime,"
                    strSql = strSql & "insWdate,"
                    strSql = strSql & "payDate,"
                    strSql = strSql & "carcnt,"
                    strSql = strSql & "carcntMidam,"
                    strSql = strSql & "sale_saleZanPlus,"
                    strSql = strSql & "sale_faultZan,"
                    strSql = strSql & "saleMoney,"
                    strSql = strSql & "sale_tax,"
                    strSql = strSql & "saleMoneyTax,"
                    strSql = strSql & "useZqty,"
                    strSql = strSql & "useType,"
                    strSql = strSql & "fromDongCode,"
                    strSql = strSql & "fromgu,"
                    strSql = strSql & "fromdong,"
                    strSql = strSql & "fromjemok,"
                    strSql = strSql & "toDongCode,"
                    strSql = strSql & "togu,"
                    strSql = strSql & "todong,"
                    strSql = strSql & "tojemok,"
                    strSql = strSql & "NewKhg,"
                    strSql = strSql & "SaveKhg,"
                    strSql = strSql & "respos,"
                    strSql = strSql & "useZmoney,"
                    strSql = strSql & "adressid,"
                    strSql = strSql & "beforeAdress,"
                    strSql = strSql & "useSaleidx,"
                    strSql = strSql & "SAIDXCODE,"
                    strSql = strSql & "useMoney,"
                    strSql = strSql & "saleDate,"
                    strSql = strSql & "regdate,"
                    strSql = strSql & "carIn_str,"
                    strSql = strSql & "carOut_str,"
                    strSql = strSql & "carREAL_str,"
                    strSql = strSql & "carIn_end,"
                    strSql = strSql & "carOut_end,"
                    strSql = strSql & "carREAL_end,"
                    strSql = strSql & "carIn,"
                    strSql = strSql & "carOut,"
                    strSql = strSql & "carREAL,"
                    strSql = strSql & "edit_date,"
                    strSql = strSql & "chk_pm,"
                    strSql = strSql & "chk_app"
                    strSql = strSql & ") select "
                    strSql = strSql & "'" & Replace(GlobalState.DatabaseName, "'", "''") & "',"
                    strSql = strSql & "saleKhg,"
                    strSql = strSql & "saleName,"
                    strSql = strSql & "CarOwner,"
                    strSql = strSql & "carNumber,"
                    strSql = strSql & "carType,"
                    strSql = strSql & "DongCode,"
                    strSql = strSql & "gu,"
                    strSql = strSql & "dong,"
                    ' Position matters: this literal lands in the jemok column of the column list
                    ' above, replacing the source jemok with the target address.
                    strSql = strSql & "'" & Replace(target_adress, "'", "''") & "',"
                    strSql = strSql & "priceSeq,"
                    strSql = strSql & "waitTime,"
                    strSql = strSql & "insWdate,"
                    strSql = strSql & "payDate,"
                    strSql = strSql & "carcnt,"
                    strSql = strSql & "carcntMidam,"
                    strSql = strSql & "sale_saleZanPlus,"
                    strSql = strSql & "sale_faultZan,"
                    strSql = strSql & "saleMoney,"
                    strSql = strSql & "sale_tax,"
                    strSql = strSql & "saleMoneyTax,"
                    strSql = strSql & "useZqty,"
                    strSql = strSql & "useType,"
                    strSql = strSql & "fromDongCode,"
                    strSql = strSql & "fromgu,"
                    strSql = strSql & "fromdong,"
                    strSql = strSql & "fromjemok,"
                    strSql = strSql & "toDongCode,"
                    strSql = strSql & "togu,"
                    strSql = strSql & "todong,"
                    strSql = strSql & "tojemok,"
                    strSql = strSql & "NewKhg,"
                    strSql = strSql & "SaveKhg,"
                    strSql = strSql & "respos,"
                    strSql = strSql & "useZmoney,"
                    strSql = strSql & "adressid,"
                    strSql = strSql & "beforeAdress,"
                    strSql = strSql & "useSaleidx,"
                    strSql = strSql & "SAIDXCODE,"
                    strSql = strSql & "useMoney,"
                    strSql = strSql & "saleDate,"
                    ' Goes into regdate; the value comes from the server and is inserted without
                    ' quote doubling.
                    strSql = strSql & "'" & regdate & "',"
                    strSql = strSql & "carIn_str,"
                    strSql = strSql & "carOut_str,"
                    strSql = strSql & "carREAL_str,"
                    strSql = strSql & "carIn_end,"
                    strSql = strSql & "carOut_end,"
                    strSql = strSql & "carREAL_end,"
                    strSql = strSql & "carIn,"
                    strSql = strSql & "carOut,"
                    strSql = strSql & "carREAL,"
                    strSql = strSql & "edit_date,"
                    strSql = strSql & "chk_pm,"
                    strSql = strSql & "chk_app"
                    ' The source filter picks every row of the current address within the same
                    ' appType; when no row matches, the INSERT adds nothing.
                    strSql = strSql & " from tSale where jemok='" & Replace(_currentAddressCode, "'", "''") & "' and appType='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                    ' Any result other than -1 shows an error naming the source address, and the
                    ' loop then moves on to the next selected row.
                    If ServerRegistry.Database.ExecuteSQL(strSql) = -1 Then
                    Else
                        MsgBox(_currentAddressCode & "주소 추가 에러 발생 ! ")
                    End If


                End If
            End If
            Application.DoEvents()
        Next

        GetFooterPanel().Visible = False
        ' Str puts a leading space before a non-negative number, so Trim is needed: Str(15) gives
        ' " 15" and istr becomes "15".
        istr = Trim(Str(GlobalState.LoginEmployeeId))
        ' The completion log is sent only for a nonzero LoginEmployeeId; it records the employee
        ' and the DatabaseName the rows were copied into.
        If GlobalState.LoginEmployeeId <> 0 Then
            chk_th = "주소 추가 : " & istr
            strSql = "등록사원:" & istr & " -> 대상사원:" & GlobalState.DatabaseName & "  주소 추가 완료 : " & regdate
            Call MqttService.관리자_로그(chk_th, strSql)
        End If

        ' Ends the normal path so execution does not fall into the handler below.
        Exit Sub
        Dim response_vb As MsgBoxResult
        Dim result_vb As MsgBoxResult

에러:
        Dim errorNumber1 As Integer = Err.Number
        Dim errorMessage1 As String = Err.Description

        Dim anotherErrorMessage2 As String
        Dim strerror As String

        ' For these four error numbers the handler shows the message and resumes at the statement
        ' after the one that failed, so the copy loop continues.
        If errorNumber1 = 52 Or errorNumber1 = 70 Or errorNumber1 = 75 Or errorNumber1 = 76 Then
            strerror = ""
            strerror = errorMessage1
            response_vb = MsgBox(strerror)
            Resume Next
        End If

        ' Any other error shows two message boxes, and the sub then ends without resuming.
        anotherErrorMessage2 = errorNumber1 & " - " & errorMessage1

        strerror = ""
        strerror = "주소_즐겨찾기 추가 에러 발생 : ," & errorNumber1
        response_vb = MsgBox(strerror)

        anotherErrorMessage2 = errorNumber1 & ControlChars.CrLf & "Click Resume to continue." & " - " & errorMessage1

        result_vb = MsgBox(anotherErrorMessage2, MsgBoxStyle.AbortRetryIgnore, "에러발생")


    End Sub

    Private Sub OnBookmarkCellContentClick(ByVal e As Object, ByVal g As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Runs when an item of the tray menu built by OnBookmarkCellRightClick is clicked. After a
    ''' yes/no confirmation it moves every selected rate-grid row to the chosen gu by calling
    ''' 선택동에_즐겨찾기_일괄복사하기 once per row.
    ''' </summary>
    Private Sub OnRegionMenuItemClicked(ByVal e As Object, ByVal g As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles trayContextMenu.ItemClicked

        GetTrayContextMenu().Hide()

        ' The clicked menu text becomes the gu value that the update assigns.
        GlobalState.Selectgus = g.ClickedItem.ToString

        ' The prompt shows how many rows are selected and the chosen gu; any answer other than Yes
        ' leaves without changes.
        If MsgBox("선택 " & GetRateGrid().SelectedRows.Count & "경로를 " & GlobalState.Selectgus & " 동으로 이동을 진행하시겠습니까?",
          MsgBoxStyle.YesNo) = vbYes Then
        Else
            Exit Sub
        End If


        Dim jj As Integer
        jj = 0

        For jj = 0 To GetRateGrid().RowCount - 1
            If GetRateGrid().Rows(jj).Selected Then
                ' Cells 3, 4 and 1 are cached in the form fields that the update method reads, so
                ' they must be set before the call for each row.
                _cachedPolygonXml = GetRateGrid().Rows(jj).Cells(3).Value
                _cachedMapHtml = GetRateGrid().Rows(jj).Cells(4).Value
                _lastMapResponse = GetRateGrid().Rows(jj).Cells(1).Value.ToString.Trim

                선택동에_즐겨찾기_일괄복사하기()

            End If
        Next

        ' Shown after the loop whatever each row's outcome; rows that failed have already reported
        ' through their own message boxes.
        MsgBox("이동이 완료되었습니다.", MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Rewrites the tSale rows that match the cached dong code and jemok, the current DatabaseName
    ''' as AppType and GlobalState.ChooseSaleKhg. It sets gu to GlobalState.Selectgus, respos to
    ''' _lastMapResponse and edit_date to the server time. The query is built in the shared
    ''' GlobalState.SqlQuery, so other code reading that field afterwards sees this text.
    ''' </summary>
    Public Sub 선택동에_즐겨찾기_일괄복사하기()

        Dim jjtxt As String
        Dim regdate As String = ServerRegistry.Database.GetSqlDateTime

        GlobalState.SqlQuery = ""
        On Error GoTo 에러
        GlobalState.SqlQuery = ""
        GlobalState.SqlQuery = GlobalState.SqlQuery & "UPDATE tSALE Set "
        ' DongCode and jemok are set to the same values the WHERE clause matches on, so only
        ' gu, respos and edit_date actually change.
        GlobalState.SqlQuery = GlobalState.SqlQuery & " DongCode='" & Replace(_cachedPolygonXml, "'", "''") & "', "
        GlobalState.SqlQuery = GlobalState.SqlQuery & " gu='" & Replace(GlobalState.Selectgus, "'", "''") & "', "
        GlobalState.SqlQuery = GlobalState.SqlQuery & " jemok='" & Replace(_cachedMapHtml, "'", "''") & "', "
        GlobalState.SqlQuery = GlobalState.SqlQuery & " respos='" & Replace(_lastMapResponse, "'", "''") & "', "
        GlobalState.SqlQuery = GlobalState.SqlQuery & " edit_date='" & regdate & "' "
        GlobalState.SqlQuery = GlobalState.SqlQuery & " where  AppType='" & Replace(GlobalState.DatabaseName, "'", "''") & "' and dongcode='" & Replace(_cachedPolygonXml, "'", "''") & "' "
        ' ChooseSaleKhg is concatenated without quotes, so it is compared as a number; for
        ' example, 37 gives saleKhg=37.
        GlobalState.SqlQuery = GlobalState.SqlQuery & " and jemok='" & Replace(_cachedMapHtml, "'", "''") & "' and saleKhg=" & GlobalState.ChooseSaleKhg & " "
        jjtxt = ""
        GlobalState.SqlQuery = GlobalState.SqlQuery & " and adressid='" & jjtxt & "'"

        ' On -1 a separate commit statement is sent; on any other result the full SQL text is
        ' shown with the error message, so the failing query can be seen.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlQuery) = -1 Then


            ServerRegistry.Database.ExecuteSQL("commit")

        Else
            MsgBox(GlobalState.SqlQuery & "    동별 주소 본사이동 에러")
        End If


        Exit Sub
        Dim response_vb As MsgBoxResult

에러:
        ' Every error here shows one critical box and ends the sub without resuming; the caller's
        ' loop then moves on to its next row.
        Dim errorNumber1 As Integer = Err.Number
        Dim errorMessage1 As String = Err.Description

        Dim anotherErrorMessage2 As String
        Dim strerror As String

        anotherErrorMessage2 = errorNumber1 & " - " & errorMessage1

        strerror = ""
        strerror = "선택동에_즐겨찾기_일괄복사하기 에러 발생 : ," & errorMessage1
        response_vb = MsgBox(strerror, MsgBoxStyle.Critical)


    End Sub

    ''' <summary>
    ''' Right-click handler for a rate-grid cell. Header cells are ignored, and a click with any
    ''' other button clears _isMapDirty so that left clicks load map details again.
    ''' </summary>
    Private Sub OnBookmarkCellRightClick(ByVal e As Object,
        ByVal g As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        If g.RowIndex = -1 Or g.ColumnIndex = -1 Then Exit Sub
        ' Comparisons bind left to right, so this reads (g.Button = MouseButtons.Right) = False
        ' and is true for every button except the right one.
        If g.Button = MouseButtons.Right = False Then
            _isMapDirty = False
            Exit Sub
        Else

            ' Set before the row-count check, so a right click blocks LoadBookmarkDetails even
            ' when no menu is shown.
            _isMapDirty = True

            Dim ptMousePosition As Point
            ' The cursor is converted to rate-grid client coordinates because the menu is shown
            ' relative to that grid.
            ptMousePosition = GetRateGrid().PointToClient(Cursor.Position)



            If GetChargeGrid().RowCount > 1 Then

            Else
                Exit Sub
            End If
            GetTrayContextMenu().Items.Clear()
            ' Takes cell 0 of charge-grid rows 0 to RowCount-2, leaving out the last row; with
            ' RowCount 4 the menu gets rows 0, 1 and 2.
            For jl As Integer = 1 To GetChargeGrid().RowCount - 1
                GetTrayContextMenu().Items.Add(GetChargeGrid().Rows(jl - 1).Cells(0).Value.ToString)
            Next

            GetTrayContextMenu().Show(GetRateGrid(), ptMousePosition)
        End If


    End Sub

    ''' <summary>
    ''' Shows the clicked rate-grid row on both map browsers and fills the labels and the number
    ''' input. It runs only for a single-row selection and only when the last button press was not a
    ''' right click, as tracked by _isMapDirty.
    ''' </summary>
    Private Sub LoadBookmarkDetails(ByVal e As Object,
        ByVal g As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        Dim addrSpan As String

        If g.RowIndex = -1 Or g.ColumnIndex = -1 Then Exit Sub

        If GetRateGrid().SelectedRows.Count > 1 Then Exit Sub

        If _isMapDirty Then Exit Sub

        GetHeaderPanel().Visible = True

        ' Cells 1, 3 and 4 stay in the cached fields after this call, so later code that reads
        ' them sees the last clicked row.
        _cachedZoneId = GetRateGrid().Rows(g.RowIndex).Cells(1).Value
        _cachedPolygonXml = GetRateGrid().Rows(g.RowIndex).Cells(3).Value
        _cachedMapHtml = GetRateGrid().Rows(g.RowIndex).Cells(4).Value
        addrSpan = GetRateGrid().Rows(g.RowIndex).Cells(0).Value.ToString.Trim
        ' Only a value of exactly 25 characters is sent to the maps together with its dong code;
        ' otherwise the labels are cleared and a fallback location is shown.
        If Len(_cachedMapHtml) = 25 Then

            BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), _cachedPolygonXml, _cachedMapHtml)
            BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), _cachedPolygonXml, _cachedMapHtml)

            GetStatusLabel2().Text = _cachedPolygonXml
            GetTitleLabel().Text = _cachedMapHtml
            GetSpanLabel().Text = addrSpan
            ' The number input takes cell 11 in this branch and cell 12 in the other.
            GetNumberInput().Text = GetRateGrid().Rows(g.RowIndex).Cells(11).Value

        Else
            GetStatusLabel2().Text = ""
            GetTitleLabel().Text = ""
            GetNumberInput().Text = GetRateGrid().Rows(g.RowIndex).Cells(12).Value

            ' Fallback order: the cached agency pair if its name is 25 characters long, otherwise
            ' the GlobalState default dong code and address. Both fallbacks then call
            ' InvokePageReset on each browser.
            If Len(_cachedAgencyName) = 25 Then
                GetSpanLabel().Text = addrSpan


                BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), _altRegionKey, _cachedAgencyName)
                BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), _altRegionKey, _cachedAgencyName)

                BrowserScriptHelper.InvokePageReset(GetMapBrowser2())
                BrowserScriptHelper.InvokePageReset(GetMapBrowser())
            Else

                GetSpanLabel().Text = ""

                BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), GlobalState.DefaultDongCode, GlobalState.DefaultAddress)
                BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), GlobalState.DefaultDongCode, GlobalState.DefaultAddress)

                BrowserScriptHelper.InvokePageReset(GetMapBrowser2())
                BrowserScriptHelper.InvokePageReset(GetMapBrowser())


            End If

        End If

    End Sub


    Private Sub OnFormClosing(ByVal e As Object,
        ByVal g As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' After a yes/no confirmation, recomputes respos for every rate-grid row, then calls
    ''' 해당상점_소속_주소즐겨찾기_2015 once the footer panel is hidden again.
    ''' </summary>
    Private Sub OnResetRegionClick(ByVal e As Object,
        ByVal g As System.EventArgs)

        If MsgBox("로딩할 날자를 지정해주세요 !",
            MsgBoxStyle.YesNo) = vbYes Then
        Else
            Exit Sub
        End If

        GetFooterPanel().Visible = True
        ' Lets the footer panel paint before the long loop begins.
        Application.DoEvents()

        주소즐겨찾기_해당지역_구역다시설정하기()

        GetNoteLabel().Text = "지역 설정 완료"


        GetFooterPanel().Visible = False
        해당상점_소속_주소즐겨찾기_2015()


    End Sub

    ''' <summary>
    ''' For each rate-grid row, calls BrowserScriptHelper.LoadRecordFromDatabase with the row's dong
    ''' code and jemok, then writes a new respos into the tSale row whose saleidx is in cell 6. The
    ''' value written depends on the call's result: bNUm when it returns False, saleidx_up
    ''' otherwise.
    ''' </summary>
    Public Sub 주소즐겨찾기_해당지역_구역다시설정하기()

        Dim i As Integer
        Dim dongchk As Integer
        Dim cntchk As Long
        Dim bNUm As Integer
        Dim bNUm2 As Long
        Dim saleidx_up As Long, saleidx_upCode As Integer
        For i = 0 To GetRateGrid().RowCount - 1
            ' i is zero-based, so the first row shows 0 as the number of rows done.
            GetNoteLabel().Text = "[구역수정 : " & GetRateGrid().RowCount & "건 중 " & i & "건 돌는중 !]"
            Application.DoEvents()

            ' These assignments overwrite the cached fields that LoadBookmarkDetails and the
            ' update method also use, so after the loop they hold the last row's values.
            _cachedPolygonXml = GetRateGrid().Rows(i).Cells(3).Value.ToString.Trim
            _cachedMapHtml = GetRateGrid().Rows(i).Cells(4).Value.ToString.Trim

            dongchk = 2


            saleidx_up = GetRateGrid().Rows(i).Cells(5).Value
            cntchk = 0
            bNUm = 0
            bNUm2 = GetRateGrid().Rows(i).Cells(6).Value
            saleidx_upCode = 0

            ' These are zeroed right before the call; the UPDATE writes their values as they stand
            ' after it returns.
            saleidx_up = 0
            cntchk = 0
            bNUm = 0

            If BrowserScriptHelper.LoadRecordFromDatabase(GlobalState.SlipDate, GlobalState.DatabaseName, _cachedPolygonXml, _cachedMapHtml, dongchk, saleidx_up,
                cntchk, bNUm, saleidx_upCode) = False Then

                GlobalState.SqlQuery = ""
                On Error GoTo 에러
                GlobalState.SqlQuery = ""
                ' The value is concatenated unquoted, so respos is set as a number; for example,
                ' bNUm 3 and saleidx 120 give UPDATE tSale set respos=3 where saleidx=120.
                GlobalState.SqlQuery = GlobalState.SqlQuery & "UPDATE tSale set respos=" & bNUm & " "
                GlobalState.SqlQuery = GlobalState.SqlQuery & "where saleidx=" & bNUm2
                If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlQuery) = -1 Then
                Else
                    MsgBox("주소 수정에 오류가 생겼습니다.", MsgBoxStyle.Critical)

                End If


            Else
                GlobalState.SqlQuery = ""
                On Error GoTo 에러
                GlobalState.SqlQuery = ""
                GlobalState.SqlQuery = GlobalState.SqlQuery & "UPDATE tSale set respos=" & saleidx_up & " "
                ' Reads cell 6 again, the same cell bNUm2 was taken from.
                GlobalState.SqlQuery = GlobalState.SqlQuery & "where saleidx=" & GetRateGrid().Rows(i).Cells(6).Value
                If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlQuery) = -1 Then
                Else
                    MsgBox("주소 수정에 오류가 생겼습니다.", MsgBoxStyle.Critical)
                End If

            End If

        Next
        Exit Sub

        Dim response_vb As MsgBoxResult
        Dim result_vb As MsgBoxResult

에러:
        Dim errorNumber1 As Integer = Err.Number
        Dim errorMessage1 As String = Err.Description

        Dim anotherErrorMessage2 As String
        Dim strerror As String

        ' Same handling as in the copy method: these four error numbers show the message and
        ' resume after the failing statement, so the row loop carries on.
        If errorNumber1 = 52 Or errorNumber1 = 70 Or errorNumber1 = 75 Or errorNumber1 = 76 Then
            strerror = ""
            strerror = errorMessage1
            response_vb = MsgBox(strerror)
            Resume Next
        End If

        anotherErrorMessage2 = errorNumber1 & " - " & errorMessage1

        strerror = ""
        strerror = "구역 복사 에러 발생 : ," & errorNumber1
        response_vb = MsgBox(strerror)

        anotherErrorMessage2 = errorNumber1 & ControlChars.CrLf & "Click Resume to continue." & " - " & errorMessage1

        result_vb = MsgBox(anotherErrorMessage2, MsgBoxStyle.AbortRetryIgnore, "에러발생")



    End Sub

End Class
End Namespace
