Option Strict Off
Namespace ZENNENO
''' <summary>
''' Modal editor for the 사용자권한 table. The grid's first ten columns map by index onto the str항목명,
''' str항목내용 and str원래내용 arrays and onto the input controls, and L사용자번호 = 0 means the next save
''' inserts a new row.
''' </summary>
Public Class frm_0_설정_사용권한설정
    Inherits Form
    Dim L사원번호 As Long
    Dim str사용자ID As String
    Dim str항목명(9) As String
    Dim str항목내용(9) As String
    Dim str원래내용(9) As String
    Dim int현재행 As Integer
    ''' <summary>
    ''' Eleven slots (0 to 10). Only 0 to 9 are read, applied and saved, and slot 10 just absorbs a
    ''' width change on an eleventh column.
    ''' </summary>
    Dim int칼럼폭(10) As Integer
    Dim dt사용자권한 As DataTable
    Dim bl변경 As Boolean
    Dim da사용자권한 As SqlClient.SqlDataAdapter
    Dim L사용자번호 As Long
    Private Const 최대항목번호 = 9
    Public Sub 시작(PS교인명 As String, PL교인ID As Long)
        txt검색내용.Text = ""
        Me.ShowDialog()
    End Sub

    Private Sub frm_0_설정_사용권한설정_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If "" & e.KeyChar = vbCr Then SendKeys.Send(vbTab)  '엔터키를 탭키로 변천함
    End Sub

    Private Sub frm_0_설정_사용권한설정_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: widths must be loaded before 기본자료읽기 applies them, and 항목읽기 must fill
        ' str항목명 first because the search filter and the insert/update SQL use those names.
        GridSize읽어오기()
        항목읽기()
        기본자료읽기()
    End Sub
    Public Sub 항목읽기()
        Dim i As Integer
        Dim strSql = ""
        Dim mstrsql As String
        mstrsql = "select * " & _
                    " from 사용자권한 "
        mstrsql = mstrsql & " order by 등급 asc"
        ' On failure the names keep their previous values and the grid is not rebound.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(mstrsql, da사용자권한, dt사용자권한) = False Then
            Exit Sub
        End If
        dbg사용자관리.DataSource = dt사용자권한
        ' If the table has fewer than ten columns, the exception ends the loop and the remaining
        ' names stay empty.
        Try
            For i = 0 To 9
                str항목명(i) = dbg사용자관리.Columns(i).Name
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        기본자료읽기()
    End Sub

    Public Sub 기본자료읽기()
        Dim strSql As String
        Dim mstrsql As String = ""
        Dim mTempSql As String
        입력항목을clear하기()
        mTempSql = ""
        '조회조건
        If txt검색내용.Text <> "" Then
            mTempSql = " Where "
            mTempSql = mTempSql & str항목명(0) & " like '%" & Replace(txt검색내용.Text, "'", "''") & "%' or "
            mTempSql = mTempSql & str항목명(1) & " like '%" & Replace(txt검색내용.Text, "'", "''") & "%' or "
            mTempSql = mTempSql & str항목명(2) & " like '%" & Replace(txt검색내용.Text, "'", "''") & "%'"

        End If
        ' Unlike 항목읽기, no order by is added, so rows come back in server order.
        strSql = "select *"
        strSql = strSql & " from 사용자권한"
        strSql = strSql & mTempSql
        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSql, da사용자권한, dt사용자권한) = False Then
            MessageBox.Show("읽기에 실패하였습니다.")
        Else
            dbg사용자관리.DataSource = dt사용자권한
            dbg사용자관리size조정()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        기본자료읽기()
    End Sub
    Public Sub 개인사용권한자료읽어오기()
        Dim i As Integer
        Try
            ' Both arrays get the same snapshot, so 사용권한내용변경 later sees only the fields the user
            ' edited as differences.
            For i = 0 To 9
                str항목내용(i) = dbg사용자관리.CurrentRow.Cells(i).Value.ToString()
                str원래내용(i) = dbg사용자관리.CurrentRow.Cells(i).Value.ToString()
            Next
            L사용자번호 = Val(dbg사용자관리.CurrentRow.Cells("사용자번호").Value.ToString())
            변수내용을text로옮기기()
            str사용자ID = str항목내용(0)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub 변수내용을text로옮기기()
        txTID.Text = str항목내용(0)
        TXT암호.Text = str항목내용(1)
        num등급.Text = str항목내용(2)
        cmb시작메뉴.Text = str항목내용(3)
        ' Under Option Strict Off the string is compared as a number, so "1" checks the box and
        ' "0" clears it. Indices 4 to 8 match those written back by text자료를변수로옮기기.
        If str항목내용(4) <> 0 Then chk관리자.Checked = True Else chk관리자.Checked = False
        If str항목내용(5) <> 0 Then chk대리점.Checked = True Else chk대리점.Checked = False
        If str항목내용(6) <> 0 Then chk기사.Checked = True Else chk기사.Checked = False
        If str항목내용(7) <> 0 Then chk상점.Checked = True Else chk상점.Checked = False
        If str항목내용(8) <> 0 Then chk지사.Checked = True Else chk지사.Checked = False
        cmb사용서버.Text = str항목내용(9)
    End Sub
    ''' <summary>
    ''' cmb사용서버 is deliberately left as is, so the save guard in but변경저장_Click can still pass after
    ''' clearing.
    ''' </summary>
    Public Sub 입력항목을clear하기()
        txTID.Text = ""
        TXT암호.Text = ""
        num등급.Text = "1"
        cmb시작메뉴.Text = ""
        chk지사.Checked = False
        chk대리점.Checked = False
        chk상점.Checked = False
        chk기사.Checked = False
        chk관리자.Checked = False
        L사용자번호 = 0
        txTID.Focus()
    End Sub

    Private Sub txt검색내용_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt검색내용.KeyDown
        If e.KeyCode = Keys.Enter Then 기본자료읽기()
    End Sub

    Private Sub txt검색내용_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt검색내용.TextChanged
    End Sub
    Public Sub text자료를변수로옮기기()
        str항목내용(0) = txTID.Text
        str항목내용(1) = TXT암호.Text
        str항목내용(2) = num등급.Text
        str항목내용(3) = cmb시작메뉴.Text
        ' Check boxes become the strings "1" or "0" at the same indices 변수내용을text로옮기기 reads, so an
        ' untouched box compares equal to its original value.
        If chk지사.Checked = True Then
            str항목내용(8) = 1
        Else
            str항목내용(8) = 0
        End If
        If chk대리점.Checked = True Then
            str항목내용(5) = 1
        Else
            str항목내용(5) = 0
        End If
        If chk상점.Checked = True Then
            str항목내용(7) = 1
        Else
            str항목내용(7) = 0
        End If
        If chk기사.Checked = True Then
            str항목내용(6) = 1
        Else
            str항목내용(6) = 0
        End If
        If chk관리자.Checked = True Then
            str항목내용(4) = 1
        Else
            str항목내용(4) = 0
        End If
        str항목내용(9) = cmb사용서버.Text
    End Sub
    Public Function 사용권한내용변경() As Boolean
        Dim i As Integer, strSql As String
        Dim strTempData As String, BL건수 As Integer
        BL건수 = 0
        AppGlobals.GlobalState.strInsert = ""
        strSql = "update" & _
            " 사용자권한" & _
            " set "

        ' Only changed columns go into the SET list, and BL건수 decides whether a comma is needed.
        ' For example, if just column 2 changes from "1" to "3" for user 17: update 사용자권한 set
        ' <column 2 name>='3' where 사용자번호=17. Each change is logged as it is found, before the
        ' statement runs.
        For i = 0 To 9
            If str항목내용(i) <> str원래내용(i) Then
                Call App.Configuration.RecordLoader.InsertLogEntry(str항목명(i), str원래내용(i), str항목내용(i), "", L사용자번호, "")
                If BL건수 > 0 Then
                    strSql = strSql & "," & str항목명(i) & "=" & "'" & Replace(Trim(str항목내용(i)), "'", "''") & "'"

                Else
                    strSql = strSql & str항목명(i) & "=" & "'" & Replace(Trim(str항목내용(i)), "'", "''") & "'"

                End If
                BL건수 = BL건수 + 1
            End If
        Next
        ' With nothing changed the function returns False without touching the database, so the
        ' caller neither clears nor reloads.
        If BL건수 = 0 Then
            Exit Function
        End If
        AppGlobals.GlobalState.strInsert = strSql & " where 사용자번호=" & L사용자번호
        ' ExecuteSQL returning -1 is the only result treated as failure. The statement stays in
        ' GlobalState.strInsert.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.strInsert) <> -1 Then
            사용권한내용변경 = True
        Else
            MsgBox("에치러 에러입니다.사용권한내용변경", MsgBoxStyle.Critical)
            사용권한내용변경 = False
        End If
    End Function
    Public Function 사용권한신규가입() As Boolean
        Dim strTODAY As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()
        Dim strTempData As String, strSql As String
        Dim i As Integer
        AppGlobals.GlobalState.strInsert = ""
        strSql = "insert into 사용자권한 ("
        ' All ten values are inserted as quoted, trimmed strings in column order, followed by the
        ' current user and the server's current time as 입력자 and 입력일자.
        For i = 0 To 9
            strSql = strSql & str항목명(i) & ","
        Next
        strSql = strSql & "입력자,입력일자) values("
        strTempData = ""
        For i = 0 To 9
            strTempData = strTempData & "'" & Replace(Trim(str항목내용(i)), "'", "''") & "',"
        Next
        strTempData = strTempData & "'" & AppGlobals.GlobalState.CurrentUser & "',"
        strTempData = strTempData & "'" & strTODAY & "')"
        AppGlobals.GlobalState.strInsert = strSql & strTempData
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.strInsert) <> -1 Then
            사용권한신규가입 = True
        Else
            MsgBox("에치러 에러입니다.사용권한신규", MsgBoxStyle.Critical)
            사용권한신규가입 = False
        End If
    End Function

    Private Sub but변경저장_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles but변경저장.Click
        If cmb사용서버.Text = "" Then
            MsgBox("자료를 입력하는 항목은 표시내용에 선택해야 합니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        text자료를변수로옮기기()
        ' A user number of 0 means no grid row has been picked since the last clear, so the entry
        ' is inserted. Otherwise only the edited columns are updated.
        If L사용자번호 = 0 Then '신규
            If 사용권한신규가입() = True Then
                L사용자번호 = 0
                계속입력하기()
                기본자료읽기()
            End If
        Else '변경
            If 사용권한내용변경() = True Then

                계속입력하기()
                기본자료읽기()
            End If
        End If
    End Sub

    Private Sub cmd새로입력_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd새로입력.Click
        입력항목을clear하기()
    End Sub

    Public Sub 계속입력하기()
        txTID.Text = ""
        TXT암호.Text = ""
        num등급.Text = "1"
        cmb시작메뉴.Text = ""
        chk지사.Checked = False
        chk대리점.Checked = False
        chk상점.Checked = False
        chk기사.Checked = False
        chk관리자.Checked = False
        L사용자번호 = 0
        txTID.Focus()

    End Sub
    Private Sub dbg사용자관리_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg사용자관리.SelectionChanged
        개인사용권한자료읽어오기()
    End Sub
    Private Sub dbg사용자관리_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dbg사용자관리.ColumnWidthChanged
        ' Every width change rewrites the ini file, including each width assigned by
        ' dbg사용자관리size조정.
        If e.Column.Index > UBound(int칼럼폭) Then Exit Sub
        int칼럼폭(e.Column.Index) = dbg사용자관리.Columns(e.Column.Index).Width
        GridSize저장하기()
    End Sub
    Public Sub dbg사용자관리size조정()
        Dim i As Integer
        For i = 0 To 9
            ' A missing or short ini file leaves zeros, which become 20 pixels here.
            If int칼럼폭(i) < 20 Then int칼럼폭(i) = 20 'grid의 칼럼 크기 최저 값 screen에서는 작아질 수 있음
            dbg사용자관리.Columns(i).Width = int칼럼폭(i)
        Next
    End Sub
    Public Sub GridSize읽어오기()
        ' Any error, such as a missing file, is ignored, and the widths not yet read keep their
        ' current values. The file holds the ten values written by GridSize저장하기.
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\grd사용자권한.ini", OpenMode.Input)
        Dim i As Integer = 0
        For i = 0 To 9
            Input(1, int칼럼폭(i))
        Next
        FileClose(1)
    End Sub
    Public Sub GridSize저장하기()
        On Error Resume Next
        ' Write stores the values comma separated so that Input in GridSize읽어오기 can read them back
        ' in the same order.
        FileOpen(1, My.Application.Info.DirectoryPath & "\grd사용자권한.ini", OpenMode.Output)
        Dim i As Integer = 0
        For i = 0 To 9
            Write(1, int칼럼폭(i))
        Next
        FileClose(1)
    End Sub
    Private Sub but종료_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles but종료.Click
        Me.Close()
    End Sub

    Private Sub btn삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn삭제.Click
        Dim strSql As String
        ' Only user level 1 may delete. The row deleted is the one whose 사용자번호 was last loaded
        ' into L사용자번호.
        If AppGlobals.GlobalState.UserLevel = 1 Then '최고 관리자가 삭제
            If MsgBox("선택한 사용자를 사용자권한에서 삭제하면 사용 할 수 없습니다." & vbCr & _
                       "삭제 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                AppGlobals.GlobalState.strInsert = ""
                strSql = "Delete" & _
                       " From 사용자권한"
                AppGlobals.GlobalState.strInsert = strSql & " Where 사용자번호=" & L사용자번호
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.strInsert) <> -1 Then
                Else
                    MsgBox("에치러 에러입니다.사용권한삭제", MsgBoxStyle.Critical)
                End If
                기본자료읽기()
            End If
        Else
            MsgBox("관리자만이 삭제할 수 있습니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        FRM_0_설정_지사대리점등록.ShowDialog()
    End Sub

    Private Sub cmb사용서버_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb사용서버.SelectedIndexChanged
        ' Returning when the code is unchanged also stops this handler from repeating its work
        ' when the last line sets the text back.
        If cmb사용서버.Text = AppGlobals.GlobalState.str센터코드 Then Exit Sub
        AppGlobals.GlobalState.str센터코드 = cmb사용서버.Text

        ' After switching the global center code and server, both the column names and the rows
        ' are read again from the newly configured server.
        Call ServerLauncher.ServerSetup.Configure()
        항목읽기()
        기본자료읽기()
        ' Reloading can rewrite the combo from the selected grid row, so the chosen code is put
        ' back last.
        cmb사용서버.Text = AppGlobals.GlobalState.str센터코드
    End Sub
End Class
End Namespace
