' Loads one agency's deposit and withdrawal detail rows for a date range into dbg대리점충전내역 through
' one shared BindingSource, then narrows them in memory as the search boxes, checkboxes and 적요
' picker change its Filter. 충전내역읽어오기 points Server14 at the agency database, probes it with a
' one-value query up to 16 times, runs the stored query, and retries that same query on Server01
' when the grid comes back empty. The 적요 list is loaded into a hidden grid and copied into a
' checkbox grid. Clicking a row that mentions 충전 runs a separate query for the previous day and
' parses each returned text row into a detail grid. 선택된대리점명, set at load and by the combo, must be
' chosen before a load, because it is quoted into the query.
Imports System.Data.SqlClient

Namespace ZENNENO
Public Class Frm_01_통계_대리점_입출상세내역

    ''' <summary>
    ''' The last built load query, kept so the Server01 fallback and the background worker can run
    ''' the same text again.
    ''' </summary>
    Private qry_대리점 As String = ""
    Private qry_예비 As String = ""

    Private dtSource As DataTable
    Private da As SqlDataAdapter

    Private dtList As DataTable
    Private dala As SqlDataAdapter

    Private dtF_List As DataTable
    Private dalF_List As SqlDataAdapter

    Private dt_적요 As DataTable
    Private da_적요 As SqlDataAdapter
    ''' <summary>
    ''' The one BindingSource behind the main grid; every search only changes its Filter, so
    ''' searching never re-queries the database.
    ''' </summary>
    Private bs_total_list As BindingSource = New BindingSource

    Private gestTotalCnt As Integer = 0
    Private gestTotalCnt_한도금액 As Integer = 0
    ''' <summary>
    ''' Load outcome: the index (0–15) of the probe attempt that answered, -1 when the first load
    ''' left the grid empty, -2 when the fallback query failed, 0 when it succeeded.
    ''' </summary>
    Private 조회상태 As Integer = 0

    Private dt_대리점 As DataTable
    Private da_대리점 As SqlDataAdapter

    Private 마지막_기사검색어 As String = ""
    ''' <summary>
    ''' 키입력완료 turns False on each key in the 적요 box and True when the one-shot timer ticks; the
    ''' KeyUp handlers skip live filtering while it is False.
    ''' </summary>
    Private 키입력완료 As Boolean = False
    Private 키입력컨트롤명 As String = ""
    Private 마지막_상점검색어 As String = ""
    Private 마지막_대리점검색어 As String = ""
    Private 적요선택여부 As Boolean = False
    Private 마지막_적요선택 As String = ""
    Private 마지막_적요검색어 As String = ""

    Private dt_계정이동 As DataTable
    Private da_계정이동 As SqlDataAdapter

    Private 이전_대리점이름 As String = ""
    ''' <summary>
    ''' Starts as DatabaseName at load, is replaced by the combo choice, and is embedded in the next
    ''' load query.
    ''' </summary>
    Private 선택된대리점명 As String = ""


    Private Sub btn충전내역보기_Click(sender As Object, e As EventArgs) Handles btn충전내역보기.Click
        P_대리점검색_시간.Visible = True
        충전내역읽어오기()
        P_대리점검색_시간.Visible = False
    End Sub

    Public Sub 충전내역읽어오기()
        ' Both masked boxes must parse as dates before anything is queried.
        If Not IsDate(msk충전시작.Text) OrElse Not IsDate(msk충전종료.Text) Then
            MsgBox("조회 날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Any failing statement does not stop the load. Execution resumes at the next line, and
        ' the variable keeps the value it had.
        On Error Resume Next
        On Error Resume Next
        Dim st_date As Date
        Dim en_date As Date
        st_date = CDate(msk충전시작.Text)
        en_date = CDate(msk충전종료.Text)

        ' A range over 366 days is cut to one day after the start, so a 400-day span loads only
        ' two calendar days of data.
        Dim gesDay As Integer = CInt(DateDiff(DateInterval.Day, st_date, en_date))
        If gesDay > 366 Then
            MsgBox("조회 시작일과 조회 종료일은 1년이상 차이가날 수 없습니다.", MsgBoxStyle.Critical)
            en_date = DateAdd("D", 1, st_date)
        Else
        End If


        ' Both strings start from st_date and are then handed to BuildSuffixedPair with the two
        ' date texts; the query uses whatever they hold after that call.
        Dim st_date_1 As String = st_date
        Dim en_date_1 As String = st_date

        Call App.Configuration.RecordLoader.BuildSuffixedPair(CStr(st_date), CStr(en_date), st_date_1, en_date_1)

        ' When RetryCount is not 1 this whole load is skipped, and only the fallback below can
        ' run, based on 조회상태 left from an earlier load.
        If AppSettings.Defaults.RetryCount = 1 Then

            dbg대리점충전내역.VirtualMode = True

            Application.DoEvents()

            Dim qry As String = "<대리점입출내역_조회쿼리_1>"
            qry += "<대리점입출내역_조회쿼리_2>"
            qry += "<대리점입출내역_조회쿼리_3>"
            qry += "<대리점입출내역_조회쿼리_4>"

            ' Doubling single quotes keeps a name such as O'Neil inside one SQL literal; the
            ' leading "','" closes the previous literal in the query text.
            qry = qry & "','" & Replace(선택된대리점명, "'", "''") & "'"

            ' The date strings become varchar(10) variables @st_date and @en_date that the rest of
            ' the query reads.
            qry = qry & "declare @st_date varchar(10)=(select '" & st_date_1 & "'), @en_date varchar(10)=(select '" & en_date_1 & "'),"
            qry += "<대리점입출내역_조회쿼리_5>"
            qry_대리점 = qry
            조회상태 = 0

            ' Server14 must be re-pointed at the agency database before the probe and the load run
            ' against it.
            DBconnection_대리점()
            Dim retStr As String = ""
            Dim ReceivedValue As String = ""
            ' Each failed probe waits one second with DoEvents keeping the form painted, so 16
            ' failures cost about 16 seconds; if none answers "S", 조회상태 stays 0 and the load is
            ' attempted anyway.
            For i As Integer = 0 To 15 Step 1
                retStr = "select 'S' ; "

                ReceivedValue = DataAccess2.ServerRegistry.Server14.GetOneValue(retStr)

                If ReceivedValue = "S" Then
                    조회상태 = i
                    Exit For
                End If
                Threading.Thread.Sleep(1000)
                Application.DoEvents()
            Next



            ' The success flag is not acted on; the table is bound whatever it holds.
            If Not DataAccess2.ServerRegistry.Server14.GetDatatable(qry_대리점, da_대리점, dt_대리점) Then
            Else
            End If

            bs_total_list.DataSource = dt_대리점
            ' Clearing the filter shows every newly loaded row, even though the search boxes keep
            ' their text until the next search.
            bs_total_list.Filter = ""
            dbg대리점충전내역.DataSource = bs_total_list


            ' An empty grid sets -1, which sends the same query to Server01 below.
            If dbg대리점충전내역.RowCount > 0 Then
            Else
                조회상태 = -1
            End If

            Application.DoEvents()


            Dim qryF As String
            qryF = ""
            qryF = "<적요목록_조회쿼리_1>"
            qryF += "<적요목록_조회쿼리_2>"
            ' The 적요 list is limited to this database name and the same converted date range as
            ' the main query.
            qryF = qryF & "'" & AppGlobals.GlobalState.DatabaseName & "',"
            qryF = qryF & "'" & st_date_1 & "','" & en_date_1 & "'"
            qryF += "<적요목록_조회쿼리_3>"

            If Not DataAccess2.ServerRegistry.Server01.GetDatatable(qryF, da_적요, dt_적요) Then
            Else
                ' Only a successful read rebinds the hidden grid; otherwise it keeps the previous
                ' list.
                DBG_대리점_적요선택_원본.DataSource = dt_적요
            End If



            ' The unbound picker gets one row per 적요: column 0 is an unchecked box, column 1 the
            ' text from the hidden grid's first column.
            If DBG_대리점_적요선택_원본.RowCount > 0 Then
                DBG_대리점_적요선택.RowCount = DBG_대리점_적요선택_원본.RowCount

                For i As Integer = 0 To DBG_대리점_적요선택_원본.RowCount - 1
                    DBG_대리점_적요선택.Rows(i).Cells(0).Value = False
                    DBG_대리점_적요선택.Rows(i).Cells(1).Value = DBG_대리점_적요선택_원본.Rows(i).Cells(0).Value
                Next
            Else
                DBG_대리점_적요선택.RowCount = 0
            End If
        Else
        End If

        ' Runs after an empty first load, and also when RetryCount skipped the block but 조회상태 was
        ' left negative.
        If 조회상태 < 0 Then
            If Not DataAccess2.ServerRegistry.Server01.GetDatatable(qry_대리점, da_대리점, dt_대리점) Then
                조회상태 = -2
            Else
                조회상태 = 0
            End If

            bs_total_list.DataSource = dt_대리점
            bs_total_list.Filter = ""
            dbg대리점충전내역.DataSource = bs_total_list
        End If

        ' Error skipping stays on, so a column name absent from the result does not stop the
        ' remaining formats.
        On Error Resume Next

        If dbg대리점충전내역.RowCount > 0 Then

            ' "#,###" groups thousands, so 1234567 shows as 1,234,567, and a zero amount shows as
            ' an empty cell.
            dbg대리점충전내역.Columns("금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("한도금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("가용금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("회수금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("미회수금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("정산금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("등록금액").DefaultCellStyle.Format = "#,###"
            dbg대리점충전내역.Columns("출금액").DefaultCellStyle.Format = "#,###"

        End If

    End Sub

    ''' <summary>
    ''' Overwrites the shared connection settings in AppGlobals.GlobalState before pointing Server14
    ''' at them, so anything else reading those globals afterwards sees these values.
    ''' </summary>
    Public Sub DBconnection_대리점()
        AppGlobals.GlobalState.DbPort = 1433

        AppGlobals.GlobalState.DbDataSource = ""

        AppGlobals.GlobalState.DbDataSource = "<DB_SOURCE_PART1>" & "<DB_SOURCE_PART2>" & "<DB_SOURCE_PART3>"

        AppGlobals.GlobalState.DbLoginInfo = "<DB_LOGIN_PART1>" & "<DB_LOGIN_PART2>" & "<DB_LOGIN_PART3>" & "<DB_LOGIN_PART4>"

        ' The port is 1433 unless this marker file exists on the machine, in which case it is
        ' 5606.
        If System.IO.File.Exists("c:\eldalorMainDb.txt") Then
            AppGlobals.GlobalState.DbPort = 5606 ' DB 포트
        End If

        DataAccess2.ServerRegistry.Server14.SetServer(AppGlobals.GlobalState.DbDataSource, AppGlobals.GlobalState.DbLoginInfo, AppGlobals.GlobalState.DbServerAddress, AppGlobals.GlobalState.DbNetworkLibrary, AppGlobals.GlobalState.DbPort)
        ServerLauncher.ServerSetup.Configure() ' the database of the settings stands for the server named above

    End Sub

    ''' <summary>
    ''' Runs the same connect, probe and load off the UI thread, using the query stored in qry_대리점;
    ''' binding waits for RunWorkerCompleted.
    ''' </summary>
    Private Sub Back_GW_DB읽기_대리점_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Back_GW_DB읽기_대리점.DoWork

        DBconnection_대리점()


        Dim retStr As String = ""
        For i As Integer = 0 To 15 Step 1
            AppGlobals.GlobalState.QueryString = "select 'S' ; "
            retStr = DataAccess2.ServerRegistry.Server14.GetOneValue(AppGlobals.GlobalState.QueryString)

            If retStr = "S" Then
                조회상태 = i
                Exit For
            End If
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
        Next

        ' On failure dt_대리점 keeps its earlier contents, which RunWorkerCompleted then binds.
        If Not DataAccess2.ServerRegistry.Server14.GetDatatable(qry_대리점, da_대리점, dt_대리점) Then
            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread, so binding the grid and marking an empty result as -1 happen
    ''' here rather than in DoWork.
    ''' </summary>
    Private Sub Back_GW_DB읽기_대리점_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Back_GW_DB읽기_대리점.RunWorkerCompleted

        bs_total_list.DataSource = dt_대리점
        bs_total_list.Filter = ""
        dbg대리점충전내역.DataSource = bs_total_list

        If dbg대리점충전내역.RowCount > 0 Then
        Else
            조회상태 = -1
        End If

        Application.DoEvents()

    End Sub

    Private Sub msk충전시작_Click(sender As Object, e As EventArgs) Handles msk충전시작.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전시작, "0000")
    End Sub

    Private Sub msk충전종료_Click(sender As Object, e As EventArgs) Handles msk충전종료.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(msk충전종료, "0000")
    End Sub

    Private Sub Frm_01_통계_대리점_입출상세내역_Load(sender As Object, e As EventArgs) Handles Me.Load

        선택된대리점명 = AppGlobals.GlobalState.DatabaseName

        ' When FailedCount is 1, the agency combo is filled from the agency list grid on
        ' frm_0_0대리점관리자용 and shown, preselected with the current name.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            Call App.Configuration.RecordLoader.FillComboFromGrid(cmb_상점_기본대리점명, frm_0_0대리점관리자용.dbg대리점목록)
            cmb_상점_기본대리점명.Text = 선택된대리점명

            P_지사관리자_대리점선택.Visible = True

        Else
            P_지사관리자_대리점선택.Visible = False
        End If


        ' The first ten characters of the current timestamp become both range ends, so the default
        ' load covers one day.
        Dim 당일 As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
        msk충전시작.Text = 당일
        msk충전종료.Text = 당일
    End Sub

    ''' <summary>
    ''' ProcessKey events from IME composition are ignored; Enter filters at once; other keys filter
    ''' only when the text is longer than one character, 키입력완료 is True, and the trimmed text differs
    ''' from the last one used.
    ''' </summary>
    Private Sub txt_대리점_기사검색_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_대리점_기사검색.KeyUp

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            마지막_기사검색어 = txt_대리점_기사검색.Text.Trim
            대리점충전_검색내역_옮기기()
            Exit Sub
        End If

        If txt_대리점_기사검색.Text.Length <= 1 Then Exit Sub

        If 키입력완료 = False And Not e.KeyCode = Keys.Enter Then Exit Sub

        If Not 마지막_기사검색어 = txt_대리점_기사검색.Text.Trim Then
        Else
            Exit Sub
        End If

        마지막_기사검색어 = txt_대리점_기사검색.Text.Trim

        대리점충전_검색내역_옮기기()

    End Sub

    ''' <summary>
    ''' Same rules as the 기사 box, for the 상점명 filter.
    ''' </summary>
    Private Sub txt_대리점_상점검색_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_대리점_상점검색.KeyUp

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            마지막_상점검색어 = txt_대리점_상점검색.Text.Trim
            대리점충전_검색내역_옮기기()
            Exit Sub
        End If

        If txt_대리점_상점검색.Text.Length <= 1 Then Exit Sub

        If 키입력완료 = False And Not e.KeyCode = Keys.Enter Then Exit Sub

        If Not 마지막_상점검색어 = txt_대리점_상점검색.Text.Trim Then
        Else
            Exit Sub
        End If

        마지막_상점검색어 = txt_대리점_상점검색.Text.Trim

        대리점충전_검색내역_옮기기()

    End Sub

    ''' <summary>
    ''' Same rules again; this box's text filters the 적요 and 내역요약 columns.
    ''' </summary>
    Private Sub txt_대리점_대리점검색_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_대리점_대리점검색.KeyUp

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            마지막_대리점검색어 = txt_대리점_대리점검색.Text.Trim
            대리점충전_검색내역_옮기기()
            Exit Sub
        End If

        If txt_대리점_대리점검색.Text.Length <= 1 Then Exit Sub

        If 키입력완료 = False And Not e.KeyCode = Keys.Enter Then Exit Sub

        If Not 마지막_대리점검색어 = txt_대리점_대리점검색.Text.Trim Then
        Else
            Exit Sub
        End If

        마지막_대리점검색어 = txt_대리점_대리점검색.Text.Trim

        대리점충전_검색내역_옮기기()

    End Sub

    ''' <summary>
    ''' Builds a DataView-style filter expression from every non-empty condition, joined with " and
    ''' ", e.g. "abc" in the 기사 box and "xy" in the 상점 box give [대리점명] like '%abc%' and [상점명] like
    ''' '%xy%'.
    ''' </summary>
    Public Sub 대리점충전_검색내역_옮기기()

        P_대리점검색_시간.Visible = True
        Application.DoEvents()

        dbg대리점충전내역.SuspendLayout()


        Dim Filter_Str As String = ""
        Dim Filter_LinkText As String = ""

        ' With no text, no single checkbox and no 적요 selection the filter is empty, which shows
        ' all loaded rows.
        If txt_대리점_기사검색.Text.Trim = "" And
            txt_대리점_상점검색.Text.Trim = "" And
            txt_대리점_대리점검색.Text.Trim = "" And
            txt_대리점_적요검색.Text.Trim = "" And
            (Not CHK_대리점_출금검색.Checked And Not CHK_대리점_입금검색.Checked) And
            Not 적요선택여부 Then
            Filter_Str = ""
        Else

            If Not txt_대리점_기사검색.Text.Trim = "" Then
                ' Text goes in as typed; an expression the BindingSource rejects is reported by
                ' the Catch below instead of being applied.
                Filter_Str = Filter_Str & Filter_LinkText & "[대리점명] like '%" & txt_대리점_기사검색.Text.Trim & "%'"
                Filter_LinkText = " and "
            Else
            End If

            If Not txt_대리점_상점검색.Text.Trim = "" Then
                Filter_Str = Filter_Str & Filter_LinkText & "[상점명] like '%" & txt_대리점_상점검색.Text.Trim & "%'"
                Filter_LinkText = " and "
            Else
            End If

            If Not txt_대리점_대리점검색.Text.Trim = "" Then
                Filter_Str = Filter_Str & Filter_LinkText & "(([적요] like '%" & txt_대리점_대리점검색.Text.Trim & "%') or ([내역요약] like '%" & txt_대리점_대리점검색.Text.Trim & "%')) "
                Filter_LinkText = " and "
            Else
            End If

            If Not txt_대리점_적요검색.Text.Trim = "" Then
                Filter_Str = Filter_Str & Filter_LinkText & "[단말기ID] like '%" & txt_대리점_적요검색.Text.Trim & "%'"
                Filter_LinkText = " and "
            Else
            End If

            ' Checking both boxes or neither adds no condition; exactly one adds its withdrawal or
            ' deposit condition.
            If CHK_대리점_출금검색.Checked And CHK_대리점_입금검색.Checked Or Not CHK_대리점_출금검색.Checked And Not CHK_대리점_입금검색.Checked Then
            Else
                If CHK_대리점_출금검색.Checked Then
                    Filter_Str = Filter_Str & Filter_LinkText & "<출금검색조건>"
                    Filter_LinkText = " and "
                Else
                    Filter_Str = Filter_Str & Filter_LinkText & "<입금검색조건>"
                    Filter_LinkText = " and "
                End If
            End If

            If Not 적요선택여부 Then
            Else
                Dim st_ABC As String = ""
                Dim 선택된대리점ID As String = ""
                If Not st_ABC = "" Then
                    Filter_Str = Filter_Str & Filter_LinkText & "(err_sms_id='" & st_ABC & " ')"
                    Filter_LinkText = " and "
                End If
            End If
        End If

        Try

            ' Only the in-memory view changes; the database is not queried again.
            bs_total_list.Filter = Filter_Str
            dbg대리점충전내역.DataSource = bs_total_list

        Catch ex As Exception

            MsgBox("검색 조건에 오류가 있습니다." + Filter_Str, MsgBoxStyle.Critical)
        End Try

        dbg대리점충전내역.ResumeLayout()

        P_대리점검색_시간.Visible = False

    End Sub

    ''' <summary>
    ''' Each key press restarts the timer, so the tick fires only after typing pauses for the
    ''' timer's interval.
    ''' </summary>
    Private Sub txt_대리점_적요검색_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_대리점_적요검색.KeyDown

        키입력컨트롤명 = sender.name

        키입력완료 = False
        tim_키입력1초.Stop()
        tim_키입력1초.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer makes each tick a single event; the filter runs only when the recorded
    ''' control name equals the Case label, and then uses the 적요 box text.
    ''' </summary>
    Private Sub tim_키입력1초_Tick(sender As Object, e As EventArgs) Handles tim_키입력1초.Tick
        키입력완료 = True

        tim_키입력1초.Stop()
        Select Case 키입력컨트롤명
            Case "txt_대리점_상점검색"

                If txt_대리점_적요검색.Text.Length <= 1 Then Exit Sub

                If 키입력완료 = False Then Exit Sub

                If Not 마지막_적요검색어 = txt_대리점_적요검색.Text.Trim Then
                Else
                    Exit Sub
                End If

                마지막_적요검색어 = txt_대리점_적요검색.Text.Trim

                대리점충전_검색내역_옮기기()

        End Select

    End Sub

    Private Sub txt_대리점_적요검색_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_대리점_적요검색.KeyUp

        If e.KeyCode = Keys.ProcessKey Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            마지막_적요검색어 = txt_대리점_적요검색.Text.Trim
            대리점충전_검색내역_옮기기()
            Exit Sub
        End If

        If txt_대리점_적요검색.Text.Length <= 1 Then Exit Sub

        If 키입력완료 = False And Not e.KeyCode = Keys.Enter Then Exit Sub

        If Not 마지막_적요검색어 = txt_대리점_적요검색.Text.Trim Then
        Else
            Exit Sub
        End If

        마지막_적요검색어 = txt_대리점_적요검색.Text.Trim

        대리점충전_검색내역_옮기기()

    End Sub

    Private Sub txt_대리점_적요검색_TextChanged(sender As Object, e As EventArgs) Handles txt_대리점_적요검색.TextChanged
    End Sub

    Private Sub txt_대리점_기사검색_TextChanged(sender As Object, e As EventArgs) Handles txt_대리점_기사검색.TextChanged
    End Sub

    ''' <summary>
    ''' Clears every condition and unchecks every 적요 row, then reapplies, which yields an empty
    ''' filter and shows all rows.
    ''' </summary>
    Private Sub Btn_대리점검색_초기화_Click(sender As Object, e As EventArgs) Handles Btn_대리점검색_초기화.Click

        txt_대리점_기사검색.Text = ""
        txt_대리점_상점검색.Text = ""
        txt_대리점_대리점검색.Text = ""
        txt_대리점_적요검색.Text = ""

        CHK_대리점_출금검색.Checked = False
        CHK_대리점_입금검색.Checked = False
        적요선택여부 = False

        If DBG_대리점_적요선택.RowCount > 0 Then
            For i As Integer = 0 To DBG_대리점_적요선택.RowCount - 1
                DBG_대리점_적요선택.Rows(i).Cells(0).Value = False
            Next
        End If

        대리점충전_검색내역_옮기기()
    End Sub


    Private Sub Btn_상세내역엑셀_Click(sender As Object, e As EventArgs) Handles Btn_상세내역엑셀.Click
        Call App.Configuration.RecordLoader.ExportGridToExcel(dbg대리점충전내역, My.Application.Info.DirectoryPath & "\", True)
    End Sub

    ''' <summary>
    ''' Header clicks (index -1) are ignored; only rows whose fourth column contains 충전 load
    ''' details, and any other row clears the detail grid.
    ''' </summary>
    Private Sub dbg대리점충전내역_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg대리점충전내역.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        If dbg대리점충전내역.Rows(e.RowIndex).Cells(3).Value.ToString.IndexOf("충전") < 0 Then
            dbg대리점충전내역_카드충전상세내역.DataSource = Nothing
            dbg대리점충전내역_카드충전상세내역.Rows.Clear()
            Exit Sub
        End If

        Dim st_date As Date

        ' The date comes from the first ten characters of column 0; appending "충전" gives Mid text
        ' to cut even when the cell is short.
        st_date = CDate(Mid(dbg대리점충전내역.Rows(e.RowIndex).Cells(0).Value.ToString & "충전", 1, 10))

        ' Details are requested for the day before the clicked row, e.g. a row dated the 5th
        ' queries the 4th.
        Dim str_이전일자 As String = Format(DateAdd("D", -1, st_date), "yyyy-MM-dd")

        Dim qry As String
        qry = "<상세내역_조회쿼리_1>"
        qry += "<상세내역_조회쿼리_2>"
        qry = qry & "<상세내역_조회쿼리_3>" & str_이전일자 & "<상세내역_조회쿼리_4>" & str_이전일자 & "<상세내역_조회쿼리_5>"
        qry += "<상세내역_조회쿼리_6>"
        qry += "<상세내역_조회쿼리_7>"
        qry += "<상세내역_조회쿼리_8>"
        qry += "<상세내역_조회쿼리_9>"
        qry += "<상세내역_조회쿼리_10>"
        qry = qry & "<상세내역_조회쿼리_11>" & AppGlobals.GlobalState.DatabaseName & "<상세내역_조회쿼리_12>"
        qry += "<상세내역_조회쿼리_13>"

        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(qry, da_계정이동, dt_계정이동) Then
        Else
        End If

        DBG_대리점카드충전_BK.DataSource = dt_계정이동

        Dim 합계금액 As Integer = 0
        Dim 행번호 As Integer = 0

        ' The grid is sized to every returned row first, filled only for rows that name this
        ' database as sender or receiver, then trimmed to 행번호 below.
        If DBG_대리점카드충전_BK.RowCount > 0 Then
            dbg대리점충전내역_카드충전상세내역.RowCount = DBG_대리점카드충전_BK.RowCount

            For i As Integer = 0 To DBG_대리점카드충전_BK.RowCount - 1
                Dim 행내용 As String = DBG_대리점카드충전_BK.Rows(i).Cells(0).Value.ToString.Trim
                Dim 대리점명 As String = CStr(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키1>"))
                Dim 상점명 As String = CStr(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키2>"))
                Dim 보낸곳코드 As String = CStr(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키3>"))
                Dim 받는곳코드 As String = CStr(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키4>"))
                Dim 보낸금액 As Integer = 0
                Dim 받은금액 As Integer = 0
                Dim 해당여부 As Boolean = False

                ' Fix drops any fraction before CInt, so 1500.7 becomes 1500; a row naming this
                ' database on both sides adds both amounts.
                If 보낸곳코드 = AppGlobals.GlobalState.DatabaseName Then
                    보낸금액 = CInt(Fix(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키5>")))
                    해당여부 = True
                End If

                If 받는곳코드 = AppGlobals.GlobalState.DatabaseName Then
                    받은금액 = CInt(Fix(ScriptTools.Helpers.ExtractBetween(행내용, "<추출키6>")))
                    해당여부 = True
                End If

                If 해당여부 Then
                    Dim 금액 As Integer = 0
                    금액 = 보낸금액 + 받은금액
                    합계금액 = 합계금액 + 금액

                    dbg대리점충전내역_카드충전상세내역.Rows(행번호).Cells(0).Value = str_이전일자
                    dbg대리점충전내역_카드충전상세내역.Rows(행번호).Cells(1).Value = "<입출구분>"
                    dbg대리점충전내역_카드충전상세내역.Rows(행번호).Cells(2).Value = 금액
                    dbg대리점충전내역_카드충전상세내역.Rows(행번호).Cells(3).Value = 대리점명
                    dbg대리점충전내역_카드충전상세내역.Rows(행번호).Cells(4).Value = 상점명
                    행번호 += 1
                End If
            Next
        Else
            dbg대리점충전내역_카드충전상세내역.RowCount = 0
            Exit Sub
        End If

        dbg대리점충전내역_카드충전상세내역.RowCount = 행번호
        dbg대리점충전내역_카드충전상세내역.ClearSelection()

    End Sub

    Private Sub btn_충전내역상세보기_Click(sender As Object, e As EventArgs) Handles btn_충전내역상세보기.Click
        Call App.Configuration.RecordLoader.ExportGridToExcel(dbg대리점충전내역_카드충전상세내역, My.Application.Info.DirectoryPath & "<엑셀저장경로>", True)
    End Sub

    Private Sub Btn_종료_Click(sender As Object, e As EventArgs) Handles Btn_종료.Click
        Close()
    End Sub

    Private Sub dbg대리점충전내역_카드충전상세내역_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg대리점충전내역_카드충전상세내역.CellContentClick

    End Sub


    ''' <summary>
    ''' The button toggles the 적요 picker panel open and shut.
    ''' </summary>
    Private Sub Btn_대리점적요_선택_Click(sender As Object, e As EventArgs) Handles Btn_대리점적요_선택.Click
        If P_대리점_적요선택.Visible = True Then
            P_대리점_적요선택.Visible = False
        Else
            P_대리점_적요선택.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Checked 적요 texts are joined with no separator, so checking A and B gives "AB"; the flag is
    ''' cleared first, so an unchanged selection neither refilters nor leaves the flag set.
    ''' </summary>
    Private Sub btn_대리점_적요선택_확인_Click(sender As Object, e As EventArgs) Handles btn_대리점_적요선택_확인.Click

        P_대리점_적요선택.Visible = False
        적요선택여부 = False

        Dim str_SE As String = ""

        For i As Integer = 0 To DBG_대리점_적요선택.RowCount - 1
            If DBG_대리점_적요선택.Rows(i).Cells(0).Value = True Then
                str_SE &= DBG_대리점_적요선택.Rows(i).Cells(1).Value.ToString.Trim
            End If
        Next

        If Not 마지막_적요선택 = str_SE Then
            마지막_적요선택 = str_SE
            적요선택여부 = True

            대리점충전_검색내역_옮기기()
        End If


    End Sub

    Private Sub msk충전시작_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk충전시작.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Only records the new name; nothing reloads until 충전내역읽어오기 runs again.
    ''' </summary>
    Private Sub cmb_상점_기본대리점명_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_상점_기본대리점명.SelectedIndexChanged

        Dim new_대리점이름 = cmb_상점_기본대리점명.Text

        If new_대리점이름 = 이전_대리점이름 Then
            Return
        End If

        이전_대리점이름 = new_대리점이름

        선택된대리점명 = new_대리점이름
    End Sub

End Class
End Namespace
