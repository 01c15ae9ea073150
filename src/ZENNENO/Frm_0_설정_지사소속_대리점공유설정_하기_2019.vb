' Lists the dealers under the current branch, shows the selected dealer's share settings in an
' editable grid, and writes edits back to the database. Loading the form fills DealerGrid. A
' mouse-up on a dealer row stores its name in 선택대리점명 and copies that dealer's E_대리점환경설정 rows
' through SourceGrid into ShareSettingsGrid. Saving takes one of two paths, chosen by g_SUBUSE,
' then sends two queries per row over MqttService and ends in 공유상태표시저장. The global g_int carries
' the any-row-allowed flag from the save into the logging in 공유결정저장하기.
Imports System.Data.SqlClient
Imports System.Threading
Imports AppGlobals.GlobalState
Imports DataAccess2.ServerRegistry.Database
Imports App.Configuration
Imports Mqtt.Bridge

Namespace ZENNENO
Public Class Frm_0_설정_지사소속_대리점공유설정_하기_2019

    ''' <summary>
    ''' Dealer list table and its adapter, bound to DealerGrid once loading succeeds.
    ''' </summary>
    Dim dsItem_공유 As DataTable
    Dim dla_공유 As SqlDataAdapter

    Dim dsEdit_공유 As DataTable
    Dim dla_Edit_공유 As SqlDataAdapter

    ''' <summary>
    ''' 대리점_대리점별공유설정읽어오기 and 공유지사읽어오기 both pass this same pair to GetDatatable, and SourceGrid is
    ''' bound to this table.
    ''' </summary>
    Dim dsEx_공유 As DataTable
    Dim dla_Ex_공유 As SqlDataAdapter

    ''' <summary>
    ''' Stays empty until a dealer row is clicked; the share-decision log and 공유지사읽어오기 both use it.
    ''' </summary>
    Dim 선택대리점명 As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm_0_설정_지사소속_대리점공유설정_하기_2019_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        지사_대리점읽어오기()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. A'B becomes
    ''' A''B.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    '--- 지사소속 대리점 읽어오기
    Public Sub 지사_대리점읽어오기()
        진행상황 = "ALARM_G_지사_분배설정_지사소속_대리점분배"
        진행상황 = 진행상황 & " @FIRST_STR = '개선장비'"
        진행상황 = 진행상황 & ", @OWNER_GRADE = '" & SqlText(g_지사소속대리점명) & "'" '사용자 등급

        ' On failure the query text is logged and the grid keeps its old contents; on success the
        ' selection is cleared so no dealer appears chosen before a click.
        If GetDatatable(진행상황, dla_공유, dsItem_공유) = False Then
            RecordLoader.InsertLogEntry(DatabaseName, SlipDate, branchName, "지사 대리점 읽어오기 " & 진행상황)
        Else
            DealerGrid.DataSource = dsItem_공유
            DealerGrid.Columns(0).Width = 220
            DealerGrid.ClearSelection()
        End If

    End Sub

    '--- 공유설정 읽어오기
    Private Sub 대리점_대리점별공유설정읽어오기(ByVal 대리점명 As String)

        ' A Nothing cell makes .ToString throw; this makes such a statement be skipped while the
        ' copy goes on.
        On Error Resume Next

        Dim fn As String = ""

        Dim cnt As Integer = 0

        fn = "select * from E_대리점환경설정 where C대리점명  = '" & SqlText(대리점명) & "' order by 작성일시  desc "

        If GetDatatable(fn, dla_Ex_공유, dsEx_공유) = False Then
            RecordLoader.InsertLogEntry(대리점명, SlipDate, branchName, "대리점별 공유설정 읽어오기 " & fn)
            Exit Sub
        End If

        SourceGrid.DataSource = dsEx_공유

        cnt = SourceGrid.RowCount

        ' With no settings rows, the editing grid is emptied.
        If cnt < 1 Then
            ShareSettingsGrid.Rows.Clear()
            Exit Sub
        End If

        ' The edit grid is sized to the source row count so that row i in one grid matches row i
        ' in the other.
        ShareSettingsGrid.RowCount = cnt

        g_int = 0
        For i As Integer = 0 To cnt - 1

            ShareSettingsGrid.Rows(i).Cells("공유_대리점REC").Value = SourceGrid.Rows(i).Cells(0).Value.ToString
            ' Only a value of exactly 1 checks the box, so 0 or 2 both come out unchecked.
            If SourceGrid.Rows(i).Cells(1).Value <> 1 Then
                ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = False
            Else
                ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = True
            End If
            ShareSettingsGrid.Rows(i).Cells("공유_대리점명").Value = SourceGrid.Rows(i).Cells("대리점명").Value
            ShareSettingsGrid.Rows(i).Cells("공유_접수퍼센트").Value = SourceGrid.Rows(i).Cells("T풀링퍼센트").Value
            ShareSettingsGrid.Rows(i).Cells("공유_완료퍼센트").Value = SourceGrid.Rows(i).Cells("M풀링퍼센트").Value
            ShareSettingsGrid.Rows(i).Cells("공유_접수대리점지연시간").Value = SourceGrid.Rows(i).Cells("T풀링지연시간").Value.ToString
            ShareSettingsGrid.Rows(i).Cells("공유_완료대리점지연시간").Value = SourceGrid.Rows(i).Cells("M풀링지연시간").Value.ToString
            ' Column 0 is copied twice; 공유_RECNO is the copy the non-SUBUSE save uses in its WHERE
            ' RECNO clause.
            ShareSettingsGrid.Rows(i).Cells("공유_RECNO").Value = SourceGrid.Rows(i).Cells(0).Value.ToString

        Next

        ShareSettingsGrid.ClearSelection()

    End Sub


    ''' <summary>
    ''' The data files are written before the share decision is stored and logged.
    ''' </summary>
    Public Sub 공유상태표시저장()

        대리점환경설정저장()

        공유결정저장하기()

    End Sub

    '--- 대리점 환경설정에 저장하기
    Public Sub 대리점환경설정저장()

        DealerPanelImages.ImageSwitcher.WriteDataFiles()

    End Sub

    Public Sub 공유결정저장하기()

        ' Every *_공유허용 setting not written by the current user is reset to '0'.
        ExecuteSQL("update E_대리점환경설정 set 설정값 = '0' where 설정종류 like '%_공유허용' and 작성자 <> '" & SqlText(g_UID) & "'")
        Dim t_환경설정종류 As String = "%_공유허용"
        ' g_int is 1 when the last save found any checked row and 0 otherwise, and it is used here
        ' as both the value and the link value.
        Dim t_설정값 As String = CStr(g_int)
        Dim t_연결값 As String = CStr(g_int)
        Dim t_관리사 As String = "전체"
        Dim t_결과 As Long = 0

        RecordLoader.InsertLogEntry(t_환경설정종류, t_설정값, t_연결값, t_관리사, t_결과, 선택대리점명)


        진행상황 = ""
        진행상황 = "대리점 작업공유 설정 : " & g_int & "개 대리점에 반영"
        진행상황 = 진행상황 & SqlText(선택대리점명)
        ' The status message is recorded in the log.
        RecordLoader.InsertLogEntry(DatabaseName, SlipDate, branchName, 진행상황)

        공유지사읽어오기(선택대리점명)

    End Sub

    Public Sub 공유설정초기화()
        진행상황 = ""
        진행상황 = "DELETE from E_대리점환경설정 "
        진행상황 = 진행상황 & " where 작성자 = '" & SqlText(DatabaseName) & "'"
        ' ExecuteSQL returning -1 is treated as failure; in that case a message box is shown.
        If ExecuteSQL(진행상황) = -1 Then
            MsgBox("저장 하지 못했습니다. 적용 하지 못했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    '--- 현재 저장된 공유설정값에서 데이터를 읽어온다.
    Public Sub 공유지사읽어오기(ByVal S_대리점명 As String)

        Dim fn As String = ""
        Dim gdr As SqlDataReader = Nothing
        Dim gdc As New SqlClient.SqlConnection

        ' The two branches differ only in their filter: with g_SUBUSE the query also matches UID,
        ' and without it the query runs only when g_ID_SIL_AUTH is set.
        If g_SUBUSE = True Then
            fn = "select PART from E_공유설정테이블 "
            fn = fn & " where UID = '" & SqlText(g_지사_대리점명) & "'"
            fn = fn & " and HSP_NAME = '" & SqlText(S_대리점명) & "' "
            If GetDatatable(fn, dla_Ex_공유, dsEx_공유) = False Then
                RecordLoader.InsertLogEntry(DatabaseName, SlipDate, branchName, "공유지사 읽어오기 " & fn)
            Else
                Dim readbuf As String = ""
                Try

                    ' After GetDatatable succeeds, the same query is run again through a reader,
                    ' which builds a comma-terminated list, e.g. A,B,.
                    GetReader(gdc, fn, gdr)

                    While gdr.Read
                        ' The parameter is overwritten with each PART value read.
                        S_대리점명 = CStr(gdr("PART"))
                        readbuf = readbuf & S_대리점명 & ","
                    End While

                    CloseReader(gdc, gdr)

                Catch ex As Exception
                    ' Any error closes the reader and logs a fixed message that does not include
                    ' the exception text.
                    CloseReader(gdc, gdr)
                    RecordLoader.InsertLogEntry("Frm_0_설정_지사소속_대리점공유설정_하기_2019", "공유지사읽어오기", DatabaseName, "ERROR_LOG", 0, "protocol value ")
                End Try
            End If
        Else
            If g_ID_SIL_AUTH = False Then Exit Sub
            fn = "select PART from E_공유설정테이블 "
            fn = fn & " where HSP_NAME = '" & SqlText(S_대리점명) & "' "
            If GetDatatable(fn, dla_Ex_공유, dsEx_공유) = False Then
                RecordLoader.InsertLogEntry(S_대리점명, SlipDate, branchName, "공유지사 읽어오기 " & fn)
            Else
                Dim readbuf As String = ""
                Try

                    GetReader(gdc, fn, gdr)

                    While gdr.Read
                        S_대리점명 = CStr(gdr("PART"))
                        readbuf = readbuf & S_대리점명 & ","
                    End While

                    CloseReader(gdc, gdr)

                Catch ex As Exception
                    CloseReader(gdc, gdr)
                    RecordLoader.InsertLogEntry("Frm_0_설정_지사소속_대리점공유설정_하기_2019", "공유지사읽어오기", DatabaseName, "ERROR_LOG", 0, "protocol value ")
                End Try
            End If
        End If

    End Sub


    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    '-- 대리점 클릭
    Private Sub DealerGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DealerGrid.CellContentClick

    End Sub

    Private Sub DealerGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DealerGrid.CellMouseUp
        Dim i As Integer = e.RowIndex
        ' A negative row index comes from a header click and is ignored.
        If i < 0 Then Exit Sub

        Me.DealerGrid.CurrentCell = Me.DealerGrid.Rows(i).Cells(e.ColumnIndex)

        ' If the name cell is Nothing, the assignment is skipped and the previous 선택대리점명 is used
        ' for the reload.
        On Error Resume Next
        선택대리점명 = Me.DealerGrid.CurrentRow.Cells(0).Value.ToString

        대리점_대리점별공유설정읽어오기(선택대리점명)

    End Sub

    ''' <summary>
    ''' Both paths recompute g_int from the checked rows and finish with 공유상태표시저장.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim i As Integer = 0
        Dim 실행시간 As String = ""

        '지사 분배설정 허용
        If g_SUBUSE Then
            Dim Value As String = ""
            Value = ""

            Dim ab_CNT As Integer = 0
            실행시간 = GetSqlDateTime2()
            ab_CNT = ShareSettingsGrid.RowCount
            ' g_int is reset here and set to 1 by any checked row in the loop.
            g_int = 0
            If ab_CNT >= 1 Then
                '전부삭제
                진행상황 = "DELETE from E_대리점환경설정 WHERE 설정종류 like '%_공유허용'"
                진행상황 = 진행상황 & " and 작성자 = '" & SqlText(g_UID) & "'"
                ExecuteSQL(진행상황)

                For i = 0 To ab_CNT - 1
                    Dim kukplan As Integer = 0 '설정여부를 체크하여라.
                    If ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = True Then
                        kukplan = 1
                    Else
                        kukplan = 0
                    End If
                    Value = ShareSettingsGrid.Rows(i).Cells("공유_대리점명").Value.ToString

                    진행상황 = ""
                    진행상황 = "INSERT INTO E_대리점환경설정 ("
                    진행상황 = 진행상황 & " 설정종류, 설정값, 연결값, 작성자)"
                    진행상황 = 진행상황 & "  VALUES ("
                    진행상황 = 진행상황 & "'" & SqlText(Value) & "_공유허용'," & kukplan & ",'개선장비','" & SqlText(g_UID) & "')"
                    ExecuteSQL(진행상황)

                    Dim dr As SqlDataReader = Nothing
                    Dim gdc As New SqlClient.SqlConnection

                    ' From here on, run-time errors in the rest of this procedure skip the failing
                    ' statement instead of raising.
                    On Error Resume Next
                    Dim getstr As String = ""
                    getstr = ShareSettingsGrid.Rows(i).Cells("공유_대리점명").Value.ToString
                    Dim f As Integer = 0

                    Dim sqll As String = ""
                    Dim sqllEmp As String = ""

                    ' Chk_COM is checked up to six times (f goes from 0 to 5), with a 1-second
                    ' sleep after each failed check. That can block the UI for about 6 seconds per
                    ' row, and the send below runs whether or not the check ever succeeded.
                    Do
                        If MqttService.Chk_COM() Then
                            Exit Do
                        End If
                        Thread.Sleep(1000)
                        f = f + 1
                    Loop While f <= 5
                    sqll = "SELECT  PART FROM [E_사원관리테이블] WHERE 대리점명 = '" & SqlText(getstr) & "'"
                    sqllEmp = "Select SA_EMP_ID from E_대리점환경설정 where 설정종류 = '" & SqlText(getstr) & "_대리점공유Emp" & "' "

                    ' Per row, two query strings are sent: the dealer's employee PART values, and
                    ' the SA_EMP_ID of its "<dealer>_대리점공유Emp" setting.
                    MqttService.G_SendData(sqll, sqllEmp)

                    CloseReader(gdc, dr)

                    If ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = True Then
                        g_int = 1
                    End If
                Next
            End If

            공유상태표시저장()

            ' Leaves the procedure so the E_공유설정테이블 path below runs only when g_SUBUSE is false.
            Exit Sub
        End If

        '지사 분배설정 허용

        Dim acw_CNT As Integer = 0
        Dim Edit_str As String = ""
        Dim wkrkd_jagunall As String = ""
        Edit_str = GetSqlDateTime2()

        acw_CNT = ShareSettingsGrid.RowCount
        g_int = 0
        If acw_CNT >= 1 Then
            진행상황 = "SELECT * from E_공유설정테이블 "
            진행상황 = 진행상황 & " where HSP_NAME = '" & SqlText(g_지사_대리점명) & "'"
            진행상황 = 진행상황 & " and UID = '" & SqlText(g_UID) & "'"
            ExecuteSQL(진행상황)

            For i = 0 To acw_CNT - 1
                Dim t_풀링퍼센트 As Integer = 0
                Dim m_풀링퍼센트 As Integer = 0
                Dim t_풀링지연분 As Integer = 0
                Dim m_풀링지연분 As Integer = 0
                Dim t_보기그룹 As String = ""
                Dim in_kuk As Integer = 0

                ' Val reads the leading number and gives 0 for non-numeric text, e.g. "30%" gives
                ' 30. Assigning its Double result to Integer rounds to even, so "12.5" gives 12.
                t_풀링퍼센트 = Val(ShareSettingsGrid.Rows(i).Cells("공유_접수퍼센트").Value.ToString)
                m_풀링퍼센트 = Val(ShareSettingsGrid.Rows(i).Cells("공유_완료퍼센트").Value.ToString)
                t_풀링지연분 = Val(ShareSettingsGrid.Rows(i).Cells("공유_접수대리점지연시간").Value.ToString)
                m_풀링지연분 = Val(ShareSettingsGrid.Rows(i).Cells("공유_완료대리점지연시간").Value.ToString)
                t_보기그룹 = Convert.ToString(ShareSettingsGrid.Rows(i).Cells("공유_보기그룹").Value)
                ' The allowed flag is stored as the quoted text '1' or '0' in T풀링순위.
                If ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = True Then
                    in_kuk = 1
                Else
                    in_kuk = 0
                End If
                wkrkd_jagunall = ShareSettingsGrid.Rows(i).Cells("공유_대리점명").Value.ToString
                진행상황 = ""
                진행상황 = "UPDATE "
                진행상황 = 진행상황 & "  E_공유설정테이블 SET "
                진행상황 = 진행상황 & "  T풀링순위 = '" & in_kuk & "',"
                진행상황 = 진행상황 & "  T풀링퍼센트 =" & t_풀링퍼센트 & ","
                진행상황 = 진행상황 & "  M풀링퍼센트 =" & m_풀링퍼센트 & ","
                진행상황 = 진행상황 & "  T풀링지연분 =" & t_풀링지연분 & ","
                진행상황 = 진행상황 & "  M풀링지연분 =" & m_풀링지연분 & ","
                진행상황 = 진행상황 & "  T풀링지연시간 = '" & SqlText(t_보기그룹) & "',"
                진행상황 = 진행상황 & "  작성자REC = '" & SqlText(g_UID) & "'"
                진행상황 = 진행상황 & " WHERE RECNO = " & CDbl(ShareSettingsGrid.Rows(i).Cells("공유_RECNO").Value.ToString)
                ExecuteSQL(진행상황)

                Dim dr As SqlDataReader = Nothing
                Dim gdc As New SqlClient.SqlConnection

                On Error Resume Next
                Dim getstr As String = ""
                getstr = ShareSettingsGrid.Rows(i).Cells("공유_대리점명").Value.ToString
                Dim f As Integer = 0

                Dim sqll As String = ""
                Dim sqllEmp As String = ""

                Do
                    If MqttService.Chk_COM() Then
                        Exit Do
                    End If
                    Thread.Sleep(1000)
                    f = f + 1
                Loop While f <= 5
                sqll = "SELECT  PART FROM [E_사원관리테이블] WHERE 대리점명 = '" & SqlText(getstr) & "'"
                sqllEmp = "Select SA_EMP_ID from E_대리점환경설정 where 설정종류 = '" & SqlText(getstr) & "_대리점공유Emp" & "' "

                MqttService.G_SendData(sqll, sqllEmp)

                ' dr is never opened here, so this only passes the fresh connection and a Nothing
                ' reader to CloseReader.
                CloseReader(gdc, dr)

                If ShareSettingsGrid.Rows(i).Cells("공유_허용여부").Value = True Then
                    ' One checked row is enough to set the flag; unchecked rows never clear it.
                    g_int = 1
                End If
            Next
        End If

        공유상태표시저장()
    End Sub
End Class
End Namespace
