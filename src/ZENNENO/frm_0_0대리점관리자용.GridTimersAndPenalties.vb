' Handlers for several form timers, plus loaders that fill two penalty submenus of the grid's
' context menu. The reload tick stops its timer and then either re-reads all slips, when
' _dataChanged is set, or re-enables the fifth picture. The recalculation tick walks every row of
' the account grid and rewrites its wait key and its three-line departure text from the row status
' and the current time. The two menu loaders query names, attach one click handler per name, and
' set a flag only after a successful load, so later calls skip the query.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set on each recalculation tick to the 출발시간 cell of grid row 0; it stays unchanged when the
    ''' grid is empty.
    ''' </summary>
    Dim _firstEntryDate As DateTime

    Private Sub OnRefreshTimerTick2(sender As Object, e As EventArgs)
        ' Stopping first makes the reload timer fire once per start; the handlers below never
        ' restart it.
        GetReloadTimer().Stop()
        Dim is_다시읽기 As Boolean = False

        ' Both branches currently trigger a re-read only when _dataChanged is True.
        If _useDateRange Then
            If _dataChanged = True Then
                is_다시읽기 = True
            End If
        Else
            If _dataChanged = True Then
                is_다시읽기 = True
            End If
            If _extraStatisticA <> _extraStatisticA Then is_다시읽기 = True
            If _callId <> _callId Then is_다시읽기 = True
            If _extraStatisticC <> _extraStatisticC Then is_다시읽기 = True
            If _extraStatisticD <> _extraStatisticD Then is_다시읽기 = True
        End If

        ' The flags are cleared on both paths, so a later change must set _dataChanged again to
        ' cause another full re-read.
        _dataChanged = False
        _isReadingSlips = False


        If is_다시읽기 = True Then
            is_다시읽기 = False
            _isReadingSlips = False
            _isTimerPaused = False
            _dataChanged = False
            전표전체다시읽기()
        Else
            _isReadingSlips = False
            _isTimerPaused = False
            _dataChanged = False
            GetFifthPicture().Enabled = True
        End If


    End Sub

    Private Sub OnMessageTimerTick(sender As Object, e As EventArgs)
        ' Hands off to the message-sending form: its send timer always starts, and its SMS timer
        ' starts only when the special SMS setting is on.
        GetMessageTimer().Stop()
        My.Forms.frm_1_메세지전송_240924.GetSendTimer().Start()

        If AppGlobals.GlobalState.is_특수전좌_SMS Then
            My.Forms.frm_1_메세지전송_240924.GetSmsTimer().Start()
        End If
    End Sub

    Private Sub OnGridRecalcTick(sender As Object, e As EventArgs)
        Dim False_result As Long = 0

        Dim current_Date As DateTime
        ' One snapshot of the time is used for all rows, so every row in a pass is measured
        ' against the same instant.
        current_Date = Now

        ' Layout is suspended across the whole loop and resumed after it, so the grid does not
        ' redraw for each edited cell.
        GetAccountGrid().SuspendLayout()
        Dim max_result As Long
        max_result = GetAccountGrid().RowCount() - 1
        Dim dat_first_시간 As Date
        Dim dat_총지연시간 As Date
        Dim I_min As Integer
        For False_result = 0 To max_result
            Dim delay_time As Integer = 0
            ' A failing conversion, such as an empty cell read into a Date or Integer, skips only
            ' that statement; the row keeps earlier or default values and the loop goes on.
            On Error Resume Next
            Dim int_상태 As Integer = GetAccountGrid().Rows(False_result).Cells("상태").Value
            Dim d_날짜 As Date = GetAccountGrid().Rows(False_result).Cells("날짜").Value
            ' Minutes from the row's 날짜 to now; statuses 1 and 4 use this value, while statuses 2
            ' and 3 recompute it from 출발시간.
            Dim I_sum_min As Integer = DateDiff("n", d_날짜, current_Date)
            If False_result = 0 Then
                _firstEntryDate = GetAccountGrid().Rows(False_result).Cells("출발시간").Value
            End If

            Select Case int_상태

                Case 1
                    ' The 출발 clock time is 출발예정 plus 지연시간, but delay_time is then replaced by 임시지연
                    ' for the key and the text.
                    delay_time = GetAccountGrid().Rows(False_result).Cells("지연시간").Value
                    dat_first_시간 = GetAccountGrid().Rows(False_result).Cells("출발예정").Value
                    dat_총지연시간 = DateAdd(DateInterval.Minute, delay_time, dat_first_시간)

                    I_min = DateDiff("n", d_날짜, current_Date)
                    delay_time = GetAccountGrid().Rows(False_result).Cells("임시지연").Value

                    ' The key is 임시지연×60 + 9000000 − elapsed minutes, trimmed of Str's leading
                    ' space and cut to 7 characters. For example, 10 and 25 give 9000575.
                    ' Status-2/3/4 keys start at 1000000, so while both stay seven digits, text
                    ' comparison orders them numerically.
                    GetAccountGrid().Rows(False_result).Cells("대기시간").Value = Mid(Str(delay_time * 60 + 9000000 - I_min).Trim, 1, 7)

                    ' Rows older than 300 minutes show 장기청구 instead of the three-line text.
                    If I_sum_min > 300 Then
                        GetAccountGrid().Rows(False_result).Cells("출발예정").Value = "장기청구"
                    Else

                        ' When ItemLimit is 1, the first line shows remaining minutes (임시지연 −
                        ' elapsed); otherwise it shows elapsed minutes with 전화. Lines are joined
                        ' with CR LF.
                        If App.Configuration.RecordLoader.ItemLimit = 1 Then

                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(delay_time - I_sum_min, "00분 지연") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                            ' The cell turns yellow once elapsed time passes 임시지연. For example, 10
                            ' − 25 = −15 is negative, so the cell is colored.
                            If delay_time - I_sum_min < 0 Then
                                GetAccountGrid().Rows(False_result).Cells("출발예정").Style.BackColor = Color.Yellow
                            End If

                        Else
                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(I_sum_min, "00분 전화") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                        End If

                    End If

                Case 2
                    delay_time = GetAccountGrid().Rows(False_result).Cells("지연시간").Value
                    dat_first_시간 = GetAccountGrid().Rows(False_result).Cells("출발시간").Value
                    dat_총지연시간 = DateAdd(DateInterval.Minute, delay_time, dat_first_시간)

                    ' For status 2, elapsed minutes count from 출발시간 instead of 날짜.
                    I_sum_min = DateDiff("n", dat_first_시간, current_Date)

                    ' For example, 42 minutes gives the key 1000042.
                    GetAccountGrid().Rows(False_result).Cells("대기시간").Value = Mid(Str(1000000 + I_sum_min).Trim, 1, 7)

                    If I_sum_min > 300 Then
                        GetAccountGrid().Rows(False_result).Cells("출발예정").Value = "장기청구"
                    Else


                        If App.Configuration.RecordLoader.ItemLimit = 1 Then

                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(delay_time - I_sum_min, "00분 지연") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                        Else
                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(I_sum_min, "00분 전화") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                        End If

                        ' Yellow is applied only in status 2, after the wait runs 5 minutes past
                        ' 지연시간. For example, with 지연시간 20, 25 elapsed minutes colors the cell.
                        If I_sum_min >= delay_time + 5 Then
                            GetAccountGrid().Rows(False_result).Cells("출발예정").Style.BackColor = Color.Yellow
                        End If

                    End If


                ' Same computation as status 2, but without the yellow highlight.
                Case 3
                    delay_time = GetAccountGrid().Rows(False_result).Cells("지연시간").Value
                    dat_first_시간 = GetAccountGrid().Rows(False_result).Cells("출발시간").Value
                    dat_총지연시간 = DateAdd(DateInterval.Minute, delay_time, dat_first_시간)

                    I_sum_min = DateDiff("n", dat_first_시간, current_Date)

                    GetAccountGrid().Rows(False_result).Cells("대기시간").Value = Mid(Str(1000000 + I_sum_min).Trim, 1, 7)

                    If I_sum_min > 300 Then
                        GetAccountGrid().Rows(False_result).Cells("출발예정").Value = "장기청구"
                    Else


                        If App.Configuration.RecordLoader.ItemLimit = 1 Then

                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(delay_time - I_sum_min, "00분 지연") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                        Else
                            GetAccountGrid().Rows(False_result).Cells("출발예정").Value = Format(I_sum_min, "00분 전화") & Chr(13) & Chr(10) & Format(delay_time, "00분 대기") & Chr(13) & Chr(10) & Format(dat_총지연시간, "HH:mm 출발")

                        End If
                    End If

                Case 4

                    ' Reuses elapsed minutes measured from 날짜 earlier in this row; status 4 leaves
                    ' the 출발예정 text untouched.
                    GetAccountGrid().Rows(False_result).Cells("대기시간").Value = Mid(Str(1000000 + I_sum_min).Trim, 1, 7)

                Case 5

            End Select

        Next

        ' Pending UI messages are processed before layout resumes.
        Application.DoEvents()
        GetAccountGrid().ResumeLayout()

        ' The forced-dispatch driver times are refreshed only while that panel is visible and its
        ' grid has rows.
        If ContentPanel2.Visible And SummaryGrid3.RowCount > 0 Then
            강제배차_기사_실시간_시간변경()
        End If

    End Sub

    Private Sub OnAssignmentPollTick(sender As Object, e As EventArgs)
        ' Nothing is read while _assignmentCount is zero or negative.
        If _assignmentCount > 0 Then

        Else
            Exit Sub
        End If

        기사배정읽어오기_갱신_20210109()
    End Sub

    Private Sub OnCallOrderTimerTick(sender As Object, e As EventArgs)
        ' One-shot: the timer is stopped before the call-order settings are applied.
        GetRefreshTimer5().Stop()
        콜순서_기사프로그램설정하기()

        Application.DoEvents()
    End Sub


    Public Sub 패널티적용기사읽기()

        ' Loads at most once per form; the flag is set only after a successful read.
        If _driverLoaded Then Exit Sub

        Dim pm_DR As SqlClient.SqlDataReader = Nothing
        Dim msConn As New SqlClient.SqlConnection

        Dim pm_parent As System.Windows.Forms.ToolStripMenuItem
        ' Context menu item 5 holds these names; its old entries are cleared even if the query
        ' then fails.
        pm_parent = GridContextMenu().Items(5) ' 패널티
        pm_parent.DropDownItems.Clear()


        Dim tempStr As String = ""
        tempStr = "select a.K_association as 제명 from tbl_Kakao_class a where a.gubun='5' "

        ' With 대리점관리자 "N" and an empty DatabaseName, no K_name filter is added. With "N",
        ' DatabaseName is matched as a login ID through tbl_Kakao_user. Otherwise it is matched
        ' directly as K_name. Single quotes are doubled before concatenation.
        If AppGlobals.GlobalState.대리점관리자 = "N" Then
            If AppGlobals.GlobalState.DatabaseName = "" Then

            Else
                tempStr = tempStr & "and a.K_name = (select K_name from tbl_Kakao_user where login_ID = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "')"
            End If
        Else
            tempStr = tempStr & "and a.K_name = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        End If
        tempStr = tempStr & " order by a.state asc, a.K_name asc,a.K_association asc "


        Dim cbt As System.Windows.Forms.ToolStripMenuItem
        Dim menuList As New List(Of System.Windows.Forms.ToolStripMenuItem)
        Try

            DataAccess2.ServerRegistry.Server01.GetReader(msConn, tempStr, pm_DR)

            Dim 제명 As String
            While pm_DR.Read()

                제명 = "" & pm_DR("제명")

                If Trim(제명) <> "" Then
                    cbt = New System.Windows.Forms.ToolStripMenuItem(제명)
                    ' Every name in this submenu shares OnStatusMenuClick; the handler can tell
                    ' entries apart only by the clicked item.
                    AddHandler cbt.Click, AddressOf OnStatusMenuClick
                    menuList.Add(cbt)
                End If

            End While

            ' Items are added in one AddRange call after the loop, in the query's order of state,
            ' K_name and K_association.
            pm_parent.DropDownItems.AddRange(menuList.ToArray)
            DataAccess2.ServerRegistry.Server01.CloseReader(msConn, pm_DR)

            _driverLoaded = True

        Catch ex As Exception
            DataAccess2.ServerRegistry.Server01.CloseReader(msConn, pm_DR)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as 패널티적용기사읽기, but it reads gubun '6' into context menu item 6 and wires
    ''' RecordMenuSelection.
    ''' </summary>
    Public Sub 패널티해제기사읽기()
        If _driverRouteLoaded Then Exit Sub

        Dim pn_DR As SqlClient.SqlDataReader = Nothing
        Dim msConn As New SqlClient.SqlConnection

        Dim pm_parent As System.Windows.Forms.ToolStripMenuItem
        pm_parent = GridContextMenu().Items(6) ' 패널티
        pm_parent.DropDownItems.Clear()

        Dim tempStr As String = ""
        tempStr = "select a.K_association as 제명 from tbl_Kakao_class a where a.gubun='6' "

        If AppGlobals.GlobalState.대리점관리자 = "N" Then
            If AppGlobals.GlobalState.DatabaseName = "" Then

            Else
                tempStr = tempStr & "and a.K_name = (select K_name from tbl_Kakao_user where login_ID = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "')"
            End If
        Else
            tempStr = tempStr & "and a.K_name = '" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
        End If

        tempStr = tempStr & " order by  a.state asc,a.K_name asc,a.K_association asc "

        Dim cbt As System.Windows.Forms.ToolStripMenuItem
        Dim menuList As New List(Of System.Windows.Forms.ToolStripMenuItem)
        Try

            DataAccess2.ServerRegistry.Server01.GetReader(msConn, tempStr, pn_DR)

            Dim 제명 As String
            While pn_DR.Read()

                제명 = "" & pn_DR("제명")

                If Trim(제명) <> "" Then
                    cbt = New System.Windows.Forms.ToolStripMenuItem(제명)
                    AddHandler cbt.Click, AddressOf RecordMenuSelection
                    menuList.Add(cbt)
                End If

            End While

            pm_parent.DropDownItems.AddRange(menuList.ToArray)

            ' Here the flag is set before CloseReader; if closing throws, the catch closes the
            ' reader again while the flag is already True.
            _driverRouteLoaded = True
            DataAccess2.ServerRegistry.Server01.CloseReader(msConn, pn_DR)

        Catch ex As Exception
            DataAccess2.ServerRegistry.Server01.CloseReader(msConn, pn_DR)
        End Try
    End Sub

    Private Sub OnGridCellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub OnGridCellClick3(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs)

    End Sub
End Class
End Namespace
