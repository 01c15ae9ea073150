' Lets the user view and bulk-apply three per-agency flags: the surcharge setting, the
' other-company call view limit and distance setting. It works on every other agency in the
' current branch. Load fills DBG_센터_대리점_설정_ORG with the agency list and gives DBG_대리점설정 the same
' number of rows. Shown then runs 현재설정_표시하기, which looks up each agency's 할증설정 rows by its mode
' and copies the results into the editable grid. Header checkboxes set whole columns at once. The
' save button writes each selected row through 해당대리점_설정저장, which updates 할증설정 by RECNO and
' publishes MQTT messages. The read methods share DA_대리점_설정 and its adapter, and most SQL passes
' through the global AppGlobals.GlobalState.SqlText.
Imports System.Data.SqlClient
Namespace ZENNENO
Public Class Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정
    ' 공유설정
    Dim DA_대리점_설정 As System.Data.DataTable
    Dim DA_대리점_설정_sqlDataAdapter As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Agency list for the current branch, bound to DBG_센터_대리점_설정_ORG by 지사_대리점읽어오기.
    ''' </summary>
    Dim 공유설정_대리점_리스트 As System.Data.DataTable
    Dim 공유설정_대리점_리스트_sqlDataAdapter As System.Data.SqlClient.SqlDataAdapter
    Dim S_임시값 As String = ""


    ''' <summary>
    ''' Runs before Shown, so the rows exist by the time 현재설정_표시하기 indexes both grids by the same
    ''' row number.
    ''' </summary>
    Private Sub Page_load(sender As Object, e As EventArgs) Handles MyBase.Load
        지사_대리점읽어오기()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs)
        지사_대리점읽어오기()
    End Sub

    ''' <summary>
    ''' Counts the agency's 할증설정 rows whose value is one of 1, 11, 21, 31, 41, 51 and returns the
    ''' count through I_할증설정, so the result can exceed 1; the caller treats any value of 1 or more
    ''' as on.
    ''' </summary>
    Public Sub 대리점_할증설정내용_읽어오기_02방식(S_대리점명 As String, ByRef I_할증설정 As Integer)

        Dim 읽기_con As New SqlConnection
        Dim 읽기_Reader As SqlDataReader = Nothing
        ' Zeroed first so the caller starts from 0 even when a later step errors under On Error
        ' Resume Next.
        I_할증설정 = 0
        On Error Resume Next
        Dim S_명령문 As String = ""
        Dim S_할증설정 As String = ""

        S_명령문 = "select count(할증설정) as COUNT from 할증설정 where"
        S_명령문 = S_명령문 & " 대리점 = '" & Replace(S_대리점명, "'", "''") & "' and 할증설정 IN ( 1,11,21,31,41,51)"

        Call DataAccess2.ServerRegistry.Database.GetReader(읽기_con, S_명령문, 읽기_Reader)

        If 읽기_Reader.Read = False Then
            I_할증설정 = 0
            Exit Sub
        Else
            '읽은 내용을 보여주기
            S_할증설정 = "" & 읽기_Reader("COUNT")
            I_할증설정 = CInt(Val(S_할증설정))
        End If

        Call DataAccess2.ServerRegistry.Database.CloseReader(읽기_con, 읽기_Reader)
    End Sub
    ''' <summary>
    ''' Returns 1 when at least one row matches the same value list, else 0. Only the row count
    ''' matters: the WHERE clause already excludes 0, so the CASE column is 1 on every returned row.
    ''' </summary>
    Public Sub 대리점_할증설정내용_읽어오기_5방식(S_대리점명 As String, ByRef I_할증설정 As Integer)

        Dim S_명령문 As String = ""
        S_명령문 = "SELECT CASE WHEN 할증설정=0 THEN 0 ELSE 1 END AS 할증설정 FROM 할증설정"
        S_명령문 = S_명령문 & " WHERE 대리점='" & Replace(S_대리점명, "'", "''") & "'"
        S_명령문 &= " AND 할증설정 IN ( 1,11,21,31,41,51)"

        ' On a failed read the error is only logged, and I_할증설정 keeps whatever the caller passed
        ' in; 현재설정_표시하기 passes 0.
        If DataAccess2.ServerRegistry.Database.GetDatatable(S_명령문, DA_대리점_설정_sqlDataAdapter, DA_대리점_설정) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, _
                "대리점 할증설정내용 읽어오기를 하지 못하였습니다. 담당자에게 문의 바랍니다. 000-000-0000  SQL : " & S_명령문)
        Else
            DBG_할증여부_검사.DataSource = DA_대리점_설정

            ' The hidden grid is bound to the result and its RowCount is read, so two matching
            ' rows give RowCount 2 and a result of 1.
            If DBG_할증여부_검사.RowCount > 0 Then
                I_할증설정 = 1
            Else
                I_할증설정 = 0
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs the same query as 5방식; the only difference is that a failed read shows a message box
    ''' instead of writing a log entry.
    ''' </summary>
    Public Sub 대리점_할증설정내용_읽어오기_3방식(S_대리점명 As String, ByRef I_할증설정 As Integer)
        Dim S_명령문 As String = ""


        S_명령문 = "SELECT"
        S_명령문 &= " CASE WHEN 할증설정=0 THEN 0 ELSE 1 END AS 할증설정"

        S_명령문 &= " FROM 할증설정"
        S_명령문 &= " WHERE 대리점='" & Replace(S_대리점명, "'", "''") & "' "
        S_명령문 &= "  AND 할증설정 IN ( 1,11,21,31,41,51)"


        If DataAccess2.ServerRegistry.Database.GetDatatable(S_명령문, DA_대리점_설정_sqlDataAdapter, DA_대리점_설정) = False Then
            MessageBox.Show("할증 설정정보가 존재하지않습니다..? ")
        Else
            DBG_할증여부_검사.DataSource = DA_대리점_설정

            If DBG_할증여부_검사.RowCount > 0 Then
                I_할증설정 = 1
            Else
                I_할증설정 = 0
            End If

        End If


    End Sub

    ''' <summary>
    ''' Only delegates to 대리점환경설정저장, which in turn calls ImageSwitcher.WriteDataFiles.
    ''' </summary>
    Public Sub 공유상태표시저장()
        대리점환경설정저장()
    End Sub

    Public Sub 대리점환경설정저장()
        DealerPanelImages.ImageSwitcher.WriteDataFiles()
    End Sub

    ''' <summary>
    ''' Resets both 임시값 columns of 공유 to 0 for the agency named by DatabaseName; an ExecuteSQL
    ''' return of -1 is treated as failure.
    ''' </summary>
    Public Sub 공유설정초기화_XX()
        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText = "update 공유 set 분배설정변경임시값=0,분배조건1변경임시값=0"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " where 대리점='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "' "

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            MsgBox("공유 설정을 초기화하지못하였습니다.", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub btn공유설정닫기_Click(sender As Object, e As EventArgs) Handles btn공유설정닫기.Click
        Me.Close()
    End Sub

    Private Sub DBG_사무실목록_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
            Handles DBG_센터_대리점_설정_ORG.CellContentClick, DBG_대리점설정.CellContentClick, DBG_할증여부_검사.CellContentClick

    End Sub

    ''' <summary>
    ''' Shared handler for the header checkboxes. It maps the sender's name to a column index and
    ''' writes that checkbox's Checked state into every row. For example, checking CHK_즉시할증 sets
    ''' column 4 to True on all rows.
    ''' </summary>
    Private Sub btnAll_체크해제_Click(sender As Object, e As MouseEventArgs) Handles CHK_거리설정_가능_전체.MouseClick, CHK_대리점선택.MouseClick, CHK_대리점선택.MouseClick, CHK_즉시할증.MouseClick, CHK_타사콜보기제한.MouseClick
        Dim S_사무실구분 As String = sender.Name

        Dim I_컬럼선택 As Integer = 0
        Dim B_체크해제 As Boolean = False

        Select Case S_사무실구분
            Case "CHK_거리설정_가능_전체"
                I_컬럼선택 = 2
                If CHK_거리설정_가능_전체.Checked = True Then
                    B_체크해제 = True
                Else
                    B_체크해제 = False
                End If
            Case "CHK_타사콜보기제한"
                I_컬럼선택 = 3
                If CHK_타사콜보기제한.Checked = True Then
                    B_체크해제 = True
                Else
                    B_체크해제 = False
                End If
            Case "CHK_즉시할증"
                I_컬럼선택 = 4
                If CHK_즉시할증.Checked = True Then
                    B_체크해제 = True
                Else
                    B_체크해제 = False
                End If
            Case "CHK_대리점선택"
                I_컬럼선택 = 0
                If CHK_대리점선택.Checked = True Then
                    B_체크해제 = True
                Else
                    B_체크해제 = False
                End If
        End Select

        ' The column indices are positional, so they must match the column order of DBG_대리점설정.
        For i_row As Integer = 0 To (DBG_대리점설정.RowCount - 1)
            DBG_대리점설정.Rows(i_row).Cells(I_컬럼선택).Value = B_체크해제
        Next

    End Sub

    Private Sub Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        현재설정_표시하기()
    End Sub

    ''' <summary>
    ''' Works in two passes. The first stores a 0/1 surcharge flag in each source row's DBG_할증여부_검사
    ''' cell. The second copies the name, that flag and the distance text into the editable grid,
    ''' then sets two global checkboxes.
    ''' </summary>
    Public Sub 현재설정_표시하기()
        Dim i_row As Integer
        Dim i_센터 As Integer
        Dim i_할증설정 As Integer
        Dim S_대리점 As String

        Dim b_행선지할증설정 As Boolean
        Dim b_출발지타사콜보기 As Boolean

        If DBG_센터_대리점_설정_ORG.RowCount > 0 Then
        Else
            Exit Sub
        End If

        For i_row = 0 To DBG_센터_대리점_설정_ORG.RowCount - 1
            i_센터 = 0
            S_대리점 = DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("대리점").Value.ToString.Trim

            ' Select Case compares the integer mode against string literals through implicit
            ' conversion. Mode 1, and any mode not listed, leaves the row's DBG_할증여부_검사 cell
            ' untouched.
            i_센터 = DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("할증설정모드").Value
            i_할증설정 = 0

            Select Case i_센터
                Case "1"

                ' 02방식 returns a count rather than a flag, hence the ">= 1" test here versus "= 1"
                ' for modes 3 and 5.
                Case "0", "2"
                    대리점_할증설정내용_읽어오기_02방식(S_대리점, i_할증설정)
                    If i_할증설정 >= 1 Then
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 1
                    Else
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 0
                    End If

                Case "3"
                    대리점_할증설정내용_읽어오기_3방식(S_대리점, i_할증설정)
                    If i_할증설정 = 1 Then
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 1
                    Else
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 0
                    End If
                Case "5"
                    대리점_할증설정내용_읽어오기_5방식(S_대리점, i_할증설정)
                    If i_할증설정 = 1 Then
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 1
                    Else
                        DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 0
                    End If
            End Select

        Next
        b_행선지할증설정 = False
        b_출발지타사콜보기 = False

        ' Indexes DBG_대리점설정 with the source grid's row number, which relies on 지사_대리점읽어오기 having
        ' given both grids the same row count.
        For i_row = 0 To DBG_센터_대리점_설정_ORG.RowCount - 1
            DBG_대리점설정.Rows(i_row).Cells("대리점명").Value = DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("대리점").Value.ToString.Trim

            ' The 즉시할증 and 타사콜보기제한 columns are both driven by the same DBG_할증여부_검사 flag; the two
            ' b_ flags are raised only by a row whose mode is 11.
            If DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 1 Or _
                DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 11 Then

                If DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("할증설정모드").Value = 11 Then
                    b_행선지할증설정 = True
                End If
                DBG_대리점설정.Rows(i_row).Cells("즉시할증").Value = True
                Application.DoEvents()
            Else
                DBG_대리점설정.Rows(i_row).Cells("즉시할증").Value = False
            End If

            If DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 1 Or _
                DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("DBG_할증여부_검사").Value = 11 Then

                DBG_대리점설정.Rows(i_row).Cells("타사콜보기제한").Value = True
                If DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("할증설정모드").Value = 11 Then
                    b_출발지타사콜보기 = True
                End If
            Else

                DBG_대리점설정.Rows(i_row).Cells("타사콜보기제한").Value = False
            End If

            ' Only the exact trimmed text "가능" counts as True; anything else, including an empty
            ' cell, becomes False.
            If DBG_센터_대리점_설정_ORG.Rows(i_row).Cells("거리설정가능").Value.ToString.Trim = "가능" Then
                DBG_대리점설정.Rows(i_row).Cells("거리설정가능").Value = True

            Else
                DBG_대리점설정.Rows(i_row).Cells("거리설정가능").Value = False
            End If

            ' Columns 5 and 6 are copied by position, so both grids must keep them in the same
            ' place.
            DBG_대리점설정.Rows(i_row).Cells(5).Value = DBG_센터_대리점_설정_ORG.Rows(i_row).Cells(5).Value
            DBG_대리점설정.Rows(i_row).Cells(6).Value = DBG_센터_대리점_설정_ORG.Rows(i_row).Cells(6).Value
        Next

        ' Each global checkbox ends up checked if any row raised its flag in the loop above.
        If b_행선지할증설정 = True Then
            CHK_대리점불가_거리설정가능.Checked = True
        Else
            CHK_대리점불가_거리설정가능.Checked = False
        End If

        If b_출발지타사콜보기 = True Then
            CHK_대리점불가_타사콜보기제.Checked = True
        Else
            CHK_대리점불가_타사콜보기제.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Selects every agency in the current branch except the one named by DatabaseName; Replace
    ''' doubles single quotes so names containing ' stay inside the SQL literal.
    ''' </summary>
    Public Sub 지사_대리점읽어오기()
        AppGlobals.GlobalState.SqlText = "select 대리점 from 사무실테이블"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " where 지사='" & Replace(AppGlobals.GlobalState.BranchOfficeName, "'", "''") & " '"
        AppGlobals.GlobalState.SqlText &= " and 대리점!='" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlText, 공유설정_대리점_리스트_sqlDataAdapter, 공유설정_대리점_리스트) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, _
                "지사별 대리점리스트 읽어오기를 하지 못하였습니다. 담당자에게 문의 바랍니다. 000-000-0000  SQL : " & AppGlobals.GlobalState.SqlText)
        Else
            DBG_센터_대리점_설정_ORG.DataSource = 공유설정_대리점_리스트

            If DBG_센터_대리점_설정_ORG.RowCount > 0 Then
            Else
                ' When no agencies are found, the method returns before resizing, so DBG_대리점설정
                ' keeps its earlier row count.
                Exit Sub
            End If

            ' Setting RowCount creates blank rows, which 현재설정_표시하기 fills later.
            DBG_대리점설정.RowCount = DBG_센터_대리점_설정_ORG.RowCount
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, saves only rows whose column 0 selection cell is True. The completion
    ''' message appears even if some rows failed, because each row reports its own failure.
    ''' </summary>
    Private Sub BTN공유설정저장_Click(sender As Object, e As EventArgs) Handles BTN공유설정저장.Click
        Dim i_row As Integer
        If MsgBox("선택된 대리점에 설정을 적용합니다. 진행하시겠습니까? ", _
        MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            MsgBox("대리점 설정적용을 취소합니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        For i_row = 0 To DBG_대리점설정.RowCount - 1

            If DBG_대리점설정.Rows(i_row).Cells(0).Value = True Then
                해당대리점_설정저장(i_row)
            Else

            End If

        Next

        MsgBox("대리점 설정적용을 완료 하였습니다.", MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Each stored value combines two parts: a units digit from the row's own checkbox and a tens
    ''' digit of 10 from the matching global checkbox.
    ''' </summary>
    Public Sub 해당대리점_설정저장(i_row As Integer)
        Dim i_거리정보_할증여부 As Integer = 0
        Dim i_타사콜보기제한 As Integer = 0

        If CHK_대리점불가_거리설정가능.Checked = True Then
            i_거리정보_할증여부 = 10
        Else
            i_거리정보_할증여부 = 0
        End If

        If CHK_대리점불가_타사콜보기제.Checked = True Then
            i_타사콜보기제한 = 10
        Else
            i_타사콜보기제한 = 0
        End If

        Dim S_대리점명 As String = DBG_대리점설정.Rows(i_row).Cells("대리점명").Value.ToString.Trim
        Dim S_대리점명_SQL As String = Replace(S_대리점명, "'", "''")

        Dim i_즉시할증설정 As Integer = 0
        If DBG_대리점설정.Rows(i_row).Cells("즉시할증").Value = True Then
            ' Example: 즉시할증 checked with CHK_대리점불가_거리설정가능 checked gives 11. Unchecked with it
            ' checked gives 10, which the readers' IN (1,11,...) list does not count as on.
            i_즉시할증설정 = 1 + i_거리정보_할증여부
        Else
            i_즉시할증설정 = 0 + i_거리정보_할증여부
        End If
        Dim i_타사콜보기제한설정 As Integer = 0
        If DBG_대리점설정.Rows(i_row).Cells("타사콜보기제한").Value = True Then
            i_타사콜보기제한설정 = 1 + i_타사콜보기제한
        Else
            i_타사콜보기제한설정 = 0 + i_타사콜보기제한
        End If

        Dim i_거리정보설정 As Integer = 0
        If DBG_대리점설정.Rows(i_row).Cells("거리설정가능").Value = True Then
            i_거리정보설정 = 1
        Else
            i_거리정보설정 = 0
        End If

        ' RECNO picks the 할증설정 row to update and is reused below as the record number in the
        ' published messages.
        Dim i_할증설정 As Long = DBG_대리점설정.Rows(i_row).Cells("RECNO").Value

        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText = "update 할증설정 set"
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " 할증설정=" & CStr(i_즉시할증설정)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & ", 예약전화타사콜보기=" & CStr(i_타사콜보기제한설정)
        ' The update also rewrites 대리점 with the trimmed name taken from the grid.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & ", 대리점='" & S_대리점명_SQL & "' where RECNO=" & CStr(i_할증설정)

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.SqlText) <> -1 Then
        Else
            MsgBox("작외지역 할증설정리스트 할증설정여부 변경중 문제가 발생하였습니다.", MsgBoxStyle.Critical)
        End If

        Dim i_할증설정모드 As Integer = 0
        i_할증설정모드 = DBG_대리점설정.Rows(i_row).Cells("할증설정모드").Value
        ' Mode 1 writes nothing further. Mode 3 goes through GetDatatable and returns from the
        ' method on failure, which skips the publishes below; modes 0, 2 and 5 only show a message
        ' on failure and continue.
        Select Case i_할증설정모드
            Case "1"

            Case "0", "2"
                Dim S_명령문_02 As String = ""
                S_명령문_02 = ""
                S_명령문_02 &= ""
                S_명령문_02 = S_명령문_02 & "" & CStr(i_거리정보설정) & ""
                S_명령문_02 = S_명령문_02 & "" & CStr(i_할증설정) & ""
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(S_명령문_02) <> -1 Then
                Else
                    MsgBox("", MsgBoxStyle.Critical)
                End If
            Case "3"
                Dim S_명령문_3 As String = ""
                S_명령문_3 = ""
                S_명령문_3 = S_명령문_3 & "" & CStr(i_거리정보설정) & ""
                S_명령문_3 = S_명령문_3 & "" & S_대리점명_SQL & ""
                If DataAccess2.ServerRegistry.Database.GetDatatable(S_명령문_3, DA_대리점_설정_sqlDataAdapter, DA_대리점_설정) = False Then
                    MessageBox.Show("")
                    Exit Sub
                End If
            Case "5"
                Dim S_명령문_5 As String = ""
                S_명령문_5 = ""
                S_명령문_5 = S_명령문_5 & "" & CStr(i_거리정보설정) & ""
                S_명령문_5 = S_명령문_5 & "" & S_대리점명_SQL & ""
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(S_명령문_5) <> -1 Then
                Else
                    MsgBox("", MsgBoxStyle.Critical)
                End If
        End Select
        Dim S_수정날짜 As String
        ' Timestamp for the messages, in 24-hour yyyy-MM-dd HH:mm:ss form.
        S_수정날짜 = Format(Now(), "yyyy-MM-dd HH:mm:ss")

        Dim l_레코드번호 As Long
        l_레코드번호 = i_할증설정
        Dim S_토픽 As String = ""
        Dim S_메시지 As String = ""
        Dim i_반영_count As Integer = 0

        S_토픽 = "" & CStr(l_레코드번호)
        S_메시지 = "" & CStr(l_레코드번호) & "" & S_수정날짜 & ""
        ' After the first publish, the code polls IsPublishCompleted once a second. The counter
        ' runs from 0 up to 6, so at most six checks and about six seconds of blocking on the UI
        ' thread follow.
        Mqtt.Bridge.MqttService.Publish(S_토픽, S_메시지)

        i_반영_count = 0
        Do
            If Mqtt.Bridge.MqttService.IsPublishCompleted() Then
                Exit Do
            End If
            System.Threading.Thread.Sleep(1000)
            i_반영_count += 1
        Loop While i_반영_count <= 5

        S_메시지 = "" & CStr(l_레코드번호) & "" & S_수정날짜 & ""
        ' These two publishes follow without waiting, whether or not the first one reported
        ' completion.
        Mqtt.Bridge.MqttService.Publish(S_토픽, S_메시지)

        S_메시지 = "" & CStr(l_레코드번호) & "" & S_수정날짜 & ""
        Mqtt.Bridge.MqttService.Publish(S_토픽, S_메시지)

    End Sub

End Class
End Namespace
