' Lets an operator set three VAT-deduction flags on many shops at once. On load, 상점_읽어오기 reads
' every shop joined to its newest '부가세차감소계단위변경' history row and copies the result from the bound
' grid DBG_상점원본 into the editable grid dbg_상점. Clicking a row loads its flags into the three
' checkboxes. 선택내용_변경하기 then applies those checkboxes to every selected or ticked row through
' 해당상점_부가세차감_내용기록, writes one log entry and reloads. The form-level ms_ and mn_ fields carry
' values between these handlers, so the order in which they run matters.
Namespace ZENNENO
Public Class Frm_0_설정_3_부가세일괄설정
    ''' <summary>
    ''' Filled by GetDatatable on each load and bound to DBG_상점원본, which serves only as a source for
    ''' copying into dbg_상점.
    ''' </summary>
    Dim DB_DataTable As DataTable
    Dim Db_sqldataAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' The value the next 전체선택 click writes into every checkbox; it starts True and flips on each
    ''' click, and reloading does not reset it.
    ''' </summary>
    Dim mn_AllCheck As Boolean = True

    ''' <summary>
    ''' Shared between handlers: the load loop, CellMouseUp and 선택내용_변경하기 all overwrite these, and
    ''' 해당상점_부가세차감_내용기록 takes its target shop only from ms_상점코드.
    ''' </summary>
    Dim ms_상점코드 As String = ""
    Dim ms_상점명 As String = ""
    Dim ms_부가세적립여부 As String = ""
    Dim ms_부가세적립방법 As String = ""
    Dim ms_부가세차감소계단위 As String = ""
    Dim ms_부가세차감원천징수 As String = ""
    Dim ms_월자동차감부가세 As String = ""
    Dim ms_일자동차감부가세 As String = ""
    Dim ms_부가세차감해당금액 As String = ""

    ''' <summary>
    ''' Set from the checkboxes inside 해당상점_부가세차감_내용기록; each one decides whether that section's
    ''' UPDATE runs.
    ''' </summary>
    Dim mn_부가세적립여부 As Integer = 0
    Dim mn_부가세차감원천징수 As Integer = 0
    Dim mn_콜당차감부가세 As Integer = 0
    Dim mn_월자동차감부가세 As Integer = 0
    Dim mn_일자동차감부가세 As Integer = 0
    Dim mn_부가세적용금액타입 As Integer = 0


    Private Sub Frm_0_설정_3_부가세일괄설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        상점_읽어오기()
    End Sub

    ''' <summary>
    ''' Rebuilds dbg_상점 from the database; it is called on load and again after every batch change.
    ''' </summary>
    Public Sub 상점_읽어오기()
        Dim ls_sql As String = ""
        ls_sql = ""
        ls_sql = ls_sql & vbCrLf & " SELECT A.상점코드,  "
        ls_sql = ls_sql & vbCrLf & "        A.상점명,  "
        ls_sql = ls_sql & vbCrLf & "        A.부가세적립여부,  "
        ls_sql = ls_sql & vbCrLf & "        A.부가세적립방법,  "
        ls_sql = ls_sql & vbCrLf & "        B.부가세차감소계단위,  "
        ls_sql = ls_sql & vbCrLf & "        B.부가세차감원천징수,  "
        ls_sql = ls_sql & vbCrLf & "        B.월자동차감부가세, "
        ls_sql = ls_sql & vbCrLf & "        B.일자동차감부가세  "
        ls_sql = ls_sql & vbCrLf & " FROM  "
        ' Only TB_상점정보 is qualified with the configured database name; the history table in the
        ' subquery resolves in the connection's current database.
        ls_sql = ls_sql & vbCrLf & "   " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 A "
        ls_sql = ls_sql & vbCrLf & "   LEFT JOIN ( "
        ls_sql = ls_sql & vbCrLf & "               SELECT 상점코드,  "
        ls_sql = ls_sql & vbCrLf & "                      부가세차감소계단위,  "
        ls_sql = ls_sql & vbCrLf & "                      부가세차감원천징수,  "
        ls_sql = ls_sql & vbCrLf & "                      월자동차감부가세, "
        ls_sql = ls_sql & vbCrLf & "                      일자동차감부가세  "
        ls_sql = ls_sql & vbCrLf & "                 FROM  "
        ls_sql = ls_sql & vbCrLf & "                    ( "
        ls_sql = ls_sql & vbCrLf & "                        SELECT 상점코드,  "
        ls_sql = ls_sql & vbCrLf & "                               부가세차감소계단위,  "
        ls_sql = ls_sql & vbCrLf & "                               부가세차감원천징수,  "
        ls_sql = ls_sql & vbCrLf & "                               월자동차감부가세, "
        ls_sql = ls_sql & vbCrLf & "                               일자동차감부가세, "
        ' Numbers each shop's history rows newest first, by date and then by sequence, so the
        ' filter on NN_변경순번 = 1 below keeps exactly one row per shop.
        ls_sql = ls_sql & vbCrLf & "                               ROW_NUMBER() Over(PARTITION BY 상점코드 ORDER BY 최종변경일자 DESC, 변경순번 DESC) NN_변경순번 "
        ls_sql = ls_sql & vbCrLf & "                         FROM TB_상점정보_변경이력 "
        ls_sql = ls_sql & vbCrLf & "                         WHERE 변경구분 = '부가세차감소계단위변경'  "
        ls_sql = ls_sql & vbCrLf & "                    ) AA  "
        ls_sql = ls_sql & vbCrLf & "                 WHERE NN_변경순번 = 1 "
        ls_sql = ls_sql & vbCrLf & "             ) B "
        ls_sql = ls_sql & vbCrLf & "             ON A.상점코드 = B.상점코드 "
        ' A shop with no matching history row still appears because of the LEFT JOIN; its B
        ' columns come back as DBNull, which ToString turns into an empty string.
        ls_sql = ls_sql & vbCrLf & "  ORDER BY A.부가세적립여부 desc "
        ' If the query fails, the grid keeps whatever it showed before.
        If (DataAccess2.ServerRegistry.Database.GetDatatable(ls_sql, Db_sqldataAdapter, DB_DataTable) = False) Then
            Exit Sub
        End If

        DBG_상점원본.DataSource = DB_DataTable
        Dim ln_count As Integer = DBG_상점원본.RowCount
        ' With zero rows the method returns before touching dbg_상점, so the rows from an earlier
        ' load stay visible.
        If ln_count < 1 Then
            Exit Sub
        End If

        ' dbg_상점 is unbound, so rows are sized here and every cell is filled by hand; grid column
        ' 5 takes source column 4, and so on.
        Me.dbg_상점.RowCount = DBG_상점원본.RowCount
        For i = 0 To DBG_상점원본.RowCount - 1
            ms_상점코드 = DBG_상점원본.Rows(i).Cells(0).Value.ToString.Trim()
            ms_상점명 = DBG_상점원본.Rows(i).Cells(1).Value.ToString.Trim()
            ms_부가세적립여부 = DBG_상점원본.Rows(i).Cells(2).Value.ToString.Trim()
            ms_부가세적립방법 = DBG_상점원본.Rows(i).Cells(3).Value.ToString.Trim()
            ms_부가세차감소계단위 = DBG_상점원본.Rows(i).Cells(4).Value.ToString.Trim()
            ms_부가세차감원천징수 = DBG_상점원본.Rows(i).Cells(5).Value.ToString.Trim()
            ' Source column 6 (월자동차감부가세) is not copied; grid column 7 takes source column 7.
            ms_일자동차감부가세 = DBG_상점원본.Rows(i).Cells(7).Value.ToString.Trim()
            Me.dbg_상점.Rows(i).Cells(1).Value = ms_상점코드
            Me.dbg_상점.Rows(i).Cells(2).Value = ms_상점명
            Me.dbg_상점.Rows(i).Cells(3).Value = ms_부가세적립여부
            Me.dbg_상점.Rows(i).Cells(4).Value = ms_부가세적립방법
            Me.dbg_상점.Rows(i).Cells(5).Value = ms_부가세차감소계단위
            Me.dbg_상점.Rows(i).Cells(6).Value = ms_부가세차감원천징수
            Me.dbg_상점.Rows(i).Cells(7).Value = ms_일자동차감부가세
            ' Clears every tick on each load, so the reload after a change starts with no shops
            ' ticked.
            Me.dbg_상점.Rows(i).Cells(0).Value = False

            For ii = 5 To 7
                ' Columns 5 to 7 turn yellow only when the value parses to exactly 1. For example,
                ' "1" is yellow, while "0" and an empty string (Val gives 0) are white.
                If Val(Me.dbg_상점.Rows(i).Cells(ii).Value) = 1 Then
                    Me.dbg_상점.Rows(i).Cells(ii).Style.BackColor = Color.Yellow
                Else
                    Me.dbg_상점.Rows(i).Cells(ii).Style.BackColor = Color.White
                End If
            Next ii
        Next i

        ' A row left Selected would be picked up by the next 선택내용_변경하기, so the selection is
        ' cleared after filling.
        Me.dbg_상점.ClearSelection()
        ' Lets the grid repaint before the load or change handler returns.
        Application.DoEvents()
    End Sub
    Private Sub btn_종료_Click(sender As Object, e As EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub

    Private Sub btn_전체선택_Click(sender As Object, e As EventArgs) Handles btn_전체선택.Click
        ' Empties the label showing the last clicked shop code, because the action now affects
        ' every row.
        Lab_선택기사.Text = ""

        For i = 0 To Me.dbg_상점.RowCount - 1
            Me.dbg_상점.Rows(i).Cells(0).Value = mn_AllCheck
        Next i

        If mn_AllCheck = True Then
            mn_AllCheck = False
        Else
            mn_AllCheck = True
        End If

    End Sub

    Private Sub dbg_상점_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_상점.CellMouseUp
        ' Header clicks report index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        ms_상점코드 = Me.dbg_상점.Rows(e.RowIndex).Cells(1).Value.ToString.Trim()
        Lab_선택기사.Text = ms_상점코드

        ' Re-reads the code without Trim; 선택내용_변경하기 trims it again for each row, so the trailing
        ' spaces do not reach the SQL.
        ms_상점코드 = Me.dbg_상점.Rows(e.RowIndex).Cells(1).Value.ToString()
        ms_상점명 = Me.dbg_상점.Rows(e.RowIndex).Cells(2).Value.ToString()
        ms_부가세적립여부 = Me.dbg_상점.Rows(e.RowIndex).Cells(3).Value.ToString()
        ms_부가세적립방법 = Me.dbg_상점.Rows(e.RowIndex).Cells(4).Value.ToString()
        ms_부가세차감소계단위 = Me.dbg_상점.Rows(e.RowIndex).Cells(5).Value.ToString()
        ms_부가세차감원천징수 = Me.dbg_상점.Rows(e.RowIndex).Cells(6).Value.ToString()
        ms_일자동차감부가세 = Me.dbg_상점.Rows(e.RowIndex).Cells(7).Value.ToString()

        ' Each checkbox is ticked when its cell parses to anything non-zero. For example, "1"
        ' ticks it, and "" or "0" leaves it clear.
        If Val(ms_부가세차감소계단위) <> 0 Then
            Me.CHK_콜당차감적용.Checked = True
        Else
            Me.CHK_콜당차감적용.Checked = False
        End If
        If Val(ms_부가세차감원천징수) <> 0 Then
            Me.CHK_월차감적용.Checked = True
        Else
            Me.CHK_월차감적용.Checked = False
        End If
        If Val(ms_일자동차감부가세) <> 0 Then
            Me.CHK_일차감적용.Checked = True
        Else
            Me.CHK_일차감적용.Checked = False
        End If

    End Sub

    Private Sub Btn_변경_Click(sender As Object, e As EventArgs) Handles btn_변경.Click
        선택내용_변경하기()
    End Sub

    ''' <summary>
    ''' Applies the current checkbox state to every row that is either highlighted or ticked, then
    ''' writes one summary log entry and reloads the grid.
    ''' </summary>
    Public Sub 선택내용_변경하기()

        If Me.CHK_콜당차감적용.Checked = True Then
            ms_부가세차감소계단위 = "1"
        Else
            ms_부가세차감소계단위 = "0"
        End If

        If Me.CHK_월차감적용.Checked = True Then
            ms_부가세차감원천징수 = "1"
        Else
            ms_부가세차감원천징수 = "0"
        End If

        If Me.CHK_일차감적용.Checked = True Then
            ms_일자동차감부가세 = "1"
        Else
            ms_일자동차감부가세 = "0"
        End If

        ' Summary text for the log entry. For example, with ms_부가세적립방법 "2" and all three boxes
        ' ticked it becomes "_2_1_1_1". The method part comes from whichever row last set that
        ' field.
        ms_부가세차감해당금액 = "_" & ms_부가세적립방법 & "_" & ms_부가세차감소계단위 & "_" & ms_부가세차감원천징수 & "_" & ms_일자동차감부가세

        For i = 0 To Me.dbg_상점.RowCount - 1

            ' A row that is both selected and ticked is still processed once, because the two
            ' tests are joined into one condition.
            If Me.dbg_상점.Rows(i).Selected = True Or
               Me.dbg_상점.Rows(i).Cells(0).Value = True Then

                ' Must be set before the call, because the called method finds its shop only
                ' through this field.
                ms_상점코드 = Me.dbg_상점.Rows(i).Cells(1).Value.ToString.Trim()
                Call 해당상점_부가세차감_내용기록(i)

            Else
            End If

        Next i

        Dim ls_TableName As String = "TB_상점정보"
        Dim ls_Value As String = "부가세차감소계단위"
        Dim ls_Where As String = ""
        Dim ls_user As String = AppGlobals.GlobalState.DatabaseName
        Dim ln_ChangeNum As Long = 0

        ' One entry covers the whole batch, with an empty where clause and change number 0, and it
        ' is written even when no row matched.
        Call App.Configuration.RecordLoader.InsertLogEntry(ls_TableName, ls_Value, ls_Where, ls_user, ln_ChangeNum, ms_부가세차감해당금액)

        상점_읽어오기()
        ' Reached even if some statements failed, because failures inside the per-shop method only
        ' show their own message.
        MsgBox("변경되었습니다")
    End Sub

    ''' <summary>
    ''' Runs three sections against the shop in ms_상점코드. Each section first copies the shop's
    ''' current row into TB_상점정보_변경이력 with its own 변경구분 label, then updates TB_상점정보 only if its
    ''' checkbox is ticked. An unticked box leaves the column as it is. Because each INSERT reads
    ''' the live row, later snapshots already show earlier UPDATEs from this same call.
    ''' </summary>
    Public Sub 해당상점_부가세차감_내용기록(I_상점 As Integer)
        Dim ls_sql As String
        If Me.CHK_콜당차감적용.Checked = True Then
            mn_부가세적립여부 = 1
        Else
            mn_부가세적립여부 = 0
        End If

        ls_sql = ""
        ls_sql = ls_sql & vbCrLf & "  INSERT INTO TB_상점정보_변경이력 "
        ls_sql = ls_sql & vbCrLf & "  				(상점코드, 최종변경일자, 변경순번, 변경구분,  "
        ls_sql = ls_sql & vbCrLf & "  				상점명, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, 최종변경시분초, 최종변경자)  "
        ls_sql = ls_sql & vbCrLf & " SELECT 상점코드, 최종변경일자,  "
        ' 변경순번 is one more than the number of history rows for this shop whose date equals the
        ' first four characters of the shop's 최종변경일자; with none, it is 1.
        ls_sql = ls_sql & vbCrLf & "  		    (SELECT COUNT(*)+1 FROM dbo.TB_상점정보_변경이력 WHERE 상점코드 = A.상점코드  AND 최종변경일자 = LEFT(A.최종변경일자,4)) AS 변경순번, "
        ls_sql = ls_sql & vbCrLf & "  		    '" & "부가세차감소계단위변경" & "' AS 변경구분, "
        ls_sql = ls_sql & vbCrLf & "  		    상점명, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, "
        ' Style 120 renders the time as "hh:mi:ss" after a space at position 11. For example,
        ' 13:45:07 yields a space followed by "134507" once the colons are removed.
        ls_sql = ls_sql & vbCrLf & "  		    REPLACE(SUBSTRING(Convert(varchar(20),getdate(),120),11,10),':','') AS 최종변경시분초, "
        ls_sql = ls_sql & vbCrLf & "  		    최종변경자 "
        ls_sql = ls_sql & vbCrLf & " FROM " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 AS A "
        ' Doubling single quotes keeps a code containing an apostrophe inside the string literal.
        ls_sql = ls_sql & vbCrLf & " WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

        ' A -1 result only shows a message; the method carries on, and this code does not undo
        ' earlier statements.
        If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
            MsgBox("변경내용 실패", MsgBoxStyle.Critical)
        End If


        ls_sql = ""
        If mn_부가세적립여부 = 1 Then
            ls_sql = ""
            ' When CHK_콜당차감적용 is ticked, 부가세차감소계단위 is written as 0, and the date and user are
            ' stamped as well.
            ls_sql = ls_sql & vbCrLf & "  UPDATE " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 "
            ls_sql = ls_sql & vbCrLf & "    SET 부가세차감소계단위 = 0, "
            ' The date column takes App.DataAccess.ReportBuilder.ItemRemark as it stands.
            ls_sql = ls_sql & vbCrLf & "        최종변경일자 = '" & Replace(App.DataAccess.ReportBuilder.ItemRemark, "'", "''") & "', "
            ls_sql = ls_sql & vbCrLf & "        최종변경자 = '" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "' "
            ls_sql = ls_sql & vbCrLf & "  WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

            If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
                MsgBox("변경내용 실패", MsgBoxStyle.Critical)
            End If
        End If


        '월자동적용
        If Me.CHK_월차감적용.Checked = True Then
            mn_부가세차감원천징수 = 1
        Else
            mn_부가세차감원천징수 = 0
        End If

        ls_sql = ""
        ' This snapshot follows the first UPDATE, so it records the value just written there.
        ls_sql = ls_sql & vbCrLf & "  INSERT INTO TB_상점정보_변경이력 "
        ls_sql = ls_sql & vbCrLf & "  				(상점코드, 최종변경일자, 변경순번, 변경구분,  "
        ls_sql = ls_sql & vbCrLf & "  				상점명, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, 최종변경시분초, 최종변경자)  "
        ls_sql = ls_sql & vbCrLf & " SELECT 상점코드, 최종변경일자,  "
        ls_sql = ls_sql & vbCrLf & "  		    (SELECT COUNT(*)+1 FROM dbo.TB_상점정보_변경이력 WHERE 상점코드 = A.상점코드  AND 최종변경일자 = LEFT(A.최종변경일자,4)) AS 변경순번, "
        ls_sql = ls_sql & vbCrLf & "  		    '" & "부가세차감원천적용변경" & "' AS 변경구분, "
        ls_sql = ls_sql & vbCrLf & "  		    상점명, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, "
        ls_sql = ls_sql & vbCrLf & "  		    REPLACE(SUBSTRING(Convert(varchar(20),getdate(),120),11,10),':','') AS 최종변경시분초, "
        ls_sql = ls_sql & vbCrLf & "  		    최종변경자 "
        ls_sql = ls_sql & vbCrLf & " FROM " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 AS A "
        ls_sql = ls_sql & vbCrLf & " WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

        If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
            MsgBox("변경내용 실패", MsgBoxStyle.Critical)
        End If

        ls_sql = ""
        If mn_부가세차감원천징수 = 1 Then
            ls_sql = ""
            ls_sql = ls_sql & vbCrLf & "  UPDATE " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 "
            ' When the monthly box is ticked, 부가세차감원천징수 becomes 1.
            ls_sql = ls_sql & vbCrLf & "    SET 부가세차감원천징수 = 1, "
            ls_sql = ls_sql & vbCrLf & "        최종변경일자 = '" & Replace(App.DataAccess.ReportBuilder.ItemRemark, "'", "''") & "', "
            ls_sql = ls_sql & vbCrLf & "        최종변경자 = '" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "' "
            ls_sql = ls_sql & vbCrLf & "  WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

            If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
                MsgBox("변경내용 실패", MsgBoxStyle.Critical)
            End If
        End If

        '일자동적용
        If Me.CHK_일차감적용.Checked = True Then
            mn_일자동차감부가세 = 1
        Else
            mn_일자동차감부가세 = 0
        End If

        ls_sql = ""
        ls_sql = ls_sql & vbCrLf & "  INSERT INTO TB_상점정보_변경이력 "
        ls_sql = ls_sql & vbCrLf & "  				(상점코드, 최종변경일자, 변경순번, 변경구분,  "
        ls_sql = ls_sql & vbCrLf & "  				상점명, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, 최종변경시분초, 최종변경자, "
        ' Only this third snapshot also carries 해당_월, 해당_일 and 일자동차감부가세.
        ls_sql = ls_sql & vbCrLf & "  				해당_월, 해당_일, 일자동차감부가세)  "
        ls_sql = ls_sql & vbCrLf & " SELECT 상점코드, 최종변경일자,  "
        ls_sql = ls_sql & vbCrLf & "  		    (SELECT COUNT(*)+1 FROM dbo.TB_상점정보_변경이력 WHERE 상점코드 = A.상점코드  AND 최종변경일자 = LEFT(A.최종변경일자,4)) AS 변경순번, "
        ls_sql = ls_sql & vbCrLf & "  		    '" & "일자동차감부가세변경" & "' AS 변경구분, "
        ls_sql = ls_sql & vbCrLf & "  		    상점명, 부가세적립방법, 부가세차감소계단위, 	부가세차감원천징수, "
        ls_sql = ls_sql & vbCrLf & "  		    REPLACE(SUBSTRING(Convert(varchar(20),getdate(),120),11,10),':','') AS 최종변경시분초, "
        ls_sql = ls_sql & vbCrLf & "  		    최종변경자, "
        ls_sql = ls_sql & vbCrLf & "  		    해당_월, 해당_일, 일자동차감부가세 "
        ls_sql = ls_sql & vbCrLf & " FROM " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 AS A "
        ls_sql = ls_sql & vbCrLf & " WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

        If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
            MsgBox("변경내용 실패", MsgBoxStyle.Critical)
        End If
        ls_sql = ""
        If mn_일자동차감부가세 = 1 Then

            ls_sql = ""
            ls_sql = ls_sql & vbCrLf & "  UPDATE " & AppGlobals.GlobalState.DatabaseName & ".dbo.TB_상점정보 "
            ' When the daily box is ticked, 일자동차감부가세 becomes 1.
            ls_sql = ls_sql & vbCrLf & "    SET 일자동차감부가세 = 1, "
            ls_sql = ls_sql & vbCrLf & "        최종변경일자 = '" & Replace(App.DataAccess.ReportBuilder.ItemRemark, "'", "''") & "', "
            ls_sql = ls_sql & vbCrLf & "        최종변경자 = '" & Replace(AppGlobals.GlobalState.CurrentUser, "'", "''") & "' "
            ls_sql = ls_sql & vbCrLf & "  WHERE 상점코드 = '" & Replace(ms_상점코드, "'", "''") & "'"

            If (DataAccess2.ServerRegistry.Database.ExecuteSQL(ls_sql) = -1) Then
                MsgBox("변경내용 실패", MsgBoxStyle.Critical)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Content clicks do nothing; row reading happens in CellMouseUp, and checkbox values are read
    ''' only when 변경 runs.
    ''' </summary>
    Private Sub dbg_상점_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_상점.CellContentClick

    End Sub
End Class
End Namespace
