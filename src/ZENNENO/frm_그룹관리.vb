Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
''' <summary>
''' Form for listing, adding, editing and deleting rows of the 콜기사그룹장 table. The grid holds rows
''' filtered by GlobalState.DatabaseName. Picking a row copies its cells into ary_t and org_t and
''' then into the edit boxes. Saving compares the two arrays to build an UPDATE, or builds an INSERT
''' when Value_l is 0.
''' </summary>
Public Class frm_그룹관리
    '----------------------------------------------------------------
    '   DataGrid에서 사용하는 변수.
    '----------------------------------------------------------------
    Dim Ds_t As DataTable                                       ' DataGrid에서 읽어온 자료(원장)
    Dim qry_t As SqlClient.SqlDataAdapter                       ' DataAdapter
    ''' <summary>
    ''' Arrays sized with this constant hold indexes 0 to 7, so every loop over 0 To 고정한줄수 covers
    ''' the first eight grid columns.
    ''' </summary>
    Const 고정한줄수 As Integer = 7                             ' 처리하는 항목의 마지막 번호
    ''' <summary>
    ''' Zero means the edit boxes hold a new entry; any other value is the id used in the WHERE
    ''' clause of UPDATE and DELETE.
    ''' </summary>
    Dim Value_l As Long                                         ' 선택한 그룹장의 ID
    Dim 항목명_t() As String = New String(고정한줄수) {}         ' 항목(컬럼) 이름
    ''' <summary>
    ''' Index 0 to 6 mirror the edit boxes; index 7 is filled only from a grid row or, on insert,
    ''' from GlobalState.DatabaseName.
    ''' </summary>
    Dim ary_t() As String = New String(고정한줄수) {}           ' 원장자료를 읽어와서 담아놓는 변수.
    ''' <summary>
    ''' Snapshot taken when a row is loaded; 그룹장_내용변경 writes only the columns where ary_t differs
    ''' from this.
    ''' </summary>
    Dim org_t() As String = New String(고정한줄수) {}           ' 변경전의 자료를 담아놓는 곳
    Dim Flag_First As Boolean = False                           ' 처음으로 이폼이 실행되면 그룹장 전체리스트를 보여준다.
    Dim SizeRead As Boolean
    ''' <summary>
    ''' Nine slots (0 to 8), one per grid column width; the loops use 0 to 7, and the width-change
    ''' handler can also write slot 8.
    ''' </summary>
    Dim GridTextSize(8) As Integer
    ''' <summary>
    ''' Set True only after a successful insert or update, so btn변경_Click can tell whether to
    ''' restore the row selection.
    ''' </summary>
    Dim center_t As Boolean = False                             ' 저장이 제대로 되었는지 표시
    Dim b2bID As Long = 0
    ''' <summary>
    ''' Stays False until the first Activated load finishes, so width changes caused by the initial
    ''' binding are not written to the size file.
    ''' </summary>
    Dim form_loading As Boolean = False
    ''' <summary>
    ''' The group leader ID argument is not used; the form is only shown modally.
    ''' </summary>
    Public Sub 시작(ByVal PL_그룹장ID As Long)
        Me.ShowDialog()
    End Sub

    Private Sub frm_그룹관리_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab so the user moves to the next input control.
        If e.KeyChar = ChrW(Keys.Enter) Then ' 엔터키는 Keypress이벤트에 들어옴.
            SendKeys.Send("{tab}")  ' 탭키 명령어
        End If
    End Sub

    Private Sub dbg그룹관리_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupDataGrid.KeyDown
        Dim Active_Row_Index As Integer = 0
        ' If CurrentRow is Nothing the error is skipped and Active_Row_Index stays 0.
        On Error Resume Next
        Active_Row_Index = GroupDataGrid.CurrentRow.Index
        If Active_Row_Index < 1 Then
        Else
            Active_Row_Index = GroupDataGrid.CurrentRow.Index
        End If

        변경저장하기()

        ' Selection is restored by row position, not by ID, after 기본자료읽기 has rebound the grid.
        GroupDataGrid.Rows(Active_Row_Index).Selected = True                              ' 기존에 선택된 줄번호
        GroupDataGrid.CurrentCell = GroupDataGrid.Rows(Active_Row_Index).Cells(0)           '   커서를 해당줄로 이동.
        그룹장_자료읽어오기()
    End Sub

    Sub 변경저장하기()
        Call text자료를변수로옮기기()

        ' The length rule applies only to new entries (Value_l = 0); for example "abc12" (5
        ' characters) is rejected when adding, but an edited existing row is not checked.
        If Len(Trim(IdTextBox.Text)) < 6 And Value_l = 0 Then
            MsgBox("ID는 6자이상 입력하세요", MsgBoxStyle.Critical)
        Else
            ' 신규이거나 ID가 변경되면 중복한 ID가 있는지 검사한다.
            If Value_l = 0 Or ary_t(3) <> org_t(3) Then
                ' Reset first so a True left over from an earlier call is not taken as a
                ' duplicate; True after the call is treated as the ID already existing.
                GlobalState.Flag_제대로부른것 = False
                RecordLoader.CheckRecordExistsByMode(IdTextBox.Text, "그룹장")
                If GlobalState.Flag_제대로부른것 = True Then
                    MsgBox("ID가 중복됩니다.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' After a successful save the boxes are cleared, which also resets Value_l, and the
            ' grid is reloaded.
            If Value_l = 0 Then              '   신규건을 입력할경우.
                If 그룹장_신규가입() = True Then
                    center_t = True
                    Value_l = 0
                    입력항목을clear하기()
                    '' 전체리스트건으로 돌아가서 스크린을 다시 구성한다.
                    기본자료읽기()
                Else
                End If
            Else
                If 그룹장_내용변경() = True Then          '  수정 입력인경우
                    center_t = True
                    입력항목을clear하기()
                    '' 전체리스트건으로 돌아가서 스크린을 다시 구성한다.
                    기본자료읽기()
                Else
                End If
            End If
        End If
    End Sub

    Sub dbg그룹관리size조정()
        Dim i As Integer = 0
        For i = 0 To 고정한줄수
            ' Widths under 50 become 100, so a zero read from a missing or short size file still
            ' gives usable columns.
            If GridTextSize(i) < 50 Then GridTextSize(i) = 100
            GroupDataGrid.Columns(i).Width = GridTextSize(i)
        Next
    End Sub

    '   파일내용을 읽어서 각 항목의 길이를 설정해준다.
    '-----------------------------------------------------------------------------------------
    Sub GridSize읽어오기()
        ' With Resume Next a missing file skips FileOpen and Input, but each loop pass still
        ' reaches the width check, so every slot ends at 100.
        On Error Resume Next
        ' File number 1 is used for both read and write; the file holds one width value per
        ' column, in column order.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Grid그룹관리.DAT", OpenMode.Input)
        For i As Integer = 0 To 고정한줄수
            Input(1, GridTextSize(i))
            If GridTextSize(i) < 50 Then GridTextSize(i) = 100
        Next i
        FileClose(1)
    End Sub

    Sub GridSize저장하기()
        On Error Resume Next
        ' Output mode rewrites the file from scratch on every save.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Grid그룹관리.DAT", OpenMode.Output)
        For i As Integer = 0 To 고정한줄수
            Write(1, GridTextSize(i))
        Next i
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Closes the form only when the menu click counter is positive, decrementing it by one each
    ''' time.
    ''' </summary>
    Sub gicheck()
        '   메인화면 메뉴에서 클릭한것인지 확인한다.
        '--------------------------------------------------------------------------
        If GlobalState.메뉴클릭수 > 0 Then
            GlobalState.메뉴클릭수 = GlobalState.메뉴클릭수 - 1
            Me.Close()
        End If
    End Sub

    Private Sub btn검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        기본자료읽기()
    End Sub
    Private Sub btn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Sql_t As String
        If MsgBox("콜기사 삭제?", vbYesNo) = MsgBoxResult.Yes Then
            GlobalState.Sql_s = ""
            Sql_t = "delete from 콜기사그룹장"
            ' The ID is appended as a number; with nothing selected Value_l is 0, so the statement
            ' targets ID = 0.
            GlobalState.Sql_s = Sql_t & " where ID =" & Value_l
            ' Only a return value of -1 counts as failure; anything else is taken as success.
            If ServerRegistry.Database.ExecuteSQL(GlobalState.Sql_s) <> -1 Then
            Else
                MsgBox("자료가 삭제가 되지 않았습니다.", MsgBoxStyle.Critical)
            End If
            기본자료읽기()
        End If
    End Sub

    Private Sub txtID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdTextBox.TextChanged

    End Sub

    Private Sub txt_그룹성명_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GroupNameTextBox.KeyPress
        ' A typed "^" is replaced by "}" in the name box.
        If e.KeyChar = "^" Then e.KeyChar = "}"c
    End Sub

    Private Sub dbg그룹관리_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GroupDataGrid.ColumnHeaderMouseClick
        Dim i As Integer = 0
        For i = 0 To GroupDataGrid.RowCount - 1 Step 1
            ' On each header click (sorting), rows whose 서비스제한 value is 1 get a pink 평가 cell.
            If GroupDataGrid.Rows(i).Cells("서비스제한").Value = 1 Then
                GroupDataGrid.Rows(i).Cells("평가").Style.BackColor = Color.LightPink
            End If
        Next
        GroupDataGrid.ClearSelection()

    End Sub

    Private Sub btn대리점_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DealerButton.Click
        frm_0_설정_E_기사거부_대리점에서_등록.ShowDialog()
    End Sub
    Private Sub btn조회_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        기본자료읽기()

    End Sub
    Private Sub btn종료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelExportButton.Click
        ' Export goes to a fixed file name in the application folder.
        RecordLoader.ExportGridToExcel(GroupDataGrid, My.Application.Info.DirectoryPath & "\엑셀시트.xls", True)
    End Sub
    Private Sub btn변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveChangesButton.Click
        Dim Active_Row_Index As Integer = 0
        On Error Resume Next
        Active_Row_Index = GroupDataGrid.CurrentRow.Index
        If Active_Row_Index < 1 Then
        Else
            Active_Row_Index = GroupDataGrid.CurrentRow.Index
        End If

        ' Cleared before saving so that only a save made by this call lets the selection restore
        ' run.
        center_t = False
        변경저장하기()
        ' A failed or rejected save leaves the grid and boxes as they are.
        If center_t = False Then Exit Sub

        GroupDataGrid.Rows(Active_Row_Index).Selected = True                              ' 기존에 선택된 줄번호
        GroupDataGrid.CurrentCell = GroupDataGrid.Rows(Active_Row_Index).Cells(0)           '   커서를 해당줄로 이동.
        그룹장_자료읽어오기()
    End Sub

    Private Sub btn리셋_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Dim Sql_t As String
        ' A row must be loaded first, because Value_l is the only key used in the statement.
        If Value_l = 0 Then
            MsgBox("콜기사를 선택해주세요.", MsgBoxStyle.Critical)
        Else
            If MsgBox("콜기사 비밀번호 리셋?", vbYesNo) = MsgBoxResult.Yes Then
                GlobalState.Sql_s = ""
                Sql_t = "delete from 콜기사그룹장"
                ' Builds the same DELETE by ID as btn삭제_Click.
                GlobalState.Sql_s = Sql_t & " where ID =" & Value_l
                If ServerRegistry.Database.ExecuteSQL(GlobalState.Sql_s) <> -1 Then
                Else
                    MsgBox("자료가 삭제가 되지 않았습니다.", MsgBoxStyle.Critical)
                End If
                기본자료읽기()
                ' Cleared after the reload so the boxes are treated as a new entry on the next
                ' save.
                Value_l = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Arrow-key navigation in the grid reloads the current row into the edit boxes on key release.
    ''' </summary>
    Private Sub dbg그룹관리_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GroupDataGrid.KeyUp
        그룹장_자료읽어오기()
    End Sub
    Private Sub Txt조회_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            기본자료읽기()
        End If
    End Sub

    Private Sub frm그룹관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before any save, because it fills 항목명_t, which supplies the SQL column names.
        Call 항목읽기()
        DefaultAgencyComboBox.Text = GlobalState.DatabaseName   '  기본대리점으로 설정된것이 있으면 대리점표시
        Call GridSize읽어오기()
    End Sub

    Private Sub frm그룹관리_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' First activation loads the list and clears the boxes; later activations keep what the
        ' user typed across the reload.
        If Flag_First = False Then
            Flag_First = True
            기본자료읽기()
            입력항목을clear하기()
            form_loading = True
        Else
            ' 입력항목을clear하기 zeroes Value_l, so the selected ID is saved here and put back after the
            ' boxes are refilled.
            Dim keep_l As Long = Value_l
            text자료를변수로옮기기()
            기본자료읽기()
            입력항목을clear하기()
            변수내용을text로옮기기()
            Value_l = keep_l
        End If

    End Sub


    Sub 항목읽기()
        Dim i As Integer = 0
        Dim TempSql_t As String = ""
        ' Fetches one row only to learn the column schema; the first eight column names become
        ' both SQL field names and search combo items.
        TempSql_t = "select top 1 * from 콜기사그룹장 "
        TempSql_t = TempSql_t & " Order By ID DESC"
        If ServerRegistry.Database.GetDatatable(TempSql_t, qry_t, Ds_t) = False Then Exit Sub
        GroupDataGrid.DataSource = Ds_t
        LookupItemComboBox.Items.Clear()
        ' Errors are swallowed, so a table with fewer than eight columns leaves the remaining
        ' 항목명_t entries empty.
        Try
            For i = 0 To 고정한줄수
                항목명_t(i) = GroupDataGrid.Columns(i).Name
                LookupItemComboBox.Items.Add(항목명_t(i))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Sub 기본자료읽기()
        Dim Sql_t As String, TempSql_t As String = "", 조건문 As String = ""              ' 그룹장을 조회하는 기본문장을 이곳에서 처리한다.
        ' Searches inside the column chosen in the combo box; single quotes are doubled, so O'K
        ' becomes like '%O''K%'.
        If SearchTextBox.Text <> "" Then
            조건문 = LookupItemComboBox.Text & " like '%" & Replace(SearchTextBox.Text, "'", "''") & "%'"
        End If
        ' The agency filter is always set, so 조건문 is never empty and the WHERE clause always has a
        ' condition after "and".
        TempSql_t = "  대리점그룹 like '%" & GlobalState.DatabaseName & "%'"

        If 조건문 <> "" Then
            조건문 = 조건문 + " and " + TempSql_t
        Else
            If TempSql_t <> "" Then
                조건문 = TempSql_t
            End If
        End If

        Sql_t = "select * from 콜기사그룹장 "
        Sql_t = Sql_t & " Where "
        ' One fixed ID is always left out of the list.
        Sql_t = Sql_t & "  ID <> 8000002 "
        Sql_t = Sql_t & " and "
        Sql_t = Sql_t & 조건문
        Sql_t = Sql_t & " Order By ID DESC"
        If ServerRegistry.Database.GetDatatable(Sql_t, qry_t, Ds_t) = False Then
            System.Windows.Forms.MessageBox.Show("Failed request DB")
            Exit Sub
        End If
        GroupDataGrid.DataSource = Ds_t
        dbg그룹관리size조정()
        ' Hidden columns still exist, so reading cells by index in 그룹장_자료읽어오기 still picks them up.
        GroupDataGrid.Columns("등록일자").Visible = False
        GroupDataGrid.Columns("PW").Visible = False

        GroupDataGrid.ClearSelection()
    End Sub

    Sub 변수내용을text로옮기기()
        ' Only indexes 0 to 6 are shown; index 7 stays in ary_t and is not editable here.
        AgencyGroupComboBox.Text = ary_t(0)                '   순서대로 입력된 값을 텍스상자에게 옮긴다.
        GroupNameTextBox.Text = ary_t(1)
        MobileTextBox.Text = ary_t(2)
        IdTextBox.Text = ary_t(3)
        PasswordTextBox.Text = ary_t(4)
        RegistrationDateBox.Text = ary_t(5)
        MemoTextBox.Text = ary_t(6)                ' 메모
        DefaultAgencyComboBox.Text = GlobalState.DatabaseName   '  기본대리점으로 설정된것이 있으면 대리점표시
    End Sub

    Sub text자료를변수로옮기기()
        ''   신규나 변경시 텍스트에 입력된 값을 변수로 옮긴다.
        ary_t(0) = AgencyGroupComboBox.Text
        ary_t(1) = GroupNameTextBox.Text
        ary_t(2) = MobileTextBox.Text
        ary_t(3) = IdTextBox.Text
        ary_t(4) = PasswordTextBox.Text
        ary_t(5) = RegistrationDateBox.Text
        ary_t(6) = MemoTextBox.Text
    End Sub

    Sub 입력항목을clear하기()
        AgencyGroupComboBox.Text = ""  '   각 출력변수를 ""로 설정해준다.
        GroupNameTextBox.Text = ""
        MobileTextBox.Text = ""
        IdTextBox.Text = ""
        PasswordTextBox.Text = ""
        ' The date box defaults to today as yyyy-MM-dd rather than empty.
        RegistrationDateBox.Text = Format(Now, "yyyy-MM-dd")
        MemoTextBox.Text = ""
        Value_l = 0
        GroupNameTextBox.Focus()

    End Sub

    Sub 그룹장_자료읽어오기()
        Dim i As Integer
        ' A cell whose value is Nothing makes ToString fail; the error is skipped and that array
        ' slot keeps its previous value.
        On Error Resume Next
        For i = 0 To 고정한줄수
            ary_t(i) = GroupDataGrid.CurrentRow.Cells(i).Value.ToString
            ' Both arrays start equal, so no column counts as changed until a box is edited.
            org_t(i) = GroupDataGrid.CurrentRow.Cells(i).Value.ToString
        Next i
        ' Val reads the leading digits of the id cell; an empty value gives 0, which makes the
        ' next save an insert.
        Value_l = Val(GroupDataGrid.CurrentRow.Cells("id").Value.ToString)
        변수내용을text로옮기기()

    End Sub

    Private Sub btn신규대리점_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewEntryButton.Click
        입력항목을clear하기()
    End Sub

    Private Sub 그룹장_제대로_선택(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GroupDataGrid.CellMouseUp
        ' Header and row-header clicks give negative indexes and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
            Exit Sub
        End If
        GroupDataGrid.CurrentCell = GroupDataGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        '   커서를 해당줄로 이동.
        '------------------------------------------------------------------------
        그룹장_자료읽어오기()
    End Sub
    ''' <summary>
    ''' Builds an UPDATE from changed fields only; if indexes 1 and 2 changed it yields "Update
    ''' 콜기사그룹장 set c1 = 'x', c2 = 'y' where id = 42", and each change is logged with old and new
    ''' values.
    ''' </summary>
    Function 그룹장_내용변경() As Boolean
        Dim help_t As Integer = 0
        GlobalState.Sql_s = ""
        Dim sql_head As String = "Update 콜기사그룹장 set "
        Dim i As Integer = 0

        ''------------------------------------------------------------------------------
        ''   변경을 할때 옵션이 바뀐것이 하나라도 있는지 확인한다.
        ''   변경된것이 있으면 SQL-UPDATE문을 작성해준다.
        ''------------------------------------------------------------------------------

        For i = 0 To 고정한줄수
            If ary_t(i) <> org_t(i) Then
                RecordLoader.InsertLogEntry(항목명_t(i), org_t(i), ary_t(i), "N", Value_l, "")
                ' help_t counts the changes so far, so a comma goes before every assignment except
                ' the first.
                If help_t > 0 Then
                    sql_head = sql_head & ", " & 항목명_t(i) & " = '" & Replace(Trim(ary_t(i)), "'", "''") & "'"
                Else
                    sql_head = sql_head & 항목명_t(i) & " = '" & Replace(Trim(ary_t(i)), "'", "''") & "'"
                End If
                help_t += 1
            End If

        Next

        ' With nothing changed, no statement runs and the caller still clears and reloads as after
        ' a save.
        If help_t = 0 Then Return True
        GlobalState.Sql_s = sql_head & " where id = " & Value_l

        If ServerRegistry.Database.ExecuteSQL(GlobalState.Sql_s) <> -1 Then
            Return True
        Else
            MsgBox("저장이 제대로 되지 않았습니다. 다시 한번 확인해보세요.", MsgBoxStyle.Critical)
            Return False
        End If
    End Function

    Function 그룹장_신규가입() As Boolean
        Dim TempDateTime As String
        TempDateTime = ServerRegistry.Database.GetSqlDateTime()
        ' The column at index 7 always gets the current GlobalState.DatabaseName on insert,
        ' whatever the grid held.
        ary_t(7) = GlobalState.DatabaseName

        ' A blank date falls back to today's date.
        If Trim(ary_t(5)) = "" Then
            ary_t(5) = Format(Now, "yyyy-MM-dd")
        End If
        GlobalState.Sql_s = ""
        Dim SqlSelect As String = "INSERT INTO [콜기사그룹장]("
        ' Columns 0 to 6 are joined with commas and column 7 closes the list, giving INSERT INTO
        ' [콜기사그룹장](c0,...,c7)VALUES( 'v0',...,'v7'); every value is sent as a quoted, trimmed
        ' string.
        For i As Integer = 0 To 고정한줄수 - 1
            SqlSelect = SqlSelect & 항목명_t(i) & ","
        Next
        SqlSelect = SqlSelect & 항목명_t(7) & ")VALUES( "
        Dim SqlValue As String = ""
        For i As Integer = 0 To 고정한줄수 - 1
            SqlValue = SqlValue & "'" & Replace(Trim(ary_t(i)), "'", "''") & "',"
        Next

        SqlValue = SqlValue & "'" & Replace(ary_t(7).Trim, "'", "''") & "')"
        GlobalState.Sql_s = SqlSelect & SqlValue

        If ServerRegistry.Database.ExecuteSQL(GlobalState.Sql_s) <> -1 Then
            Return True
        Else
            MsgBox("저장이 제대로 되지 않았습니다. 다시 한번 확인해보세요.", MsgBoxStyle.Critical)
            Return False
        End If

    End Function


    Private Sub dbg그룹관리_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GroupDataGrid.CellContentClick
    End Sub

    Private Sub dbg그룹관리_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GroupDataGrid.ColumnWidthChanged
        ' Ignores width changes until the first Activated load has set form_loading.
        If form_loading = False Then Exit Sub
        ' Keeps the index within GridTextSize, whose last slot is 8.
        If e.Column.Index > UBound(GridTextSize) Then Exit Sub
        GridTextSize(e.Column.Index) = GroupDataGrid.Columns(e.Column.Index).Width
        ' The whole size file is rewritten on every single width change.
        GridSize저장하기()
    End Sub

End Class
End Namespace
