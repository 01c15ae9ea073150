' Edits surcharge settings for a dealer's shops from a Windows form. The setting values live in
' the `_newValues` array, with `_oldValues` as a snapshot taken at read time. Saving compares the
' two arrays slot by slot, logs each difference through `RecordLoader.InsertLogEntry` and sends
' one combined statement to `ServerRegistry.Database.ExecuteSQL`, where a result of -1 means
' failure and brings up a message box. The three mode checkbox handlers and the rate save handler
' each build a text fragment and pass it to `상점전체설정변경하기`, which applies it for `_dealerCode`,
' exports all rows and reloads the shop data. All statement text is staged in the shared
' `GlobalState.QueryText`, so each method overwrites whatever an earlier one left there.
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm__0_설정_방식_할증설정하기
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShopDataGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Appended as the folder value of both statements sent by `상점전체설정변경하기`, so it decides which
    ''' dealer's shops a change reaches.
    ''' </summary>
    Dim _dealerCode As String

    ''' <summary>
    ''' Turns the Enter key (carriage return) into a Tab keystroke, so pressing Enter moves focus to
    ''' the next control instead of doing nothing.
    ''' </summary>
    Private Sub HandleKeyPressSend(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(&HD) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Reads the record into `_newValues`, then copies slots 1 through `MaxItemCount` into
    ''' `_oldValues` to give `내용변경하기` its baseline. Slot 0 is not copied here, so it keeps whatever
    ''' it held before. Call this before editing starts, or every slot will look changed.
    ''' </summary>
    Public Sub 대리점할증내용읽기()
        '
        '원자료읽기
        Call RecordLoader.ReadRecordFields(_newValues, _isDataReady)
        '
        Dim val_ii As Integer
        For val_ii = 1 To MaxItemCount
            _oldValues(val_ii) = _newValues(val_ii)
        Next val_ii
        '
        'text에 옮기기
        Call 변수내용을text로옮기기()
        '
    End Sub

    ''' <summary>
    ''' Resets the two text inputs and five spinners and disables `CheckBox1` and `CheckBox2`.
    ''' Setting `Value` to 0 requires 0 to lie within each spinner's Minimum to Maximum range, or
    ''' the assignment throws.
    ''' </summary>
    Public Sub 입력항목을clear하기()
        '
        NumberInput1.Text = ""
        NumberInput2.Text = ""
        '
        NumericUpDown3.Value = 0
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 0

        CheckBox1.Enabled = False
        CheckBox2.Enabled = False

    End Sub

    ''' <summary>
    ''' Writes a snapshot of slots 0 through 15. The first part lists each `_itemNames` entry
    ''' followed by "&lt;/&gt;" inside `&lt;change&gt;...&lt;/change&gt;`. The second part wraps
    ''' each trimmed value in "&lt;data&gt;...&lt;/&gt;". For example, with the names "A" and "B"
    ''' the first part begins "&lt;change&gt;A&lt;/&gt;B&lt;/&gt;". Slot 0 is overwritten with the
    ''' user id first, so that id is what gets recorded there. The loop bound is fixed at 15, so
    ''' both arrays need at least 16 elements.
    ''' </summary>
    Public Sub 할증설정기록남기기()
        '설정기록
        Dim val_시각 As String
        ' Uses the database server's time rather than the local clock, so entries written from
        ' different machines share one time source.
        val_시각 = ServerRegistry.Database.GetSqlDateTime()
        '
        GlobalState.QueryText = ""
        '
        _newValues(0) = CStr(GlobalState.UserId)
        '
        Dim val_바뀐항목 As String
        Dim val_원자료내용 As String
        val_바뀐항목 = "<change>"
        Dim val_ii As Integer
        For val_ii = 0 To 15
            val_바뀐항목 = val_바뀐항목 & _itemNames(val_ii) & "</>"
        Next val_ii
        val_바뀐항목 = val_바뀐항목 & "</change>"
        '
        val_원자료내용 = ""
        For val_ii = 0 To 15
            val_원자료내용 = val_원자료내용 & "<data>" & Trim(_newValues(val_ii)) & "</>"
        Next val_ii
        '
        val_원자료내용 = val_원자료내용 & "<kokyakw>" & GlobalState.CurrentUser & "</>"
        val_원자료내용 = val_원자료내용 & "<date>" & val_시각 & "</>"
        '
        GlobalState.QueryText = val_바뀐항목 & val_원자료내용
        '
        If ServerRegistry.Database.ExecuteSQL(GlobalState.QueryText) <> -1 Then
        Else
            MsgBox("설정기록 남기기 작업 중 문제가 발생했습니다", MsgBoxStyle.Critical)
        End If
        '
    End Sub

    ''' <summary>
    ''' Compares every slot from 0 to `MaxItemCount`, so both arrays need `MaxItemCount + 1`
    ''' elements. Each differing slot is logged on its own with its old and new value and
    ''' `_changeNumber`, and is then appended to the change text. The counter chooses the joining
    ''' strings. For example, if only slots 3 and 7 differ, slot 3 takes the Else branch (no leading
    ''' separator) and slot 7 takes the first branch, and the count ends at 2.
    ''' </summary>
    Public Sub 내용변경하기()
        '
        Dim val_시각 As String
        Dim val_개수, val_ii As Integer
        val_시각 = ServerRegistry.Database.GetSqlDateTime()
        val_개수 = 0
        GlobalState.QueryText = ""
        '
        Dim val_바뀐항목 As String
        val_바뀐항목 = "<change>"
        '
        For val_ii = 0 To MaxItemCount
            If _newValues(val_ii) <> _oldValues(val_ii) Then
                Call RecordLoader.InsertLogEntry(_itemNames(val_ii), _oldValues(val_ii), _newValues(val_ii), StringTable.StringTable.GetResourceString(890648), _changeNumber, StringTable.StringTable.GetResourceString(890660))
                If val_개수 > 0 Then
                    val_바뀐항목 = val_바뀐항목 & StringTable.StringTable.GetResourceString(890678) & _itemNames(val_ii) & StringTable.StringTable.GetResourceString(890688) & Trim(_newValues(val_ii)) & StringTable.StringTable.GetResourceString(890698)
                Else
                    val_바뀐항목 = val_바뀐항목 & _itemNames(val_ii) & StringTable.StringTable.GetResourceString(890706) & Trim(_newValues(val_ii)) & StringTable.StringTable.GetResourceString(890716)
                End If
                val_개수 = val_개수 + 1
            End If
        Next val_ii
        '
        If val_개수 = 0 Then
            Exit Sub
        End If
        '
        val_바뀐항목 = val_바뀐항목 & "<kokyakw>" & GlobalState.CurrentUser & "</>"
        val_바뀐항목 = val_바뀐항목 & "<date>" & val_시각 & "</>"
        '
        GlobalState.QueryText = val_바뀐항목 & StringTable.StringTable.GetResourceString(890782) & CStr(GlobalState.UserId)
        '
        If ServerRegistry.Database.ExecuteSQL(GlobalState.QueryText) <> -1 Then
            Exit Sub
        End If
        '
        MsgBox("초기화 하는중 문제가 발생했습니다", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Both cancel and close clear `HasPendingChanges` before calling `Close`, so the flag is
    ''' already false while closing proceeds.
    ''' </summary>
    Private Sub OnCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HasPendingChanges = False
        Me.Close()
    End Sub

    Private Sub OnEmptyEventA(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Mirrors three stored values onto checkboxes. Only the exact value 1 checks a box; any other
    ''' value, such as 0 or 2, leaves it unchecked.
    ''' </summary>
    Public Sub 취소check하기()
        If Surcharge1Value = 1 Then
            DefaultCheckBox.Checked = True
        Else
            DefaultCheckBox.Checked = False
        End If
        '
        If Surcharge2Value = 1 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        '
        If Surcharge3Value = 1 Then
            EnableCheckBox2.Checked = True
        Else
            EnableCheckBox2.Checked = False
        End If
    End Sub

    Private Sub OnCloseButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HasPendingChanges = False
        Me.Close()
    End Sub

    Private Sub OnGridCellClickEmpty(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call 상점자료읽기()
    End Sub

    Private Sub OnGridCellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' A header cell reports -1 as its row or column index. Returning here keeps `Rows(-1)`
        ' from being indexed.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Exit Sub
        End If
        ' Makes the pressed cell current before `해당상점읽어표시하기` runs, so the current cell matches the
        ' pressed one for any mouse button.
        SurchargeGrid.CurrentCell = SurchargeGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Call 해당상점읽어표시하기()
    End Sub

    ''' <summary>
    ''' Writes a log entry with fixed marker strings, a record flag of 0 and an empty question. It
    ''' then runs two statements scoped to `_dealerCode`. A failure in either only shows a message,
    ''' so the later steps still run. For example, the fragment
    ''' "&lt;header=&gt;&lt;/&gt;&lt;amul=&gt;&lt;/&gt;" with dealer code X becomes
    ''' "&lt;change&gt;&lt;header=&gt;&lt;/&gt;&lt;amul=&gt;&lt;/&gt;&lt;/&gt;&lt;folder=&gt;X&lt;/&gt;&lt;/&gt;".
    ''' </summary>
    Public Sub 상점전체설정변경하기(ByVal S변경내용 As String)

        Dim val_폴더명 As String = "soft="
        Dim val_파일번호 As String = "file="
        Dim val_b이름 As String = "config="
        Dim val_폴더번호 As String = "folder="

        '변경기록 남기기
        Dim val_기록여부 As Long = 0
        Dim val_한줄질문 As String = ""
        Call RecordLoader.InsertLogEntry(val_폴더명, val_파일번호, val_b이름, val_폴더번호, val_기록여부, val_한줄질문)

        GlobalState.QueryText = ""
        GlobalState.QueryText = StringTable.StringTable.GetResourceString(890928)
        GlobalState.QueryText = GlobalState.QueryText & "</><folder=>" & _dealerCode & "</></>"
        If ServerRegistry.Database.ExecuteSQL(GlobalState.QueryText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(891038), MsgBoxStyle.Critical)
        End If


        Dim val_부창번호 As Integer
        Dim val_상점줄수 As Integer
        Dim val_대리점 As String

        val_부창번호 = 0
        val_상점줄수 = 0
        val_대리점 = ""

        GlobalState.QueryText = "<change>"
        GlobalState.QueryText = GlobalState.QueryText & S변경내용

        GlobalState.QueryText = GlobalState.QueryText & "</><folder=>" & _dealerCode & "</></>"
        If ServerRegistry.Database.ExecuteSQL(GlobalState.QueryText) <> -1 Then
        Else
            MsgBox(StringTable.StringTable.GetResourceString(891196), MsgBoxStyle.Critical)
        End If

        Dim val_시간 As String
        val_시간 = ServerRegistry.Database.GetSqlDateTime()
        ' After both statements, the server time is taken and all rows are exported. Shop data is
        ' then reloaded so the grid shows the new settings, and the pending flag is cleared.
        Call RecordLoader.ExportAllRows(val_시간)
        Call 상점자료읽기()

        HasPendingChanges = False

    End Sub

    ''' <summary>
    ''' On No, the handler flips `MinimumCheckBox` back, undoing the toggle the user just made, and
    ''' stops. Setting `Checked` in code raises no `Click` event, so this revert does not re-enter
    ''' the handler. On Yes, checking turns on `CheckBox3` and `EnableCheckBox2` and turns the other
    ''' two mode boxes off. Unchecking clears all five boxes and sends empty header and amul values.
    ''' </summary>
    Private Sub OnMode1ToggleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim val_실행 As Boolean = False
        val_실행 = MsgBox("양식_백반투명 값 변경", vbYesNo) = vbYes

        If val_실행 = True Then
        Else
            If MinimumCheckBox.Checked = True Then
                MinimumCheckBox.Checked = False
            Else
                MinimumCheckBox.Checked = True
            End If
            Exit Sub
        End If

        Dim S변경내용 As String
        S변경내용 = ""

        If MinimumCheckBox.Checked = True Then
            CheckBox3.Checked = True
            EnableCheckBox2.Checked = True
            DefaultCheckBox.Checked = False
            RoundCheckBox.Checked = False
            MaximumCheckBox.Checked = False
            S변경내용 = "<header=>백반투명</><nput=>흡수제</>"
        Else
            CheckBox3.Checked = False
            EnableCheckBox2.Checked = False
            DefaultCheckBox.Checked = False
            RoundCheckBox.Checked = False
            MaximumCheckBox.Checked = False
            S변경내용 = "<header=></><amul=></>"
        End If

        Call 상점전체설정변경하기(S변경내용)
        Call 변경표시하기()

    End Sub

    ''' <summary>
    ''' Same confirm-or-revert pattern for `RoundCheckBox`. When checked, this mode turns on
    ''' `DefaultCheckBox` and leaves `EnableCheckBox2` off, unlike the other two modes.
    ''' </summary>
    Private Sub OnMode2ToggleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim val_실행 As Boolean = False
        val_실행 = MsgBox("양식_흡수제 값 변경", vbYesNo) = vbYes

        If val_실행 = True Then
        Else
            If RoundCheckBox.Checked = True Then
                RoundCheckBox.Checked = False
            Else
                RoundCheckBox.Checked = True
            End If
            Exit Sub
        End If

        Dim S변경내용 As String
        S변경내용 = ""

        If RoundCheckBox.Checked = True Then
            CheckBox3.Checked = True
            EnableCheckBox2.Checked = False
            DefaultCheckBox.Checked = True
            MinimumCheckBox.Checked = False
            MaximumCheckBox.Checked = False
            S변경내용 = "<header=>흡수제</><nput=>백반투명</>"
        Else
            CheckBox3.Checked = False
            EnableCheckBox2.Checked = False
            DefaultCheckBox.Checked = False
            MinimumCheckBox.Checked = False
            MaximumCheckBox.Checked = False
            S변경내용 = "<header=></><amul=></>"
        End If

        Call 상점전체설정변경하기(S변경내용)
        Call 변경표시하기()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Same confirm-or-revert pattern for `MaximumCheckBox`. When checked, it turns on `CheckBox3`
    ''' and `EnableCheckBox2` and clears `Default` and the other two mode boxes.
    ''' </summary>
    Private Sub OnMode3ToggleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim val_실행 As Boolean = False
        val_실행 = MsgBox("양식_반올림 c 값 변경", vbYesNo) = vbYes

        If val_실행 = True Then
        Else
            If MaximumCheckBox.Checked = True Then
                MaximumCheckBox.Checked = False
            Else
                MaximumCheckBox.Checked = True
            End If
            Exit Sub
        End If

        Dim S변경내용 As String
        S변경내용 = ""

        If MaximumCheckBox.Checked = True Then
            CheckBox3.Checked = True
            EnableCheckBox2.Checked = True
            DefaultCheckBox.Checked = False
            MinimumCheckBox.Checked = False
            RoundCheckBox.Checked = False
            S변경내용 = "<header=>반올림</><nput=>백반투명</>"
        Else
            CheckBox3.Checked = False
            EnableCheckBox2.Checked = False
            DefaultCheckBox.Checked = False
            MinimumCheckBox.Checked = False
            MaximumCheckBox.Checked = False
            S변경내용 = "<header=></><amul=></>"
        End If

        Call 상점전체설정변경하기(S변경내용)
        Call 변경표시하기()

        Exit Sub
    End Sub

    Private Sub OnEmptyEventB(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventC(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Unlocks the four rate spinners and swaps the Edit button for Save. `OnEditModeSave` reverses
    ''' both changes.
    ''' </summary>
    Private Sub OnEditModeEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        NumericUpDown8.Enabled = True
        NumericUpDown6.Enabled = True
        NumericUpDown9.Enabled = True
        NumericUpDown7.Enabled = True

        EditRatesButton2.Visible = False
        SaveRatesButton2.Visible = True

    End Sub

    ''' <summary>
    ''' Locks the spinners again and sends their values in the order 9, 7, 8, 6, each wrapped
    ''' between two resource strings, as one fragment. `CInt` rounds to the nearest integer with
    ''' halves going to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private Sub OnEditModeSave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        NumericUpDown8.Enabled = False
        NumericUpDown6.Enabled = False
        NumericUpDown9.Enabled = False
        NumericUpDown7.Enabled = False

        EditRatesButton2.Visible = True
        SaveRatesButton2.Visible = False

        Dim val_값7, val_값9, val_값6, val_값8 As Integer
        Dim val_변경내용 As String = ""
        val_값9 = CInt(Val(NumericUpDown9.Value))
        val_값7 = CInt(Val(NumericUpDown7.Value))
        val_값8 = CInt(Val(NumericUpDown8.Value))
        val_값6 = CInt(Val(NumericUpDown6.Value))

        val_변경내용 = val_변경내용 & StringTable.StringTable.GetResourceString(891946) & CStr(val_값9) & StringTable.StringTable.GetResourceString(891972)
        val_변경내용 = val_변경내용 & StringTable.StringTable.GetResourceString(891982) & CStr(val_값7) & StringTable.StringTable.GetResourceString(892006)
        val_변경내용 = val_변경내용 & StringTable.StringTable.GetResourceString(892016) & CStr(val_값8) & StringTable.StringTable.GetResourceString(892040)
        val_변경내용 = val_변경내용 & StringTable.StringTable.GetResourceString(892050) & CStr(val_값6) & StringTable.StringTable.GetResourceString(892076)

        Call 상점전체설정변경하기(val_변경내용)
        Call 변경표시하기()

    End Sub

    Private Sub OnEmptyEventD(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventE(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventF(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnEmptyEventG(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Flips the shared flag, then writes it into column 0 of every `DetailGrid` row. One click
    ''' therefore checks all rows and the next unchecks them all, whatever each row held before.
    ''' With no rows, the loop does nothing but the flag still flips.
    ''' </summary>
    Private Sub OnToggleAllRowsA(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If _allRowsCheckedA = True Then
            _allRowsCheckedA = False
        Else
            _allRowsCheckedA = True
        End If

        Dim vall As Integer
        For vall = 0 To DetailGrid.RowCount - 1
            DetailGrid.Rows(vall).Cells(0).Value = _allRowsCheckedA
        Next vall
    End Sub

    ''' <summary>
    ''' Same toggle for `SurchargeGrid2`, using its own flag. The two grids' select-all states are
    ''' independent.
    ''' </summary>
    Private Sub OnToggleAllRowsB(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If _allRowsCheckedB = True Then
            _allRowsCheckedB = False
        Else
            _allRowsCheckedB = True
        End If

        Dim vall As Integer
        For vall = 0 To SurchargeGrid2.RowCount - 1
            SurchargeGrid2.Rows(vall).Cells(0).Value = _allRowsCheckedB
        Next vall
    End Sub
End Class
End Namespace
