' Handles the store-management form's buttons, filter boxes, key filtering and grid painting, plus
' saving column widths and a bulk re-apply over the selected grid rows. The two apply handlers
' follow one order: confirm with the user, call 상점_선택된_상점자료_읽어오기, build two SQL statements in the
' shared GlobalState.g_Sql from resource text, run each through
' ServerRegistry.Database.ExecuteSQL, then reload with 상점_기본자료읽기. The field _selectedStoreId is
' shared state: OnSaveInputClick reads it, the apply handlers put it into their SQL, and the bulk
' method overwrites it row by row. The filter handlers rebuild a dependent list each time their
' controlling box changes.
Option Explicit On

Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports DatePicking

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each entry of _columnWidths to a file beside the executable, on file number 1. Under
    ''' On Error Resume Next, a failing statement is skipped and the next one runs.
    ''' </summary>
    Public Sub 상점_GridSize저장하기()

        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(409716), OpenMode.Output)
        ' The bound is inclusive: with ColumnCount = 5, six widths are written, for indexes 0
        ' through 5.
        For I As Integer = 0 To ColumnCount
            Write(1, Me._columnWidths(I))
        Next
        FileClose(1)

    End Sub


    ''' <summary>
    ''' Uses one unit of the GlobalState.g_pass counter and closes the form only while it is
    ''' positive. For example, a value of 2 becomes 1 and the form closes. At 0 or below, nothing
    ''' happens.
    ''' </summary>
    Public Sub 상점_gicheck()
        If GlobalState.g_pass > 0 Then
            GlobalState.g_pass -= 1

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Puts the form back into blank entry mode. Setting ActionCodeChanged makes OnSaveInputClick's
    ''' duplicate check run again for the next name typed.
    ''' </summary>
    Private Sub OnClearButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        _allSelected = True

        상점_전체선택_또는_전체취소_20160706(-1)

        상점_입력항목을clear하기(False)
        GlobalState.ActionCodeChanged = True

        AddButton.Visible = False
    End Sub

    ''' <summary>
    ''' This handler and OnRefreshDataClick both reload through the same 상점_기본자료읽기 call.
    ''' </summary>
    Private Sub OnReloadButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        상점_기본자료읽기()

    End Sub

    ''' <summary>
    ''' Opens the shared date picker and has it write into RegistrationDateBox, passing a resource
    ''' string as its second argument.
    ''' </summary>
    Private Sub OnPrimaryMaskedBoxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DatePickerHelper.PickDateIntoMaskedBox(RegistrationDateBox, StringTable.StringTable.GetResourceString(409756))
    End Sub

    Private Sub OnTypeFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The list is cleared first so that repeated changes do not pile up duplicate items.
        SupplierCombo.Items.Clear()

        If SortCombo.Text = StringTable.StringTable.GetResourceString(409770) Then

            SupplierCombo.Items.Add(StringTable.StringTable.GetResourceString(409778))
            SupplierCombo.Items.Add(StringTable.StringTable.GetResourceString(409790))

        Else
            ' Any text other than the one resource value is replaced by a second resource value,
            ' so SortCombo always ends on one of two values and SupplierCombo on the matching pair
            ' of items.
            SortCombo.Text = StringTable.StringTable.GetResourceString(409818)
            SupplierCombo.Items.Add(StringTable.StringTable.GetResourceString(409826))
            SupplierCombo.Items.Add(StringTable.StringTable.GetResourceString(409838))

        End If
    End Sub

    Private Sub OnCategoryFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatusBox.Items.Clear()

        ' Follows the same pattern as OnTypeFilterChanged: clears StatusBox, then fills it with
        ' one of two item pairs and resets CategoryCombo to the fallback text.
        If CategoryCombo.Text = StringTable.StringTable.GetResourceString(409866) Then

            StatusBox.Items.Add(StringTable.StringTable.GetResourceString(409874))
            StatusBox.Items.Add(StringTable.StringTable.GetResourceString(409886))


        Else

            CategoryCombo.Text = StringTable.StringTable.GetResourceString(409914)
            StatusBox.Items.Add(StringTable.StringTable.GetResourceString(409922))
            StatusBox.Items.Add(StringTable.StringTable.GetResourceString(409934))

        End If
    End Sub

    Private Sub OnRefreshDataClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        상점_기본자료읽기()

    End Sub

    Private Sub OnSecondaryMaskedBoxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Same picker call as OnPrimaryMaskedBoxChanged, but it targets BarcodeBox2 with a
        ' different resource argument.
        DatePickerHelper.PickDateIntoMaskedBox(BarcodeBox2, StringTable.StringTable.GetResourceString(409962))

    End Sub

    Private Sub BlockInvalidKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' The keystroke is compared with sixteen resource-string characters. Because the code uses
        ' Or rather than OrElse, every comparison is evaluated. On a match the handler beeps and
        ' overwrites e.KeyChar so the typed key does not reach the control.
        If CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(409996) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410002) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410008) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410014) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410020) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410026) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410032) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410038) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410044) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410050) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410056) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410062) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410068) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410074) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410080) Or CStr(e.KeyChar) = StringTable.StringTable.GetResourceString(410086) Then
            Beep()
            e.KeyChar = CChar("")
        End If


    End Sub

    Private Sub OnSaveInputClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim addr As String = NameBox.Text

        ' The check runs only for a new record with a non-empty name: no store selected
        ' (_selectedStoreId = 0), ActionCodeChanged set, and NameBox not blank.
        If _selectedStoreId = 0 And GlobalState.ActionCodeChanged = True And addr <> "" Then

            RecordLoader.CheckValueMatches(addr, StoreCode, _selectedStoreId)


            ' The outcome of CheckValueMatches is read back through GlobalState.g_supperok. When
            ' it is set, the name is rejected, cleared and refocused for re-entry.
            If GlobalState.g_supperok Then
                MsgBox(StringTable.StringTable.GetResourceString(410092), MsgBoxStyle.Critical)
                NameBox.Text = ""
                NameBox.Focus()
            Else

            End If

        End If

    End Sub

    ''' <summary>
    ''' Walks every grid row. It paints one cell pink where another cell's value, parsed with Val,
    ''' equals 1. Val reads leading digits, so "1" and "1.0" are highlighted, while "Y" or an empty
    ''' cell gives 0 and is left unpainted.
    ''' </summary>
    Private Sub HighlightFlaggedRows(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        Dim row As Integer = 0

        For row = 0 To StoreGrid.RowCount - 1

            If Val(StoreGrid.Rows(row).Cells(StringTable.StringTable.GetResourceString(410200)).Value.ToString) = 1 Then

                StoreGrid.Rows(row).Cells(StringTable.StringTable.GetResourceString(410210)).Style.BackColor = Color.LightPink

            End If

        Next row

        ' Clearing the selection afterwards lets the pink cells show without the selection colour
        ' drawn over them.
        StoreGrid.ClearSelection()

    End Sub

    Private Sub OnApplyUpdateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ret As Boolean

        ' Answering No returns before any data is read or changed.
        ret = MsgBox(StringTable.StringTable.GetResourceString(410218), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

        If ret = True Then

        Else
            Return
        End If

        상점_선택된_상점자료_읽어오기()

        Dim row As Integer = 0
        ' The timestamp comes from ServerRegistry.Database rather than the local clock.
        Dim D_Datetime As String = ServerRegistry.Database.GetSqlDateTime()


        GlobalState.g_Sql = ""

        GlobalState.g_Sql = StringTable.StringTable.GetResourceString(410252)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410360)

        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410406) & D_Datetime & StringTable.StringTable.GetResourceString(410414)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410424)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410446)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410472)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410494)
        ' Single quotes in the user name are doubled before being placed inside the SQL literal.
        ' For example, O'Neil becomes O''Neil.
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410516) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(410524)
        ' The store id is appended as a number, so the statement targets whichever record
        ' _selectedStoreId holds when this runs.
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410532) & _selectedStoreId & StringTable.StringTable.GetResourceString(410540)


        ' Only a result of -1 counts as failure. Any other count, including 0, is treated as
        ' success. On failure a message is shown, but the second statement below still runs.
        ret = ServerRegistry.Database.ExecuteSQL(GlobalState.g_Sql) <> -1
        If ret = True Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(410548), MsgBoxStyle.Critical)
        End If

        GlobalState.g_Sql = ""
        Dim DeleteCodeFlag As String = StringTable.StringTable.GetResourceString(410608)
        DeleteCodeFlag &= StringTable.StringTable.GetResourceString(410648)
        ' The second statement is built in a local string and ends with the store id. It runs
        ' regardless of how the first statement turned out.
        GlobalState.g_Sql = DeleteCodeFlag & StringTable.StringTable.GetResourceString(410672) & _selectedStoreId

        ret = ServerRegistry.Database.ExecuteSQL(GlobalState.g_Sql) <> -1
        If ret = True Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(410702), MsgBoxStyle.Critical)
        End If

        상점_기본자료읽기()
    End Sub

    ''' <summary>
    ''' Same confirm, read, two-statement and reload sequence as OnApplyUpdateClick, built from a
    ''' different set of resource strings.
    ''' </summary>
    Private Sub OnApplyBatchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ret As Boolean

        ret = MsgBox(StringTable.StringTable.GetResourceString(410742), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

        If ret = True Then

        Else
            Return
        End If

        상점_선택된_상점자료_읽어오기()

        Dim row As Integer = 0
        Dim D_Datetime As String = ServerRegistry.Database.GetSqlDateTime()


        GlobalState.g_Sql = ""

        GlobalState.g_Sql = StringTable.StringTable.GetResourceString(410774)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410882)

        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410928) & D_Datetime & StringTable.StringTable.GetResourceString(410936)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410946)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410968)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(410994)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(411016)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(411038) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(411046)
        GlobalState.g_Sql = GlobalState.g_Sql & StringTable.StringTable.GetResourceString(411054) & _selectedStoreId & StringTable.StringTable.GetResourceString(411062)


        ' As above, only -1 from ExecuteSQL is treated as failure, and the second statement runs
        ' either way.
        ret = ServerRegistry.Database.ExecuteSQL(GlobalState.g_Sql) <> -1
        If ret = True Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(411070), MsgBoxStyle.Critical)
        End If

        GlobalState.g_Sql = ""
        Dim DeleteCodeFlag As String = StringTable.StringTable.GetResourceString(411124)
        DeleteCodeFlag &= StringTable.StringTable.GetResourceString(411164)
        GlobalState.g_Sql = DeleteCodeFlag & StringTable.StringTable.GetResourceString(411188) & _selectedStoreId

        ret = ServerRegistry.Database.ExecuteSQL(GlobalState.g_Sql) <> -1
        If ret = True Then

        Else
            MsgBox(StringTable.StringTable.GetResourceString(411218), MsgBoxStyle.Critical)
        End If

        상점_기본자료읽기()
    End Sub

    Private Sub OnOptionTypeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' QuantityInput and its label appear only for one ShopSelector value. Otherwise they are
        ' hidden and the input is reset, so a hidden value is not carried forward.
        If ShopSelector.Text = StringTable.StringTable.GetResourceString(411274) Then

            QuantityInput.Visible = True
            InfoLabel2.Visible = True
        Else

            QuantityInput.Visible = False
            InfoLabel2.Visible = False
            QuantityInput.Text = StringTable.StringTable.GetResourceString(411286)

        End If

    End Sub

    Private Sub OnFilterChangedToggleEnable(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' QuantityInput4 is disabled only while SupplierCombo shows one particular resource value,
        ' and it is enabled for every other text.
        If SupplierCombo.Text = StringTable.StringTable.GetResourceString(411292) Then
            QuantityInput4.Enabled = False
        Else
            QuantityInput4.Enabled = True

        End If


    End Sub

    Private Sub OnSelectAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        상점_전체선택_또는_전체취소_20160706(-1)

    End Sub

    ''' <summary>
    ''' Calls 상점_추가입력정보만변경하기 once for each selected grid row, with that row's id placed in
    ''' _selectedStoreId first, then reloads the grid. For example, selected rows with ids 12, 0 and
    ''' 40 give two calls, and _selectedStoreId ends at 40.
    ''' </summary>
    Public Sub 상점_일괄선택내용변경하기20141104_XX()

        On Error Resume Next


        Dim count_checked As Integer = (0)
        Dim count_not_checked As Integer = (0)

        Dim row As Integer = 0
        '20190827 추가

        Dim CountRow As Integer = 0


        CountRow = StoreGrid.RowCount
        For row = 0 To CountRow - 1
            If StoreGrid.Rows(row).Selected = True Then

                ' Resetting to 0 first means that if the read below fails under On Error Resume
                ' Next, the id stays 0 and the row is skipped rather than reusing the previous
                ' row's id.
                _selectedStoreId = 0
                _selectedStoreId = CLng(Val(StoreGrid.Rows(row).Cells(StringTable.StringTable.GetResourceString(411304)).Value.ToString))
                If _selectedStoreId <> 0 Then 상점_추가입력정보만변경하기()

            End If
        Next row

        상점_기본자료읽기()

    End Sub

End Class
End Namespace
