' Maintains the ARS지역설정 table through two grids: RegionGrid lists the base regions, whose 대리점명 and
' 업종명 both equal GlobalState.DatabaseName, and ShopRegionGrid lists the rows whose 업종명 is the shop
' named in ShopNameComboBox. Selecting a row copies its values into edit controls and keeps its NO
' key in lng맥스번호 or lng맥스번호a; on save, a key of zero means insert and any other key means update.
' Copy buttons take rows from RegionGrid and insert them for one shop or for every shop in
' ShopNameGrid, using 중복주소검색 to skip or reprice areas that shop already has. Every insert, update
' and delete is built as text, placed in GlobalState.SqlText and run through
' ServerRegistry.Database. Closing only hides the form, so the loaded state survives reopening.
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration

Namespace ZENNENO
Public Class frm_A_ARS지역설정Bxx
    ''' <summary>
    ''' The base region list shown in RegionGrid, filled by 자료읽기.
    ''' </summary>
    Dim dt As DataTable
    Dim da As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The selected shop's region rows shown in ShopRegionGrid, filled by 목적지보기.
    ''' </summary>
    Dim dt목적지 As DataTable
    Dim da목적지 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' The agency's shop list from 상점정보 shown in ShopNameGrid; AddToAllShopsButton walks it.
    ''' </summary>
    Dim dt상점 As DataTable
    Dim da상점 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' NO key of the RegionGrid row being edited; 0 marks a new entry, so RegionSaveButton inserts
    ''' instead of updating.
    ''' </summary>
    Dim lng맥스번호 As Long
    ''' <summary>
    ''' Same role as lng맥스번호 for ShopRegionGrid and ShopRegionSaveButton.
    ''' </summary>
    Dim lng맥스번호a As Long
    Const m_numCol_lngRowNo As Integer = 4
    Dim int_row As Integer
    Dim m_lng지역코드 As Long
    Dim m_s지역명 As String
    Dim 코드지정배열(99) As Integer
    Dim 지역지정배열(99) As String
    ''' <summary>
    ''' ShopRegionGrid row count from the last 목적지보기; 상점추가 uses it to reach the last row.
    ''' </summary>
    Dim m_int상점RowNo As Integer
    ''' <summary>
    ''' RegionGrid row count from the last 자료읽기; 변수clear하기 uses it to reach the last row.
    ''' </summary>
    Dim m_intTotRowNo As Integer

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, e.g. a'b becomes
    ''' a''b; numeric values and NO keys are concatenated unquoted and do not pass through here.
    ''' </summary>
    Private Function SqlQuote(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''' <summary>
    ''' Reloads the base list; with On Error Resume Next, any runtime error after the query is
    ''' skipped rather than raised.
    ''' </summary>
    Public Sub 자료읽기()

        On Error Resume Next

        Dim i
        For i = 10 To 99
            코드지정배열(i) = 0
            지역지정배열(i) = ""
        Next

        Dim s_dgb코드 As String
        ' The column aliases become the grid column names that the SelectionChanged and copy
        ' handlers look up by name ("ARS 지역코드", "배달대상지역", "배달비", "NO").
        s_dgb코드 = "SELECT  CODE ""ARS 지역코드"","
        s_dgb코드 = s_dgb코드 + " AREA ""배달대상지역"","
        s_dgb코드 = s_dgb코드 + " PRICE ""배달비"", NO FROM ARS지역설정 WHERE 대리점명='" & SqlQuote(GlobalState.DatabaseName) & "' AND 업종명='" & SqlQuote(GlobalState.DatabaseName) & "' ORDER BY CODE"

        ' On failure the grid keeps its earlier data source.
        If Not ServerRegistry.Database.GetDatatable(s_dgb코드, da, dt) Then
            MessageBox.Show("자료읽기에서 문제가 발생했습니다.")
            Return
        End If


        RegionGrid.DataSource = dt
        m_intTotRowNo = RegionGrid.RowCount

        If m_intTotRowNo > 1 Then
            For i = 0 To m_intTotRowNo
            Next
        End If


        ' Columns 0 to 2 are code, area and price; the NO key column keeps its default width.
        RegionGrid.Columns(0).Width = 120
        RegionGrid.Columns(1).Width = 180
        RegionGrid.Columns(2).Width = 80

    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Writes the base edit controls back to the row whose NO is lng맥스번호; CODE goes in as a number
    ''' and PRICE as quoted text. A failure only shows a message, and the caller reloads either way.
    ''' </summary>
    Public Sub 내용변경()

        GlobalState.SqlText = ""
        Dim sSql As String
        sSql = "UPDATE ARS지역설정"
        sSql = sSql & " SET CODE = " & Me.CodeNumericUpDown.Value & ","
        sSql = sSql & " AREA = '" & SqlQuote(DestinationTextBox.Text) & "',"
        sSql = sSql & " PRICE = '" & SqlQuote(FeeTextBox.Text) & "'"
        sSql = sSql & " WHERE NO=" & lng맥스번호
        GlobalState.SqlText = sSql

        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
        End If


    End Sub

    ''' <summary>
    ''' Shop-side counterpart of 내용변경, using the Shop* controls and lng맥스번호a.
    ''' </summary>
    Public Sub 내용변경b()

        GlobalState.SqlText = ""
        Dim sSql As String
        sSql = "UPDATE ARS지역설정"
        sSql = sSql & " SET CODE = " & Me.ShopCodeNumericUpDown.Value & ","
        sSql = sSql & " AREA = '" & SqlQuote(ShopDestinationTextBox.Text) & "',"
        sSql = sSql & " PRICE = '" & SqlQuote(ShopFeeTextBox.Text) & "'"
        sSql = sSql & " WHERE NO=" & lng맥스번호a
        GlobalState.SqlText = sSql

        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
        Else
            MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
        End If
    End Sub

    ''' <summary>
    ''' Inserts a base row; setting both 대리점명 and 업종명 to DatabaseName is what makes 자료읽기 list it,
    ''' and 수량 and 상점번호 are fixed at 1 and 0.
    ''' </summary>
    Public Function 신규가입() As Boolean

        GlobalState.SqlText = ""
        Dim sSql As String
        sSql = "INSERT INTO ARS지역설정(CODE,AREA,PRICE,대리점명,업종명,상점명,수량,상점번호"
        sSql = sSql & ") VALUES ("
        sSql = sSql & "" & CodeNumericUpDown.Value & ","
        sSql = sSql & "'" & SqlQuote(DestinationTextBox.Text) & "',"
        sSql = sSql & "'" & SqlQuote(FeeTextBox.Text) & "',"
        sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
        sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
        sSql = sSql & "'" & SqlQuote(GlobalState.ShopName) & "',"
        sSql = sSql & "1,0"
        sSql = sSql & ")"
        GlobalState.SqlText = sSql
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
            Return True
        Else
            MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Inserts a shop row with 업종명 set to the shop name so 목적지보기 lists it; 상점명, 수량 and 상점번호 are not
    ''' supplied.
    ''' </summary>
    Public Function 신규가입b() As Boolean
        '상점신규가입
        GlobalState.SqlText = ""
        Dim sSql As String
        sSql = "INSERT INTO ARS지역설정(CODE,AREA,PRICE,대리점명,업종명"
        sSql = sSql & ") VALUES ("
        sSql = sSql & "" & Me.ShopCodeNumericUpDown.Value & ","
        sSql = sSql & "'" & SqlQuote(ShopDestinationTextBox.Text) & "',"
        sSql = sSql & "'" & SqlQuote(ShopFeeTextBox.Text) & "',"
        sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
        sSql = sSql & "'" & SqlQuote(ShopNameComboBox.Text) & "'"
        sSql = sSql & ")"

        GlobalState.SqlText = sSql

        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
            Return True
        Else
            MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
            Return False
        End If

    End Function

    ''' <summary>
    ''' The list is reloaded whether or not the deletion was confirmed.
    ''' </summary>
    Private Sub AgencyRegionDeleteButton_Click(sender As Object, e As EventArgs) Handles AgencyRegionDeleteButton.Click
        해당자료삭제()
        자료읽기()
    End Sub

    ''' <summary>
    ''' Deletes the base row keyed by lng맥스번호 after a Yes answer; after 변수clear하기 that key is 0, so
    ''' the statement targets NO=0.
    ''' </summary>
    Public Sub 해당자료삭제()

        If MsgBox("해당자료삭제", vbYesNo) = vbYes Then
            Dim sSql As String
            GlobalState.SqlText = ""
            sSql = "delete ARS지역설정"
            GlobalState.SqlText = sSql + " WHERE NO=" & lng맥스번호

            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
            Else
                MsgBox("비밀번호 오류입니다.", vbCritical)
                Exit Sub
            End If

        Else
        End If

    End Sub

    ''' <summary>
    ''' Only application exit and Windows shutdown let the form really close; every other close is
    ''' turned into a hide.
    ''' </summary>
    Private Sub frm_A_ARS지역설정_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'FormClosing이벤트는 폼이 닫히려할때 발생되는 이벤트이다.(종료가 아님)
        '취소처리로 인해 종료되지 않는다.
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        Me.Hide()
        e.Cancel = True     '종료이벤트를 취소한다

    End Sub

    ''' <summary>
    ''' AgencyNameComboBox must be set first, because both the shop combo fill and 대리점상점읽기2 filter
    ''' on its text.
    ''' </summary>
    Private Sub frm_A_ARS지역설정_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AgencyNameComboBox.Text = GlobalState.DatabaseName
        RecordLoader.FillComboBoxFiltered(ShopNameComboBox, AgencyNameComboBox.Text)
        자료읽기()
        대리점상점읽기2()
    End Sub

    ''' <summary>
    ''' Fills ShopNameGrid with the agency's shops; AddToAllShopsButton later reads the 상점명 column
    ''' of each row.
    ''' </summary>
    Public Sub 대리점상점읽기2()
        Dim sSql As String
        sSql = "SELECT 상점명,상점번호 FROM 상점정보"
        sSql = sSql & " WHERE 대리점='" & SqlQuote(Me.AgencyNameComboBox.Text) & "'"


        If Not ServerRegistry.Database.GetDatatable(sSql, da상점, dt상점) Then
            MessageBox.Show("자료읽기에서 문제가 발생했습니다.")
        Else
            ShopNameGrid.DataSource = dt상점
        End If

    End Sub

    ''' <summary>
    ''' Prepares a new base entry: zeroing the key makes save insert, and the suggested code is the
    ''' last row's code plus one (last code 57 gives 58), which relies on ORDER BY CODE putting the
    ''' highest code last. With an empty grid, Rows(-1) throws and Resume Next skips straight to
    ''' clearing the area box.
    ''' </summary>
    Public Sub 변수clear하기()
        On Error Resume Next
        lng맥스번호 = 0
        '신규숫자 표시
        Me.CodeNumericUpDown.Value = Val(RegionGrid.Rows(m_intTotRowNo - 1).Cells("ARS 지역코드").Value) + 1
        '입력소스 클리어
        Me.DestinationTextBox.Text = ""
        Me.CodeNumericUpDown.Focus()

    End Sub
    Private Sub RegionGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RegionGrid.CellContentClick
    End Sub

    ''' <summary>
    ''' Copies the current row into the edit controls and its key into lng맥스번호; if CurrentRow is
    ''' Nothing or a value is out of the NumericUpDown range, the failing lines are skipped and
    ''' earlier values remain.
    ''' </summary>
    Private Sub RegionGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegionGrid.SelectionChanged
        On Error Resume Next
        Me.CodeNumericUpDown.Value = RegionGrid.CurrentRow.Cells("ARS 지역코드").Value
        Me.DestinationTextBox.Text = RegionGrid.CurrentRow.Cells("배달대상지역").Value.ToString
        Me.FeeTextBox.Text = RegionGrid.CurrentRow.Cells("배달비").Value
        lng맥스번호 = RegionGrid.CurrentRow.Cells("NO").Value
        Exit Sub
    End Sub

    ''' <summary>
    ''' A zero key inserts and any other key updates; either way the edit box is hidden and the list
    ''' reloaded.
    ''' </summary>
    Private Sub RegionSaveButton_Click(sender As Object, e As EventArgs) Handles RegionSaveButton.Click

        If lng맥스번호 = 0 Then

            신규가입()
            Me.AddChangeGroupBox.Visible = False
            자료읽기()
        Else

            내용변경()
            Me.AddChangeGroupBox.Visible = False
            자료읽기()
        End If

    End Sub

    Private Sub ExitButton_Click_1(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows the edit box already reset for a new entry.
    ''' </summary>
    Private Sub RegionAddButton_Click(sender As Object, e As EventArgs) Handles RegionAddButton.Click

        Me.AddChangeGroupBox.Visible = True
        변수clear하기()

    End Sub

    ''' <summary>
    ''' Shows the edit box with the selected row's values and key kept, so saving updates that row.
    ''' </summary>
    Private Sub SelectionChangeButton_Click(sender As Object, e As EventArgs) Handles SelectionChangeButton.Click
        Me.AddChangeGroupBox.Visible = True
    End Sub

    Private Sub AddAllRegionsButton_Click(sender As Object, e As EventArgs) Handles AddAllRegionsButton.Click
        If MsgBox("선택한 해당대리점(상점) 목록을 삭제합니다.전부?", vbYesNo) = vbYes Then
        Else
            Exit Sub
        End If
        ' The shop name is required because it becomes 업종명 of every inserted row.
        If ShopNameComboBox.Text = "" Then
            MsgBox("상점명을 입력해주세요.", vbCritical)
            Exit Sub
        Else
            If MsgBox("추가하시겠습니까?", vbYesNo) = vbYes Then

                전체지역추가하기()
                MsgBox("상점추가입력이 완료되었습니다.", vbCritical)
                목적지보기()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when at least one row matches the shop name, the area and the agency combo
    ''' text. If the query throws, the reader is closed, a log entry is written, and the function
    ''' returns its default False, so callers treat the area as absent.
    ''' </summary>
    Public Function 중복주소검색(ByVal s주소검색 As String) As Boolean
        '업종명, 주소, 대리점명으로 같은 지역이 있는지 찾는다
        Dim conn As SqlClient.SqlConnection
        Dim sql As String
        Dim rst As SqlClient.SqlDataReader = Nothing
        conn = New SqlClient.SqlConnection

        sql = ""
        sql = "select * from ARS지역설정"
        ' The agency is filtered by AgencyNameComboBox.Text while the inserts use
        ' GlobalState.DatabaseName; Load makes the two equal.
        sql = sql & " WHERE 업종명='" & SqlQuote(ShopNameComboBox.Text) & "' AND AREA='" & SqlQuote(s주소검색) & "' AND 대리점명='" & SqlQuote(Me.AgencyNameComboBox.Text) & "'"
        Try
            ServerRegistry.Database.GetReader(conn, sql, rst)
            ' The While acts as an If: the first row found closes the reader and returns.
            While rst.Read = True
                중복주소검색 = True
                ServerRegistry.Database.CloseReader(conn, rst)
                Exit Function
            End While
            ServerRegistry.Database.CloseReader(conn, rst)
            중복주소검색 = False
        Catch ex As Exception
            ServerRegistry.Database.CloseReader(conn, rst)
            RecordLoader.InsertLogEntry("", "", GlobalState.DatabaseName, "", 0, "")
        End Try

    End Function
    ''' <summary>
    ''' Copies every RegionGrid row into the chosen shop, copying its code, area and price. Blank
    ''' areas and areas the shop already has are skipped without any repricing, and a failed insert
    ''' shows a message and moves on to the next row.
    ''' </summary>
    Public Sub 전체지역추가하기()
        On Error Resume Next
        Dim sArea As String
        Dim sSql As String


        For x As Integer = 0 To RegionGrid.RowCount - 1
            sArea = RegionGrid.Rows(x).Cells("배달대상지역").Value.ToString
            If sArea = "" Then
            Else
                If 중복주소검색(sArea) = True Then
                Else
                    GlobalState.SqlText = ""
                    sSql = "INSERT INTO ARS지역설정(CODE,AREA,대리점명,업종명,PRICE"
                    sSql = sSql & ") VALUES ("
                    sSql = sSql & "" & RegionGrid.Rows(x).Cells("ARS 지역코드").Value.ToString & ","
                    sSql = sSql & "'" & SqlQuote(RegionGrid.Rows(x).Cells("배달대상지역").Value.ToString) & "',"
                    sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
                    sSql = sSql & "'" & SqlQuote(ShopNameComboBox.Text) & "',"
                    sSql &= "'" & SqlQuote(Convert.ToString(RegionGrid.Rows(x).Cells("배달비").Value)) & "'"
                    sSql = sSql & ")"

                    GlobalState.SqlText = sSql

                    If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                    Else
                        MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub ShopNameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ShopNameComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Any text change reloads the shop grid, including each assignment made by
    ''' AddToAllShopsButton.
    ''' </summary>
    Private Sub ShopNameComboBox_TextChanged(sender As Object, e As EventArgs) Handles ShopNameComboBox.TextChanged
        목적지보기()

    End Sub

    ''' <summary>
    ''' Loads the rows whose 업종명 is the combo's shop name under the current agency; this grid shows
    ''' four columns: code, area, price and NO.
    ''' </summary>
    Public Sub 목적지보기()

        Dim i
        Dim intRowNo As Integer
        For i = 10 To 99
            코드지정배열(i) = 0
            지역지정배열(i) = ""
        Next

        Dim s_dgb코드 As String
        s_dgb코드 = "SELECT  CODE ""ARS 지역코드"","
        s_dgb코드 = s_dgb코드 + " AREA ""배달대상지역"","
        s_dgb코드 = s_dgb코드 + " PRICE ""배달비"", NO FROM ARS지역설정 WHERE 대리점명='" & SqlQuote(GlobalState.DatabaseName) & "' AND 업종명='" & SqlQuote(ShopNameComboBox.Text) & "' ORDER BY CODE"

        If Not ServerRegistry.Database.GetDatatable(s_dgb코드, da목적지, dt목적지) Then
            MessageBox.Show("자료읽기에서 문제가 발생했습니다.")
            Return
        End If


        ShopRegionGrid.DataSource = dt목적지
        ' 상점추가 reads this count to find the highest code in the list.
        m_int상점RowNo = ShopRegionGrid.RowCount

        If m_int상점RowNo > 1 Then
            For i = 0 To intRowNo
            Next
        End If

        ShopRegionGrid.Columns(0).Width = 50
        ShopRegionGrid.Columns(1).Width = 180
        ShopRegionGrid.Columns(2).Width = 80
        ShopRegionGrid.Columns(3).Width = 180

        ' Clearing the selection keeps the delete and bulk-price handlers, which act on selected
        ' rows, from touching rows the user never picked.
        ShopRegionGrid.ClearSelection()

    End Sub

    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        목적지보기()
    End Sub

    Private Sub ShopRegionGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ShopRegionGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Shop-side counterpart of RegionGrid_SelectionChanged, keeping the row key in lng맥스번호a.
    ''' </summary>
    Private Sub ShopRegionGrid_SelectionChanged(sender As Object, e As EventArgs) Handles ShopRegionGrid.SelectionChanged
        On Error Resume Next
        Me.ShopCodeNumericUpDown.Value = ShopRegionGrid.CurrentRow.Cells("ARS 지역코드").Value
        Me.ShopFeeTextBox.Text = ShopRegionGrid.CurrentRow.Cells("배달비").Value
        Me.ShopDestinationTextBox.Text = ShopRegionGrid.CurrentRow.Cells("배달대상지역").Value.ToString
        lng맥스번호a = ShopRegionGrid.CurrentRow.Cells("NO").Value
        Exit Sub
    End Sub


    ''' <summary>
    ''' After inserting or updating, 상점추가 resets the controls and the key to zero, so the next save
    ''' adds a new row.
    ''' </summary>
    Private Sub ShopRegionSaveButton_Click(sender As Object, e As EventArgs) Handles ShopRegionSaveButton.Click
        If lng맥스번호a = 0 Then
            신규가입b()
            목적지보기()
        Else
            내용변경b()
            목적지보기()
        End If
        상점추가()
    End Sub

    ''' <summary>
    ''' Deletes every selected shop row by its NO key, one statement per row, then reloads.
    ''' </summary>
    Private Sub ShopRegionDeleteButton_Click(sender As Object, e As EventArgs) Handles ShopRegionDeleteButton.Click

        If MsgBox("상점지역삭제하시겠습니까", vbYesNo) = vbYes Then
        Else
            Exit Sub
        End If

        On Error Resume Next
        Dim sSql As String
        For x As Integer = 0 To ShopRegionGrid.RowCount - 1

            If ShopRegionGrid.Rows(x).Selected = True Then
                lng맥스번호a = ShopRegionGrid.Rows(x).Cells("NO").Value
                GlobalState.SqlText = ""
                sSql = "delete ARS지역설정"

                GlobalState.SqlText = sSql + " WHERE NO=" & lng맥스번호a

                If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                Else
                    MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
                End If
            End If
        Next


        목적지보기()

    End Sub

    Private Sub ShopRegionAddButton_Click(sender As Object, e As EventArgs) Handles ShopRegionAddButton.Click
        상점추가()

    End Sub
    ''' <summary>
    ''' Suggests the last shop row's code plus one, clears the area and fee, and zeroes the key so
    ''' the next save inserts; with an empty list the code lookup throws and is skipped, leaving the
    ''' code unchanged.
    ''' </summary>
    Public Sub 상점추가()
        On Error Resume Next
        Me.ShopCodeNumericUpDown.Value = Val(ShopRegionGrid.Rows(m_int상점RowNo - 1).Cells("ARS 지역코드").Value) + 1
        '입력소스 클리어
        Me.ShopFeeTextBox.Text = ""
        Me.ShopDestinationTextBox.Text = ""

        Me.ShopCodeNumericUpDown.Focus()

        lng맥스번호a = 0
    End Sub

    Private Sub ShopFormCloseButton_Click(sender As Object, e As EventArgs) Handles ShopFormCloseButton.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets PRICE of every selected shop row to ShopFeeTextBox's text, one update per NO; the grid
    ''' reloads whatever the answer.
    ''' </summary>
    Private Sub BulkUpdateButton_Click(sender As Object, e As EventArgs) Handles BulkUpdateButton.Click
        If MsgBox("선택한  대리점의 해당상점에 요금일괄변경하시겠습니까?", vbYesNo) = vbYes Then

            Dim lng번호 As Long
            Dim sSql As String
            For x As Integer = 0 To ShopRegionGrid.RowCount - 1
                If ShopRegionGrid.Rows(x).Selected = True Then
                    lng번호 = ShopRegionGrid.Rows(x).Cells("NO").Value
                    GlobalState.SqlText = ""
                    sSql = "UPDATE ARS지역설정"
                    sSql = sSql & " SET PRICE = '" & SqlQuote(ShopFeeTextBox.Text) & "'"
                    sSql = sSql & " WHERE NO=" & lng번호
                    GlobalState.SqlText = sSql

                    If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                    Else
                        MsgBox("요금변경에서 문제가 발생했습니다.", vbCritical)
                    End If
                End If
            Next
        End If
        목적지보기()
    End Sub

    Private Sub AgencyNameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AgencyNameComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Like 전체지역추가하기 but only for selected RegionGrid rows; existing areas are skipped, not
    ''' repriced.
    ''' </summary>
    Private Sub AddSelectedRegionsButton_Click(sender As Object, e As EventArgs) Handles AddSelectedRegionsButton.Click
        On Error Resume Next
        If MsgBox("선택한 상점에 선택지역을 추가하시겠습니까?", vbYesNo) = vbYes Then
        Else
            Exit Sub
        End If
        Dim sArea As String
        Dim sSql As String
        For x As Integer = 0 To RegionGrid.RowCount - 1
            If RegionGrid.Rows(x).Selected = True Then
                sArea = RegionGrid.Rows(x).Cells("배달대상지역").Value.ToString
                If sArea = "" Then
                Else
                    If 중복주소검색(sArea) = True Then
                    Else
                        GlobalState.SqlText = ""
                        sSql = "INSERT INTO ARS지역설정(CODE,AREA,대리점명,업종명,PRICE"
                        sSql = sSql & ") VALUES ("
                        sSql = sSql & "" & RegionGrid.Rows(x).Cells("ARS 지역코드").Value.ToString & ","
                        sSql = sSql & "'" & SqlQuote(RegionGrid.Rows(x).Cells("배달대상지역").Value.ToString) & "',"
                        sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
                        sSql = sSql & "'" & SqlQuote(ShopNameComboBox.Text) & "',"
                        sSql &= "'" & SqlQuote(Convert.ToString(RegionGrid.Rows(x).Cells("배달비").Value)) & "'"
                        sSql = sSql & ")"
                        GlobalState.SqlText = sSql

                        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                        Else
                            MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
                        End If
                    End If
                End If
            End If
        Next
        목적지보기()
    End Sub

    ''' <summary>
    ''' For each shop in ShopNameGrid, every selected base region is inserted if the shop lacks it,
    ''' or repriced to the base price if it has it. With 3 shops, 2 selected regions and one of them
    ''' already held by the first shop, that shop gets 1 insert and 1 update and the other two get 2
    ''' inserts each.
    ''' </summary>
    Private Sub AddToAllShopsButton_Click(sender As Object, e As EventArgs) Handles AddToAllShopsButton.Click
        On Error Resume Next
        If MsgBox("선택한 전체대리점에 동일지역 추가하시겠습니까?", vbYesNo) = vbYes Then
        Else
            Exit Sub
        End If

        ' Last row index, so the loop covers every row.
        Dim int상점수 As Integer = ShopNameGrid.RowCount - 1
        Dim s상점명 As String, s지역명 As String, sSql As String
        For x As Integer = 0 To int상점수

            s상점명 = ShopNameGrid.Rows(x).Cells("상점명").Value.ToString
            ' 중복주소검색 and the insert both read ShopNameComboBox.Text, so setting it is what targets
            ' each shop; it also triggers a reload, and the combo shows the last shop when the
            ' loop ends.
            ShopNameComboBox.Text = s상점명

            For z As Integer = 0 To RegionGrid.RowCount - 1

                If RegionGrid.Rows(z).Selected = True Then
                    s지역명 = RegionGrid.Rows(z).Cells("배달대상지역").Value.ToString
                    If s지역명 = "" Then
                    Else
                        If Not 중복주소검색(s지역명) Then
                            GlobalState.SqlText = ""
                            sSql = "INSERT INTO ARS지역설정(CODE,AREA,대리점명,업종명,PRICE"
                            sSql = sSql & ") VALUES ("
                            sSql = sSql & "" & RegionGrid.Rows(z).Cells("ARS 지역코드").Value.ToString & ","
                            sSql = sSql & "'" & SqlQuote(RegionGrid.Rows(z).Cells("배달대상지역").Value.ToString) & "',"
                            sSql = sSql & "'" & SqlQuote(GlobalState.DatabaseName) & "',"
                            sSql = sSql & "'" & SqlQuote(ShopNameComboBox.Text) & "',"
                            sSql &= "'" & SqlQuote(Convert.ToString(RegionGrid.Rows(z).Cells("배달비").Value)) & "'"
                            sSql = sSql & ")"
                            GlobalState.SqlText = sSql

                            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                            Else
                                MsgBox("자료내용이 추가에서 문제가 발생했습니다.", vbCritical)
                            End If
                        Else
                            GlobalState.SqlText = ""
                            GlobalState.SqlText = "UPDATE ARS지역설정 SET"
                            GlobalState.SqlText &= " PRICE = '" & SqlQuote(Convert.ToString(RegionGrid.Rows(z).Cells("배달비").Value)) & "'"
                            ' Matches rows on the same shop, area and agency keys that made 중복주소검색
                            ' return True.
                            GlobalState.SqlText = GlobalState.SqlText & " WHERE 업종명='" & SqlQuote(ShopNameComboBox.Text) & "' AND AREA='" & SqlQuote(s지역명) & "' AND 대리점명='" & SqlQuote(AgencyNameComboBox.Text) & "'"

                            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                            Else
                                MsgBox("요금변경에서 문제가 발생했습니다.", vbCritical)
                            End If
                        End If
                    End If
                End If
            Next

        Next
        목적지보기()
    End Sub

End Class
End Namespace
