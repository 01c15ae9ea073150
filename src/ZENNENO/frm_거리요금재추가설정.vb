Imports System.Runtime.InteropServices
Imports AppGlobals

Namespace ZENNENO
Public Class frm_거리요금재추가설정
    ''' <summary>
    ''' Declares the urlmon CoInternetSetFeatureEnabled function. The form's Load handler calls it
    ''' to turn off the click sound the embedded browser plays on each navigation, and this form
    ''' navigates MapBrowser on every search, resize and row click. Its return value is ignored.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("urlmon.dll")> _
    Shared Function CoInternetSetFeatureEnabled( _
      ByVal featureEntry As Integer, <System.Runtime.InteropServices.In()> ByVal dwFlags As Integer, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Bool)> ByVal fEnable As Boolean) As _
      Integer
    End Function

    ''' <summary>
    ''' Unused in the shown code. Grid loads go through the BK table and adapter below.
    ''' </summary>
    Dim dtb배달지역 As DataTable
    Dim ad배달지역 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the query result in 해당동읽기. It is bound to the hidden ShadowGrid, and rows are copied
    ''' from there into the unbound DeliveryAreaGrid.
    ''' </summary>
    Dim dtb배달지역BK As DataTable
    ''' <summary>
    ''' Passed to GetDatatable together with dtb배달지역BK on each reload. The adapter is reused across
    ''' calls.
    ''' </summary>
    Dim ad배달지역BK As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Set True after a search result is navigated to. Set False when a search finds nothing and
    ''' when the map page reports a click through ScriptInterface.
    ''' </summary>
    Private m_bMapInitialized As Boolean = False
    ''' <summary>
    ''' State of the select-all toggle. Each press of SelectAllButton flips it and writes it to
    ''' every row's checkbox, so it does not follow boxes the user ticked by hand.
    ''' </summary>
    Private b체크여부 As Boolean = False

    ''' <summary>
    ''' Values for the urlmon feature API. Load passes the literals 21 and 2, which are
    ''' FEATURE_DISABLE_NAVIGATION_SOUNDS and SET_FEATURE_ON_PROCESS, so the setting applies to the
    ''' whole process rather than the calling thread.
    ''' </summary>
    Private Const FEATURE_DISABLE_NAVIGATION_SOUNDS = 21
    Private Const SET_FEATURE_ON_THREAD = &H1
    Private Const SET_FEATURE_ON_PROCESS = &H2
    Private Const SET_FEATURE_IN_REGISTRY = &H4
    Private Const SET_FEATURE_ON_THREAD_LOCALMACHINE = &H8
    Private Const SET_FEATURE_ON_THREAD_INTRANET = &H10
    Private Const SET_FEATURE_ON_THREAD_TRUSTED = &H20
    Private Const SET_FEATURE_ON_THREAD_INTERNET = &H40
    Private Const SET_FEATURE_ON_THREAD_RESTRICTED = &H80

    ''' <summary>
    ''' pjakjum1/2 are the start point for the line drawing in MapInternalMove. pjakjum3/4 are the
    ''' current target in the 25-character coordinate format. They are set by a successful search or
    ''' by clicking a grid row.
    ''' </summary>
    Private pjakjum1 As String = ""
    Private pjakjum2 As String = ""
    Private pjakjum3 As String = ""
    Private pjakjum4 As String = ""
    ''' <summary>
    ''' Truncated distance string from MapMove위치. MapInternalMove inserts it as a path segment of
    ''' the map request.
    ''' </summary>
    Private sCoorXY As String = ""
    ''' <summary>
    ''' Zero means the panel is in add mode and btn추가_Click inserts a new destination. A non-zero
    ''' value is the Nid of the grid row being edited, and triggers an update instead.
    ''' </summary>
    Private idx목적지 As Long = 0

    ''' <summary>
    ''' Packs "y,x" into a fixed 25-character string: y is left-padded with zeros to 5 characters
    ''' and x is right-padded with spaces to 20. Example: "127,37.5" becomes "00127" followed by
    ''' "37.5" and 16 spaces. MAPNormalizeCoordinates reverses this.
    ''' </summary>
    Public Function MAPCoordinate520(sCoordinate) As Object
        Dim sX As String
        Dim sY As String
        Dim sEx As String
        Dim nPos As Integer

        ' Concatenating with "" turns Nothing into an empty string, so a missing value returns ""
        ' instead of raising an error.
        If "" & sCoordinate = "" Then
            MAPCoordinate520 = ""
            Exit Function
        Else
            ' Input without a comma is returned unchanged, so values already in the packed format
            ' pass through as they are.
            nPos = InStr(sCoordinate, ",")
            If nPos < 1 Then
                MAPCoordinate520 = sCoordinate
            Else
                sY = Mid(sCoordinate, 1, nPos - 1)
                sX = Mid(sCoordinate, nPos + 1)
                ' Over-long parts are cut before padding, so the result never exceeds 5 + 20
                ' characters.
                If Len(sY) > 5 Then sY = Mid(sY, 1, 5)
                If Len(sX) > 20 Then sX = Mid(sX, 1, 20)
                '// 5자, 20자 포맷으로 변환
                sEx = "00000" & sY
                ' sEx has length 5 + Len(sY), so starting at Length - 4 (1-based) takes its last
                ' five characters. For "127", "00000127" yields "00127".
                sY = Mid(sEx, sEx.Length - 4)
                sEx = sX & "                    "
                sX = Mid(sEx, 1, 20)
                MAPCoordinate520 = sY & sX
            End If
        End If
    End Function
    ''' <summary>
    ''' Inverse of MAPCoordinate520 that rebuilds "y,x" for use in map request paths. Example:
    ''' "00127" + "37.5" padded with spaces returns "127,37.5".
    ''' </summary>
    Public Function MAPNormalizeCoordinates(sCoordinate520)
        Dim sY, sX
        ' Any value that is not exactly 25 characters, including an empty one, is assumed not to
        ' be packed and is returned as it is.
        If Len("" & sCoordinate520) <> (5 + 20) Then
            MAPNormalizeCoordinates = "" & sCoordinate520
            Exit Function
        End If
        sY = Mid(sCoordinate520, 1, 5)
        sX = Mid(sCoordinate520, 6, 20)
        '// 앞쪽 '0' 제거
        Do While Mid(sY, 1, 1) = "0"
            sY = Mid(sY, 2)
        Loop
        ' A y part made entirely of zeros is stripped to nothing, so it is restored to a single
        ' "0".
        If sY = "" Then sY = "0"
        '// 뒤쪽 ' ' 제거
        Do While (Len(sX) > 1) And (Mid(sX, Len(sX), 1) = " ")
            sX = Mid(sX, 1, Len(sX) - 1)
        Loop
        MAPNormalizeCoordinates = sY & "," & sX
    End Function


    ''' <summary>
    ''' Clears the coordinate labels picked on the map before searching the typed address. Otherwise
    ''' btn추가_Click could reuse a stale click position.
    ''' </summary>
    Private Sub btn해당주소검색_Click(sender As System.Object, e As System.EventArgs) Handles AddressSearchButton.Click
        Me.LongitudeLabel.Text = ""
        Me.LatitudeLabel.Text = ""

        해당주소검색하기(0)
    End Sub
    ''' <summary>
    ''' Looks up coordinates for an address and shows the result on the map. An argument of 1
    ''' searches GlobalState.sCurrentPlace and copies it into the search box. Any other argument
    ''' searches the typed text and returns at once if the box is empty. On success it fills
    ''' pjakjum3/4 and GlobalState.sTargetLat/Lng and reveals the add controls.
    ''' </summary>
    Sub 해당주소검색하기(i_선택 As Integer)
        Dim Values, sCityList, sAddr, EX1, EX2, EX3, sSearch As String
        Dim nCnt As Integer
        Dim bGotcha, bSearched As Boolean
        Dim i As Integer
        Values = ""
        ' With Resume Next, a runtime error in any later statement is skipped and the next
        ' statement runs. For example, a Substring on a result shorter than three characters does
        ' not stop the search.
        On Error Resume Next

        If i_선택 = 1 Then
            ' Removes the "-동" and "-읍면" markers that GlobalState values may carry before they are
            ' shown or searched.
            sSearch = Replace(GlobalState.sCurrentPlace, "-동", "")
            Me.AddressSearchBox.Text = sSearch
        Else
            sSearch = Replace(GlobalState.sCurrentAddr, "-읍면", "")
            If Me.AddressSearchBox.Text = "" Then
                Exit Sub
            End If
        End If

        sCityList = Trim(GlobalState.sCurrentCity)
        bGotcha = False

        ' sCurrentCity may hold several comma-separated cities. With one city the search runs
        ' once. Otherwise each city prefix is tried in order until the first one that returns both
        ' values.
        Dim Address As String() = sCityList.Split(",")
        nCnt = Address.Length
        If nCnt = 1 Then
            ' The single-city path also strips "-동" from the typed text. The multi-city path at
            ' the loop below uses the trimmed text as typed.
            GlobalState.sSearchAddr = GlobalState.sCurrentCity & " " & Replace(Me.AddressSearchBox.Text.Trim, "-동", "")
            Values = GlobalState.sSearchAddr
            EX1 = ""
            EX2 = ""
            EX3 = ""
            bSearched = True
            EX1 = ""
            EX2 = ""
            EX3 = ""
            ' EX1 and EX2 are cleared just before the call, so if both are still non-empty
            ' afterwards they came from this lookup and not from an earlier city.
            Call App.Configuration.RecordLoader.ParseResponseFields(EX1, EX2, Values, 1)
            If (EX1 <> "") And (EX2 <> "") Then
                pjakjum3 = MAPCoordinate520(EX1)
                pjakjum4 = MAPCoordinate520(EX2)

                ' Compares the first three characters of the packed first value with "-10". When
                ' they differ, the two values are swapped before being stored as target latitude
                ' and longitude.
                If pjakjum3.Substring(0, 3) <> "-10" Then
                    sAddr = pjakjum4
                    pjakjum4 = pjakjum3
                    pjakjum3 = sAddr
                End If

                GlobalState.sTargetLat = pjakjum3
                GlobalState.sTargetLng = pjakjum4

                m_bMapInitialized = True
                ' The map request path carries the normalized target values followed by the
                ' browser's width minus 20 and height minus 25. The SizeChanged and row-click
                ' navigations use the same margins.
                MapBrowser.Navigate("https://map.example/api/bridge/rest/geometry/pnu/" & MAPNormalizeCoordinates(pjakjum3) & "/" & MAPNormalizeCoordinates(pjakjum4) & "/" & (MapBrowser.Width - 20) & "/" & (MapBrowser.Height - 25))

                DestinationNameLabel.Visible = True
                DestinationNameBox.Visible = True
                AddButton.Visible = True

                bGotcha = True

            Else
                m_bMapInitialized = False
                bGotcha = False
            End If

        Else

            ' Stops at the first city prefix that yields both values (Exit For). Cities later in
            ' the list are not queried once a match is found.
            For i = 0 To nCnt - 1
                ' 값을 찾지 못했으면
                GlobalState.sSearchAddr = Address(i) & " " & Me.AddressSearchBox.Text.Trim
                Values = GlobalState.sSearchAddr
                EX1 = ""
                EX2 = ""
                EX3 = ""
                Call App.Configuration.RecordLoader.ParseResponseFields(EX1, EX2, Values, 1)
                If (EX1 <> "") And (EX2 <> "") Then
                    pjakjum3 = MAPCoordinate520(EX1)
                    pjakjum4 = MAPCoordinate520(EX2)

                    ' Same swap rule as the single-city branch, but tested against "-16".
                    If pjakjum3.Substring(0, 3) <> "-16" Then
                        sAddr = pjakjum4
                        pjakjum4 = pjakjum3
                        pjakjum3 = sAddr
                    End If

                    GlobalState.sTargetLat = pjakjum3
                    GlobalState.sTargetLng = pjakjum4

                    m_bMapInitialized = True
                    MapBrowser.Navigate("https://map.example/api/bridge/rest/geometry/pnu/" & MAPNormalizeCoordinates(pjakjum3) & "/" & MAPNormalizeCoordinates(pjakjum4) & "/" & (MapBrowser.Width - 20) & "/" & (MapBrowser.Height - 25))

                    DestinationNameLabel.Visible = True
                    DestinationNameBox.Visible = True
                    AddButton.Visible = True

                    bGotcha = True
                    Exit For
                Else
                End If
            Next
        End If
        ' Shown after the single-city query or after all city prefixes fail.
        If bGotcha = False Then

            MessageBox.Show("해당동의 대건물 정보가없습니다.")
            m_bMapInitialized = False
        End If
    End Sub

    ''' <summary>
    ''' Computes the distance between point 1/2 and point 3/4 by passing all four normalized values
    ''' to HaversineDistance. Fix truncates it toward zero, and the string is kept in sCoorXY before
    ''' the line map is requested.
    ''' </summary>
    Private Sub MapMove위치()
        '// Target
        sCoorXY = "" & Fix(ScriptTools.Helpers.HaversineDistance(
            MAPNormalizeCoordinates(pjakjum1), MAPNormalizeCoordinates(pjakjum2),
            MAPNormalizeCoordinates(pjakjum3), MAPNormalizeCoordinates(pjakjum4)))
        MapInternalMove()
    End Sub

    Private Sub MapInternalMove()
        ' The request path carries both normalized points, the distance string, and the browser
        ' size minus the same 20/25 margins.
        MapBrowser.Navigate("https://map.example/api/bridge/rest/geometry/pnuLine/" & MAPNormalizeCoordinates(pjakjum1.Trim) & "/" & MAPNormalizeCoordinates(pjakjum2.Trim) & "/" & MAPNormalizeCoordinates(pjakjum3.Trim) & "/" & MAPNormalizeCoordinates(pjakjum4.Trim) & "/" & sCoorXY & "/" & (MapBrowser.Width - 20) & "/" & (MapBrowser.Height - 25))
    End Sub
    ''' <summary>
    ''' Order matters here. Sounds are disabled and the script bridge is set before any navigation,
    ''' the grid is loaded, and then the current place is searched so the map opens on it.
    ''' </summary>
    Private Sub frm_거리요금재추가설정_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CoInternetSetFeatureEnabled(21, 2, True)
        ' Script running in the map page can call the public methods of ScriptInterface through
        ' window.external, which is how map clicks reach this form.
        MapBrowser.ObjectForScripting = New ScriptInterface

        Me.DistrictLabel.Text = Replace(GlobalState.sCurrentAddr, "-읍면", "")
        해당동읽기()

        해당주소검색하기(1)
    End Sub

    ''' <summary>
    ''' Reloads the destination grid for the current city and district.
    ''' </summary>
    Private Sub cmb해당도시_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        해당동읽기()
    End Sub

    Private Sub txt주소검색_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles AddressSearchBox.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the search box runs the same search as
        ' the button.
        If e.KeyChar = Chr(13) Then
            해당주소검색하기(0)
        End If
    End Sub

    Private Sub txt주소검색_TextChanged(sender As System.Object, e As System.EventArgs) Handles AddressSearchBox.TextChanged

    End Sub

    Private Sub pnl추가하기_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles AddPanel.Paint

    End Sub


    Private Sub wwwMap_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles MapBrowser.DocumentCompleted

    End Sub

    Private Sub lab좌표지정경도_Click(sender As System.Object, e As System.EventArgs) Handles LongitudeLabel.Click

    End Sub

    ''' <summary>
    ''' Switches the button row into bulk-category mode: the category picker and Change button
    ''' appear, and Delete and Add/Change are hidden until the change finishes.
    ''' </summary>
    Private Sub btn카테고리일괄면경_Click(sender As System.Object, e As System.EventArgs) Handles CategoryBulkButton.Click
        CategoryCombo.Visible = True
        ChangeButton.Visible = True
        DeleteButton.Visible = False
        AddChangeButton.Visible = False
    End Sub

    ''' <summary>
    ''' The bulk update runs only on Yes, but the button row is restored to normal mode either way.
    ''' </summary>
    Private Sub btn변경_Click(sender As System.Object, e As System.EventArgs) Handles ChangeButton.Click
        If MsgBox("선택된 항목의 카테고리을 변경하시겠습니까?", vbYesNo) = MsgBoxResult.Yes Then
            선택지역일괄변경하기()
        Else

        End If
        CategoryCombo.Visible = False
        ChangeButton.Visible = False
        DeleteButton.Visible = True
        AddChangeButton.Visible = True
    End Sub
    ''' <summary>
    ''' Writes the chosen category to every checked row, keyed by its Nid, then reloads the grid so
    ''' the new values show.
    ''' </summary>
    Sub 선택지역일괄변경하기()
        Dim i As Integer
        Dim lIDX As Long
        Dim sAddress As String

        ' Nothing is done for an empty grid.
        If DeliveryAreaGrid.RowCount > 0 Then


        Else
            Exit Sub
        End If


        For i = 0 To DeliveryAreaGrid.RowCount - 1
            ' The "전체" entry is stored as an empty category, not as the literal text.
            If CategoryCombo.Text = "전체" Then
                sAddress = ""
            Else
                sAddress = CategoryCombo.Text

            End If
            ' Only rows whose "선택" checkbox is ticked are updated. A failed row shows an error and
            ' the loop goes on to the next row.
            If DeliveryAreaGrid.Rows(i).Cells("선택").Value = True Then
                lIDX = DeliveryAreaGrid.Rows(i).Cells("Nid").Value

                GlobalState.strSQL = "Update T_Deli_Address_Detail set           "
                ' Single quotes are doubled so the category text stays inside the SQL string
                ' literal.
                GlobalState.strSQL = GlobalState.strSQL & "  구분 = '" & Replace(sAddress, "'", "''") & "'"
                GlobalState.strSQL = GlobalState.strSQL & " where nid = " & lIDX
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.strSQL) <> -1 Then
                Else
                    MsgBox("작업중 오류가 검생하였습니다.", vbCritical + vbOKOnly)
                End If
            End If
        Next

        해당동읽기()
    End Sub

    ''' <summary>
    ''' Flips the shared toggle and applies it to column 0 of every row. The first press checks all
    ''' rows and the next clears them.
    ''' </summary>
    Private Sub btn모두선택_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllButton.Click
        Dim j As Integer

        If b체크여부 = True Then
            b체크여부 = False
        Else
            b체크여부 = True
        End If

        ' Clears the highlight so no leftover row selection is shown along with the checkbox
        ' state.
        DeliveryAreaGrid.ClearSelection()
        For j = 0 To DeliveryAreaGrid.RowCount - 1
            DeliveryAreaGrid.Rows(j).Cells(0).Value = b체크여부
        Next
    End Sub

    Private Sub frm_거리요금재추가설정_MaximumSizeChanged(sender As Object, e As System.EventArgs) Handles Me.MaximumSizeChanged

    End Sub

    ''' <summary>
    ''' Re-requests the map for the current target so the page matches the new browser size. The URL
    ''' pieces come from the string table.
    ''' </summary>
    Private Sub frm_거리요금재추가설정_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        MapBrowser.Navigate(StringTable.StringTable.GetResourceString(868766) & MAPNormalizeCoordinates(pjakjum3) & StringTable.StringTable.GetResourceString(868860) & MAPNormalizeCoordinates(pjakjum4) & StringTable.StringTable.GetResourceString(868874) & (MapBrowser.Width - 20) & StringTable.StringTable.GetResourceString(868892) & (MapBrowser.Height - 25))
    End Sub

    Private Sub dbg배달지역_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DeliveryAreaGrid.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Toggles the checkbox in column 0 when its content is clicked. Clicks in other columns are
    ''' ignored.
    ''' </summary>
    Private Sub dbg배달지역_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DeliveryAreaGrid.CellContentClick
        Dim iRow As Integer
        iRow = e.RowIndex

        ' RowIndex is -1 for the header row, which has no cell to toggle.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 0 Then

        Else
            Exit Sub
        End If

        ' Assigning the opposite value directly, instead of relying on the cell's own edit, makes
        ' the new value visible at once to the "선택" checks in the bulk and delete loops.
        If DeliveryAreaGrid.Rows(iRow).Cells(0).Value = True Then
            DeliveryAreaGrid.Rows(iRow).Cells(0).Value = False
        Else
            DeliveryAreaGrid.Rows(iRow).Cells(0).Value = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the destination grid for the current city and district. The query result goes into
    ''' the hidden ShadowGrid, and each row is copied into the unbound DeliveryAreaGrid. It is
    ''' called after every add, change, delete and bulk update.
    ''' </summary>
    Public Sub 해당동읽기()
        Dim bGotcha As Boolean
        Dim nCol, nRow, nCnt As Integer
        Dim sDong As String
        Dim Address As String()
        Dim sCity As String
        Dim sSql As String = ""
        Dim i, j As Integer
        nRow = 0
        nCol = 0
        sCity = Trim(GlobalState.sCurrentCity)
        bGotcha = False
        ' The city list is split on commas. One city adds a single condition, while several cities
        ' add one condition per entry after the first.
        Address = sCity.Split(",")
        nCnt = Address.Length
        ' Clearing the rows before the query means that if the query fails, the grid stays empty
        ' instead of showing the previous district.
        DeliveryAreaGrid.RowCount = 0
        ' Placed after the row reset, so only errors from this point on are skipped. A missing
        ' cell or column below does not stop the remaining rows from copying.
        On Error Resume Next
        sSql = StringTable.StringTable.GetResourceString(868912)
        If nCnt = 1 Then
            sSql = sSql & StringTable.StringTable.GetResourceString(869058) & GlobalState.sCurrentCity & StringTable.StringTable.GetResourceString(869102)
        Else
            sSql = sSql & StringTable.StringTable.GetResourceString(869112) & Address(0) & StringTable.StringTable.GetResourceString(869156)
            For i = 1 To nCnt - 1
                sSql = sSql & StringTable.StringTable.GetResourceString(869166) & Address(i) & StringTable.StringTable.GetResourceString(869200)
            Next
            sSql += StringTable.StringTable.GetResourceString(869210)
        End If
        sDong = GlobalState.sCurrentAddr.Replace(StringTable.StringTable.GetResourceString(869220), "")
        ' After the marker is removed, a one-character district name is matched through several
        ' extra conditions. Longer names use a single condition.
        If sDong.Length = 1 Then
            sSql = sSql & StringTable.StringTable.GetResourceString(869226) & sDong & StringTable.StringTable.GetResourceString(869298) & sDong & StringTable.StringTable.GetResourceString(869376)
            sSql = sSql & StringTable.StringTable.GetResourceString(869392) & sDong & StringTable.StringTable.GetResourceString(869454)
            sSql = sSql & StringTable.StringTable.GetResourceString(869466) & sDong & StringTable.StringTable.GetResourceString(869528)
            sSql = sSql & StringTable.StringTable.GetResourceString(869540) & sDong & StringTable.StringTable.GetResourceString(869604)
            sSql = sSql & StringTable.StringTable.GetResourceString(869618) & sDong & StringTable.StringTable.GetResourceString(869650)
        Else
            sSql = sSql & StringTable.StringTable.GetResourceString(869664) & Replace(GlobalState.sCurrentAddr, StringTable.StringTable.GetResourceString(869696), "") & StringTable.StringTable.GetResourceString(869702)
        End If
        sSql = sSql & StringTable.StringTable.GetResourceString(869714) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(869772)
        sSql += StringTable.StringTable.GetResourceString(869782)
        ' On a failed query the error is shown and the method returns before any column setup or
        ' row copy.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(sSql, ad배달지역BK, dtb배달지역BK) Then
            MsgBox("작업중 오류가 검생하였습니다.", vbCritical + vbOKOnly)
            Exit Sub
        Else
            ' Binding the hidden grid exposes the result's columns by name, so the loop below can
            ' read them row by row.
            ShadowGrid.DataSource = dtb배달지역BK
        End If
        ' Hides helper columns and sets the widths of the visible ones. The column names come from
        ' the string table.
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869828)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869838)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869848)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869860)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869872)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869880)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869892)).Visible = False
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869902)).Width = 176
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869910)).Width = 80
        DeliveryAreaGrid.Columns(StringTable.StringTable.GetResourceString(869926)).Width = 50
        If ShadowGrid.RowCount > 0 Then
            ' Sizes the unbound grid to the result before copying, so each Rows(j) index below
            ' exists.
            DeliveryAreaGrid.RowCount = ShadowGrid.RowCount
            For j = 0 To ShadowGrid.RowCount - 1
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869934)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869944)).Value
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869954)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869964)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869974)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869986)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(869998)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870010)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870022)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870030)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870038)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870050)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870062)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870072)).Value.ToString
                DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870082)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870090)).Value.ToString
                ' A blank value in this column is replaced with a fixed string-table value instead
                ' of being shown empty.
                If Trim(ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870098)).Value.ToString) = "" Then
                    DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870110)).Value = StringTable.StringTable.GetResourceString(870126)
                Else
                    DeliveryAreaGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870138)).Value = ShadowGrid.Rows(j).Cells(StringTable.StringTable.GetResourceString(870154)).Value.ToString
                End If
            Next
        End If
        ' Lets pending paint messages run so the filled grid is drawn before the selection is
        ' cleared.
        Application.DoEvents()
        DeliveryAreaGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' Deletes every checked destination after one confirmation. Each row gets its delete
    ''' statement, a log statement and a log entry, and the grid is reloaded at the end.
    ''' </summary>
    Private Sub btn해당삭제_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        Dim i As Integer
        Dim lIDX As Long
        Dim 대리점, 지명, sLogSql As String


        ' An empty grid or a No answer ends the handler before anything is deleted.
        If DeliveryAreaGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        If MsgBox("선택된 목적지를 삭제하시겠습니까?", vbYesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        For i = 0 To DeliveryAreaGrid.RowCount - 1
            ' Agency name, place name and Nid are read first because the log entry below needs
            ' them after the row is deleted.
            If DeliveryAreaGrid.Rows(i).Cells("선택").Value = True Then
                대리점 = DeliveryAreaGrid.Rows(i).Cells("대리점명").Value.ToString
                지명 = DeliveryAreaGrid.Rows(i).Cells("지명").Value.ToString
                lIDX = DeliveryAreaGrid.Rows(i).Cells("Nid").Value

                GlobalState.strSQL = StringTable.StringTable.GetResourceString(870240)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870434)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870640)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870658)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870670)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870712)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870784)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870826)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870836)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(870888)
                ' The row's Nid is inserted into the statement at two points, here and again
                ' further down.
                GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(870958) & lIDX & StringTable.StringTable.GetResourceString(870990)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871000)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871088)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871108)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871146)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871162)
                GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871230) & lIDX & StringTable.StringTable.GetResourceString(871260)
                GlobalState.strSQL += StringTable.StringTable.GetResourceString(871270)
                ' If the delete statement fails, Continue For skips the logging for that row and
                ' moves to the next checked row.
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.strSQL) <> -1 Then
                Else
                    MsgBox("작업중 오류가 검생하였습니다.", vbCritical + vbOKOnly)
                    Continue For
                End If

                GlobalState.strSQL = ""
                ' The second statement combines the current time, formatted with a string-table
                ' pattern, the database name and the row's id column.
                sLogSql = StringTable.StringTable.GetResourceString(871310)
                sLogSql = sLogSql & StringTable.StringTable.GetResourceString(871354) & Format(Now, StringTable.StringTable.GetResourceString(871374)) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(871410)
                GlobalState.strSQL = sLogSql & StringTable.StringTable.GetResourceString(871420) & DeliveryAreaGrid.Rows(i).Cells(StringTable.StringTable.GetResourceString(871450)).Value

                If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.strSQL) <> -1 Then
                Else
                    MsgBox("작업중 오류가 검생하였습니다.", vbCritical + vbOKOnly)
                End If

                ' Runs whether or not the log statement above succeeded.
                App.Configuration.RecordLoader.InsertLogEntry(대리점, 지명, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(871500), lIDX, StringTable.StringTable.GetResourceString(871518))
            End If
        Next
        해당동읽기()
    End Sub

    ''' <summary>
    ''' Puts the edit panel back into add mode. Setting idx목적지 to zero makes the next save insert,
    ''' and the button's text and cyan colour mark the mode.
    ''' </summary>
    Public Sub 추가하기_변수_초기화()
        DestinationNameBox.Text = ""
        AddressSearchBox.Text = GlobalState.sCurrentPlace
        LongitudeLabel.Text = ""
        LatitudeLabel.Text = ""
        AddPanel.Visible = True
        idx목적지 = 0
        AddButton.Text = StringTable.StringTable.GetResourceString(871538)
        AddButton.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
    End Sub

    ''' <summary>
    ''' Takes the map-click coordinates as the target if both labels hold a full 25-character value.
    ''' Otherwise the target from the last search or row click is kept. Saving requires a Yes answer
    ''' and a non-blank name.
    ''' </summary>
    Private Sub btn추가_Click(sender As System.Object, e As System.EventArgs) Handles AddButton.Click
        If Len(Trim(LongitudeLabel.Text)) = 25 And Len(Trim(LatitudeLabel.Text)) = 25 Then
            GlobalState.sTargetLat = LatitudeLabel.Text
            GlobalState.sTargetLng = LongitudeLabel.Text
        End If
        If MsgBox(StringTable.StringTable.GetResourceString(871550), vbYesNo) = MsgBoxResult.Yes Then
            If Trim(DestinationNameBox.Text) = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(871590), vbCritical)
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' Zero means a new destination. Any other value is the Nid of the row loaded by
        ' CellMouseUp.
        If idx목적지 = 0 Then
            목적지_추가하기()
        Else
            목적지_변경하기()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new destination with the name, target coordinates, city, district, database name
    ''' and category. On success it runs a follow-up statement, clears the name and hides the panel.
    ''' The grid is reloaded on success and on failure.
    ''' </summary>
    Public Sub 목적지_추가하기()
        Dim sCategory As String
        Dim sNow As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
        GlobalState.strSQL = ""
        ' With Resume Next, an error while building the statement skips that statement, so
        ' execution still reaches the reload at the end.
        On Error Resume Next
        GlobalState.strSQL = ""
        GlobalState.strSQL += StringTable.StringTable.GetResourceString(871624)
        GlobalState.strSQL += StringTable.StringTable.GetResourceString(871674)
        GlobalState.strSQL += StringTable.StringTable.GetResourceString(871746)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871772) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(871778)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871786) & Replace(DestinationNameBox.Text, "'", "''") & StringTable.StringTable.GetResourceString(871792)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871800) & Replace(GlobalState.sTargetLat, "'", "''") & StringTable.StringTable.GetResourceString(871806)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871814) & Replace(GlobalState.sTargetLng, "'", "''") & StringTable.StringTable.GetResourceString(871820)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871828) & GlobalState.sCurrentCity & StringTable.StringTable.GetResourceString(871834)
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871842) & GlobalState.sCurrentAddr & StringTable.StringTable.GetResourceString(871848)
        ' The string-table entry compared here is stored as an empty category.
        If CategorySelectCombo.Text = StringTable.StringTable.GetResourceString(871856) Then
            sCategory = ""
        Else
            sCategory = CategorySelectCombo.Text
        End If
        GlobalState.strSQL = GlobalState.strSQL & StringTable.StringTable.GetResourceString(871868) & Replace(sCategory, "'", "''") & StringTable.StringTable.GetResourceString(871874)
        ' ExecuteSQL returns -1 on failure. Any other value counts as success.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.strSQL) <> -1 Then
            DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(871886))
            DestinationNameBox.Text = ""
            AddPanel.Visible = False
        Else
            MsgBox(StringTable.StringTable.GetResourceString(872048), vbCritical)
        End If
        해당동읽기()
    End Sub

    ''' <summary>
    ''' Updates the row whose Nid is idx목적지 with the name, target coordinates, search-box text and
    ''' category, using the same success handling as the insert.
    ''' </summary>
    Public Sub 목적지_변경하기()
        On Error Resume Next
        Dim sSql As String = ""
        sSql += StringTable.StringTable.GetResourceString(872102)
        sSql = sSql & StringTable.StringTable.GetResourceString(872148) & Replace(DestinationNameBox.Text, "'", "''") & StringTable.StringTable.GetResourceString(872162)
        sSql = sSql & StringTable.StringTable.GetResourceString(872170) & Replace(GlobalState.sTargetLat, "'", "''") & StringTable.StringTable.GetResourceString(872188)
        sSql = sSql & StringTable.StringTable.GetResourceString(872196) & Replace(GlobalState.sTargetLng, "'", "''") & StringTable.StringTable.GetResourceString(872214)
        sSql = sSql & StringTable.StringTable.GetResourceString(872222) & Replace(AddressSearchBox.Text, "'", "''") & StringTable.StringTable.GetResourceString(872236)
        sSql = sSql & StringTable.StringTable.GetResourceString(872244) & Replace(CategorySelectCombo.Text, "'", "''") & StringTable.StringTable.GetResourceString(872262)
        ' idx목적지 is numeric, so it is inserted into the WHERE clause without quotes.
        sSql = sSql & StringTable.StringTable.GetResourceString(872268) & idx목적지 & StringTable.StringTable.GetResourceString(872300)
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSql) <> -1 Then
            DataAccess2.ServerRegistry.Database.ExecuteSQL(StringTable.StringTable.GetResourceString(872308))
            DestinationNameBox.Text = ""
            AddPanel.Visible = False
        Else
            MsgBox(StringTable.StringTable.GetResourceString(872470), vbCritical)
        End If
        해당동읽기()
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the panel for editing. It sets pjakjum3/4, the coordinate labels,
    ''' the name, the search text and idx목적지, centres the map on the row, and shows the edit-mode
    ''' label and yellow colour.
    ''' </summary>
    Private Sub dbg배달지역_CellMouseUp(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DeliveryAreaGrid.CellMouseUp
        AddPanel.Visible = True
        ' The search button stays off while editing, so the row's coordinates are not replaced by
        ' a lookup. btn추가변경_Click turns it back on.
        AddressSearchButton.Enabled = False
        ' If CurrentRow is Nothing or a cell is missing, each failing statement is skipped. The
        ' panel has already been shown and the search button already disabled above.
        On Error Resume Next
        Dim s선택값 As String = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872524)).Value.ToString
        pjakjum3 = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872532)).Value.ToString
        pjakjum4 = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872544)).Value.ToString
        DestinationNameBox.Text = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872556)).Value.ToString
        GlobalState.sCurrentPlace = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872564)).Value.ToString
        AddressSearchBox.Text = GlobalState.sCurrentPlace
        LongitudeLabel.Text = pjakjum4
        LatitudeLabel.Text = pjakjum3
        ' A non-zero id here switches btn추가_Click from insert to update.
        idx목적지 = DeliveryAreaGrid.CurrentRow.Cells(StringTable.StringTable.GetResourceString(872572)).Value
        MapBrowser.Navigate(StringTable.StringTable.GetResourceString(872602) & MAPNormalizeCoordinates(pjakjum3) & StringTable.StringTable.GetResourceString(872696) & MAPNormalizeCoordinates(pjakjum4) & StringTable.StringTable.GetResourceString(872710) & (MapBrowser.Width - 20) & StringTable.StringTable.GetResourceString(872728) & (MapBrowser.Height - 25))
        AddButton.Text = StringTable.StringTable.GetResourceString(872748)
        AddButton.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
    End Sub

    ''' <summary>
    ''' Leaves edit mode: re-enables address search and resets the panel for a new destination.
    ''' </summary>
    Private Sub btn추가변경_Click(sender As System.Object, e As System.EventArgs) Handles AddChangeButton.Click
        AddressSearchButton.Enabled = True
        추가하기_변수_초기화()
    End Sub

    ''' <summary>
    ''' Marked ComVisible so the WebBrowser can expose it to page script through ObjectForScripting.
    ''' Method names and parameter order must match what the page calls.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(True)> _
    Public Class ScriptInterface
        Public Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
        End Sub

        ''' <summary>
        ''' Receives the clicked map position. It reaches the form through the My.Forms default
        ''' instance, so that instance's labels are updated.
        ''' </summary>
        Public Sub wwwCallBackClick(ByVal sCenterLat As String, ByVal sCenterLng As String)
            My.Forms.frm_거리요금재추가설정.m_bMapInitialized = False
            ' Both values are stored in the packed 25-character format, which is the length
            ' btn추가_Click checks before it adopts them as the target.
            My.Forms.frm_거리요금재추가설정.LongitudeLabel.Text = My.Forms.frm_거리요금재추가설정.MAPCoordinate520(sCenterLng)
            My.Forms.frm_거리요금재추가설정.LatitudeLabel.Text = My.Forms.frm_거리요금재추가설정.MAPCoordinate520(sCenterLat)
            ' Refreshes the search box from GlobalState.sCurrentPlace after a map click.
            My.Forms.frm_거리요금재추가설정.AddressSearchBox.Text = GlobalState.sCurrentPlace
        End Sub

        Public Sub wwwCallBackDragStart()
        End Sub

        Public Sub wwwCallBackDragEnd()
        End Sub
    End Class

End Class

End Namespace
