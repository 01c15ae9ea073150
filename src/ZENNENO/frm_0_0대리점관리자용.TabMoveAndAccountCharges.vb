' Handles the dealer-manager form's tab switching, several grid and picture-box event handlers,
' and lookups that fill grids from SQL queries. tab이동 is the hub. Depending on the selected tab,
' it resets the date inputs to today, toggles monitoring through 감시상태변경 and calls that tab's
' loader. The query methods build SQL text in the shared GlobalState.sSql and run it through
' ServerRegistry.Database. They then bind the resulting DataTable to a grid and style its columns
' by position. Picture-box handlers pass the clicked control to ImageSwitcher for its image, and
' for some control names they also switch visible panels or move the selected driver.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the dealer rows loaded by 강제배차완료자료읽어오기; this is the table bound to StockGrid.
    ''' </summary>
    Dim _driverTable4 As System.Data.DataTable
    ''' <summary>
    ''' Adapter passed with _driverTable4 to GetDatatable for the same dealer query.
    ''' </summary>
    Dim _driverAdapter As System.Data.SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Shows the dealer's virtual-account charges for the range in the fourth and fifth masked
    ''' boxes, keeping only rows with 충전유무 = 'Y'. It leaves at once if no database name is set or
    ''' either box does not hold a date.
    ''' </summary>
    Public Sub 대리점_가상계좌_충전내역보기20161027()
        ' Any other runtime error here skips to the next statement instead of leaving the
        ' method, so later steps can run on default or stale values.
        On Error Resume Next

        If GlobalState.DatabaseName = "" Then Exit Sub
        If Not IsDate(Me.FourthMaskedTextBox().Text) OrElse Not IsDate(Me.FifthMaskedTextBox().Text) Then Exit Sub

        Dim dt시작일자 As Date = CDate(Me.FourthMaskedTextBox().Text)
        Dim dt종료일자 As Date = CDate(Me.FifthMaskedTextBox().Text)

        Dim diffDays As Integer
        diffDays = DateDiff(DateInterval.Day, dt시작일자, dt종료일자)

        ' A range wider than 31 days is not queried as typed. The end date is pulled to one day
        ' after the start and written back to the box. Example: start day D and end D+40 give
        ' diffDays 40, so the query runs for D to D+1. An end date before the start passes this
        ' check unchanged.
        If diffDays > 31 Then
            MsgBox("일간조회는 31일 까지만입니다..", MsgBoxStyle.Critical)
            dt종료일자 = DateAdd("d", 1, dt시작일자)
            Me.FifthMaskedTextBox().Text = dt종료일자
        Else

        End If

        Dim s시작일자 As String = CStr(dt시작일자), s종료일자 As String = CStr(dt시작일자)
        ' The BETWEEN below uses whatever strings this call leaves in s시작일자 and s종료일자.
        RecordLoader.BuildSuffixedPair(CStr(dt시작일자), CStr(dt종료일자), s시작일자, s종료일자)

        Dim s조건문 As String = ""
        ' The match is textual on the first ten characters of 타임스탬프. Both bounds are inclusive and
        ' must share the stored timestamp's format to sort correctly.
        s조건문 = "(LEFT(타임스탬프,10) BETWEEN '" & s시작일자 & "' And '" & s종료일자 & "')"

        GlobalState.sSql = ""
        ' 충전금액 is shown net of 수수료, and 충전순위 is the gap between 실제충전금액 and BT_MONEY. A nonzero gap
        ' drives the row highlighting below. The dealer code has its single quotes doubled before
        ' being embedded.
        GlobalState.sSql = "SELECT 타임스탬프, 충전대상자, 전화번호, (충전금액 - 수수료) AS 충전금액, "
        GlobalState.sSql = GlobalState.sSql & "실제충전금액, BT_MONEY, (실제충전금액 - BT_MONEY) AS 충전순위, 충전명, "
        GlobalState.sSql = GlobalState.sSql & "(CASE 입금확인유무 WHEN '1' THEN '확인완료' ELSE '' END) AS 입금확인유무, "
        GlobalState.sSql = GlobalState.sSql & "입금확인자 FROM TB_가상계좌_팝빌충전 WHERE 대리점관리코드 = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' AND 충전유무 = 'Y' AND " & s조건문 & " ORDER BY 타임스탬프"

        ' On failure the query text is logged with the dealer context and the method stops, so the
        ' grid keeps whatever it was bound to before.
        If ServerRegistry.Database.GetDatatable(GlobalState.sSql, _dataAdapter2, _chargeHistoryTable) = False Then
            Call RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, "대리점 입금내역조회중 서버와의 통신이 실패했습니다," & GlobalState.sSql)
            Exit Sub
        End If

        GetDealerGrid6().DataSource = _chargeHistoryTable
        Dim iRow As Integer = GetDealerGrid6().RowCount

        GetStatusLabel10().Text = "총 건수 : " & CStr(iRow)

        ' An empty result still shows a count of zero but skips all column styling and
        ' highlighting.
        If iRow < 1 Then Exit Sub

        ' Columns are addressed by position, so these indexes follow the order of the SELECT list.
        ' Adding or moving a selected column changes which column each style lands on.
        GetDealerGrid6().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GetDealerGrid6().Columns(3).DefaultCellStyle.Format = "#,##0"
        GetDealerGrid6().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(4).DefaultCellStyle.Format = "#,##0"
        GetDealerGrid6().Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(7).DefaultCellStyle.Format = "#,##0"
        GetDealerGrid6().Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(9).DefaultCellStyle.Format = "#,##0"
        GetDealerGrid6().Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(10).DefaultCellStyle.Format = "#,##0"

        GetDealerGrid6().Columns("타임스탬프").Width = 100
        GetDealerGrid6().Columns(1).Width = 180
        GetDealerGrid6().Columns(2).Width = 80
        GetDealerGrid6().Columns(3).Width = 80
        GetDealerGrid6().Columns(4).Width = 80
        GetDealerGrid6().Columns(5).Width = 400
        GetDealerGrid6().Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GetDealerGrid6().Columns(6).Width = 100
        GetDealerGrid6().Columns(7).Width = 80
        GetDealerGrid6().Columns(8).Width = 80
        GetDealerGrid6().Columns(9).Width = 80
        GetDealerGrid6().Columns(10).Width = 80
        GetDealerGrid6().Columns(11).Width = 80

        GetDealerGrid6().Columns("BT_MONEY").Visible = False

        Dim i As Integer
        Dim j As Integer
        ' Example: 실제충전금액 50,000 with BT_MONEY 45,000 gives 충전순위 5,000, so the first seven cells
        ' of that row turn yellow. Equal amounts give 0 and leave the row plain.
        For i = 0 To GetDealerGrid6().RowCount - 1
            If GetDealerGrid6().Rows(i).Cells("충전순위").Value <> 0 Then

                For j = 0 To 6
                    GetDealerGrid6().Rows(i).Cells(j).Style.BackColor = System.Drawing.Color.Yellow
                Next j
            End If
        Next
    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens call statistics for the driver on DetailGrid's current row, using the range in the
    ''' first and second masked boxes and the same 31-day clamp as the charge view. A blank 기사성명
    ''' stops with a prompt to pick a dispatch row. Otherwise the range from BuildSuffixedPair, the
    ''' driver name and the row's 콜일자 go to gprog_대리점.기사콜통계내역보기.
    ''' </summary>
    Private Sub OnDriverGridCellClick2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        On Error Resume Next

        Dim dt시작일자 As Date = CDate(Me.FirstMaskedTextBox().Text)
        Dim dt종료일자 As Date = CDate(Me.SecondMaskedTextBox().Text)

        Dim diffDays As Integer
        diffDays = DateDiff(DateInterval.Day, dt시작일자, dt종료일자)

        If diffDays > 31 Then
            MsgBox("일간조회는 31일 까지만입니다..", MsgBoxStyle.Critical)
            dt종료일자 = DateAdd("d", 1, dt시작일자)
            Me.SecondMaskedTextBox().Text = dt종료일자
        Else

        End If


        Dim s시작일자 As Object = dt시작일자, s종료일자 As Object = dt시작일자
        RecordLoader.BuildSuffixedPair(dt시작일자, dt종료일자, s시작일자, s종료일자)

        Dim 콜일자 As String = DetailGrid.CurrentRow.Cells("콜일자").Value.ToString
        Dim 기사성명 As String

        If Trim(DetailGrid.CurrentRow.Cells("기사성명").Value.ToString) = "" Then
            MsgBox("배차목록을 클릭하세요", MsgBoxStyle.Critical)
            Exit Sub
        Else
            기사성명 = DetailGrid.CurrentRow.Cells("기사성명").Value.ToString
            Call gprog_대리점.기사콜통계내역보기(s시작일자, s종료일자, 기사성명, 콜일자)
        End If

    End Sub

    ''' <summary>
    ''' Loads the call-order setting from the first row of tb_config and mirrors it on CheckBox1.
    ''' ORCALLYN passes through Val, so only a value reading as 1 checks the box; text or 0 unchecks
    ''' it. If no row is read, GlobalState.pastCallsFirst keeps its earlier value.
    ''' </summary>
    Public Sub 콜순서_기사프로그램설정하기()

        Dim S_명령어 As String
        Dim rd As SqlDataReader = Nothing
        Dim cn As SqlConnection
        S_명령어 = ""
        cn = New SqlClient.SqlConnection
        '------------------------------------------------------------------------------------------------------
        '콜순서에 따른 배차사용자 설정 Start '
        '------------------------------------------------------------------------------------------------------
        S_명령어 = ""
        S_명령어 = "Select * From tb_config" & vbCr

        On Error Resume Next
        ServerRegistry.Database.GetReader(cn, S_명령어, rd)

        '------------------------------------------------------------------------------------------------------
        '콜순서에 따른 배차사용자 설정 End '
        '------------------------------------------------------------------------------------------------------

        ''''''''''''READ START ''''''''''''''''''''''''''''
        If rd.Read Then

            GlobalState.pastCallsFirst = Val(rd("ORCALLYN"))

        End If
        ''''''''''''''' READ END ''''''''''''''''''''''''''
        Call ServerRegistry.Database.CloseReader(cn, rd)

        If GlobalState.pastCallsFirst = 1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        '접수화면에 콜순서 적용커맨드 체크(환경설정에서 설정된 사용자 프로그램 설정값에 따라서....즉....화면 재실행시에도 설정할수 있게끔 해놓았다....
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Lists TB_대리점관리 rows whose cp_saupja equals the given value within the current company code,
    ''' sorted by name, into StockGrid. Both values have single quotes doubled before being
    ''' embedded.
    ''' </summary>
    Public Sub 강제배차완료자료읽어오기(ByVal S_기사명 As String)

        GlobalState.sSql = "SELECT  cp_name 대리점명, cp_bunhoo, "
        GlobalState.sSql = GlobalState.sSql & "사무실위치, 제휴구분, 기사콜잠금기능, "
        GlobalState.sSql = GlobalState.sSql & "대리점관리코드, 입금계좌, 입금예금주, 입금은행, "
        GlobalState.sSql = GlobalState.sSql & "출금계좌, 출금예금주, 출금은행, "
        GlobalState.sSql = GlobalState.sSql & "CMSCODE "
        GlobalState.sSql = GlobalState.sSql & "FROM  TB_대리점관리 WHERE cp_saupja = '" & Replace(S_기사명, "'", "''") & "' AND C_CO_Code= '" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
        GlobalState.sSql = GlobalState.sSql & " ORDER BY cp_name Asc"
        GlobalState.sSql = GlobalState.sSql & vbCr

        ' The table is bound only when the query succeeded; otherwise the grid is cleared.
        If ServerRegistry.Database.GetDatatable(GlobalState.sSql, _driverAdapter, _driverTable4) = False Then
            Me.StockGrid.DataSource = Nothing
            Exit Sub
        Else
        End If

        Me.StockGrid.DataSource = _driverTable4
        ' Indexes 3 to 6 follow the SELECT order, so they hide 제휴구분, 기사콜잠금기능, 대리점관리코드 and 입금계좌.
        Me.StockGrid.Columns(3).Visible = False
        Me.StockGrid.Columns(4).Visible = False

        Me.StockGrid.Columns(5).Visible = False
        Me.StockGrid.Columns(6).Visible = False

    End Sub


    Private Sub HandleUnusedEvent(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Runs the setup for whichever tab MainTabControl now shows. While GlobalState.logQueries is
    ''' true, leaving tab 0 is refused: the selection is forced back and a warning is shown.
    ''' </summary>
    Public Sub tab이동()

        Dim tmp_date, tmp_year As String

        If GlobalState.logQueries = True And Me.MainTabControl().SelectedIndex <> 0 Then
            Me.MainTabControl().SelectedIndex = 0
            MsgBox("예약대기건을 모두 처리하고 이동하세요", MsgBoxStyle.Critical)
        Else

            ' Clears the shared column grid before any tab loads, so no tab keeps rows from the
            ' previous one.
            Me.GetColumnGrid().RowCount = 0

            Select Case MainTabControl().SelectedIndex
                Case 0
                    Me.GetFilterCombo().Enabled = True
                    tmp_year = Me.dtp화면변환날짜().Text


                    ' The first ten characters of the current timestamp serve as today's date for
                    ' the date inputs.
                    tmp_date = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                    Me.dtp화면변환날짜().Text = tmp_date


                    Me.dtp화면변환날짜().Enabled = True
                    Me.GetFifthPicture().Enabled = True

                    ' Tab 0 is the only branch that sets _isMonitoring to False before 감시상태변경; the
                    ' other tabs set it to True. Each flag here is assigned just before the reload
                    ' call it precedes.
                    _isSameDate = True
                    _backgroundLoadQueued = False
                    Call 전표전체다시읽기()


                    _dataLoaded = False
                    Call 통계_BACKGround_읽기20141120(_backgroundStatsKey)

                    _isMonitoring = False
                    Call 감시상태변경()


                    Me.FirstPanel().Visible = True
                    Me.GetFooterPanel3().Visible = False


                ' Tab 1 puts today's date in both range boxes before 통계내용보기 runs, so statistics
                ' open on a single day; the footer panel is shown alongside the first panel.
                Case 1
                    Me.MainTabControl().SelectedIndex = 1
                    Me.MainTabControl().SelectedTab = Me.MainTabControl().TabPages(1)
                    Me.GetFilterCombo().Enabled = False

                    _isMonitoring = True
                    Call 감시상태변경()

                    Me.dtp화면변환날짜().Enabled = False
                    Me.GetFifthPicture().Enabled = False
                    tmp_date = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)

                    FirstMaskedTextBox().Text = tmp_date
                    SecondMaskedTextBox().Text = tmp_date


                    통계내용보기()

                    Me.FirstPanel().Visible = True
                    Me.GetFooterPanel3().Visible = True


                ' Tab 2 sets the fourth and fifth boxes to today before 대리점충전내역보기, so the charge
                ' view opens on one day. Both the first and footer panels are hidden.
                Case 2
                    Me.GetFilterCombo().Enabled = False

                    _isMonitoring = True
                    Call 감시상태변경()

                    Me.dtp화면변환날짜().Enabled = False
                    Me.GetFifthPicture().Enabled = False


                    _isMonitoring = True
                    Call 감시상태변경()

                    tmp_date = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                    FourthMaskedTextBox().Text = tmp_date
                    FifthMaskedTextBox().Text = tmp_date

                    Call 대리점충전내역보기()

                    Me.FirstPanel().Visible = False
                    Me.GetFooterPanel3().Visible = False


                ' Tab 3 puts today's date in PhoneTextBox and FaxTextBox before 충전내역읽어오기 runs,
                ' then hides the same two panels as tab 2.
                Case 3
                    Me.GetFilterCombo().Enabled = False
                    tmp_date = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)
                    PhoneTextBox.Text = tmp_date
                    FaxTextBox.Text = tmp_date


                    _isMonitoring = True
                    Call 감시상태변경()

                    Me.dtp화면변환날짜().Enabled = False
                    Me.GetFifthPicture().Enabled = False

                    _isMonitoring = True
                    Call 감시상태변경()

                    Call 충전내역읽어오기()
                    Me.FirstPanel().Visible = False
                    Me.GetFooterPanel3().Visible = False
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Each image handler casts sender to PictureBox, so these handlers should be wired only to
    ''' PictureBox controls.
    ''' </summary>
    Private Sub OnArrowImageClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ImageSwitcher.SetFooterImage(CType(sender, PictureBox))

    End Sub

    Private Sub OnMoveImageClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ImageSwitcher.call_위로이동선택중지(CType(sender, PictureBox))
    End Sub

    Private Sub OnDriverArrowMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ImageSwitcher.SetBannerImage(CType(sender, PictureBox))

        ' After the image change, the control name picks the move: pic접수_아래로이동 moves the selected
        ' driver down and pic접수_위로이동 moves it up. Any other name only changes the image.
        Select Case CStr(sender.Name)

            Case "pic접수_아래로이동"
                Call 선택기사_아래로이동()
            Case "pic접수_위로이동"
                Call 선택기사_위로이동()
        End Select
    End Sub

    Private Sub OnDriverArrowMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ImageSwitcher.SetHeaderImage(CType(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Each of the four pic메뉴 buttons shows one panel and hides the other three, and pic접수_대기보류_조회
    ''' hides all four, but only while _dispatchActive is true. The three lookup buttons in the last
    ''' case hide all four panels regardless of that flag.
    ''' </summary>
    Private Sub call_이동화살표(ByVal sender As Object, ByVal e As System.EventArgs)

        ImageSwitcher.SetMenuButtonImage(CType(sender, PictureBox))


        Select Case CStr(sender.Name)

            Case "pic메뉴_1"
                If _dispatchActive = True Then
                    ThirdPanel2().Visible = True
                    SecondPanel2().Visible = False
                    ContentPanel5().Visible = False
                    FooterPanel3().Visible = False
                End If
            Case "pic메뉴_2"
                If _dispatchActive = True Then
                    SecondPanel2().Visible = True
                    ThirdPanel2().Visible = False
                    ContentPanel5().Visible = False
                    FooterPanel3().Visible = False
                End If
            Case "pic메뉴_3"
                If _dispatchActive = True Then
                    SecondPanel2().Visible = False
                    ThirdPanel2().Visible = False
                    ContentPanel5().Visible = True
                    FooterPanel3().Visible = False
                End If
            Case "pic메뉴_4"
                If _dispatchActive = True Then
                    SecondPanel2().Visible = False
                    ThirdPanel2().Visible = False
                    ContentPanel5().Visible = False
                    FooterPanel3().Visible = True
                End If
            Case "pic접수_대기보류_조회"
                If _dispatchActive = True Then
                    SecondPanel2().Visible = False
                    ThirdPanel2().Visible = False
                    ContentPanel5().Visible = False
                    FooterPanel3().Visible = False
                End If
            Case "pic접수_예약_조회", "pic기사보기", "pic접수리마인드보기_전체"
                SecondPanel2().Visible = False
                ThirdPanel2().Visible = False
                ContentPanel5().Visible = False
                FooterPanel3().Visible = False
        End Select

    End Sub

    Private Sub OnDriverImageClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ImageSwitcher.SetTabButtonImage(CType(sender, PictureBox))
    End Sub

End Class
End Namespace
