' Handles the dealer form's hover and click events, the delay-settings panel, the dealer list, the
' delivery-time lookup, a refund sum, the layout mode and the forced-dispatch toggle. Mouse
' handlers hand the sender to ImageSwitcher to swap button images, and some also show or hide the
' notice count. Data routines build SQL strings with single quotes doubled and run them through
' ServerRegistry.Server01, then fill controls or fields from the results. GlobalState carries the
' mode flags and counters that these routines read and change.
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports DataAccess2
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' The sender is passed unchanged, so ImageSwitcher decides which image this button gets.
    ''' </summary>
    Private Sub HandleSlotButtonMouseMove(e As Object, g As MouseEventArgs)
        ImageSwitcher.SetSlotButtonImage(e)
    End Sub
    Public Sub 대리점_0_마우스버턴이벤트발생()
    End Sub

    ''' <summary>
    ''' 새로고침 버턴입니다.
    ''' </summary>
    Private Sub RefreshButton_MouseClick(e As Object, g As MouseEventArgs)
    End Sub

    ''' <summary>
    ''' The dialog is modal, so this handler returns only after it closes.
    ''' </summary>
    Private Sub OpenMessageSendDialog(e As Object, g As MouseEventArgs)
        frm_1_메세지전송_240924.ShowDialog()
    End Sub

    ''' <summary>
    ''' 공지시항 마우스 내려놓았습니다.
    ''' </summary>
    Private Sub HandleNoticeMouseLeave(e As Object, g As EventArgs)
        ImageSwitcher.SetStatusButtonImage(e)
        ' A counter above zero shows the notice count, while zero or a negative value hides
        ' NoteLabel3; the two handlers below apply the same rule after their own image swap.
        If GlobalState.대리점공지전달번호 > 0 Then
            공지전달갯수_표시하기_TRUE_20170206()
        Else
            NoteLabel3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 공지뱐호+_mouseEnter+
    ''' </summary>
    Private Sub HandleNoticeEvent(e As Object, g As EventArgs)
        ImageSwitcher.SetActionButtonImage(e)
        If GlobalState.대리점공지전달번호 > 0 Then
            공지전달갯수_표시하기_TRUE_20170206()
        Else
            NoteLabel3.Visible = False
        End If
    End Sub

    Private Sub HandleNoticeMouseDown(e As Object, g As MouseEventArgs)
        ImageSwitcher.SetNavigationButtonImage(e)
        If GlobalState.대리점공지전달번호 > 0 Then
            공지전달갯수_표시하기_TRUE_20170206()
        Else
            NoteLabel3.Visible = False
        End If
    End Sub

    Private Sub RestoreLabelColors(e As Object, g As EventArgs)
        ' This handler and the next paint the same four labels, this one with the lighter gray
        ' (236) and the next with the darker gray (217), before ImageSwitcher updates the sender.
        ErrorLabel.BackColor = Color.FromArgb(236, 236, 236)
        DateLabel2.BackColor = Color.FromArgb(236, 236, 236)
        TitleLabel.BackColor = Color.FromArgb(236, 236, 236)
        HintLabel.BackColor = Color.FromArgb(236, 236, 236)
        ImageSwitcher.SetLabelHighlight(e)
    End Sub
    Private Sub ResetLabelOnLeave(e As Object, g As EventArgs)
        ErrorLabel.BackColor = Color.FromArgb(217, 217, 217)
        DateLabel2.BackColor = Color.FromArgb(217, 217, 217)
        TitleLabel.BackColor = Color.FromArgb(217, 217, 217)
        HintLabel.BackColor = Color.FromArgb(217, 217, 217)
        ImageSwitcher.SetAltLabelHighlight(e)
    End Sub
    ''' <summary>
    ''' 지연시간 설정 버턴입니다.
    ''' </summary>
    Public Sub 지연시간_설정()
        ' The routine works as a toggle: a second call only hides the panel and does not reload
        ' the counts.
        If SecondPanel.Visible Then
            SecondPanel.Visible = False
        Else
            ' The time-setting panel is moved out of frm_지연시간설정 into SecondPanel at a 1,1 offset,
            ' and it is started before SecondPanel is shown.
            frm_지연시간설정.pan_시간설정.Parent = SecondPanel
            frm_지연시간설정.pan_시간설정.Top = 1
            frm_지연시간설정.pan_시간설정.Left = 1
            frm_지연시간설정.시간설정_start()
            SecondPanel.Visible = True
            지연시간_상점개별갯수_읽어오기()
        End If
    End Sub
    Public Sub 지연시간_상점개별갯수_읽어오기()
        ' The count is reset to zero first, so the emergency text image is chosen unless
        ' RefreshStatusCode leaves a positive count.
        GlobalState.대리점개별_표시_지연갯수 = 0
        RecordLoader.RefreshStatusCode()
        If GlobalState.대리점개별_표시_지연갯수 > 0 Then
            frm_버턴모음.lbl_지연비상.Image = frm_버턴모음.pic_지연텍스트.Image
        Else
            frm_버턴모음.lbl_지연비상.Image = frm_버턴모음.pic_비상텍스트.Image
        End If
        ' GetSeventhPicture mirrors whichever image was just assigned to lbl_지연비상.
        GetSeventhPicture.Image = frm_버턴모음.lbl_지연비상.Image
    End Sub

    ''' <summary>
    ''' 상점 프로그램 시작점입니다.
    ''' </summary>
    Public Sub 상점_0_프로그램시작점()
    End Sub
    Public Sub 상점_대리점읽어오기()
        Dim cns As New SqlClient.SqlConnection
        Dim rsn As SqlClient.SqlDataReader = Nothing
        Dim sql As String
        Dim di As Integer
        Dim ds As String
        ' The list is cleared first so that repeated calls do not add duplicate entries.
        GetCategoryComboBox.Items.Clear()
        ' Only B2C and D_B2C dealers query the database; every other type gets one entry,
        ' DatabaseName.
        If GlobalState.대리점사업자구분 = "B2C" Or GlobalState.대리점사업자구분 = "D_B2C" Then
            di = 0
            sql = ""
            sql = "select cen_ps as 대리점 "
            ' 총판 and 총판2 list every row, while other values filter on dae_1, with quotes doubled
            ' so that O'K is sent as O''K.
            If GlobalState.대리점직영여부 = "총판" Or GlobalState.대리점직영여부 = "총판2" Then
                '2018.07.01
                sql &= vbCrLf & " from D_customer "
            Else
                sql &= vbCrLf & " from D_customer "
                sql &= vbCrLf & " where dae_1='" & Replace(GlobalState.대리점직영여부, "'", "''") & "'"
            End If
            If GlobalState.대리점사업자구분 = "Y" Then
                sql &= vbCrLf & " where center_name like '%" & Replace(GlobalState.CurrentUser, "'", "''") & "%'"
            End If
            sql &= " order by center_name"

            Try
                ' The reader is closed on both the normal path and the error path; items added
                ' before a failure stay in the list.
                ServerRegistry.Server01.GetReader(cns, sql, rsn)
                While rsn.Read
                    ' Concatenating with an empty string turns a DBNull value into an empty string
                    ' instead of raising an error.
                    ds = "" & rsn("대리점")
                    GetCategoryComboBox.Items.Add(ds)
                End While
                ServerRegistry.Server01.CloseReader(cns, rsn)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(cns, rsn)
            End Try
        Else
            GetCategoryComboBox.Items.Add(GlobalState.DatabaseName)
        End If
    End Sub

    Public Sub 상점_대리점설정_배달시간_읽어오기_2017()
        ' The fields are zeroed first so that a missing row or a failed read leaves them at zero.
        _deliveryTimeFirst = 0
        _deliveryTimeSecond = 0
        _deliveryTimeThird = 0
        _deliveryTimeFourth = 0
        _deliveryTimeFifth = 0
        Dim cns As New SqlClient.SqlConnection
        Dim rsn As SqlClient.SqlDataReader = Nothing
        ' From here on, any failing statement is skipped and execution continues, so a failed
        ' query or cast leaves the fields at zero or only partly filled without raising an error.
        On Error Resume Next
        '대리점설정_배달시간 읽어오기 2017.03.13일 (겅신)
        GlobalState.D_최종셀입수 = "select "
        ' The query text is kept in GlobalState.D_최종셀입수 and overwrites its previous value; it
        ' selects the five 1차 columns from the row with gubun '화요일' for the current center.
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & "1차_배달시작,"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & "1차_배달종료,"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & "1차_픽업시작,"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & "1차_픽업종료,"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & "1차_준비시간"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & " from D_area_delivery_time"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & " where gubun ='화요일'"
        GlobalState.D_최종셀입수 = GlobalState.D_최종셀입수 & " and center_name ='" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
        ServerRegistry.Server01.GetReader(cns, GlobalState.D_최종셀입수, rsn)
        If rsn.Read = True Then
            _deliveryTimeFirst = rsn("1차_배달시작")
            _deliveryTimeSecond = rsn("1차_배달종료")
            _deliveryTimeThird = rsn("1차_픽업시작")
            _deliveryTimeFourth = rsn("1차_픽업종료")
            _deliveryTimeFifth = rsn("1차_준비시간")
        Else
            _deliveryTimeFirst = 0
        End If
        ServerRegistry.Server01.CloseReader(cns, rsn)
    End Sub
    Private Sub BlockInvalidKeyPress(e As Object, g As KeyPressEventArgs)

        ' Quotes and digits are rejected: the routine beeps and overwrites the typed character.
        If g.KeyChar = "'" Or g.KeyChar = Chr(34) Or g.KeyChar = "0" Or g.KeyChar = "1" Or g.KeyChar = "2" Or g.KeyChar = "3" Or g.KeyChar = "4" Or g.KeyChar = "5" Or g.KeyChar = "6" Or g.KeyChar = "7" Or g.KeyChar = "8" Or g.KeyChar = "9" Or g.KeyChar = "" Or g.KeyChar = "" Or g.KeyChar = "" Or g.KeyChar = "" Then
            Beep()
            g.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' 자동충전금환불하기 20181221
    ''' </summary>
    Public Sub 자동충전금_환불하기_20181221(ByVal L_전표번호 As Long, ByRef L_금액합계 As Long)
        ' When RetryCount is 1 the routine returns at once and leaves the ByRef total unchanged.
        If Defaults.RetryCount = 1 Then
            Exit Sub
        End If
        Dim sql As String = ""
        '환ㅂ불금을 연산합니다_자동충전금_환불하기
        sql = "Select Sum(금액) as 금액합계,Converted"
        sql &= vbCrLf & " from happy_wallet"
        sql &= vbCrLf & " where 구분='환불요청중'"
        sql &= ""
        sql &= ""
        sql &= vbCrLf & " and contract='" & L_전표번호 & "'"
        sql &= vbCrLf & " group by Converted Order by Converted Desc"
        ' The sums are grouped per Converted value in descending order, and Val turns an empty or
        ' non-numeric result into 0.
        L_금액합계 = Val(ServerRegistry.Server01.GetOneValue(sql))
    End Sub
    Public Sub 대리점_간편배차_화면_모드전환()
        ' Expert mode narrows the grid by 570 to make room for ContentPanel2; for example, a tab
        ' width of 1214 gives 1200, so the grid becomes 630 in expert mode and 1200 otherwise.
        Dim lgn_width As Integer = MainTabControl.Width - 14
        If GlobalState.대리점전문가모드 = True Then
            ContentPanel2.Visible = True
            GetAccountGrid.Width = lgn_width - 570
            lsp_간편배차.Visible = True
        Else
            ContentPanel2.Visible = False
            GetAccountGrid.Width = lgn_width
            lsp_간편배차.Visible = False
        End If
    End Sub

    Public Sub 대리점_강제배차버턴클릭확인_2017()
        ' The timer stays off while the flag is switched and is turned back on both at the end and
        ' on the cancel path.
        SecondTimer.Enabled = False
        Dim 기록내용 As String
        If GlobalState.대리점강제배차여부 Then
            GlobalState.대리점강제배차여부 = False
            기록내용 = ""
            LogoPicture.Enabled = True
            GlobalState.대리점전문가모드 = False
        Else
            GlobalState.대리점강제배차여부 = True
            기록내용 = ""
            GlobalState.강제배차설정확인 = False
            ' The dialog must set 강제배차설정확인 to True to confirm; otherwise every flag is reverted
            ' and the routine exits before recording or saving.
            frm_강제배차설정화면.ShowDialog()
            If Not GlobalState.강제배차설정확인 Then
                GlobalState.대리점강제배차여부 = False
                기록내용 = ""
                SecondTimer.Enabled = True
                LogoPicture.Enabled = True
                GlobalState.대리점전문가모드 = False
                GlobalState.강제배차설정여부 = False
                Exit Sub
            End If
            LogoPicture.Enabled = False
            GlobalState.대리점전문가모드 = False
        End If
        강제배차대리점기록하기(기록내용)
        강제배차확인하기()
        대리점환경설정저장()
        ' Recording, checking and saving run above for both the on and off paths before the timer
        ' restarts and the counter image is refreshed.
        SecondTimer.Enabled = True
        ImageSwitcher.UpdateCounterImage()
    End Sub

    Public Sub 기사_시작(ByVal PL_기사_배달원ID As Long)
        ' The driver code is copied into the text box before the form is shown modally.
        NameTextBox2.Text = _driverCode
        ShowDialog()

    End Sub
End Class
End Namespace
