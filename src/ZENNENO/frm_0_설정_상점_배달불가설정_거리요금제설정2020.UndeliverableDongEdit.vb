' Edits which of the current shop's deliverable dongs are marked undeliverable, with the shop
' identified throughout by GlobalState.DatabaseName. 배달가능동_읽어오기 loads the shop's dongs into two
' grids and checks the ones already saved in t_배달지역설정_거리_시간. 대리점_상점읽기 and 대리점_상점검색 fill a second,
' filterable list. The toggle and search handlers change which rows are checked or shown. The save
' routines replace every saved row for the shop: a delete that archives the old rows, then one
' insert per checked fee-grid row.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_설정_상점_배달불가설정_거리요금제설정2020
    Inherits Form

    ''' <summary>
    ''' Each adapter/table pair is filled by GetDatatable and then bound as a grid's DataSource, so
    ''' the table stays alive while its grid shows it.
    ''' </summary>
    Private _dtMapPolygons As DataTable
    Private _adapterMapPolygons As SqlDataAdapter
    ''' <summary>
    ''' Filter for mode 1 of 대리점_상점검색; it is set by the shop-name key-up handler and the clear
    ''' handler.
    ''' </summary>
    Private _shopNameSearchText As String
    Private _deliverableTable As DataTable
    Private _adapterGpsArea As SqlDataAdapter
    Private _dtGpsAmount As DataTable
    Private _adapterGpsAmount As SqlDataAdapter

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; the value is converted with CStr first.
    ''' </summary>
    Private Function EscapeSql(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    Public Sub 배달불가동_변경_저장하기()
        Dim SQL As String
        Dim SQL2 As String
        Dim i_result As Long
        Dim s_now As String

        ' The date string is taken once, so the archive rows and every insert in this call share
        ' the same day.
        SQL = ""
        s_now = Format(Now, "yyyy-MM-dd")
        ' The OUTPUT clause copies each deleted row into the archive table, adding the user id,
        ' user name and date, before the new set is written.
        SQL = "Delete FROM t_배달지역설정_거리_시간"
        SQL += " OUTPUT deleted.*"
        SQL &= ", '" & EscapeSql(GlobalState.UserId) & "', '" & EscapeSql(GlobalState.UserName) & "', '" & s_now & "' INTO t_배달지역설정_거리_시간_삭제 "
        SQL += " Where 상점코드 = '" + EscapeSql(GlobalState.DatabaseName) + "'"
        i_result = ServerRegistry.Server01.ExecuteSQL(SQL)
        ' A -1 result only shows a message; the inserts below still run.
        If i_result = -1 Then
            '  실패
            MsgBox("실패", MsgBoxStyle.Critical)
        End If

        SQL2 = ""
        ' Only rows whose checkbox in column 0 is True are written. Column 1 is trimmed and stored
        ' in 거리, where 배달가능동_읽어오기 later matches it against dong names.
        For i = 0 To Me.GetFeeGrid().RowCount - 1 Step 1
            If Me.GetFeeGrid().Rows(i).Cells(0).Value = True Then
                SQL2 = "INSERT INTO t_배달지역설정_거리_시간 "
                SQL2 += "(상점코드,상호명,거리,배달지역, "
                SQL2 += "입력자,접수자,입력시간,접수시간) "
                SQL2 += " VALUES ('" + EscapeSql(GlobalState.DatabaseName) + "'"
                SQL2 += ",'" + EscapeSql(GlobalState.DatabaseName) + "'"
                SQL2 += ",'" + EscapeSql(Me.GetFeeGrid().Rows(i).Cells(1).Value.ToString.Trim) + "'"
                SQL2 += ",'True'"
                SQL2 &= ",'" & EscapeSql(GlobalState.UserId) & "','" & EscapeSql(GlobalState.UserName) & "','" & s_now & "'"
                ' 입력시간 gets the client date string, while 접수시간 gets the server's getdate().
                SQL2 += ",getdate()"
                SQL2 += ")"
                i_result = ServerRegistry.Server01.ExecuteSQL(SQL2)
                ' A failed insert shows its SQL text, and the loop goes on with the next row.
                If i_result = -1 Then
                    '   실패
                    MsgBox(SQL2)
                End If
            End If
        Next

        배달불가_설정PUSH()

    End Sub

    Public Sub 대리점_상점읽기()
        ' On Error Resume Next makes any runtime error skip to the next statement instead of
        ' leaving the method.
        On Error Resume Next
        Dim SQL As String
        SQL = ""
        SQL = "Select 대리점코드 "
        SQL = SQL + "From t_상점_배달지역 Where 상점코드 = '" + EscapeSql(GlobalState.DatabaseName) + "'"
        SQL += " Order By 대리점코드 "
        If ServerRegistry.Server01.GetDatatable(SQL, _adapterMapPolygons, _dtMapPolygons) = False Then
            Exit Sub
        End If
        Me.RateGrid().DataSource = _dtMapPolygons

        ' Mode 0 of 대리점_상점검색 copies every loaded row into the exception grid, but only if there is
        ' at least one row.
        If Me.RateGrid().RowCount <= 0 Then
            Exit Sub
        End If

        대리점_상점검색(0)

    End Sub

    ''' <summary>
    ''' Applies the current flag to every row, then flips it, so the next click applies the opposite
    ''' value. For example, if the flag is True, all rows are checked and the next click unchecks
    ''' them all.
    ''' </summary>
    Private Sub ToggleAllDongCheckboxes(sender As Object, e As EventArgs) Handles NextButton.Click
        Dim i As Integer
        If Me.GetFeeGrid().RowCount <= 0 Then Exit Sub
        For i = 0 To Me.GetFeeGrid().RowCount - 1 Step 1
            Me.GetFeeGrid().Rows(i).Cells(0).Value = _allDongChecked
        Next
        If _allDongChecked = True Then
            _allDongChecked = False
        Else
            _allDongChecked = True
        End If
        동_변경내용_적용하기()
    End Sub

    ''' <summary>
    ''' The list is refreshed first, so the check state is applied to the rows shown after the
    ''' refresh.
    ''' </summary>
    Private Sub ToggleAllShopCheckboxes(sender As Object, e As EventArgs) Handles SaveButton2.Click
        Dim i As Integer
        대리점_동검색_상점동명에_복사하기()
        If Me.GetExceptionGrid().RowCount <= 0 Then Exit Sub
        For i = 0 To Me.GetExceptionGrid().RowCount - 1 Step 1
            Me.GetExceptionGrid().Rows(i).Cells(0).Value = _allSearchResultChecked
        Next
        If _allSearchResultChecked = True Then
            _allSearchResultChecked = False
        Else
            _allSearchResultChecked = True
        End If
    End Sub

    ''' <summary>
    ''' Works like the shop toggle: the dong search list is rebuilt first, then every row gets the
    ''' flag, and then the flag flips.
    ''' </summary>
    Private Sub ToggleAllRegionCheckboxes(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Dim i As Integer
        동검색_내용복사하기()
        If Me.DongSearchGrid().RowCount <= 0 Then Exit Sub
        For i = 0 To Me.DongSearchGrid().RowCount - 1 Step 1
            Me.DongSearchGrid().Rows(i).Cells(0).Value = _allRegionChecked
        Next
        If _allRegionChecked = True Then
            _allRegionChecked = False
        Else
            _allRegionChecked = True
        End If
    End Sub

    Private Sub DongSearchBoxKeyUp(sender As Object, e As KeyEventArgs) Handles SearchBox.KeyUp
        ' ProcessKey arrives while an IME is still composing, so the search waits until
        ' composition ends.
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If

        If e.KeyCode <> Keys.ProcessKey Then
            _dealerFilter = Me.SearchBox().Text
        End If
        동검색_내용복사하기()

    End Sub

    Private Sub ClearDongSearchClick(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.SearchBox().Text = ""
        _dealerFilter = ""
        동검색_내용복사하기()
    End Sub

    ''' <summary>
    ''' Clears only the combo text and runs no search.
    ''' </summary>
    Private Sub ClearAddressSearchClick(sender As Object, e As EventArgs)
        Me.DeliveryAreaCombo().Text = ""
    End Sub

    Private Sub OnReservedEvent(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same IME rule as the dong search; the stored text then drives mode 1 filtering.
    ''' </summary>
    Private Sub ShopNameSearchKeyUp(sender As Object, e As KeyEventArgs) Handles SearchBox2.KeyUp
        If e.KeyCode = Keys.ProcessKey Then
            Exit Sub
        End If

        If e.KeyCode <> Keys.ProcessKey Then
            _shopNameSearchText = Me.GetSearchBox().Text
        End If
        대리점_상점검색(1)

    End Sub

    ''' <summary>
    ''' Copies rows from RateGrid into the exception grid, keeping those that match the mode. Mode 0
    ''' keeps all rows. Mode 1 keeps rows whose column 0 contains _shopNameSearchText. Mode 2 keeps
    ''' rows whose trimmed column 1 contains _dealerSearchText. Any other mode keeps none. A blank
    ''' filter matches everything. The match uses String.IndexOf, which is case-sensitive.
    ''' </summary>
    Public Sub 대리점_상점검색(i_종류 As Integer)
        Dim b_find As Boolean
        Dim i_count As Integer
        Dim i As Integer
        Dim s_name As String

        ' The grid is first sized to the full source count so matches can be written at positions
        ' 0..i_count-1. It is then shrunk. For example, with 5 source rows and 2 matches, rows 0
        ' and 1 are filled and RowCount becomes 2.
        Me.GetExceptionGrid().RowCount = Me.RateGrid().RowCount
        i_count = 0
        b_find = False
        For i = 0 To Me.GetExceptionGrid().RowCount - 1 Step 1
            b_find = False
            Select Case i_종류
                Case 0
                    b_find = True
                Case 1
                    ' Trim is called on the filter field, so mode 1 needs _shopNameSearchText set
                    ' first; the same holds for _dealerSearchText in mode 2.
                    If _shopNameSearchText.Trim = "" Then
                        b_find = True
                    Else
                        If Me.RateGrid().Rows(i).Cells(0).Value.ToString.IndexOf(_shopNameSearchText) >= 0 Then
                            b_find = True
                        End If
                    End If
                Case 2
                    If _dealerSearchText.Trim = "" Then
                        b_find = True
                    Else
                        s_name = Me.RateGrid().Rows(i).Cells(1).Value.ToString.Trim
                        If s_name.IndexOf(_dealerSearchText) >= 0 Then
                            b_find = True
                        End If
                    End If
            End Select
            If b_find Then
                ' Each copied row starts unchecked.
                Me.GetExceptionGrid().Rows(i_count).Cells(0).Value = False
                Me.GetExceptionGrid().Rows(i_count).Cells(1).Value = Me.RateGrid().Rows(i).Cells(0).Value.ToString
                Me.GetExceptionGrid().Rows(i_count).Cells(2).Value = Me.RateGrid().Rows(i).Cells(1).Value.ToString
                i_count += 1
            End If
        Next
        Me.GetExceptionGrid().RowCount = i_count
        Me.GetExceptionGrid().ClearSelection()
        해당상점_추가_배달불가지역설정여부표시()
    End Sub

    Private Sub ClearShopNameSearchClick(sender As Object, e As EventArgs)
        Me.GetSearchBox().Text = ""
    End Sub

    Private Sub OnReservedEventTwo(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' With the filter emptied, mode 2 matches every row.
    ''' </summary>
    Private Sub ClearDeliveryAreaAndSearch(sender As Object, e As EventArgs) Handles CancelButton2.Click
        Me.DeliveryAreaCombo().Text = ""
        _dealerSearchText = ""
        대리점_상점검색(2)
    End Sub

    Private Sub ClearShopNameAndSearch(sender As Object, e As EventArgs) Handles CheckSettingsButton.Click
        Me.GetSearchBox().Text = ""
        _shopNameSearchText = ""
        대리점_상점검색(1)
    End Sub

    Private Sub OnReservedEventThree(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same delete-with-archive and insert sequence as 배달불가동_변경_저장하기, but without calling
    ''' 배달불가_설정PUSH afterwards.
    ''' </summary>
    Public Sub 상점_배달불가동_변경_저장하기()
        Dim SQL As String
        Dim i_result As Long
        Dim SQL2 As String
        Dim s_now As String

        SQL = ""
        s_now = Format(Now, "yyyy-MM-dd")
        SQL = "Delete FROM t_배달지역설정_거리_시간"
        SQL += " OUTPUT deleted.*"
        SQL &= ", '" & EscapeSql(GlobalState.UserId) & "', '" & EscapeSql(GlobalState.UserName) & "', '" & s_now & "' INTO t_배달지역설정_거리_시간_삭제 "
        SQL += " Where 상점코드 = '" + EscapeSql(GlobalState.DatabaseName) + "'"
        i_result = ServerRegistry.Server01.ExecuteSQL(SQL)
        If i_result = -1 Then
            '  실패
            MsgBox("실패", MsgBoxStyle.Critical)
        End If

        SQL2 = ""
        For i = 0 To Me.GetFeeGrid().RowCount - 1 Step 1
            If Me.GetFeeGrid().Rows(i).Cells(0).Value = True Then
                SQL2 = "INSERT INTO t_배달지역설정_거리_시간 "
                SQL2 += "(상점코드,상호명,거리,배달지역, "
                SQL2 += "입력자,접수자,입력시간,접수시간) "
                SQL2 += " VALUES ('" + EscapeSql(GlobalState.DatabaseName) + "'"
                SQL2 += ",'" + EscapeSql(GlobalState.DatabaseName) + "'"
                SQL2 += ",'" + EscapeSql(Me.GetFeeGrid().Rows(i).Cells(1).Value.ToString.Trim) + "'"
                SQL2 += ",'True'"
                SQL2 &= ",'" & EscapeSql(GlobalState.UserId) & "','" & EscapeSql(GlobalState.UserName) & "','" & s_now & "'"
                SQL2 += ",getdate()"
                SQL2 += ")"
                i_result = ServerRegistry.Server01.ExecuteSQL(SQL2)
                If i_result = -1 Then
                    '   실패
                    MsgBox(SQL2)
                End If
            End If
        Next
    End Sub

    Private Sub CheckCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim dgvcheck As DataGridViewCheckBoxCell
        Dim dgv_obj As DataGridView
        ' Only the checkbox column of real rows responds; a header click has RowIndex -1.
        If e.ColumnIndex <> 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        dgv_obj = sender
        dgvcheck = dgv_obj.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If dgvcheck.Value = True Then
            dgvcheck.Value = False
        Else
            dgvcheck.Value = True
        End If
    End Sub

    ''' <summary>
    ''' The shop's non-empty deliverable dongs are loaded in name order. Each dong is copied
    ''' unchecked into both GetDistanceGrid and RegionGrid, which keep the same row order. Saved
    ''' entries then check their matching rows.
    ''' </summary>
    Public Sub 배달가능동_읽어오기()
        On Error Resume Next

        Dim SQL As String
        Dim i_group As Integer
        Dim s_group_title As String
        Dim s_one_other_find As String
        Dim s_dong_list As String

        Dim s_1 As String

        SQL = ""
        SQL = "Select 배달가능동 "
        SQL = SQL + "From t_상점 Where 상점코드 = '" + EscapeSql(GlobalState.DatabaseName) + "'"
        ' Blank 배달가능동 values are excluded, so every grid row has a dong name.
        SQL += " And 배달가능동 <> '' "
        SQL += " Order By 배달가능동 "
        If ServerRegistry.Server01.GetDatatable(SQL, _adapterGpsArea, _deliverableTable) = False Then
            Exit Sub
        End If
        Me.DetailGrid().DataSource = _deliverableTable

        If Me.DetailGrid().RowCount <= 0 Then
            Exit Sub
        End If
        Me.GetDistanceGrid().RowCount = Me.DetailGrid().RowCount
        Me.RegionGrid().RowCount = Me.DetailGrid().RowCount
        Me.NoteBox().Text = ""

        For i = 0 To Me.GetDistanceGrid().RowCount - 1 Step 1

            Me.GetDistanceGrid().Rows(i).Cells(0).Value = False
            Me.GetDistanceGrid().Rows(i).Cells(1).Value = Me.DetailGrid().Rows(i).Cells(0).Value.ToString


            Me.RegionGrid().Rows(i).Cells(0).Value = False
            Me.RegionGrid().Rows(i).Cells(1).Value = Me.DetailGrid().Rows(i).Cells(0).Value.ToString
        Next


        s_group_title = ""
        s_group_title = "Select t_배달지역설정_거리_시간.거리 "
        ' Saved rows are matched by either 상점코드 or 상호명, and Group By removes duplicate 거리 values.
        s_group_title = s_group_title + "FROM t_배달지역설정_거리_시간 Where 상점코드 = '" + EscapeSql(GlobalState.DatabaseName) + "' Or 상호명 = '" + EscapeSql(GlobalState.DatabaseName) + "'"
        s_group_title += " Group By t_배달지역설정_거리_시간.거리 "
        s_group_title += " Order By t_배달지역설정_거리_시간.거리 "
        If ServerRegistry.Server01.GetDatatable(s_group_title, _adapterGpsAmount, _dtGpsAmount) = False Then
            Exit Sub
        End If
        Me.GetZoneGrid().DataSource = _dtGpsAmount

        i_group = 0
        s_1 = ""
        s_dong_list = ""
        For i = 0 To Me.GetZoneGrid().RowCount - 1 Step 1
            s_one_other_find = Me.GetZoneGrid().Rows(i).Cells(0).Value.ToString.Trim
            ' Builds a comma list for NoteBox. After every third item an extra comma is appended
            ' and the separator resets, so the visible text matches a plain comma join. For
            ' example, A,B,C,D shows "A,B,C,D". NoteBox is updated before that extra comma is
            ' added, so three items show "A,B,C".
            s_dong_list += s_1 + s_one_other_find
            i_group += 1
            s_1 = ","
            Me.NoteBox().Text = s_dong_list
            If i_group = 3 Then
                s_1 = ""
                i_group = 0
                s_dong_list += ","
            End If
            ' Exit For stops at the first matching dong name, so if a name appears twice only its
            ' first row is checked.
            For j = 0 To Me.GetDistanceGrid().RowCount - 1
                ' 배달동에 해당 동을 체크 표시 하기.
                If Me.GetDistanceGrid().Rows(j).Cells(1).Value.ToString.Trim = s_one_other_find Then
                    Me.GetDistanceGrid().Rows(j).Cells(0).Value = True
                    Me.RegionGrid().Rows(j).Cells(0).Value = True
                    ' Column 2 of RegionGrid marks which dongs already have a saved setting.
                    Me.RegionGrid().Rows(j).Cells(2).Value = "배달지역설정됨"
                    Exit For
                End If
            Next
        Next


        Me.GetDistanceGrid().ClearSelection()

        ' The loop runs over GetDistanceGrid's column count but also colours RegionGrid cells, so
        ' both grids use the same column indexes.
        For i = 0 To Me.GetDistanceGrid().RowCount - 1 Step 1
            For k = 0 To Me.GetDistanceGrid().ColumnCount - 1 Step 1
                Me.GetDistanceGrid().Rows(i).Cells(k).Style.BackColor = System.Drawing.Color.White
                Me.RegionGrid().Rows(i).Cells(k).Style.BackColor = System.Drawing.Color.White
            Next
        Next
        동검색_내용복사하기()   '동검색 있는 것을 복사하기
        해당상점_추가_배달불가지역설정여부표시()
        ' Selection is cleared last, after the helper calls that may repopulate or select rows.
        Me.RegionGrid().ClearSelection()


    End Sub

End Class
End Namespace
