' Reloads the form's slip list and keeps its clock, delay and selection displays in step.
' 전표전체다시읽기시작 sets the read window and the search flag, lets one of two builders fill
' _backgroundStatsKey and _dataQuery, then passes them to the statistics and data background
' readers in that order. The clock routine updates the time labels and can call the full reread.
' Grid clicks find the chosen slip in the account grid and pass it to the intake handler. Tray
' menu, mouse and cell events switch _isMonitoring, and the branch combo and refresh button clear
' the driver-loaded flags before a full reread.
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Public Sub 전표전체다시읽기시작()

        '전체  부분 읽기
        '디비에서 읽기로 
        _filterText = GetSortComboBox.Text.Replace("찾고싶은 전표번호 6자리", "")
        If _filterText = "전표번호 6자리" Or _filterText = "" Then

            _hasSearchText = False

        Else
            _hasSearchText = True

        End If

        FirstLabel.BackColor = Color.FromArgb(160, 192, 246)
        FirstPanel.BackColor = Color.FromArgb(160, 192, 246)
        ' From 00 to 06 o'clock the window is the previous day from 07:00:00 to 19:00:00.
        ' Otherwise it is today from 00:00:00 to 23:59:59. At 03:15 it covers yesterday
        ' 07:00–19:00, and at 08:00 it covers all of today.
        If Hour(Now) >= 0 And Hour(Now) <= 6 Then
            _selectedDate = Format(DateAdd("D", -1, Now), "yyyy-MM-dd 07:00:00") '읽는기간 변경
            _cutoffDate = Format(DateAdd("D", -1, Now), "yyyy-MM-dd 19:00:00") '읽는기간 변경
        Else
            _selectedDate = Format(Now(), "yyyy-MM-dd 00:00:00") '읽는기간 변경
            _cutoffDate = Format(Now(), "yyyy-MM-dd 23:59:59") '읽는기간 변경
        End If
        Dim r_Sql As String = ""


        ' Both builders take the same two fields, so whichever one runs decides the statistics key
        ' and query that the two background reads below use.
        If m_공유_VIEW Then

            Call 그룹_전체읽기SQL만들기_20190415(_backgroundStatsKey, _dataQuery)
        Else

            Call 전표_전체읽기SQL만들기_201811(_backgroundStatsKey, _dataQuery)
        End If

        ' The statistics read starts before the data read, and both use the values built just
        ' above, so the builder call must come first.
        Call 통계_BACKGround_읽기20141120(_backgroundStatsKey)
        Call DB자료_BackGround_읽기20141120(_dataQuery)

    End Sub


    Public Sub 대리점_시간_현재시간알림_2017()
        Dim r_Now As Date
        r_Now = Now

        ' When the stored hour stamp differs from the current yyyy-MM-dd HH, the old stamp is
        ' shown in green. Otherwise the current time fields are refreshed.
        If Me.MS현재시간.Text <> Format(r_Now, "yyyy-MM-dd HH") Then
            Me.ErrorLabel.ForeColor = Color.LightSeaGreen
            Me.ErrorLabel.Text = Me.MS현재시간.Text
            Me.NoteLabel2.Text = Format(r_Now, "MM월dd일ddd요일")
        Else
            Me.ErrorLabel.ForeColor = Color.Gray

            Me.ErrorLabel.Text = Format(r_Now, "HH시mm분")
            Me.DateLabel2.Text = Format(r_Now, "mm분ss초")
            Me.NoteLabel2.ForeColor = Color.FromArgb(217, 217, 217)
            Me.NoteLabel2.Text = Format(r_Now, "MM월dd일ddd요일")
            ' The title holds the tens digit of the seconds; at 37 seconds it reads 숫3자제외!.
            Me.TitleLabel.Text = "숫" & Mid(Format(r_Now, "ss"), 1, 1) & "자제외!"
        End If

        ' Zero-padded two-digit hours compare as strings in numeric order, so only hours 10
        ' through 21 reach the exit call.
        If Format(r_Now, "HH") > "09" And Format(r_Now, "HH") < "22" Then
            ScriptTools.Helpers.ExitApplication()
        End If

        ' Flipping the sign alternates the branch on each call while the value is nonzero; a zero
        ' value stays zero.
        _blinkPhase = _blinkPhase * -1
        If _blinkPhase > 0 Then
            Me.HintLabel.Text = Format(r_Now, "")
        Else
            Me.HintLabel.Text = Format(r_Now, "")
        End If

        If Format(r_Now, "") >= "" And Format(r_Now, "") < "" Then
            Me.MS현재시간.Text = Format(r_Now, "")
            전표전체다시읽기()
        End If
    End Sub

    Public Sub 기사_종료하기()

        MainTabControl.SelectedIndex = 0

        m_레벨테스트 = ""

        ' GetIconPictureBox is assigned again after this group, so the image it keeps is
        ' btn콜_종료_기본.
        GetIconPictureBox.Image = frm_버턴모음.btn콜_종료.Image
        LogoPictureBox2.Image = frm_버턴모음.btn콜_취소.Image
        GetPhotoPictureBox.Image = frm_버턴모음.btn콜_강제배차_종료.Image
        GetBannerPictureBox.Image = frm_버턴모음.btn콜_원상태.Image
        GetLogoPictureBox.Image = frm_버턴모음.btn콜_대기.Image

        GetIconPictureBox.Image = frm_버턴모음.btn콜_종료_기본.Image

        ' Clearing _dispatchActive and hiding the two temporary panels ends the driver state,
        ' together with the tab reset above.
        _dispatchActive = False

        '임시버튼 
        SecondPanel2.Visible = False
        ThirdPanel2.Visible = False

    End Sub


    Private Sub TrayMnu대리점_설정_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        _isMonitoring = True
    End Sub

    Private Sub OnRefreshResumed(ByVal sender As Object, ByVal e As System.EventArgs)
        _isMonitoring = False
    End Sub

    Private Sub OnMouseActivity2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub OnPanelLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        _isMonitoring = False
    End Sub

    ''' <summary>
    ''' SecondTimer stays stopped while the tray menu is open and is restarted only by the Closing
    ''' handler, so the two handlers must stay paired.
    ''' </summary>
    Private Sub TrayMnu대리점_설정_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        SecondTimer.Stop()
        _isMonitoring = True
    End Sub

    Private Sub TrayMnu대리점_설정_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs)
        SecondTimer.Start()
        _isMonitoring = False
    End Sub

    Private Sub OnVoucherCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Header-row clicks have RowIndex -1 and are ignored before any click state changes.
        If e.RowIndex < 0 Then Exit Sub

        _clickCount = 0
        _cellClicked = True
        _isMonitoring = True

        ' Column 1 sends the slip number, with asterisks removed, and the departure address to the
        ' store-location check. Column 2 sends the destination address only when both the dong and
        ' ho cells are non-blank.
        If e.ColumnIndex = 1 Then '전표번호 클릭
            If m_공유_위치보기 Then ' 공유버전 
                Dim r_상점_목적지_높이요금계산_DB_주소 As String
                SlipDate = Replace(SummaryGrid3.CurrentRow.Cells("전표번호_0").Value.ToString, "*", "")
                r_상점_목적지_높이요금계산_DB_주소 = SummaryGrid3.CurrentRow.Cells("출발지_1").Value.ToString
                Call frm_01_0콜대기_20160808에서복사.상점위치확인하기(SlipDate, r_상점_목적지_높이요금계산_DB_주소)
            End If
        ElseIf e.ColumnIndex = 2 Then
            If m_공유_위치보기 Then ' 공유버전 

                Dim r_Gobun As String = ""

                Dim r_Sang_dong As String = ""
                Dim r_sang_ho As String = ""

                r_Sang_dong = SummaryGrid3.CurrentRow.Cells("상점_동_3").Value.ToString
                r_sang_ho = SummaryGrid3.CurrentRow.Cells("상점_호수_4").Value.ToString


                If Trim(r_Sang_dong) = "" Or Trim(r_sang_ho) = "" Then
                Else
                    r_Gobun = SummaryGrid3.CurrentRow.Cells("목적지_주소_5").Value.ToString

                    Call frm_01_0콜대기_20160808에서복사.목적지위치확인하기(r_Gobun, r_Sang_dong, r_sang_ho)
                End If
            End If

        End If

        '여기서 선택 하여 접수화면에서 보이게 
        Dim r_Gubon As Long
        ' The column 3 value is matched against 구분1, and only the first matching row is selected
        ' and stored in _currentRow. That row goes to 선택전표내용접수내용자료전달하기20141112, with
        ' _includeHidden cleared first. If nothing matches, the selection stays cleared.
        r_Gubon = SummaryGrid3.CurrentRow.Cells(3).Value

        If GetAccountGrid.RowCount >= 0 Then
            GetAccountGrid.ClearSelection()
            For row As Integer = 0 To GetAccountGrid.RowCount - 1
                If GetAccountGrid.Rows(row).Cells("구분1").Value = r_Gubon Then
                    GetAccountGrid.Rows(row).Selected = True
                    GetAccountGrid.CurrentCell = GetAccountGrid.Rows(row).Cells(0)
                    _includeHidden = False
                    _currentRow = row
                    Call 선택전표내용접수내용자료전달하기20141112()
                    Exit For
                End If
            Next row
        End If

    End Sub


    '9월 불러오거나 강제로 배차하면 시간 다시  
    Public Sub 강제배차_기사_실시간_시간변경()
        ' Under On Error Resume Next, a cell that fails to convert skips only that statement. The
        ' loop goes on, and the variable keeps its earlier value.
        On Error Resume Next
        Dim r_평균시간 As Integer = 0
        Dim r_근무상태 As Integer = 0

        Dim r_반경거리 As Integer
        Dim r_예상거리 As Integer

        Dim r_콜일시 As Date
        Dim r_변경일시 As Date

        Dim r_Old_Cell비교_DB선택시간 As String = ""
        Dim r_New_Cell순서_실시간_변경위치 As String = ""

        r_평균시간 = 0

        For i As Integer = 0 To Me.SummaryGrid3.RowCount - 1


            r_평균시간 = Me.SummaryGrid3.Rows(i).Cells(6).Value '예상 이동 시간평균 
            r_콜일시 = Me.SummaryGrid3.Rows(i).Cells(7).Value '콜 일시 

            ' The expected time is the call time plus the average minutes from cell 6.
            r_변경일시 = DateAdd(DateInterval.Minute, r_평균시간, r_콜일시)

            Dim r_현재시간 As Date
            r_현재시간 = ScriptTools.Helpers.FormatCurrentTimestamp()

            Dim r_초 As Date
            '기사에서는 이시간을 그대로 계산 하는것 
            r_초 = Me.SummaryGrid3.Rows(i).Cells(7).Value
            ' This holds the minutes elapsed since the call time, and r_분 below turns them into
            ' whole hours.
            r_예상거리 = DateDiff("n", r_초, r_현재시간)

            Dim r_분 As Integer


            r_분 = Int(r_예상거리 / 60)

            ' Example: a call at 10:00 with an average of 25, at 12:30 now, gives 150 minutes and
            ' r_분 2. The cell then shows 002:10:25.
            Me.SummaryGrid3.Rows(i).Cells(0).Value = Format(r_분, "000") & ":" & Format(r_변경일시, "HH:mm") & ""
        Next i
    End Sub

    Private Sub Tlb대리점_콜_그리드_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Tlb대리점_콜_그리드_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Leaving the grid resets the click count and flag that the cell click set, and ends
        ' monitoring.
        _cellClicked = False
        _clickCount = 0
        _isMonitoring = False
    End Sub

    Private Sub OnIdleTick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnStatusClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnShowSettingsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        frm_대리점_설정.ShowDialog()
    End Sub

    Public Sub 지연시간_text표시_2021()

        ' DelayLevel 0 and 1 are display modes, and 99 marks a threaded read in progress. Any
        ' other value is shown as seconds: 30 gives 30초 in the label and 30 in the status.
        Select Case DelayLevel
            Case 0 '순위 
                Me.GetTotalLabel3.ForeColor = Color.Green
                Me.GetTotalLabel3.Text = "순위"
                Me.LB지연시간_상태.Text = ""
            Case 1 '그냥보여주기
                Me.GetTotalLabel3.ForeColor = Color.Blue
                Me.GetTotalLabel3.Text = "실제"
                Me.LB지연시간_상태.Text = ""
            Case 99 '쓰레드로 읽을 때 줄어들

                Me.GetTotalLabel3.ForeColor = Color.Red
                Me.GetTotalLabel3.Text = "기다"
                Me.LB지연시간_상태.Text = "읽는중..."

            Case Else
                Me.GetTotalLabel3.ForeColor = Color.Black
                Me.GetTotalLabel3.Text = CStr(DelayLevel) & "초"
                Me.LB지연시간_상태.Text = CStr(DelayLevel)

        End Select
    End Sub


    Private Sub OnDelayPanelShown(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub OnDelaySettingsClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.GetDetailPanel.Visible = False

        ' logQueries chooses the full settings dialog over 지연시간_설정. Either way, the label is
        ' redrawn afterwards so a changed DelayLevel shows at once.
        If logQueries Then
            frm_지연시간_전체설정.ShowDialog()
        Else
            지연시간_설정()

        End If

        지연시간_text표시_2021()

    End Sub
    Private Sub OnButtonMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetSixthPicture.Image = frm_버턴모음.btn부지사운영보기_설정.Image

    End Sub

    Private Sub OnButtonHover(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSixthPicture.Image = frm_버턴모음.btn부지사운영보기_강조.Image
    End Sub

    Private Sub OnButtonMouseLeave2(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSixthPicture.Image = frm_버턴모음.btn부지사운영설정.Image
    End Sub
    Private Sub OnRefreshClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        대리점_기사읽기_초기화_20210108()
        _initialLoadDone = True
        대리점_보기설정_저장()

        GetFilterPanel3.Visible = False
        전표전체다시읽기()
        _selectedRowIndex = -1

        공유보기표시하기_20190405()

    End Sub



    Public Sub 대리점_기사읽기_초기화_20210108()
        ' All four driver flags are cleared together. The branch-change and refresh handlers call
        ' this before a reread.
        _driverLoaded = False
        _driverRouteLoaded = False

        _driverStatusLoaded = False
        _driverSettingsLoaded = False


    End Sub
    Public Sub 기사배정읽어오기()
        ' Only a counter value of exactly 1 is used: it is reset to 0 and _assignmentCount rises
        ' by one, so each setting to 1 counts once. Any other value returns at once.
        If m_DB_ReadScheduleRead_Count_Hour = 1 Then
            m_DB_ReadScheduleRead_Count_Hour = 0
            _assignmentCount = _assignmentCount + 1
        Else
            Exit Sub
        End If

    End Sub
    Private Sub OnBranchChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Work runs only when the combo text differs from _previousBranch, so picking the same
        ' branch again does nothing.
        If _previousBranch <> GetFilterCombo.Text Then
            대리점_기사읽기_초기화_20210108()

            If GetFilterCombo.Text = "공유" Then
                '바로 실행하기
                _branchLoaded = False
                Call 공유지사읽어오기()

            End If

            ' _previousBranch is updated before the follow-up calls. A change event raised while
            ' they run sees an equal value and returns early.
            _previousBranch = GetFilterCombo.Text '첫실행은 계속돌지 않게설정

            Call 지사센터대리점선택내용확인()

            If GetFilterCombo.Text <> "공유" Then


                Me._extraCondition = "" & GetFilterCombo.Text & "" & GetFilterCombo.Text & ""

                ' The log file name ends with the branch text.
                m_로그파일이름명 = "TALMETRA_대리점_" & GetFilterCombo.Text & ""

            End If

            ' When m_기사읽기Skipp is set, assignments and default driver positions are loaded before
            ' the reread.
            If m_기사읽기Skipp Then
                기사배정읽어오기_A()
                frm_01_0콜대기_20160808에서복사.현재기사_기본위치보기_20210111()
            End If

            ' Both flags are set before the full reread, so that reread runs with _includeHidden
            ' True.
            _needsReload = True
            _includeHidden = True

            Call 전표전체다시읽기()

        End If

    End Sub
End Class
End Namespace
