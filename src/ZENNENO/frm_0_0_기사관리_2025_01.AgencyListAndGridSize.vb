' Runs the driver-management screen: it fills the agency list according to the user level, keeps
' 28 grid column widths in a text file beside the executable, switches a driver's call-receiving
' and auto-charge settings in the database, and loads the per-driver call statistics grid. A
' call-setting change goes in order through a database UPDATE, then a change-log entry, then an
' MQTT publish of a log INSERT. Column widths travel from the file into _columnWidths, then into
' the grid, and user resizes flow back through the same array to the file. File number 1 is used
' by both the width reader and the writer, and each closes it.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.Configuration
Imports DatePicking
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ''' <summary>
    ''' Holds the driver statistics rows that 기사_항목읽기 fills and binds as the grid's DataSource.
    ''' </summary>
    Dim _driverTable As DataTable     '해당 화면의 그리드
    Dim _dataAdapter As SqlDataAdapter

    ''' <summary>
    ''' Users at level "1" or "8" get every agency whose 사용유무 is '9'; any other user gets only the
    ''' current driver code.
    ''' </summary>
    Sub 기사_대리점읽어오기()
        Dim SqlCmd As String
        Dim index As Integer
        Dim PrmStr As String
        Dim rdr As SqlDataReader = Nothing
        Dim cn As New SqlConnection

        기사_대리점().Items.Clear()
        If (GlobalState.gb_user) = "1" Or GlobalState.gb_user = "8" Then
            index = 0
            SqlCmd = ""
            SqlCmd = "SELECT 대리점명"
            ' These two user codes get each agency's own company through a correlated subquery;
            ' every other user gets the company of their own business number on every row, so the
            ' later sort by 회사명 has no effect for them.
            If GlobalState.gs_user = "0298512" Or GlobalState.gs_user = "6613395" Then   '임시 조건 코드
                SqlCmd = SqlCmd & " ,회사명=(select top 1 회사명 from dgt의뢰사 where dgt의뢰사.사업자번호=V_N_Agency.사업자번호)"
            Else
                SqlCmd = SqlCmd & " ,회사명=(select top 1 회사명 from dgt의뢰사 where dgt의뢰사.사업자번호='" & GlobalState.gs_user & "')"
            End If

            SqlCmd = SqlCmd & " FROM V_N_Agency Where 사용유무='9'"

            ' CurrentUser is pasted into IN (...) as it stands, so it must already be a
            ' comma-separated SQL value list.
            If GlobalState.gs_user = "0416756" Then   '임시 조건 코드
                SqlCmd = SqlCmd & " and s_business_no in (" & GlobalState.CurrentUser & ")"
            End If

            SqlCmd = SqlCmd & " order by 회사명"

            Try
                ServerRegistry.Database.GetReader(cn, SqlCmd, rdr)

                Do Until rdr.Read = False
                    ' Prefixing "" turns a DBNull agency name into an empty string instead of
                    ' failing.
                    PrmStr = "" & rdr("대리점명")
                    기사_대리점().Items.Add(PrmStr)
                Loop
                ServerRegistry.Database.CloseReader(cn, rdr)
            Catch ex As Exception
                ' On a read error the reader is still closed, and any agencies added before the
                ' error stay in the list.
                ServerRegistry.Database.CloseReader(cn, rdr)
            End Try
        Else
            기사_대리점().Items.Add(_driverCode)
        End If
    End Sub

    Private Sub OnDriverCellClick(sender As Object, e As DataGridViewCellEventArgs)
        기사_선택된_배달원자료_읽어오기()
        기사_gicheck()

    End Sub

    ''' <summary>
    ''' While _flag23 is True, resizes are neither recorded nor written; otherwise every single
    ''' resize rewrites the whole width file.
    ''' </summary>
    Private Sub InquiryGrid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
        If _flag23 = True Then Exit Sub
        _columnWidths(e.Column.Index) = ResultsGrid().Columns(e.Column.Index).Width
        기사_GridSize저장하기()

    End Sub

    ''' <summary>
    ''' Needs at least 28 grid columns and 28 array slots, and widths under 20 become 100. For
    ''' example, a slot left at 0 because the file was missing is shown as 100 wide.
    ''' </summary>
    Sub 기사_dbg배달원관리size조정()
        Dim i As Integer
        For i = 0 To 27
            If (_columnWidths(i) < 20) Then
                _columnWidths(i) = 100
            End If
            ResultsGrid().Columns(i).Width = _columnWidths(i)
        Next
    End Sub

    Sub 기사_GridSize읽어오기()
        Dim icnt As Integer
        ' With errors ignored, a missing file leaves _columnWidths unchanged, and extra values
        ' past the array end are dropped silently.
        On Error Resume Next
        FileOpen(1, IO.Path.Combine(My.Application.Info.DirectoryPath, "DBG배달원관리_Grid.Txt"), OpenMode.Input)
        icnt = 0
        Do Until EOF(1)
            Input(1, _columnWidths(icnt))
            If (_columnWidths(icnt) < 20) Then
                _columnWidths(icnt) = 100
            End If
            icnt = icnt + 1
        Loop
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Output mode truncates the file, and Write emits the 28 widths comma-separated in the form
    ''' that Input reads back.
    ''' </summary>
    Sub 기사_GridSize저장하기()
        Dim icnt As Integer
        On Error Resume Next
        FileOpen(1, IO.Path.Combine(My.Application.Info.DirectoryPath, "DBG배달원관리_Grid.Txt"), OpenMode.Output)

        For icnt = 0 To 27
            Write(1, _columnWidths(icnt))
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Closes the form only while the UserNo counter is positive, and uses up one count each time.
    ''' </summary>
    Sub 기사_gicheck()
        If GlobalState.UserNo > 0 Then
            GlobalState.UserNo = GlobalState.UserNo - 1
            Me.Close()
        End If
    End Sub

    Private Sub OnMaskedInputChanged(sender As Object, e As EventArgs)
        Dim dateBox As MaskedTextBox = GetDateMaskedBox()
        DatePickerHelper.PickDateIntoMaskedBox(dateBox, "")
        ApplyDateInput(dateBox)
    End Sub

    Private Sub OnKeyPressFilter(sender As Object, e As KeyPressEventArgs)
        ' Every typed ampersand is stored as a closing brace.
        If e.KeyChar = "&" Then     'AND
            e.KeyChar = "}"c
        End If

    End Sub

    Private Sub OnShowSettingsClick(sender As Object, e As EventArgs)
        frm기사_생일정보.ShowDialog()
    End Sub

    Private Sub HighlightFlaggedRows(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim i As Integer

        For i = 0 To ResultsGrid().RowCount - 1
            ' Val reads "1" plus the cell text, so only an empty cell or text starting with a
            ' non-digit gives 1. For example, "" becomes "1" and is highlighted, while "2" becomes
            ' "12" and is not.
            If Val("1" + ResultsGrid().Rows(i).Cells("배달원구분").Value.ToString) = 1 Then
                ResultsGrid().Rows(i).Cells("배달원구분").Style.BackColor = Color.LightPink
            End If
        Next
        ResultsGrid().ClearSelection()
    End Sub

    Private Sub OnToggleTextClick(sender As Object, e As EventArgs)
        If GetTeamComboBox().Text = "A동" Then
            GetCompanyLabel().Text = "서초해오름"
        Else
            GetCompanyLabel().Text = "선택안함"
        End If
    End Sub

    Private Sub OnLoadBasicData(sender As Object, e As EventArgs)
        기사_기본자료읽기()
    End Sub

    Private Sub 기사_닫기_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Sub 기사_전체콜현황보기PUSH(ByVal I_설정 As Integer)
        Dim rdr As SqlDataReader = Nothing
        Dim cn As New SqlConnection
        Dim strConn, strSql As String
        On Error Resume Next
        Dim strAgency As String = GlobalState.FAgency
        Dim strTime As String

        Dim ix As Integer
        ' Polls the MQTT connection up to six times, one second apart, and then publishes whether
        ' or not it connected.
        For ix = 0 To 5
            If MqttService.IsConnected() Then Exit For
            Threading.Thread.Sleep(1000)
        Next

        strTime = Format(Now, "HH:mm:ss")

        strConn = ""
        strSql = ""

        ' The payload pairs an agency connection tag with a ready-made INSERT for the call log.
        ' The log time keeps only HH:mm:ss, and the setting value is written as the integer passed
        ' in.
        strConn = "ConnectionString=" & strAgency
        strSql = "INSERT INTO DGT통화로그 (대리점명,로그시간,로그내용) VALUES(N'" & Replace(strAgency, "'", "''") & "','" & strTime & "','" & I_설정 & "')"

        MqttService.Publish(strConn, strSql)

        ServerRegistry.Database.CloseReader(cn, rdr)
    End Sub

    Private Sub cb전체콜0502_CheckedChanged(sender As Object, e As EventArgs)
        Dim ans As Boolean
        If 체크전화수신().Checked = True Then
            ' Turning on asks for confirmation, and a No unchecks the box again and resets
            ' FSharedrate to 0.
            ans = MsgBox("사무실콜을 핸드폰으로 돌리시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If ans = False Then
                체크전화수신().Checked = False
                GlobalState.FSharedrate = 0
                Exit Sub
            End If
            체크전화수신().Checked = True
            GlobalState.FSharedrate = 1
            기사_전체기사콜보기(1)
        Else
            ' Turning off asks too, and a No re-checks the box and keeps FSharedrate at 1, so
            ' FSharedrate always mirrors the box (1 means phone, 0 means office).
            ans = MsgBox("사무실에서 콜을 받으시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If ans = False Then
                체크전화수신().Checked = True
                GlobalState.FSharedrate = 1
                Exit Sub
            End If
            체크전화수신().Checked = False
            GlobalState.FSharedrate = 0
            기사_전체기사콜보기(0)
        End If
    End Sub

    Sub 기사_전체기사콜보기(ByVal I_설정 As Integer)
        GlobalState.Fstr = "update dgt기사 set 전체콜수신=N'"
        Dim contact_str As String
        ' Only 1 selects 핸드폰콜, and any other value selects 전화수신.
        If I_설정 = 1 Then
            GlobalState.Fstr = GlobalState.Fstr & "핸드폰콜"
            contact_str = "핸드폰콜"
        Else
            GlobalState.Fstr = GlobalState.Fstr & "전화수신"
            contact_str = "전화수신"
        End If
        ' Quotes in the driver name are doubled. If ExecuteSQL fails, the log entry and the push
        ' below are skipped.
        GlobalState.Fstr = GlobalState.Fstr & "' Where 기사명='" & Replace(_driverCode, "'", "''") & "'"
        If Not ServerRegistry.Database.ExecuteSQL(GlobalState.Fstr) = True Then
        Else
            Exit Sub
        End If
        ' The log records the column name, the chosen mode as both column and value, and the
        ' driver code.
        Dim FChangeYN As String = "전체콜수신"
        Dim ChangeCol As String = contact_str
        Dim ChangeVal As String = "" & contact_str
        Dim TransSms As String = _driverCode
        Dim TransResult As Long = 0
        Dim retStr As String = ""

        RecordLoader.InsertLogEntry(FChangeYN, ChangeCol, ChangeVal, TransSms, TransResult, retStr)

        기사_전체콜현황보기PUSH(I_설정)
    End Sub

    Sub 기사_선불배달기사자동충전하기(ByVal I_선불배달기사자동충전 As Integer)
        GlobalState.Fstr = "update dgt기사 set 선불배달기사자동충전=N'"
        Dim charge_str As String
        ' Only 1 selects 충전함, and every other value selects 충전안함. Unlike the call setting, nothing
        ' is pushed over MQTT, and the logged value is empty.
        If I_선불배달기사자동충전 = 1 Then
            GlobalState.Fstr = GlobalState.Fstr & "충전함"
            charge_str = "충전함"
        Else
            GlobalState.Fstr = GlobalState.Fstr & "충전안함"
            charge_str = "충전안함"
        End If
        ' If ExecuteSQL fails, the change is not logged.
        GlobalState.Fstr = GlobalState.Fstr & "' where 기사명='" & Replace(_driverCode, "'", "''") & "'"
        If Not ServerRegistry.Database.ExecuteSQL(GlobalState.Fstr) = True Then
        Else
            Exit Sub
        End If

        Dim FChangeYN As String = "선불배달기사자동충전"
        Dim ChangeCol As String = charge_str
        Dim ChangeVal As String = ""
        Dim TransSms As String = _driverCode
        Dim TransResult As Long = 0
        Dim retStr As String = ""

        RecordLoader.InsertLogEntry(FChangeYN, ChangeCol, ChangeVal, TransSms, TransResult, retStr)
    End Sub
    Private Sub OnKeyUpValidateNumber(sender As Object, e As KeyEventArgs)
        Dim rval As Integer = 0

        rval = Val(GetAgeInput().TextNoComma)

        ' A negative amount is replaced with "0000", and any other value is left as typed.
        If rval < 0 Then
            CType(GetAgeInput(), TextBox).Text = "0000"
        Else
        End If
    End Sub

    Private Sub OnKeyUpStripText(sender As Object, e As KeyEventArgs)
        ' Angle brackets are stripped after every key release, so pasted text is cleaned as well.
        GetKeywordTextBox().Text = Replace(GetKeywordTextBox().Text, "<", "")
        GetKeywordTextBox().Text = Replace(GetKeywordTextBox().Text, ">", "")
    End Sub

    Private Sub OnToggleLabelText(sender As Object, e As EventArgs)
        If GetYearComboBox().Text = "사용" Then

            GetJobLabel().Text = "수신"
        Else

            GetJobLabel().Text = "차단"

        End If
    End Sub

    Sub 기사_항목읽기()
        Dim i As Integer
        Dim sqlcmd As String
        Dim PrmStr As String = ""

        ' A call counts for a driver when 부전처리담당자 equals the driver name, or when 담당자 and the name
        ' match after removing '(' from both. 전화기사콜구분 '1' marks driver calls and '2' office calls,
        ' and 전화기사콜결과 '1' marks completed ones.
        sqlcmd = "Select  p.기사명,(select count(*) from tblPhoneCalls as a where a.부전처리담당자=p.기사명 or replace(담당자,'(','')=replace(p.기사명,'(','')) as 전화누적총건수"
        sqlcmd = sqlcmd & ",(select count(*) from tblPhoneCalls as a where (a.부전처리담당자=p.기사명 or replace(담당자,'(','')=replace(p.기사명,'(','')) and 전화기사콜구분='1') as 전화기사콜건수"
        sqlcmd = sqlcmd & ",(select count(*) from tblPhoneCalls as a where (a.부전처리담당자=p.기사명 or replace(담당자,'(','')=replace(p.기사명,'(','')) and 전화기사콜구분='1' and 전화기사콜결과='1') as 전화기사콜완료건수"
        sqlcmd = sqlcmd & ",(select count(*) from tblPhoneCalls as a where (a.부전처리담당자=p.기사명 or replace(담당자,'(','')=replace(p.기사명,'(','')) and 전화기사콜구분='2') as 전화사무실콜건수"
        sqlcmd = sqlcmd & ",(select count(*) from tblPhoneCalls as a where (a.부전처리담당자=p.기사명 or replace(담당자,'(','')=replace(p.기사명,'(','')) and 전화기사콜구분='2' and 전화기사콜결과='1') as 전화사무실콜완료건수"
        ' Missing delivery and completion totals are shown as 0.
        sqlcmd = sqlcmd & ",round(isnull(p.배달수,'0'),0) as 전체배달건수,round(isnull(p.완료수,'0'),0) as 전체완료건수"
        sqlcmd = sqlcmd & ",p.블랙기사,p.전체콜수신,p.수신연락처 from dgt기사 AS p "
        ' Sorting by 전체콜수신 keeps drivers with the same receiving mode together.
        sqlcmd = sqlcmd & " Order by p.전체콜수신"

        If Not ServerRegistry.Database.GetDatatable(sqlcmd, _dataAdapter, _driverTable) = True Then
            Exit Sub
        End If
        ResultsGrid().DataSource = _driverTable

        GetCategoryComboBox().Items.Clear()
        Try
            ' Labels start at grid column 1, skipping column 0, which the mouse-down handler uses
            ' as a check column. If CellCount exceeds the column count, the error is swallowed and
            ' the list is left partial without 전체선택.
            For i = 1 To CellCount
                FieldLabels(i - 1) = ResultsGrid().Columns.Item(i).Name
                GetCategoryComboBox().Items.Add(FieldLabels(i - 1))
            Next i
            GetCategoryComboBox().Items.Add("전체선택")
        Catch ex As Exception

        End Try
        GetCategoryComboBox().Text = ""
    End Sub

    Private Sub OnSelectAllClick(sender As Object, e As EventArgs)
        기사_전체기사선택20160328()
    End Sub

    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' Clicks on headers (index -1) are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        ResultsGrid().CurrentCell = ResultsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex)

        ' A click in column 0 flips that row's check value and re-checks the selection. A click
        ' elsewhere enables the detail panels, runs select-all, and loads the clicked driver.
        If e.ColumnIndex = 0 Then
            If ResultsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True Then
                ResultsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            Else
                ResultsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
            기사_선택영역점검하기20141103()
        Else
            HasSelectedRow = False
            AllSelected = True
            GetDetailPanel().Enabled = True
            GetActionPanel().Enabled = True
            DriverInfoPanel().Enabled = True
            기사_전체기사선택20160328()
            기사_선택된_배달원자료_읽어오기()
            ResultsGrid().Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        ' While KeySTS is set, every cell click disables the account combo.
        If GlobalState.KeySTS = True Then
            GetAccountNameComboBox().Enabled = False
        End If
    End Sub
End Class
End Namespace
