' Builds the screen for choosing a store's non-deliverable areas, using several linked grids.
' Clicking a row in GetExceptionGrid runs two queries and fills RegionGrid with area codes. A code
' is pre-checked if it is checked in GetFeeGrid or comes back from the second query.
' 상점_배달가능동_선택_표시하기 copies RegionGrid rows that match _gpsDisplayFilter into FilteredRegionGrid and
' colours them. 동검색_내용복사하기 copies GetDistanceGrid rows that match _dealerFilter into GetFeeGrid,
' sets _isGpsChanged and refreshes that view. Both copy routines resize the target grid up to the
' source size and then shrink it to the count of matched rows.
Imports CefSharp
Imports CefSharp.WinForms
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by the second query in OnDealerGridCellMouseClick for the clicked name only and bound
    ''' to SummaryGrid2. Each code in its first column marks the RegionGrid row with the same code.
    ''' </summary>
    Dim _surchargeTable As DataTable

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal: a'b becomes
    ''' a''b. Nothing becomes an empty string, so callers never concatenate a null.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Paints GetExceptionGrid rows light green when their column-1 code appears in column 0 of
    ''' ZoneGrid, after reloading ZoneGrid from the database. It then refreshes FilteredRegionGrid.
    ''' An empty GetExceptionGrid skips everything, including the refresh.
    ''' </summary>
    Sub 해당상점_추가_배달불가지역설정여부표시()
        If GetExceptionGrid.RowCount > 0 Then
        Else
            Exit Sub
        End If

        Dim SQL文 As String
        Dim code As String
        Dim I, j As Integer

        '배달불가지역 설정여부 판단하여 표시
        SQL文 = ""
        ' The query is assembled from resource fragments, with the database name inserted twice.
        SQL文 = StringTable.StringTable.GetResourceString(918296)
        SQL文 = SQL文 & StringTable.StringTable.GetResourceString(918362) & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(918396) & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(918428)
        SQL文 = SQL文 & StringTable.StringTable.GetResourceString(918438)
        SQL文 = SQL文 & StringTable.StringTable.GetResourceString(918474)

        DataAccess2.ServerRegistry.Database.GetDatatable(SQL文, _adapterGpsZones, _dtGpsZones)

        ZoneGrid.DataSource = _dtGpsZones

        ' Every cell is reset to white first, so a row whose code is no longer returned loses its
        ' earlier green.
        For I = 0 To GetExceptionGrid.RowCount - 1
            For j = 0 To GetExceptionGrid.ColumnCount - 1
                GetExceptionGrid.Rows(I).Cells(j).Style.BackColor = Color.White
            Next

        Next

        ' Lets pending window messages, such as the repaint after the reset, run before the nested
        ' matching loop.
        Application.DoEvents()


        ' Every ZoneGrid row is compared with every GetExceptionGrid row. Exit For stops at the
        ' first match, so a duplicated code in GetExceptionGrid paints only its first row.
        For I = 0 To ZoneGrid.RowCount - 1
            code = ZoneGrid.Rows(I).Cells(0).Value.ToString.Trim

            For j = 0 To GetExceptionGrid.RowCount - 1
                If GetExceptionGrid.Rows(j).Cells(1).Value.ToString.Trim = code Then
                    For K As Integer = 0 To GetExceptionGrid.ColumnCount - 1
                        GetExceptionGrid.Rows(j).Cells(K).Style.BackColor = Color.FromArgb(192, 255, 192)
                    Next
                    Exit For
                End If
            Next
        Next

        상점_배달가능동_선택_표시하기()

    End Sub

    Private Sub OnStoreGridCellClick(sender As Object, e As DataGridViewCellEventArgs)


    End Sub

    Private Sub OnStoreGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds NoteBox from the column-1 names of checked GetFeeGrid rows. After every third name
    ''' the separator is dropped and a lone comma is appended. Checked A, B, C, D give "A, B", then
    ''' "A, B, C,", then "A, B, C,D". With nothing checked, NoteBox ends empty.
    ''' </summary>
    Sub 동_변경내용_적용하기()
        Dim 카운트 As Integer = 0

        Dim name As String
        Dim AllName As String
        Dim PSTR As String = ""

        AllName = ""

        NoteBox.Text = AllName


        For I As Integer = 0 To GetFeeGrid.RowCount - 1
            If GetFeeGrid.Rows(I).Cells(0).Value = True Then
                name = GetFeeGrid.Rows(I).Cells(1).Value.ToString.Trim
                AllName = AllName & PSTR & name
                카운트 = 카운트 + 1
                PSTR = ", "
                NoteBox.Text = AllName
                If 카운트 = 3 Then
                    PSTR = ""
                    카운트 = 0
                    AllName = AllName & ","
                End If
            End If
        Next

    End Sub

    Private Sub OnStoreGridCellEnter(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Toggles the checkbox in code on a column-0 click, then rebuilds the note. Clicks in any
    ''' other column change nothing.
    ''' </summary>
    Private Sub OnStoreCheckBoxCellClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.ColumnIndex = 0 Then
        Else
            Exit Sub
        End If

        Dim dgv As DataGridView
        Dim Ck As DataGridViewCheckBoxCell
        dgv = sender

        Ck = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' A cell that has never been set holds Nothing, which does not equal True, so the first
        ' click checks it.
        If Ck.Value = True Then
            Ck.Value = False
        Else
            Ck.Value = True

        End If

        동_변경내용_적용하기()
    End Sub

    ''' <summary>
    ''' Loads the 대표그룹명 values into DeliveryAreaCombo in reader order, with a blank entry at the
    ''' end.
    ''' </summary>
    Sub 상점그룹읽기()

        Dim SQL As String = ""
        Dim con As SqlClient.SqlConnection
        Dim dr As SqlClient.SqlDataReader = Nothing

        con = New SqlClient.SqlConnection
        Dim Item As String = ""

        SQL = StringTable.StringTable.GetResourceString(918524)
        SQL = SQL & StringTable.StringTable.GetResourceString(918648) & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(918680)
        SQL = SQL & StringTable.StringTable.GetResourceString(918754)
        DeliveryAreaCombo.Items.Clear()
        Try
            DataAccess2.ServerRegistry.Database.GetReader(con, SQL, dr)
            While dr.Read
                ' Concatenating onto an empty string turns the field value into text before it is
                ' added.
                Item = "" & dr("대표그룹명")
                DeliveryAreaCombo.Items.Add(Item)
            End While
            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)
            ' The blank entry is added last. On failure the combo keeps whatever was read before
            ' the error, and the blank entry is still added.
            DeliveryAreaCombo.Items.Add("")
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)
            DeliveryAreaCombo.Items.Add("")
        End Try
    End Sub


    Private Sub OnClearSearchClick(sender As Object, e As EventArgs)
        GetSearchBox.Text = ""
    End Sub

    ''' <summary>
    ''' KeyUp with Keys.ProcessKey arrives while an input method is still composing. The handler
    ''' leaves on that key, so no search runs. Any other key copies the combo text into
    ''' _dealerSearchText before searching.
    ''' </summary>
    Private Sub OnDealerSearchKeyUp(sender As Object, e As KeyEventArgs) Handles DeliveryAreaCombo.KeyUp

        Select Case e.KeyCode
            Case Keys.ProcessKey
                Exit Sub
            Case Keys.ProcessKey
            Case Else
                _dealerSearchText = DeliveryAreaCombo.Text

        End Select
        대리점_상점검색(2)

    End Sub

    Private Sub OnSearchBoxMouseDown(sender As Object, e As MouseEventArgs)


    End Sub

    Private Sub OnDealerSearchButtonClick(sender As Object, e As EventArgs)

        _dealerSearchText = DeliveryAreaCombo.Text
        대리점_상점검색(2)
    End Sub

    ''' <summary>
    ''' Clears the area filter text and _gpsDisplayFilter, then copies GetDistanceGrid into
    ''' GetFeeGrid again. That copy also refreshes FilteredRegionGrid.
    ''' </summary>
    Private Sub OnFilterResetClick(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ValueTextBox.Text = ""
        _gpsDisplayFilter = ""
        동검색_내용복사하기()

    End Sub

    ''' <summary>
    ''' Fills RegionGrid with the area codes for the selected delivery parts. It checks those
    ''' already marked in GetFeeGrid or returned for the clicked part, then refreshes the filtered
    ''' view.
    ''' </summary>
    Private Sub OnDealerGridCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ExceptionGrid.CellMouseClick

        ' Header clicks report a negative row or column index and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim 운행파트명 As String
        운행파트명 = GetExceptionGrid.Rows(e.RowIndex).Cells(1).Value.ToString
        ' RegionGrid gets DetailGrid's row count here. If HistoryGrid returns no rows, RegionGrid
        ' is cleared below.
        GetDistanceGrid.RowCount = DetailGrid.RowCount
        RegionGrid.RowCount = DetailGrid.RowCount

        Dim R1, R2 As Integer

        Dim strSQL As String
        Dim strSQL1 As String
        Dim strSQL2 As String

        strSQL1 = ""
        strSQL2 = ""

        ' Each checked row's trimmed column-1 name is escaped and wrapped between two resource
        ' fragments. The names are joined by commas, so two checked rows give
        ' fragment-name-fragment,fragment-name-fragment inside the IN list.
        For R1 = 0 To GetExceptionGrid.RowCount - 1
            If GetExceptionGrid.Rows(R1).Cells(0).Value = True Then
                strSQL1 = strSQL1 & strSQL2 & StringTable.StringTable.GetResourceString(918832) & EscapeSqlLiteral(GetExceptionGrid.Rows(R1).Cells(1).Value.ToString.Trim) & StringTable.StringTable.GetResourceString(918838)
                strSQL2 = ","
            End If
        Next

        ' With no row checked, the IN list holds only the clicked row's name in quotes.
        If strSQL1 <> "" Then
            strSQL1 = " AND 배달파트상점 in(" & strSQL1 & ")"
        Else
            strSQL1 = " AND 배달파트상점 in('" & EscapeSqlLiteral(운행파트명) & "')"
        End If

        strSQL = ""
        strSQL = StringTable.StringTable.GetResourceString(918894)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(919018) & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(919054) & strSQL1
        strSQL = strSQL & StringTable.StringTable.GetResourceString(919082)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(919156)

        DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, _adapterSurchargeSource, _dealerStoreTable)

        HistoryGrid.DataSource = _dealerStoreTable

        If HistoryGrid.RowCount > 0 Then

            ' Column 0 of each returned row becomes a RegionGrid code with its checkbox cleared,
            ' so earlier checks are not carried over.
            RegionGrid.RowCount = HistoryGrid.RowCount

            For R2 = 0 To HistoryGrid.RowCount - 1

                RegionGrid.Rows(R2).Cells(0).Value = False
                RegionGrid.Rows(R2).Cells(1).Value = HistoryGrid.Rows(R2).Cells(0).Value.ToString

            Next

        Else

            RegionGrid.Rows.Clear()

        End If

        '배달불가 설정된 동인 경우 배달불가로 체크

        For R1 = 0 To RegionGrid.RowCount - 1
            Dim code As String = RegionGrid.Rows(R1).Cells(1).Value.ToString.Trim

            For R2 = 0 To GetFeeGrid.RowCount - 1

                ' The RegionGrid code is trimmed but the GetFeeGrid text is not, so stored
                ' surrounding spaces prevent a match.
                If code = GetFeeGrid.Rows(R2).Cells(1).Value.ToString Then

                    If GetFeeGrid.Rows(R2).Cells(0).Value = True Then

                        RegionGrid.Rows(R1).Cells(0).Value = True

                        Exit For

                    End If

                End If

            Next

        Next

        '임시- 배달불가동 설정여부 판단

        Dim strSQL3 As String

        strSQL3 = ""
        strSQL3 = StringTable.StringTable.GetResourceString(919228)
        ' Unlike the first query, this one filters on the clicked row's name only, whatever else
        ' is checked.
        strSQL3 = strSQL3 & StringTable.StringTable.GetResourceString(919300) & EscapeSqlLiteral(AppGlobals.GlobalState.DatabaseName) & StringTable.StringTable.GetResourceString(919334) & EscapeSqlLiteral(운행파트명) & StringTable.StringTable.GetResourceString(919362)
        strSQL3 = strSQL3 & StringTable.StringTable.GetResourceString(919372)
        strSQL3 = strSQL3 & StringTable.StringTable.GetResourceString(919408)

        DataAccess2.ServerRegistry.Database.GetDatatable(strSQL3, _adapterSurcharge, _surchargeTable)

        SummaryGrid2.DataSource = _surchargeTable

        For R1 = 0 To SummaryGrid2.RowCount - 1
            Dim 동코드 As String = SummaryGrid2.Rows(R1).Cells(0).Value.ToString.Trim

            For R2 = 0 To RegionGrid.RowCount - 1
                If RegionGrid.Rows(R2).Cells(1).Value.ToString.Trim = 동코드 Then
                    RegionGrid.Rows(R2).Cells(0).Value = True
                    ' Column 2 gets a resource text. The display routine later compares column 2
                    ' with a resource string to choose between green and yellow.
                    RegionGrid.Rows(R2).Cells(2).Value = StringTable.StringTable.GetResourceString(919446)
                    Exit For
                End If
            Next
        Next

        상점_배달가능동_선택_표시하기()

    End Sub

    ''' <summary>
    ''' Copies RegionGrid rows into FilteredRegionGrid and colours checked rows green or yellow and
    ''' unchecked rows white.
    ''' </summary>
    Sub 상점_배달가능동_선택_표시하기()
        Dim I, j As Integer

        ' The target is sized to the full source first so every matched row has a slot. It is cut
        ' down to the matched count afterwards.
        FilteredRegionGrid.RowCount = RegionGrid.RowCount

        Dim CNT As Integer = 0
        Dim 찾았다 As Boolean

        For I = 0 To RegionGrid.RowCount - 1
            찾았다 = False
            ' A blank or all-space filter keeps every row. Otherwise the code must contain the
            ' filter as a case-sensitive substring: filter "12" keeps A12 and 123 and drops B1.
            If _gpsDisplayFilter.Trim = "" Then
                찾았다 = True
            ElseIf RegionGrid.Rows(I).Cells(1).Value.ToString.IndexOf(_gpsDisplayFilter) >= 0 Then
                찾았다 = True

            End If

            If 찾았다 = True Then

                ' A Nothing in column 2 is replaced with an empty string in RegionGrid itself, so
                ' the ToString call just below does not fail.
                If RegionGrid.Rows(I).Cells(2).Value Is Nothing Then
                    RegionGrid.Rows(I).Cells(2).Value = ""
                End If

                FilteredRegionGrid.Rows(CNT).Cells(0).Value = RegionGrid.Rows(I).Cells(0).Value
                FilteredRegionGrid.Rows(CNT).Cells(1).Value = RegionGrid.Rows(I).Cells(1).Value.ToString
                FilteredRegionGrid.Rows(CNT).Cells(2).Value = RegionGrid.Rows(I).Cells(2).Value.ToString
                CNT = CNT + 1

            End If

        Next

        ' Rows past the last match are removed, so the grid holds exactly CNT rows.
        FilteredRegionGrid.RowCount = CNT

        For I = 0 To FilteredRegionGrid.RowCount - 1
            If FilteredRegionGrid.Rows(I).Cells(0).Value = True Then

                For j = 0 To FilteredRegionGrid.ColumnCount - 1
                    If FilteredRegionGrid.Rows(I).Cells(2).Value Is Nothing Then
                        FilteredRegionGrid.Rows(I).Cells(2).Value = ""
                    End If

                    ' Green marks a checked row whose column 2 equals this resource text. Other
                    ' checked rows are yellow.
                    If FilteredRegionGrid.Rows(I).Cells(2).Value.ToString = StringTable.StringTable.GetResourceString(919454) Then
                        FilteredRegionGrid.Rows(I).Cells(j).Style.BackColor = Color.FromArgb(192, 255, 192)
                    Else
                        FilteredRegionGrid.Rows(I).Cells(j).Style.BackColor = Color.Yellow
                    End If

                Next

            Else

                For j = 0 To FilteredRegionGrid.ColumnCount - 1
                    FilteredRegionGrid.Rows(I).Cells(j).Style.BackColor = Color.White

                Next

            End If


        Next

        FilteredRegionGrid.ClearSelection()

    End Sub

    ''' <summary>
    ''' Copies GetDistanceGrid rows whose trimmed column-1 text contains _dealerFilter into
    ''' GetFeeGrid, recolours both grids and flags the data as changed. Each copy replaces
    ''' GetFeeGrid's checkbox values with GetDistanceGrid's. An empty GetDistanceGrid leaves
    ''' everything as it was, including _isGpsChanged.
    ''' </summary>
    Sub 동검색_내용복사하기()
        Dim I, j As Integer

        If GetDistanceGrid.RowCount > 0 Then
        Else
            Exit Sub

        End If

        GetFeeGrid.RowCount = GetDistanceGrid.RowCount

        Dim CNT As Integer = 0
        Dim 찾았다 As Boolean

        For I = 0 To GetDistanceGrid.RowCount - 1
            찾았다 = False
            ' Only the cell text is trimmed before the substring test, not the filter.
            If _dealerFilter.Trim = "" Then
                찾았다 = True
            ElseIf GetDistanceGrid.Rows(I).Cells(1).Value.ToString.Trim.IndexOf(_dealerFilter) >= 0 Then
                찾았다 = True

            End If

            If 찾았다 = True Then

                If GetDistanceGrid.Rows(I).Cells(2).Value Is Nothing Then
                    GetDistanceGrid.Rows(I).Cells(2).Value = ""
                End If

                GetFeeGrid.Rows(CNT).Cells(0).Value = GetDistanceGrid.Rows(I).Cells(0).Value
                GetFeeGrid.Rows(CNT).Cells(1).Value = GetDistanceGrid.Rows(I).Cells(1).Value.ToString.Trim
                GetFeeGrid.Rows(CNT).Cells(2).Value = GetDistanceGrid.Rows(I).Cells(2).Value.ToString.Trim
                CNT = CNT + 1

            End If

        Next

        GetFeeGrid.RowCount = CNT

        '상점배달가능 동 배경색

        For I = 0 To GetFeeGrid.RowCount - 1
            If GetFeeGrid.Rows(I).Cells(0).Value = True Then

                For j = 0 To GetFeeGrid.ColumnCount - 1
                    GetFeeGrid.Rows(I).Cells(j).Style.BackColor = Color.Yellow

                Next

            Else

                For j = 0 To GetFeeGrid.ColumnCount - 1
                    GetFeeGrid.Rows(I).Cells(j).Style.BackColor = Color.White

                Next

            End If


        Next

        ' RegionGrid is recoloured here too, yellow for checked rows and white for the rest,
        ' separately from the filtered view.
        For I = 0 To RegionGrid.RowCount - 1
            If RegionGrid.Rows(I).Cells(0).Value = True Then

                For j = 0 To RegionGrid.ColumnCount - 1
                    RegionGrid.Rows(I).Cells(j).Style.BackColor = Color.Yellow

                Next

            Else

                For j = 0 To RegionGrid.ColumnCount - 1
                    RegionGrid.Rows(I).Cells(j).Style.BackColor = Color.White

                Next

            End If


        Next

        GetFeeGrid.ClearSelection()


        ' Set on every copy that passes the empty-grid check, even if no checkbox changed.
        _isGpsChanged = True
        상점_배달가능동_선택_표시하기()

    End Sub

    ''' <summary>
    ''' Updates _gpsDisplayFilter as the user types and refreshes the filtered area grid. While an
    ''' input method is composing (Keys.ProcessKey), the filter and the view are left unchanged.
    ''' </summary>
    Private Sub OnFilterKeyUp(sender As Object, e As KeyEventArgs) Handles ValueTextBox.KeyUp

        Select Case e.KeyCode
            Case Keys.ProcessKey
                Exit Sub
            Case Keys.ProcessKey
            Case Else
                _gpsDisplayFilter = ValueTextBox.Text

        End Select

        상점_배달가능동_선택_표시하기()

    End Sub

    Private Sub OnSearchPanelResize(sender As Object, e As EventArgs)

    End Sub

End Class
End Namespace
