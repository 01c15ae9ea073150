' Lets the user pick a driver and mark the stores that driver refuses, kept as CH_Reject rows with
' ListUp '대리점'. Loading fills the unbound store checklist (ShopSettingsGrid) and the driver list.
' Selecting a driver reads that driver's refusal rows and checks the matching stores. Saving
' deletes the driver's rows, writes one row per checked store, then reloads and reselects the
' driver. ShopStatusGrid and the DA거부/D거부 pair are shared: they hold the store list while loading
' and the selected driver's refusals afterwards, which is why the checklist keeps its own copied
' values.
Imports AppGlobals
Imports DataAccess2.ServerRegistry

Namespace ZENNENO
Public Class frm_0_설정_E_기사거부_대리점에서_등록
  Dim DTable기사 As DataTable
  Dim DAdapter기사 As SqlClient.SqlDataAdapter
  Dim D거부 As DataTable
  Dim DA거부 As SqlClient.SqlDataAdapter
  ''' <summary>
  ''' Code of the selected driver, taken from the driver grid's 기사코드 column; both the refusal read
  ''' and the save filter on it, so it must be set before either runs.
  ''' </summary>
  Dim S기사코드 As String = ""
  Dim M전상점설정여부 As Boolean = False
  ''' <summary>
  ''' Whether the header "check all" is on, so the next click on the column 0 header offers to clear
  ''' instead of set.
  ''' </summary>
  Dim M전상점설정상테 As Boolean = False
  Private Sub frm_0_설정_E_기사거부_대리점에서_등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Call 초기자료읽기()
  End Sub
  Public Sub 초기자료읽기()
    Call 상점읽기()
    Call 기사읽기()
  End Sub
  ''' <summary>
  ''' Reads stores whose MasterCH sido code starts with DatabaseName into ShopStatusGrid, then
  ''' copies them into the checklist with every box cleared.
  ''' </summary>
  Public Sub 상점읽기()
    On Error Resume Next
    Dim ssql As String
    Dim MaxRow As Integer
    ssql = ""

    ssql = ssql + " SELECT * FROM "
    ssql = ssql + " ( SELECT CLS.* ,MCH.Mem_Store,MCH.Mem_Name ,MCH.Mem_IsUsed FROM CallTaxiStore AS CLS "
    ssql = ssql + " INNER JOIN MasterCH    AS MCH ON CLS.CLS_MCH_Code1 = MCH.Mem_Store  "
    ssql = ssql + " WHERE MCH.Mem_SidoCode LIKE '" + SqlQuote(GlobalState.DatabaseName) + "%' "
    ssql = ssql + " )  AS MST "

    If Database.GetDatatable(ssql, DA거부, D거부) = False Then
      MessageBox.Show("검색하는 중 오류가 있습니다. -관리자에게문의 : 320 ")
      Exit Sub
    End If
    ShopStatusGrid.DataSource = D거부
    MaxRow = ShopStatusGrid.RowCount

    If MaxRow < 1 Then Exit Sub
    ' The checklist is sized to the store count rather than bound, so its values survive when
    ' ShopStatusGrid is later rebound to refusal rows; if no stores come back, the checklist keeps
    ' its earlier rows.
    ShopSettingsGrid.RowCount = MaxRow

    For i = 0 To ShopStatusGrid.RowCount - 1
      ShopSettingsGrid.Rows(i).Cells(1).Style.BackColor = Color.White
      ShopSettingsGrid.Rows(i).Cells(0).Value = False
      ' Column 1 of the store query becomes the key that refusal Store values are compared with
      ' and that the save writes as Store.
      ShopSettingsGrid.Rows(i).Cells(1).Value = ShopStatusGrid.Rows(i).Cells(1).Value.ToString
    Next
    ShopSettingsGrid.ClearSelection()
  End Sub
  ''' <summary>
  ''' Lists in-use drivers whose Mem_Store equals DatabaseName, ordered by store then name; the 기사코드
  ''' alias is the column other handlers read by name.
  ''' </summary>
  Public Sub 기사읽기()
    On Error Resume Next
    Dim ssql As String
    Dim MaxRow As Integer
    ssql = ""
    ssql = ssql + " SELECT "
    ssql = ssql + "     Mem_Code AS 기사코드, "
    ssql = ssql + "     Mem_Name AS 기사명, "
    ssql = ssql + "     Mem_Store AS 대리점, "
    ssql = ssql + "     '[' + Mem_Store + '] '+ Mem_BCH_Name AS 대리점상호, "
    ssql = ssql + "     Mem_Company AS 소속, "
    ssql = ssql + "     Mem_IsUsed AS 사용    "
    ssql = ssql + " FROM MasterCH "
    ssql = ssql + " WHERE Mem_Store = '" & SqlQuote(GlobalState.DatabaseName) & "' "
    ssql = ssql + " AND Mem_IsUsed = 1"
    ssql = ssql + " AND Mem_SidoCode LIKE '" + SqlQuote(GlobalState.DatabaseName) + "%' "

    ssql = ssql + " ORDER BY Mem_Store,Mem_Name      "


    If Database.GetDatatable(ssql, DAdapter기사, DTable기사) = False Then
      MessageBox.Show("검색하는 중 오류가 있습니다. -관리자에게문의 : 320 ")
      Exit Sub
    End If
    DriverListGrid.DataSource = DTable기사
    MaxRow = DriverListGrid.RowCount

    If MaxRow < 1 Then Exit Sub
    DriverListGrid.Columns(0).Width = 150
    DriverListGrid.Columns(1).Width = 100
    DriverListGrid.ClearSelection()
  End Sub
  Public Sub 기사해당상점읽기()
  End Sub
  Private Sub DriverListGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DriverListGrid.CellContentClick
    M전상점설정여부 = True
  End Sub

  Private Sub SaveSettingsButton_Click(sender As Object, e As EventArgs) Handles SaveSettingsButton.Click
    Dim 행번호 As Integer = 0
    On Error Resume Next
    행번호 = DriverListGrid.CurrentRow.Index
    If 행번호 >= 1 Then 행번호 = DriverListGrid.CurrentRow.Index
    ' Saving reloads both grids and drops the selection, so the row is restored by index
    ' afterwards; if the reloaded list orders differently, another driver at that index is
    ' selected.
    Call 자료저장하기()
    DriverListGrid.Rows(행번호).Selected = True
    DriverListGrid.CurrentCell = DriverListGrid.Rows(행번호).Cells(0)
    S기사코드 = DriverListGrid.CurrentRow.Cells("기사코드").Value.ToString
    Call 개인자료읽어오기()
    MsgBox("설정이 되었습니다.")
  End Sub
  Private Sub DriverListGrid_SelectionChanged(sender As Object, e As EventArgs) Handles DriverListGrid.SelectionChanged
    On Error Resume Next
    S기사코드 = DriverListGrid.CurrentRow.Cells("기사코드").Value.ToString
    Call 개인자료읽어오기()
  End Sub
  ''' <summary>
  ''' Rebinds ShopStatusGrid to the selected driver's refusals and checks, and colours pink, each
  ''' checklist row whose column 1 equals a refused Store.
  ''' </summary>
  Public Sub 개인자료읽어오기()
    On Error Resume Next
    Dim ssql As String
    Dim MaxRow As Integer
    ssql = ""

    ssql = ssql + " SELECT ISNULL(Store,-1)AS Store "
    ssql = ssql + " FROM CH_Reject AS REJ "
    ' Only refusals whose store joins a CallTaxiStore row with CLS_Code 0 are read.
    ssql = ssql + " INNER JOIN CallTaxiStore AS CLS ON REJ.Store = CLS.CLS_MCH_Code1 AND CLS.CLS_Code = 0 "
    ssql = ssql + " WHERE Mem_Code = '" + SqlQuote(S기사코드) + "' AND ListUp='대리점'    "
    ssql = ssql + " AND REJ.Mem_SidoCode LIKE '" + SqlQuote(GlobalState.DatabaseName) + "%' ORDER BY Store "

    If Database.GetDatatable(ssql, DA거부, D거부) = False Then
      MessageBox.Show("검색하는 중 오류가 있습니다. -관리자에게문의 : 320 ")
      Exit Sub
    End If
    ShopStatusGrid.DataSource = D거부
    MaxRow = ShopStatusGrid.RowCount

    ' All boxes are cleared before matching, so a driver with no refusals shows an empty checklist
    ' instead of the previous driver's marks.
    For j = 0 To ShopSettingsGrid.RowCount - 1
      ShopSettingsGrid.Rows(j).Cells(0).Value = False
      ShopSettingsGrid.Rows(j).Cells(1).Style.BackColor = Color.White
    Next
    If MaxRow < 1 Then Exit Sub
    ' Each refusal row's store code checks the shop grid row holding the same store code.
    For i = 0 To ShopStatusGrid.RowCount - 1
      Dim 거부코드 As String = Convert.ToString(ShopStatusGrid.Rows(i).Cells(0).Value)
      For j = 0 To ShopSettingsGrid.RowCount - 1
        If 거부코드 <> "" AndAlso Convert.ToString(ShopSettingsGrid.Rows(j).Cells(1).Value) = 거부코드 Then
          ShopSettingsGrid.Rows(j).Cells(0).Value = True
          ShopSettingsGrid.Rows(j).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
        End If
      Next
    Next
    ShopSettingsGrid.ClearSelection()
  End Sub

  Private Sub btn나가기_Click(sender As Object, e As EventArgs) Handles btn나가기.Click
    Me.Close()
  End Sub
  ''' <summary>
  ''' Replaces the selected driver's store refusals with the checked rows: delete, then
  ''' update-or-insert for each checked store, then reload.
  ''' </summary>
  Public Sub 자료저장하기()
    GlobalState.gs결과출력조건1 = " Delete From CH_Reject "
    Dim ii, Chk As Integer
    Dim 대리점코드, 등록일시 As String
    GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + " WHERE Mem_SidoCode = '" + SqlQuote(GlobalState.DatabaseName) + "' AND Mem_Code = '" + SqlQuote(S기사코드) + "' AND ListUp = '대리점' "

    ' The delete matches Mem_SidoCode exactly, while the read queries match it as a prefix with
    ' LIKE.
    If Database.ExecuteSQL(GlobalState.gs결과출력조건1) > 0 Then

    End If

    For ii = 0 To ShopSettingsGrid.RowCount - 1

      대리점코드 = ""

      Chk = 0
      대리점코드 = ShopSettingsGrid.Rows(ii).Cells(1).Value.ToString()


      ' Unchecked rows write nothing; for example, with three of ten stores checked, three rows
      ' with Chk 1 are written for this driver.
      If ShopSettingsGrid.Rows(ii).Cells(0).Value = True Then
        Chk = 1
        등록일시 = Database.GetSqlDateTime()
        GlobalState.gs결과출력조건1 = ""
        GlobalState.gs결과출력조건1 = " UPDATE CH_Reject "
        GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + " SET Updtime = GETDATE() ,Chk = '" & Chk & "' "
        GlobalState.gs결과출력조건1 += " WHERE ListUp = '대리점' "
        GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + " AND Mem_SidoCode = '" + SqlQuote(GlobalState.DatabaseName) + "' AND Store = '" + SqlQuote(대리점코드) + "' AND Mem_Code = '" + SqlQuote(S기사코드) + "' "

        ' A positive affected-row count means an existing row was updated; otherwise the same
        ' values are inserted.
        If Database.ExecuteSQL(GlobalState.gs결과출력조건1) > 0 Then
        Else
          GlobalState.gs결과출력조건1 = ""
          GlobalState.gs결과출력조건1 = "  INSERT  INTO  CH_Reject   "
          GlobalState.gs결과출력조건1 += "  ( Updtime ,ListUP ,Mem_SidoCode ,Store ,Mem_Code "
          GlobalState.gs결과출력조건1 += "  ,Store_SidoCode ,Chk ) "
          GlobalState.gs결과출력조건1 += "  VALUES ( GETDATE() ,'대리점' "
          GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + ",'" + SqlQuote(GlobalState.DatabaseName) + "'"
          GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + ",'" + SqlQuote(대리점코드) + "'"
          GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + ",'" + SqlQuote(S기사코드) + "'"
          GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + ",'" + SqlQuote(GlobalState.DatabaseName) + "'"
          GlobalState.gs결과출력조건1 = GlobalState.gs결과출력조건1 + ",'" & Chk & "'"
          GlobalState.gs결과출력조건1 += ")"

          ' A -1 result stops the loop: the earlier delete and any rows already written stay,
          ' later checked stores are not saved, and no reload happens.
          If Database.ExecuteSQL(GlobalState.gs결과출력조건1) = -1 Then
            MsgBox("저장중 오류가 있습니다. 관리자에게문의하십시요.320", vbCritical)
            Exit Sub
          End If
        End If
      Else
        Chk = 0

      End If

    Next

    ' Reloading resets the checklist; the save button then reselects the driver to show the saved
    ' marks.
    Call 초기자료읽기()
  End Sub

  ''' <summary>
  ''' A click on the column 0 header checks or clears every store after confirmation; a click on any
  ''' cell of a data row toggles that row's check.
  ''' </summary>
  Private Sub ShopSettingsGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles ShopSettingsGrid.CellClick
    Dim ex_value As Object
    Dim ii_rowcount As Integer
    If ShopSettingsGrid.RowCount < 1 Then Exit Sub

    ' RowIndex -1 is the header row; header clicks on any other column do nothing.
    If e.RowIndex = -1 Then
      If e.ColumnIndex = 0 Then
        If M전상점설정상테 = False Then
          If MsgBox("전체상점을 설정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            M전상점설정상테 = True
          Else
            Exit Sub
          End If
        Else
          If MsgBox("전체상점설정을 해제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            M전상점설정상테 = False
          Else
            Exit Sub
          End If

        End If
      Else
        Exit Sub
      End If
      For ii_rowcount = 0 To ShopSettingsGrid.RowCount - 1

        ShopSettingsGrid.Rows(ii_rowcount).Cells(0).Value = M전상점설정상테
        If M전상점설정상테 = True Then

          ShopSettingsGrid.Rows(ii_rowcount).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
        Else
          ShopSettingsGrid.Rows(ii_rowcount).Cells(1).Style.BackColor = Color.White

        End If
      Next
    Else
      ' Pink background marks a checked row, white an unchecked one, matching the colours the read
      ' methods apply.
      ex_value = ShopSettingsGrid.Rows(e.RowIndex).Cells(0).Value
      If ex_value = True Then
        ShopSettingsGrid.Rows(e.RowIndex).Cells(0).Value = False
        ShopSettingsGrid.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.White
      Else
        ShopSettingsGrid.Rows(e.RowIndex).Cells(0).Value = True
        ShopSettingsGrid.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
      End If

    End If

  End Sub

  ''' <summary>
  ''' Doubles each single quote so the value can sit inside a single-quoted SQL literal, e.g. O'Neil
  ''' becomes O''Neil.
  ''' </summary>
  Private Function SqlQuote(value As String) As String
    Return Replace(value, "'", "''")
  End Function

End Class
End Namespace
