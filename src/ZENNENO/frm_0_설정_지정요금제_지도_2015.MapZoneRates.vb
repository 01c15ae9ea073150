' Partial form logic for map-based rate settings: it finds a rate by testing a point against
' stored polygons, drives two embedded WebBrowser map pages through script calls, and handles grid
' and checkbox events. On Load the browsers get scripting objects, and the saved map mode picks
' the tab and checkbox states; if no center is stored, one is derived and saved. On the first
' Shown event both browsers are navigated synchronously, centered, and the combos and lists are
' filled. NavigateAndWait and OnDocumentCompleted share _mapBrowser and _documentLoaded, and the
' two checkbox handlers share GlobalState.MapSettingMode with the settings insert.
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports LayoutHelpers

Namespace ZENNENO
Partial Public Class frm_0_설정_지정요금제_지도_2015
    Inherits Form

    ''' <summary>
    ''' Stays False until the first add-row click; after that, every click first clears the previous
    ''' row's cell 1 and the map path before adding another row.
    ''' </summary>
    Dim bIns_Flag As Boolean

    ''' <summary>
    ''' Returns CalcRate of the first POLYGON_2015 row, for this store and agency, whose
    ''' s_polygon_xml contains the point, or "" when none match or anything throws. The function has
    ''' no As clause, so it returns Object holding that string.
    ''' </summary>
    Function 지도영역요금구하기(ByVal s상점명 As String, ByVal s소속대리점명 As String, ByVal s위도 As String, ByVal s경도 As String)
        Dim cmd As New SqlClient.SqlConnection
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim sql As String = " SELECT * "
        sql += " FROM [POLYGON_2015] "
        ' Doubling single quotes keeps a name inside the SQL literal, e.g. a'b becomes 'a''b'.
        sql = sql & " WHERE 상점명= '" & s상점명.Replace("'", "''") & "' "
        sql = sql & "AND [소속대리점] = '" & s소속대리점명.Replace("'", "''") & "' "
        ' Order decides overlaps: if rows with R_Order 1 and 2 both contain the point, the loop
        ' exits at row 1 and returns its rate.
        sql += " ORDER BY R_Order ASC"

        Dim s As String = ""
        Try
            Call ServerRegistry.Database.GetReader(cmd, sql, reader)
            While reader.Read()
                ' Prefixing "" forces string concatenation, so a null field becomes an empty
                ' string rather than an object.
                Dim bPointIn As Boolean = IsPointInsidePolygon(s위도, s경도, "" & reader.Item("s_polygon_xml"))
                If bPointIn = True Then
                    s = "" & reader.Item("CalcRate")
                    Exit While
                End If
            End While
            Call ServerRegistry.Database.CloseReader(cmd, reader)
        Catch ex As Exception
            ' The reader is closed on both the success and the error path; any error collapses to
            ' an empty result.
            Call ServerRegistry.Database.CloseReader(cmd, reader)
            Return ""
        End Try
        Return s
    End Function


    Private Sub InvokeFirstMapScript(ByVal e As WebBrowser)
        e.Document.InvokeScript("remove_Polygon")
    End Sub
    Private Sub InvokeSecondMapScript(ByVal e As WebBrowser)
        e.Document.InvokeScript("remove_path")

    End Sub
    Private Sub InvokeThirdMapScript(ByVal e As WebBrowser)
        e.Document.InvokeScript("remove_marker")
    End Sub

    ''' <summary>
    ''' Sends one argument: the location, then the quoted title and the quoted HTML color.
    ''' Rebuilding the color from R, G and B drops alpha and the known-color name, so ToHtml gives
    ''' hex. For example, location 37.5,127.0 with title A and color (0,238,238) becomes
    ''' 37.5,127.0,"A","#00EEEE".
    ''' </summary>
    Private Sub InvokeScriptWithColor(ByVal e As WebBrowser, ByVal location As String, ByVal sTitle As String, ByVal nColor As Color)
        location += ",""" + sTitle + """"
        location += ",""" + Drawing.ColorTranslator.ToHtml(Color.FromArgb(nColor.R, nColor.G, nColor.B)) + """"
        e.Document.InvokeScript("create_image_marker", New String() {location})
    End Sub
    Private Sub ShowHighlightedMessage(ByVal e As WebBrowser, ByVal location As String, ByVal sTitle As String)
        InvokeScriptWithColor(e, location, sTitle, Color.FromArgb(0, 238, 238))
    End Sub


    ''' <summary>
    ''' Blocks the caller while pumping messages: it sleeps 10 ms and calls DoEvents each pass. It
    ''' stops when the handler sets _documentLoaded or after 500 passes, about five seconds plus
    ''' message time. The handler is removed and the flag reset either way, so the next call starts
    ''' clean.
    ''' </summary>
    Private Sub NavigateAndWait(ByVal e As WebBrowser, ByVal url As String)
        _mapBrowser = e
        _documentLoaded = False
        AddHandler _mapBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        _mapBrowser.Navigate(url)

        Dim nTry As Integer = 0
        While (_documentLoaded = False)

            nTry += 1
            Threading.Thread.Sleep(10)
            Application.DoEvents()

            If nTry > 500 Then
                Exit While
            End If
        End While
        RemoveHandler e.DocumentCompleted, AddressOf OnDocumentCompleted
        _documentLoaded = False
    End Sub

    Private Sub OnDocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

        ' DocumentCompleted can fire for inner frames before the page is done; checking ReadyState
        ' lets only the final completion end the wait.
        If _mapBrowser.ReadyState = WebBrowserReadyState.Complete Then
            _documentLoaded = True
            RemoveHandler _mapBrowser.DocumentCompleted, AddressOf OnDocumentCompleted
        End If

    End Sub


    ''' <summary>
    ''' Splits the trimmed _cachedXml on commas into column 0 of the charge grid, one piece per row,
    ''' plus one extra row. For example, "a,b,c" gives three filled rows and a fourth empty one; an
    ''' empty string still gives one empty piece and two rows.
    ''' </summary>
    Public Sub 문자분리하기()
        Dim s As String
        s = Trim(_cachedXml)
        Dim nCurrent As Integer = 0
        Dim ss As String = ""
        Dim sss() As String
        Dim nSplitCount As Integer
        sss = s.Split(",")
        nSplitCount = sss.Length
        GetChargeGrid().RowCount = nSplitCount + 1
        GetChargeGrid().Columns(0).Width = 160
        For i = 0 To nSplitCount - 1
            GetChargeGrid().Rows(i).Cells(0).Value = sss(i)
        Next
    End Sub

    ''' <summary>
    ''' Flips the shared flag, then writes it into column 0 of every detail row, so successive calls
    ''' alternate between checking all and unchecking all.
    ''' </summary>
    Private Sub ToggleAllRowChecks(ByVal sender As Object, ByVal e As System.EventArgs)
        If _allRowsChecked = True Then

            _allRowsChecked = False
        Else

            _allRowsChecked = True
        End If
        Dim i As Integer
        For i = 0 To GetDetailGrid().RowCount - 1
            GetDetailGrid().Rows(i).Cells(0).Value = _allRowsChecked
        Next
    End Sub

    Private Sub OnGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub OnAddRowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browseButton.Click
        ' On repeat clicks, index _cachedCount - 1 is still the previous row here, before the
        ' increment. With a count of 2, row 1 is cleared and row 2 is added.
        If bIns_Flag = True Then
            sPolygonXmlStore = ""
            GetMapBrowser().Visible = True
            InvokeSecondMapScript(GetMapBrowser())
            GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Value = ""
        End If

        bIns_Flag = True
        _cachedCount = _cachedCount + 1
        GetRatePlanGrid().RowCount = _cachedCount
        ' The new row is labelled from _areaCode, its cell 1 is left empty and selected, and the
        ' stored polygon and map path are reset for drawing.
        GetRatePlanGrid().Rows(_cachedCount - 1).Cells(0).Value = _areaCode & " 지역"
        GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Value = ""
        GetRatePlanGrid().ClearSelection()
        GetRatePlanGrid().Rows(_cachedCount - 1).Cells(1).Selected = True
        sPolygonXmlStore = ""
        GetMapBrowser().Visible = True
        InvokeSecondMapScript(GetMapBrowser())
    End Sub



    Public Sub 예외지역지도다시표시하기()
        ' The dirty flag is cleared before redrawing.
        _exceptionMapDirty = False
        해당동예외지역표시하기()
        해당상점예외지역금액설정표시()
    End Sub
    Public Sub 설정내용저장()
        설정하기()
        ' The refresh timer starts only after the settings have been applied.
        GetRefreshTimer().Start()
    End Sub



    ''' <summary>
    ''' Stores the raw cell text, then strips one trailing separator (, - / ~) only when the
    ''' right-trimmed text is longer than one character, and opens the dialog modally with the
    ''' result. For example, "3-5," becomes "3-5", while "," alone stays unchanged.
    ''' </summary>
    Private Sub OnEditDistanceClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveMenuItem.Click
        Dim sText As String
        sText = GetChargeGrid().CurrentCell.Value
        GlobalState.SelectedCellText = sText

        Dim nTxtLength As Integer = 0
        Dim s출발치환시작코드로 As String = ""
        Dim nIndex As Integer = 0
        nTxtLength = Len(RTrim(sText))
        If nTxtLength > 1 Then
            s출발치환시작코드로 = Mid(sText, nTxtLength, 1)
            If Mid(sText, nTxtLength, 1) = "," Or Mid(sText, nTxtLength, 1) = "-" Or Mid(sText, nTxtLength, 1) = "/" Or Mid(sText, nTxtLength, 1) = "~" Then
                nIndex = nTxtLength - 1
                sText = Mid(sText, 1, nIndex)
            End If
        Else
        End If
        GlobalState.SelectedDistanceText = sText
        frm_거리요금재추가설정.ShowDialog()
    End Sub



    Private Sub OnResetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetStatusLabel1().Text = ""
        GetStatusLabel2().Text = ""
        GetTitleLabel().Text = ""
        _cachedZoneId = 0
        GetHeaderPanel().Visible = True
    End Sub

    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The _initialized guard makes this body run once. Each browser must finish loading before
    ''' InvokeScriptPair centers it, because the page scripts exist only after navigation. The URLs
    ''' combine resource text with the center coordinates and each browser's size minus 5.
    ''' </summary>
    Private Sub OnLoadRateMap(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim url As String
        Dim cmb As ComboBox

        If _initialized Then
            Exit Sub
        Else
            _initialized = True

            url = StringTable.StringTable.GetResourceString(947676) & ScriptTools.Helpers.ParseCoordinateText(GlobalState.MapCenterX) & StringTable.StringTable.GetResourceString(947790) & ScriptTools.Helpers.ParseCoordinateText(GlobalState.MapCenterY) & StringTable.StringTable.GetResourceString(947804) & (GetMapBrowser().Width - 5) & StringTable.StringTable.GetResourceString(947822) & (GetMapBrowser().Height - 5)
            NavigateAndWait(GetMapBrowser(), url)
            url = StringTable.StringTable.GetResourceString(947842) & ScriptTools.Helpers.ParseCoordinateText(GlobalState.MapCenterX) & StringTable.StringTable.GetResourceString(947956) & ScriptTools.Helpers.ParseCoordinateText(GlobalState.MapCenterY) & StringTable.StringTable.GetResourceString(947970) & (GetMapBrowser2().Width - 5) & StringTable.StringTable.GetResourceString(947988) & (GetMapBrowser2().Height - 5)
            NavigateAndWait(GetMapBrowser2(), url)
            BrowserScriptHelper.InvokeScriptPair(GetMapBrowser(), GlobalState.MapCenterX, GlobalState.MapCenterY)
            BrowserScriptHelper.InvokeScriptPair(GetMapBrowser2(), GlobalState.MapCenterX, GlobalState.MapCenterY)

            ' An empty account type fills the region combo from the records; otherwise the region
            ' is fixed to the database name.
            If GlobalState.AccountType = "" Then
                GetRegionComboBox().Text = ""
                cmb = GetRegionComboBox()
                RecordLoader.FillComboWithNonEmptyValues(cmb)
                SetRegionComboBox(cmb)
            Else
                GetRegionComboBox().Text = GlobalState.DatabaseName
            End If
            cmb = GetRatePlanComboBox()
            ' The rate-plan list is filtered by the region text, so the region must be set first.
            RecordLoader.FillComboBoxFiltered(cmb, GetRegionComboBox().Text)
            SetRatePlanComboBox(cmb)
            대리점별지역읽기()
            업체별지역읽기()
            대리점상점읽기2()
            상점읽어오기()
            GetPageGrid().ClearSelection()
            GetRateGrid().ClearSelection()
            GetHeaderPanel().Top = 4
            GetHeaderPanel().Left = 2
            GetRatePlanGrid().ClearSelection()
            GetChargeGrid().ClearSelection()
        End If

    End Sub

    ''' <summary>
    ''' If mode 0 is already active, it only reasserts the checkbox states. Otherwise Yes saves mode
    ''' 0 and shows tab 0, and No restores the automatic check and mode 1. The automatic handler
    ''' below mirrors this with mode 1 and tab 1.
    ''' </summary>
    Private Sub OnGeneralRateChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manualCheckBox.Click
        If GlobalState.MapSettingMode = 0 Then
            GetManualCheckBox().Checked = True
            GetAutoCheckBox().Checked = False

        Else
            GetManualCheckBox().Checked = True
            GetAutoCheckBox().Checked = False

            If MsgBox("전역 지도영역을 저장하시겠습니까?", vbYesNo) = vbYes Then
                GlobalState.MapSettingMode = 0
                지도설정_설정저장하기()
                GetSettingsTabs().SelectedIndex = 0
                Application.DoEvents()
            Else

                GetManualCheckBox().Checked = False
                GetAutoCheckBox().Checked = True
                GlobalState.MapSettingMode = 1
                Application.DoEvents()
            End If

        End If

    End Sub


    Private Sub rdbtn지도설정_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoCheckBox.Click
        If GlobalState.MapSettingMode = 1 Then
            GetAutoCheckBox().Checked = True
            GetManualCheckBox().Checked = False

        Else
            GetAutoCheckBox().Checked = True
            GetManualCheckBox().Checked = False

            If MsgBox("상점별 지도영역을 저장하시겠습니까?", vbYesNo) = vbYes Then
                GlobalState.MapSettingMode = 1
                지도설정_설정저장하기()
                GetSettingsTabs().SelectedIndex = 1
            Else
                GetAutoCheckBox().Checked = False
                GetManualCheckBox().Checked = True
                GlobalState.MapSettingMode = 0
            End If

        End If

    End Sub

    Public Sub 지도설정_설정저장하기()
        GlobalState.SettingSql = ""
        ' Inserts a settings row: a fixed first value, the numeric map mode, the quoted provider
        ' mode and a single space for the route column.
        Dim sql As String = "INSERT INTO 거리요금설정 (거리요금제_2015보기, 전역지도보기,거리요금제_2015,경로찾기) "
        sql = sql & " VALUES('지도', " & GlobalState.MapSettingMode & ","
        sql = sql & " '" & GlobalState.MapProviderMode & "',' ')"
        GlobalState.SettingSql = sql
        ' ExecuteSQL returning -1 is treated as failure; SettingSql keeps the last statement.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SettingSql) = -1 Then
            MsgBox("오류 발생", vbCritical)
        End If
    End Sub


    Private Sub InitializeMapForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enables a browser feature for the process, then gives both browsers a ScriptInterface
        ' object that page script can call back into.
        CoInternetSetFeatureEnabled(ModeFlagsAll, 2, True)
        GetMapBrowser2().ObjectForScripting = New ScriptInterface()
        GetMapBrowser().ObjectForScripting = New ScriptInterface()

        Me.Text = "※기본 설정을 마쳐야 합니다.※"

        Application.DoEvents()

        If GlobalState.MapSettingMode = 1 Then
            GetSettingsTabs().SelectedIndex = 1
            GetAutoCheckBox().Checked = True
            GetManualCheckBox().Checked = False
        Else
            GetSettingsTabs().SelectedIndex = 0
            GetAutoCheckBox().Checked = False
            GetManualCheckBox().Checked = True
        End If

        ' If either center coordinate is empty, the first comma-separated item of MapAreaPoints is
        ' parsed into both coordinates. They are stored globally and written back with the
        ' database name.
        If GlobalState.MapCenterY = "" Or GlobalState.MapCenterX = "" Then

            Dim s128 As String = Trim(GlobalState.MapAreaPoints)
            Dim s중앙x As String = ""
            Dim s중앙y As String = ""
            Dim s128a As String = ""
            Dim ss() As String
            ss = s128.Split(",")
            s128a = ss(0)
            RecordLoader.ParseResponseFields(s중앙x, s중앙y, s128a, 0)
            GlobalState.MapCenterX = s중앙x
            GlobalState.MapCenterY = s중앙y

            GlobalState.SettingSql = StringTable.StringTable.GetResourceString(948288)
            GlobalState.SettingSql = GlobalState.SettingSql & StringTable.StringTable.GetResourceString(948332) & GlobalState.MapCenterX & StringTable.StringTable.GetResourceString(948356)
            GlobalState.SettingSql = GlobalState.SettingSql & StringTable.StringTable.GetResourceString(948366) & GlobalState.MapCenterY & StringTable.StringTable.GetResourceString(948390)
            GlobalState.SettingSql = GlobalState.SettingSql & StringTable.StringTable.GetResourceString(948400) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(948436)
            If ServerRegistry.Database.ExecuteSQL(GlobalState.SettingSql) = -1 Then

            Else
            End If
        End If
    End Sub

End Class
End Namespace
