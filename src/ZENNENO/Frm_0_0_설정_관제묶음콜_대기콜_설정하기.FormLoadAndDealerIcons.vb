' Restores the form layout from LocationData.ini, places four movable panels and fills each with a
' content panel, then prepares the map browser, grids and workers. It builds a quoted list of
' agency codes for the agency selector and uses it to query the agency marker icons. Only after
' that does it start the poll timer. Agency icon lookups read AgencyMarkerGrid, so they depend on
' 대리점아이콘_읽어오기 having filled it. The two grid click handlers record the selected call or group,
' pause a timer and redraw driver positions on the map. The check counter collects the 절취선번호 value
' of each checked waiting-call row.
Imports System.IO
Imports AppGlobals

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Comma-separated list of single-quoted codes with embedded quotes doubled, for example codes
    ''' A and O'K give 'A','O''K'. It feeds the IN clause of the icon query; when empty, the query
    ''' falls back to SelectedGroupName.
    ''' </summary>
    Private AgencyKeyList As String
    Private AgencyTable As DataTable
    Private AgencyAdapter As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Number of checked rows found by 대기콜_채크선택갯수_파악하기, which is also the index of the last slot
    ''' written in CheckedCallIds.
    ''' </summary>
    Private CheckedCallCount As Integer

    Private Sub Frm_0_0_설정_관제묶음콜_대기콜_설정하기_Load(sender As Object, e As EventArgs)

        ' If the file is missing, the designer's positions and sizes stay in effect.
        Dim filePath As String = Application.StartupPath & "\LocationData.ini"

        If File.Exists(filePath) Then

            Try
                ' Each line is expected as key;x;y;w;h.
                Dim lines() As String = File.ReadAllLines(filePath, System.Text.Encoding.UTF8)

                For Each line In lines
                    Dim data() As String = line.Split(CChar(";"))

                    ' Lines without exactly five fields are skipped, for example "설정;10;20;800"
                    ' has only four.
                    If data.Length <> 5 Then
                        Continue For
                    Else


                    End If

                    Dim Key As String = data(0)
                    ' Val reads the leading number and gives 0 for non-numeric text, so a bad
                    ' field becomes 0 instead of throwing.
                    Dim x As Integer = CInt(Val(data(1)))
                    Dim y As Integer = CInt(Val(data(2)))
                    Dim w As Integer = CInt(Val(data(3)))
                    Dim h As Integer = CInt(Val(data(4)))

                    ' Unknown keys are ignored; a later line with the same key overrides an
                    ' earlier one.
                    Select Case Key
                        Case "설정"
                            ' Location is only honoured at show time when StartPosition is Manual.
                            Me.StartPosition = FormStartPosition.Manual
                            Me.Location = New Point(x, y)
                            Me.Size = New Size(w, h)

                        Case "관제묶음_좌표"
                            GetMovablePanelFirst.Location = New Point(x, y)
                            GetMovablePanelFirst.Size = New Size(w, h)

                        Case "행선지_출발지_좌표"
                            GetMovablePanelSecond.Location = New Point(x, y)
                            GetMovablePanelSecond.Size = New Size(w, h)

                        Case "마커_서브마커_말풍선_좌표"
                            GetMovablePanelThird.Location = New Point(x, y)
                            GetMovablePanelThird.Size = New Size(w, h)

                        Case "관제아이콘_말풍선_좌표"
                            Panel_관제아이콘_말풍선.Location = New Point(x, y)
                            Panel_관제아이콘_말풍선.Size = New Size(w, h)

                    End Select

                Next

            Catch ex As Exception
                ' An exception stops the remaining lines, but values already applied are kept.
                MsgBox("읽어오기 오류입니다: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try

        End If

        MessagePanel.Parent = Me
        MessagePanel.Top = 100
        MessagePanel.Left = 200
        MessagePanel.BringToFront()

        ' All four panels share the same two handlers, so those handlers receive every panel as
        ' sender.
        AddHandler GetMovablePanelThird.PanelMoved, AddressOf OnTopPanelMoved
        AddHandler GetMovablePanelFirst.PanelMoved, AddressOf OnTopPanelMoved
        AddHandler GetMovablePanelSecond.PanelMoved, AddressOf OnTopPanelMoved
        AddHandler Panel_관제아이콘_말풍선.PanelMoved, AddressOf OnTopPanelMoved


        AddHandler GetMovablePanelThird.PanelResized, AddressOf OnBottomPanelMoved
        AddHandler GetMovablePanelFirst.PanelResized, AddressOf OnBottomPanelMoved
        AddHandler GetMovablePanelSecond.PanelResized, AddressOf OnBottomPanelMoved
        AddHandler Panel_관제아이콘_말풍선.PanelResized, AddressOf OnBottomPanelMoved

        Panel_대기리스트작업_채움.Location = New Point(3, 3)
        ' Content is inset 3 px and made 12 px smaller than its host, for example a 400x300 host
        ' gives 388x288. It reads the sizes restored from the ini file above.
        Panel_대기리스트작업_채움.Size = New Size(GetMovablePanelThird.Width - 12, GetMovablePanelThird.Height - 12)

        GetMovablePanelThird.Controls.Add(Panel_대기리스트작업_채움)

        GetPanelGroupTwo.Location = New Point(3, 3)
        GetPanelGroupTwo.Size = New Size(GetMovablePanelFirst.Width - 12, GetMovablePanelFirst.Height - 12)

        GetMovablePanelFirst.Controls.Add(GetPanelGroupTwo)

        GetPanelButtons.Location = New Point(3, 3)
        GetPanelButtons.Size = New Size(GetMovablePanelSecond.Width - 12, GetMovablePanelSecond.Height - 12)

        GetMovablePanelSecond.Controls.Add(GetPanelButtons)

        HostPanel.Location = New Point(3, 3)
        HostPanel.Size = New Size(Panel_관제아이콘_말풍선.Width - 12, Panel_관제아이콘_말풍선.Height - 12)

        Panel_관제아이콘_말풍선.Controls.Add(HostPanel)

        KeyPreview = True
        '지도깨짐수정
        CoInternetSetFeatureEnabled(RecordFieldIndex, 2, True)
        ' Lets script in the map page call methods of ScriptInterface.
        GetMapBrowser.ObjectForScripting = (New ScriptInterface)



        관제콜설정_읽어오기()

        LoadWorker.WorkerSupportsCancellation = False
        LoadWorker.WorkerReportsProgress = False

        GetDispatchWorker.WorkerSupportsCancellation = False
        GetDispatchWorker.WorkerReportsProgress = False

        App.Configuration.RecordLoader.SetGridInternalProperty(CallListGrid, True)
        App.Configuration.RecordLoader.SetGridInternalProperty(WaitingCallGrid, True)

        ' Clears slots 0 to 100, so CheckedCallIds must have at least 101 elements.
        For k = 0 To 100

            CheckedCallCount = 0
            CheckedCallIds(k) = 0

        Next

        ' Or evaluates all three tests; the agency selector is shown when any one of them is true.
        If GlobalState.PB_실행옵션_대리점CODE1 = True Or App.DataAccess.ReportBuilder.Priority = 1 Or App.DataAccess.ReportBuilder.ItemTotal = 1 Then

            ButtonPanel.Visible = True

            Dim MI_숫자 As Integer

            ' Takes every item in the other form's list, checked or not.
            MI_숫자 = Frm_0_0대리점관리자용.CheckedListBox_대리점CODE_리스트.Items.Count

            If MI_숫자 > 0 Then
                AgencyComboBox.Items.Clear()
                AgencyKeyList = ""
                Dim s_쉼표 As String = ""


                For i = 0 To MI_숫자 - 1

                    Dim S_출발 As String = Frm_0_0대리점관리자용.CheckedListBox_대리점CODE_리스트.Items(i).ToString

                    AgencyComboBox.Items.Add(S_출발)

                    ' "전체" is offered in the combo box but kept out of the key list.
                    If S_출발 = "전체" Then Continue For

                    ' Trims the code, doubles its quotes, wraps it in quotes and prefixes a comma
                    ' after the first entry.
                    AgencyKeyList = AgencyKeyList & s_쉼표 & "'" & S_출발.Trim.Replace("'", "''") & "'"

                    s_쉼표 = ","

                Next

            End If


            ' Sets the text even if that name is not one of the items.
            AgencyComboBox.Text = GlobalState.DatabaseName

        Else

            ButtonPanel.Visible = False

        End If

        _filterText = GlobalState.DatabaseName & "대리점 대기콜!"
        ' SelectedGroupName is the fallback key and the name matched when the agency icons are
        ' picked.
        SelectedGroupName = GlobalState.DatabaseName

        GlobalState.PB_대리점콜리스트_아이콘 = True

        대리점아이콘_읽어오기()
        '----------------------------------------------
        '아이콘 기초설정 없을경우 처리 로직 
        '----------------------------------------------
        If GlobalState.P_기본설정_진행아이콘.Trim = "" Or GlobalState.P_기본설정_대기아이콘 = "" Then

            ' Blank default icons fall back to the general marker settings before they are passed
            ' to InitRoute.
            GlobalState.P_기본설정_진행아이콘 = GlobalState.P_설정_마커
            GlobalState.P_기본설정_대기아이콘 = GlobalState.P_설정_서브마커

        End If
        '-------------------------------------------------------------------

        GetMapBrowser.Document.InvokeScript("InitRoute",
                                         {
                                             MAPNormalizeCoordinates(GlobalState.P_기본설정_진행아이콘), ' 1. 콜 진행중인 마커 이미지 URL
                                            MAPNormalizeCoordinates(GlobalState.P_기본설정_대기아이콘), ' 2. 콜 대기중인 마커 이미지 URL
                                            GetMapBrowser.Width - 10,
                                            GetMapBrowser.Height - 15
                                         })

        ' Marked ready only after InitRoute has been invoked.
        IsWebReady = True

        ' Started last so that ticks see the initialised grids, icons and map.
        GetPollTimer.Start()

        ' Reparenting to the form lets the detail panel sit above the movable panels.
        GetDetailPanel.Parent = Me
        GetDetailPanel.BringToFront()


    End Sub

    '-------------------------------------------------------------------------------
    '대리점 마커 아이콘을 가지고 오기 
    '-------------------------------------------------------------------------------
    Public Sub 대리점아이콘_읽어오기()


        Dim S_쿼리 As String
        Dim sb As New Text.StringBuilder


        ' With no agency list, the query uses the current group name as a single quoted key.
        If AgencyKeyList = "" Then AgencyKeyList = "'" & SelectedGroupName.Trim.Replace("'", "''") & "'"

        Try
            If String.IsNullOrEmpty(AgencyKeyList) Then
                Exit Sub
            End If


            ' The connection is set up before the query runs.
            DBconnection_아이콘대리점()

            sb.AppendLine("SELECT ")
            sb.AppendLine("       dAPIKEY  AS dAPIKEY10  ")
            sb.AppendLine("     , dCALL_MAINTER  ")
            sb.AppendLine("     , dCALL_GBN  ")
            sb.AppendLine("     , dCALL_SUNBHO AS 순번  ")
            sb.AppendLine("     , dCALL_CPCD AS CP코드  ")
            sb.AppendLine("     , dCALL_CPNAME as CP명  ")
            sb.AppendLine("     , dCALL_NAME as [대리점명]  ")
            sb.AppendLine("     , dCALL_MAPKEYNAME AS [대리점타입]  ")
            sb.AppendLine("     , dCALL_LOCATIONX as X  ")
            sb.AppendLine("     , dCALL_LOCATIONY as Y  ")
            sb.AppendLine("     , dCALL_ADDRNAME as 주소  ")
            sb.AppendLine("     , dCALL_TRANSPORT as 운송여부  ")
            sb.AppendLine("     , dCALL_USECAR as 가능차종  ")
            sb.AppendLine("     , dCALL_COMPANYCODE as 회사코드  ")
            sb.AppendLine("     , dCALL_YNSTAS as 사용유무  ")
            sb.AppendLine("     , TB_감사_대리점.dCALL_POL_PIC as 대리점_진행아이콘  ")
            sb.AppendLine("     , TB_감사_대리점.dCALL_POL_ICON as 대리점_대기아이콘  ")

            sb.AppendLine("FROM DR_call_center_tbl_GC TB_감사_대리점  ")
            sb.AppendLine("WHERE dAPIKEY IN (" & AgencyKeyList & ")  ")
            ' Only agencies with both icon columns non-empty are returned.
            sb.AppendLine("  AND  ( dCALL_POL_PIC <> ''  AND dCALL_POL_ICON  <> '' )   ")
            sb.AppendLine("ORDER BY dAPIKEY ASC  ")

            S_쿼리 = sb.ToString


            ' On a False result the method exits early, so ProgressIconName and WaitIconName keep
            ' their previous values. A thrown exception instead falls through to the reset and
            ' defaults below.
            If DataAccess2.ServerRegistry.DatabaseClient.GetDatatable(sb.ToString, AgencyAdapter, AgencyTable) = False Then
                MsgBox("대리점마커 조회 디비연결에 실패 하였습니다  개발자 문의!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            AgencyMarkerGrid.DataSource = AgencyTable

        Catch ex As Exception
            MsgBox("대리점마커 조회 디비연결에 실패 하였습니다  " & ex.Message, MsgBoxStyle.Critical)
        End Try


        ' Reset so that icons from a previous group do not carry over.
        ProgressIconName = ""   '기본 진행 마커 이미지URL
        WaitIconName = ""   '기본 대기 마커 이미지URL

        If AgencyMarkerGrid.RowCount > 0 Then

            If AgencyMarkerGrid.RowCount > 0 Then

                ' There is no early exit, so the last row whose 대리점명 equals SelectedGroupName
                ' supplies the icons.
                For i As Integer = 0 To AgencyMarkerGrid.RowCount - 1

                    If AgencyMarkerGrid.Rows(i).Cells("대리점명").Value.ToString.Trim = SelectedGroupName And AgencyMarkerGrid.Rows(i).Cells("대리점명").Value.ToString.Trim = SelectedGroupName Then

                        ProgressIconName = AgencyMarkerGrid.Rows(i).Cells("대리점_진행아이콘").Value.ToString.Trim           '타사 마커 이미지  불러오기 
                        WaitIconName = AgencyMarkerGrid.Rows(i).Cells("대리점_대기아이콘").Value.ToString.Trim           '타사 마커 이미지 불러오기 

                    End If

                Next

            End If

        End If


        ' Used when no row matched or the matched cell was blank.
        If ProgressIconName = "" Then ProgressIconName = "images/marker_car_green.png"

        If WaitIconName = "" Then WaitIconName = "images/marker_car_ghostwhte.png"

    End Sub
    '-------------------------------------------------------------------------------
    '아이콘 대리점 이름으로 
    '-------------------------------------------------------------------------------
    Public Sub 아이콘_이름구하기(ByVal S_대리점명 As String, s_해당대리점 As String,
                                 ByRef PS_타사_진행아이콘 As String, ByRef PS_타사_대기아이콘 As String)
        ' Outputs are cleared first so the caller gets empty strings when nothing matches.
        ' Matching is on s_해당대리점 only, the first match wins, and no default images are
        ' substituted.
        PS_타사_대기아이콘 = ""
        PS_타사_진행아이콘 = ""

        If AgencyMarkerGrid.RowCount > 0 Then

            For i As Integer = 0 To AgencyMarkerGrid.RowCount - 1

                If AgencyMarkerGrid.Rows(i).Cells("대리점명").Value.ToString.Trim = s_해당대리점 Then

                    PS_타사_진행아이콘 = AgencyMarkerGrid.Rows(i).Cells("대리점_진행아이콘").Value.ToString.Trim           '타사 마커 이미지  불러오기 
                    PS_타사_대기아이콘 = AgencyMarkerGrid.Rows(i).Cells("대리점_대기아이콘").Value.ToString.Trim          '타사 마커 이미지 불러오기 
                    Exit Sub

                End If

            Next

        End If


    End Sub
    '-------------------------------------------------------------------------------
    '대기콜 마우스 선택
    '-------------------------------------------------------------------------------
    Private Sub OnCallGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        ' Header clicks give index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        Else


        End If

        SelectedIconKey = ""
        SelectedCallNumber = ""

        Dim S_콜리스트_상태 As String = ""
        Dim I_row번호 As Integer
        I_row번호 = e.RowIndex
        SelectedCallId = GroupCallGrid.Rows(e.RowIndex).Cells("키").Value.ToString
        SelectedCallGroup = GroupCallGrid.Rows(e.RowIndex).Cells("생성시간").Value.ToString

        Dim I_column번호 As Integer
        I_column번호 = e.ColumnIndex

        ' Only a click in column 3 on a row whose status is 완료 or 예약 sets SelectedIconKey, to that
        ' row's 주담당자.
        If I_column번호 = 3 Then
            S_콜리스트_상태 = GroupCallGrid.Rows(e.RowIndex).Cells("콜상태").Value.ToString

            If S_콜리스트_상태 = "완료" Or S_콜리스트_상태 = "예약" Then
                SelectedIconKey = GroupCallGrid.Rows(e.RowIndex).Cells("주담당자").Value.ToString
            End If

        End If

        SelectedAgencyCode = GroupCallGrid.Rows(e.RowIndex).Cells("순번").Value.ToString.Trim

        ' IsGridSelecting is true only while the map redraw runs.
        IsGridSelecting = True
        IsRowSelectionBusy = False

        ' The timer is paused during the redraw and restarted afterwards, so its interval counts
        ' from the click.
        GetPollTimer2.Stop()

        Call 기사_전체기사_위치_지도표시하기_20250625("대기콜리스트_클릭_기사정보인데")


        SelectedCallNumber = ""
        IsGridSelecting = False

        ' Leaves no row highlighted after the map update.
        GroupCallGrid.ClearSelection()

        GetPollTimer2.Start()


    End Sub
    '-------------------------------------------------------------------------------
    '체크박스에서 선택한 숫자
    '-------------------------------------------------------------------------------
    Public Sub 대기콜_채크선택갯수_파악하기()

        ' Reset first so repeated calls do not accumulate.
        CheckedCallCount = 0
        Array.Clear(CheckedCallIds, 0, CheckedCallIds.Length)

        If GroupCallGrid Is Nothing Then
            GetButtonApply.Visible = False
            Exit Sub
        End If

        Dim rowCount As Integer = GroupCallGrid.RowCount
        If rowCount <= 0 Then
            GetButtonApply.Visible = False
            Exit Sub
        End If

        For idx As Integer = 0 To rowCount - 1
            Dim dgvRow As DataGridViewRow = GroupCallGrid.Rows(idx)
            If dgvRow Is Nothing OrElse dgvRow.IsNewRow Then Continue For

            Dim cellValue = dgvRow.Cells(0).Value

            ' Column 0 is the checkbox; Nothing or DBNull counts as unchecked.
            Dim isChecked As Boolean = (cellValue IsNot Nothing AndAlso cellValue IsNot DBNull.Value AndAlso CBool(cellValue))

            If Not isChecked Then Continue For

            CheckedCallCount += 1

            Dim cellValue_열번호 = dgvRow.Cells("절취선번호").Value
            Dim dropIndex As Long = 0
            If cellValue_열번호 IsNot Nothing AndAlso cellValue_열번호 IsNot DBNull.Value Then
                ' A non-numeric 절취선번호 leaves dropIndex at 0.
                Long.TryParse(Convert.ToString(cellValue_열번호), dropIndex)
            End If

            ' The count is incremented before storing, so the first checked row goes to index 1
            ' and slot 0 stays 0. For example, checked rows with 7 and 9 give count 2,
            ' CheckedCallIds(1)=7 and CheckedCallIds(2)=9. Rows beyond the upper bound are counted
            ' but not stored.
            If CheckedCallCount >= 0 AndAlso CheckedCallCount <= UBound(CheckedCallIds) Then
                CheckedCallIds(CheckedCallCount) = dropIndex
            End If
        Next

        ' The apply button appears only when two or more rows are checked.
        GetButtonApply.Visible = (CheckedCallCount > 1)

    End Sub
    '-------------------------------------------------------------------------------
    '관제 행 선택
    '-------------------------------------------------------------------------------
    Private Sub OnAgencyGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)

        If IsLocked = True Then
            Exit Sub
        End If
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        End If

        ' The group code and name are copied from the globals on every click.
        SelectedGroupCode = GlobalState.P_관제그룹코드
        SelectedGroupDisplayName = GlobalState.P_관제그룹명

        ' GetStatusTimer is stopped here and not restarted in this handler, and IsMapSelecting is
        ' likewise left true.
        GetStatusTimer.Stop()

        IsMapSelecting = True

        ' The row's 배차안내 text is placed in the global before the map is drawn.
        GlobalState.P_관제콜선택_콜정보 = WaitingCallGrid.Rows(e.RowIndex).Cells("배차안내").Value.ToString.Trim

        WaitingCallGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True

        Call 기사_전체기사_위치_지도표시하기_20250625("관제묶음콜리스트_클릭_기사정보인데")

        WaitingCallGrid.ClearSelection()


    End Sub

End Class
End Namespace
