' Runs the driver-management screen's setup, the rename flow, the save entry point and
' confirm-then-store toggles for two per-driver settings. Click handlers ask the user first, then
' mirror the choice into AppGlobals.GlobalState and call a routine that writes it through.
' Database writes build their statement in 실행_SQL문 and pass it to Server01.ExecuteSQL, and a
' return of -1 is handled as failure. After a successful update, the message-permission routine
' logs the change and publishes a notice keyed by the user key. The two BIT routines are inverses:
' one unpacks Capacity into ExtraOption1 to ExtraOption3, and the other packs them back.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first call sets IsInitialized, so every later call takes the reset branch instead. That
    ''' branch rebuilds the base form, reloads, clears the inputs and puts focus on the save button.
    ''' </summary>
    Private Sub 기사_화면_초기화하기()

        If Not IsInitialized Then
            IsInitialized = True

            ' Both recognised user types load the agency list. Any other type gets the agency box
            ' preset to _driverCode and locked.
            If AppGlobals.GlobalState.프로그램_사용자구분 = StringTable.StringTable.GetResourceString(339196) Then
                기사_대리점읽어오기()
            ElseIf AppGlobals.GlobalState.프로그램_사용자구분 = StringTable.StringTable.GetResourceString(339206) Then
                기사_대리점읽어오기()
            Else
                GetAgencyNameTextBox().Text = _driverCode         '대리점이름
                GetAgencyNameTextBox().Enabled = False
            End If

            기사_기본자료읽기()
            기사_입력항목을clear하기()
            GetAgencySearchTextBox().Enabled = False
            기사_콜_지연표시_구분하기()
        Else
            기사_기본폼을_초기화한다()
            기사_기본자료읽기()
            기사_입력항목을clear하기()
            GetSaveButton3().Focus()
            기사_콜_지연표시_구분하기()
        End If

        ' Whichever branch ran, the agency name box ends holding _driverCode; the early exit only
        ' skips assigning a value it already has.
        If GetAgencyNameTextBox().Text = _driverCode Then Exit Sub
        GetAgencyNameTextBox().Text = _driverCode

    End Sub

    ''' <summary>
    ''' The mapping is inverted: a checked box means 기사_와이파이사용값 = 0 and unchecked means 1. Only a
    ''' confirmed choice is written through the save routine. A declined one puts the box back and
    ''' stores the matching value in memory only. Example: ticking the box and answering No leaves
    ''' it unticked, holding 1, with nothing saved.
    ''' </summary>
    Private Sub OnWifiCheckChanged(sender As System.Object, e As System.EventArgs)
        Dim chk As Boolean

        If GetWifiCheckBox().Checked = True Then
            chk = MsgBox(StringTable.StringTable.GetResourceString(339214), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If chk = True Then
                GetWifiCheckBox().Checked = True
                AppGlobals.GlobalState.기사_와이파이사용값 = 0
                기사_기사와이파이사용여부_저장하기(0)
            Else
                GetWifiCheckBox().Checked = False
                AppGlobals.GlobalState.기사_와이파이사용값 = 1
            End If
        Else
            chk = MsgBox(StringTable.StringTable.GetResourceString(339328), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If chk = True Then
                GetWifiCheckBox().Checked = False
                AppGlobals.GlobalState.기사_와이파이사용값 = 1
                기사_기사와이파이사용여부_저장하기(1)
            Else
                GetWifiCheckBox().Checked = True
                AppGlobals.GlobalState.기사_와이파이사용값 = 0
            End If
        End If
    End Sub

    Private Sub btn_Env_1_Menu_Change_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If AppGlobals.GlobalState.기사_와이파이사용값 = 0 Then
        End If
    End Sub

    ''' <summary>
    ''' This mapping is the reverse of the Wi-Fi box: checked means 1 and unchecked means 0. The
    ''' handler reads Checked after the click has already toggled it, so a No answer restores the
    ''' previous state. Only a Yes answer calls 기사_메세지전송허용여부 to write the value through.
    ''' </summary>
    Private Sub MessageSendAllowedCheckBox_Click(sender As System.Object, e As System.EventArgs)
        Dim chk As Boolean

        If MessageSendAllowedCheckBox.Checked = True Then
            chk = MsgBox(StringTable.StringTable.GetResourceString(339446), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If chk = True Then
                MessageSendAllowedCheckBox.Checked = True
                AppGlobals.GlobalState.기사_메세지전송허용값 = 1      '2018-08-22
                기사_메세지전송허용여부(1)
            Else
                MessageSendAllowedCheckBox.Checked = False
                AppGlobals.GlobalState.기사_메세지전송허용값 = 0      '2018-08-22
            End If
        Else
            chk = MsgBox(StringTable.StringTable.GetResourceString(339550), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If chk = True Then
                MessageSendAllowedCheckBox.Checked = False
                AppGlobals.GlobalState.기사_메세지전송허용값 = 0      '2018-08-22
                기사_메세지전송허용여부(0)
            Else
                MessageSendAllowedCheckBox.Checked = True
                AppGlobals.GlobalState.기사_메세지전송허용값 = 1      '2018-08-22
            End If
        End If
    End Sub

    ''' <summary>
    ''' A flag of exactly 1 selects the "allowed" SQL fragment and message type, and any other value
    ''' takes the other branch. The statement is assembled from resource fragments around the quoted
    ''' driver code. If the update succeeds, the routine writes a log entry and then publishes a
    ''' notice.
    ''' </summary>
    Public Sub 기사_메세지전송허용여부(ByVal I_배달기사_메세지전송허용여부 As Integer)
        Dim Key As Int64
        Dim Key_Str As String
        Dim Msg_type As String
        Dim msNowDate As String
        Dim SP As String
        Dim Ln_Val As Long

        Dim Par001 As String
        Dim Par002 As String
        Dim Par003 As String
        Dim msNowDate2 As String

        AppGlobals.GlobalState.실행_SQL문 = StringTable.StringTable.GetResourceString(339666)


        If I_배달기사_메세지전송허용여부 = 1 Then
            AppGlobals.GlobalState.실행_SQL문 = AppGlobals.GlobalState.실행_SQL문 & StringTable.StringTable.GetResourceString(339708)
            Msg_type = StringTable.StringTable.GetResourceString(339746)
        Else
            AppGlobals.GlobalState.실행_SQL문 = AppGlobals.GlobalState.실행_SQL문 & StringTable.StringTable.GetResourceString(339752)
            Msg_type = StringTable.StringTable.GetResourceString(339788)
        End If

        ' Single quotes in the driver code are doubled so that the literal stays intact inside the
        ' statement. For example, A'1 is embedded as A''1.
        AppGlobals.GlobalState.실행_SQL문 = AppGlobals.GlobalState.실행_SQL문 & StringTable.StringTable.GetResourceString(339794) & Replace(_driverCode, "'", "''") & StringTable.StringTable.GetResourceString(339830)

        ' When the update fails, the log entry and the MQTT notice below are not sent.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.실행_SQL문) = -1 Then
            Exit Sub
        Else
        End If


        ' The log call receives two fixed resource values, the chosen message type, the driver
        ' code, the flag as a Long and a further fixed resource value.
        Par001 = StringTable.StringTable.GetResourceString(339840)
        Par002 = Msg_type
        Par003 = StringTable.StringTable.GetResourceString(339876)
        Ln_Val = I_배달기사_메세지전송허용여부
        msNowDate2 = StringTable.StringTable.GetResourceString(339890)

        App.Configuration.RecordLoader.InsertLogEntry(Par001, Par002, Par003, _driverCode, Ln_Val, msNowDate2)

        I_배달기사_메세지전송허용여부 = Ln_Val

        'UPDATE 된 상태이기 때문에 바로 반영해준다.
        msNowDate = Format(Now, StringTable.StringTable.GetResourceString(339928))

        Key = AppGlobals.GlobalState.사용자_키값

        Key_Str = ""
        SP = ""
        ' The current user's key goes into both the topic and the payload, so the notice is scoped
        ' to that user.
        Key_Str = StringTable.StringTable.GetResourceString(339970) & Key
        SP = StringTable.StringTable.GetResourceString(339992) & Key & StringTable.StringTable.GetResourceString(340012) & msNowDate & StringTable.StringTable.GetResourceString(340024)

        Mqtt.Bridge.MqttService.PublishMessage(Key_Str, SP)

    End Sub


    ''' <summary>
    ''' The click flag is cleared before the modal dialog opens, so only a change confirmed in this
    ''' dialog run counts afterwards. The selected driver code is handed to the dialog through
    ''' 선택된_기사_번호. The base data is reloaded after either confirmed path.
    ''' </summary>
    Private Sub OnRenameDriverClick(sender As System.Object, e As System.EventArgs)
        Dim I_기사_마스터Key As Long

        AppGlobals.GlobalState.변경버튼클릭여부 = False

        ' DriverId is captured before the dialog opens, so both statements below use the id of the
        ' driver selected at click time.
        I_기사_마스터Key = DriverId
        AppGlobals.GlobalState.선택된_기사_번호 = DriverCode


        frm_기사_이름_변경.ShowDialog()

        If AppGlobals.GlobalState.변경버튼클릭여부 = True Then  '  변경하기 창에서 변경을 누를 경우.

            If AppGlobals.GlobalState.기사_변경_반영사항 = 1 Then  '기사이름변경후 기사전체 데이타 변경저장시
                AppGlobals.GlobalState.실행_SQL문 = ""
                AppGlobals.GlobalState.실행_SQL문 = StringTable.StringTable.GetResourceString(340036) & I_기사_마스터Key

                ' Any return other than -1 counts as success. On success the button turns sky
                ' blue; on failure it turns yellow and the message shows the failed statement.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.실행_SQL문) <> -1 Then
                    RenameDriverButton.Text = StringTable.StringTable.GetResourceString(340138)
                    RenameDriverButton.BackColor = Color.SkyBlue
                Else

                    RenameDriverButton.BackColor = Color.Yellow
                    RenameDriverButton.Text = StringTable.StringTable.GetResourceString(340152)
                    MsgBox(StringTable.StringTable.GetResourceString(340160) & AppGlobals.GlobalState.실행_SQL문 & StringTable.StringTable.GetResourceString(340190), vbCritical)
                End If

            Else  '기사이름변경후 기사전체 데이타 변경저장하지 않고 현재 마스터키만 저장할 경우

                AppGlobals.GlobalState.실행_SQL문 = ""
                AppGlobals.GlobalState.실행_SQL문 = StringTable.StringTable.GetResourceString(340266) & I_기사_마스터Key
                ' The success branch is empty, so only a failure produces a message. The button
                ' turns yellow afterwards whatever the outcome.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.실행_SQL문) <> -1 Then
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(340370) & AppGlobals.GlobalState.실행_SQL문 & StringTable.StringTable.GetResourceString(340400), vbCritical)

                End If

                RenameDriverButton.BackColor = Color.Yellow
                RenameDriverButton.Text = StringTable.StringTable.GetResourceString(340476)
            End If

            기사_기본자료읽기()
        End If

    End Sub

    ''' <summary>
    ''' The handler reads the month combo, not the agency box. A match with the resource value fills
    ''' the name box and locks it in grey. Otherwise the box is unlocked with a pale-yellow
    ''' background, and its text is left unchanged.
    ''' </summary>
    Private Sub OnAgencyTextChanged(sender As System.Object, e As System.EventArgs)

        If GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(340484) Then
            GetNameTextBox().Text = StringTable.StringTable.GetResourceString(340518)
            GetNameTextBox().Enabled = False
            GetNameTextBox().BackColor = Color.Gainsboro
        Else
            GetNameTextBox().Enabled = True
            GetNameTextBox().BackColor = Color.FromArgb(255, 255, 210)
        End If

    End Sub

    Private Sub OpenHelpLink_Click(sender As System.Object, e As System.EventArgs)
        ' Process.Start passes the resource string to the operating-system shell, which opens it
        ' with its registered handler.
        Process.Start(StringTable.StringTable.GetResourceString(340524))
    End Sub

    Private Sub OnPhoneNumberClick(sender As System.Object, e As System.EventArgs)
        ' A date picked in the helper is written into the join-date masked box, and the resource
        ' string is passed as the helper's second argument.
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(JoinDateMaskedTextBox, StringTable.StringTable.GetResourceString(340832))
    End Sub

    ''' <summary>
    ''' Chooses between a bulk save and a single-row save. Several selected rows, or one selected
    ''' row whose check cell is True, lead to a confirmation and then the bulk routine. Everything
    ''' else, including no selection, takes the single-row save. Example: three selected rows lead
    ''' to the bulk prompt; one selected, unticked row with a blank agency search box stops with an
    ''' error.
    ''' </summary>
    Public Sub 기사_자료저장하기_2017()

        Dim nx_Select As Integer
        Dim Cow_Check As Boolean
        Dim Cow_Chk_Row As Integer

        Dim chk As Boolean

        Cow_Chk_Row = 0
        nx_Select = 0       ' 변경영역 체크대상

        nx_Select = ResultsGrid.SelectedRows.Count       ' 선택된영역
        Cow_Check = False                               ' 행 선택 체크대상 -> 즉 한개 행이

        ' Cow_Check can become True only when exactly one row is selected and its first cell holds
        ' True.
        If (nx_Select = 1) Then      '선택영역 값이 한개이고, 선택행 체크(한개)가 트루이면 True이다.
            If ResultsGrid.CurrentRow.Cells(0).Value = True Then
                Cow_Check = True
            Else
                Cow_Check = False
            End If
        End If

        ' The agency-search check applies only to one selected, unticked row; with zero rows
        ' selected it is skipped.
        If (nx_Select = 1) And (Cow_Check = False) Then

            If GetAgencySearchTextBox().Text.Trim = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(340862), vbCritical)
                Exit Sub
            End If
        End If

        ' Runtime errors are skipped while the row index is read. If CurrentRow is Nothing, the
        ' failed read leaves Cow_Chk_Row at 0.
        On Error Resume Next

        Cow_Chk_Row = ResultsGrid.CurrentRow.Index

        If Cow_Chk_Row < 1 Then
        Else
            Cow_Chk_Row = ResultsGrid.CurrentRow.Index
        End If

        ' From here on, any runtime error jumps to SaveError, shows its description and abandons
        ' the remaining steps.
        On Error GoTo SaveError

        If (nx_Select > 1) Or (Cow_Check = True) Then

            chk = MsgBox(StringTable.StringTable.GetResourceString(340928), MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If chk = True Then
                Call 기사_일괄선택내용변경하기20160530()
            Else
                Exit Sub
            End If

        Else
            '변경해야 UI와 DB를 싱크를 맞출 수 있다.
            IsSaved = False '변경저장하기() 변경 일어나지 않았을 시 확인 변수

            기사_변경저장하기()     '해당사항변경없어도 버튼 클릭시 자료 업데이트 반영하는 걸로

            ' 기사_변경저장하기 is expected to set IsSaved. If it stays False, the grid is not reselected
            ' and the driver data is not reloaded.
            If IsSaved = True Then
            Else
                Exit Sub
            End If

            ' The row index captured before the save puts the selection and the current cell back
            ' on the same row. Setting CurrentCell also makes that row the grid's CurrentRow.
            ResultsGrid.Rows(Cow_Chk_Row).Selected = True
            ResultsGrid.CurrentCell = ResultsGrid.Rows(Cow_Chk_Row).Cells(0)
            기사_선택된_배달원자료_읽어오기()  '결과반영
        End If

        Exit Sub

SaveError:
        MsgBox(Err.Description, vbCritical)

    End Sub

    ''' <summary>
    ''' Ticking the box asks first: Yes enables group box 01, and No unticks it again. Unticking
    ''' does nothing, so the group box stays enabled.
    ''' </summary>
    Private Sub OnCheckBox02Click(sender As System.Object, e As System.EventArgs)
        Dim chk As Boolean

        If GetCheckBox02().Checked = True Then
            chk = MsgBox(StringTable.StringTable.GetResourceString(341046), MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If chk = True Then
                GetGroupBox01().Enabled = True
            Else
                GetCheckBox02().Checked = False
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Only the three low bits of Capacity are read. Bit 0 goes to ExtraOption1 directly as 0 or 1,
    ''' bit 1 to ExtraOption2 and bit 2 to ExtraOption3. Example: Capacity 6 gives 0, 1 and 1, and
    ''' any higher bits are ignored.
    ''' </summary>
    Public Sub BIT_연산하기_해당추가옵션_값_구하기_20180820()

        Dim 기사_Fsp_Input_Ars2_15 As Integer
        Dim 기사_Fsp_Input_Ars2_5 As Integer
        Dim 기사_Fsp_Input_Ars2_30 As Integer
        Dim 기사_업체_입출내역_표시옵션_15 As Integer
        Dim 기사_Fsp_Input_Ars2_20 As Integer
        Dim 기사_추가선택옵션_index As Integer

        ExtraOption1 = Capacity And 1                   '기사_콜리스트 좌표자동입력 보임

        If (Capacity And 2) = 2 Then   '기사_콜리스트_순번제공 보임
            ExtraOption2 = 1
        Else
            ExtraOption2 = 0
        End If

        If (Capacity And 4) = 4 Then '기사의 좌표를 보여주지 않는다.... 2016년5월부터
            ExtraOption3 = 1
        Else
            ExtraOption3 = 0
        End If
    End Sub

    ''' <summary>
    ''' This routine reverses the unpacking routine. ExtraOption1 sets bit 0 only when it equals
    ''' exactly 1. ExtraOption2 and ExtraOption3 are added as multiples, so they are expected to be
    ''' 0 or 1. Example: options 1, 1 and 0 give 1 + 2 + 0 = 3. Because Capacity is rebuilt from 0,
    ''' any higher bits it held before are dropped.
    ''' </summary>
    Public Sub BIT_연산하기_저장_합산구하기_20180820()

        Capacity = 0

        If (ExtraOption1 = 1) Then        '기사_콜리스트 좌표자동입력 보임
            Capacity = 1
        Else
            Capacity = 0
        End If

        Capacity = Capacity + ExtraOption2 * 2   '기사_콜리스트 콜순번 적용
        Capacity = Capacity + ExtraOption3 * 4   '기사의 좌표를 보여주지 않는다.... 2016년5월부터

    End Sub

    Private Sub OnPlaceholderClick(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Makes the grid's row selection match its check column: each ticked row is selected and each
    ''' unticked row is deselected. Layout is suspended during the loop so that the grid does not
    ''' relayout once per row.
    ''' </summary>
    Public Sub 기사_선택영역점검하기20141103()

        '        기사자료읽기 실행시 배달원목록 선택영역 점검
        '        선택해 놓은 배달원이 없으면 입력창 클리어 해주고,
        '        선택한 배달원이 있을 경우 다른 항목을 지운다.

        Dim Ln_Index As Integer

        ResultsGrid.SuspendLayout()

        HasSelectedRow = False

        '선택된 기사를 체크한다.
        For Ln_Index = 0 To ResultsGrid.RowCount - 1
            If ResultsGrid.Rows(Ln_Index).Cells(0).Value = True Then
                ResultsGrid.Rows(Ln_Index).Selected = True
                HasSelectedRow = True        '하나이상이 선택되었을 경우
            Else
                ResultsGrid.Rows(Ln_Index).Selected = False
            End If
        Next Ln_Index

        '선택된 배달원이 없으면 clear해준다.
        If (HasSelectedRow = True) Then     ' 변경선택배달원이 있을 경우
            기사_선택수정일경우다른항목지우기()
        Else
            기사_입력항목을clear하기() '입력항목을 clear해준다.
            ' With nothing ticked, the detail, driver-info, picture and account controls are
            ' re-enabled after the clear.
            GetDetailPanel().Enabled = True
            GetDriverNameBox().Enabled = True
            DriverInfoPanel.Enabled = True
            ThumbnailPictureBox.Enabled = True
            GetAccountNameComboBox().Enabled = True
            HasSelectedRow = False
        End If

        ResultsGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' When RetryCount is exactly 1, the default form instance is shown modally and then disposed,
    ''' so the next access creates a fresh form. Otherwise a DriverId of 0 means no driver is
    ''' loaded, and the handler stops with a message.
    ''' </summary>
    Private Sub OnHistoryClick(sender As System.Object, e As System.EventArgs)
        If AppSettings.Defaults.RetryCount = 1 Then

            frm_통합가상계좌_입출내역보기2018.ShowDialog()
            frm_통합가상계좌_입출내역보기2018.Dispose()

        Else
            If DriverId = 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(341448), MsgBoxStyle.OkOnly)
                Exit Sub
            Else
                기사_기본자료읽기()
            End If
        End If
    End Sub

    ''' <summary>
    ''' ServerPort is set to 3 before the tab is examined, so this happens for every tab index. Only
    ''' tabs 2 and 4 do further work.
    ''' </summary>
    Private Sub OnDriverTypeChanged(sender As System.Object, e As System.EventArgs)

        AppSettings.Defaults.ServerPort = 3

        Select Case GetTabControl01().SelectedIndex
            Case 0          '전체
            Case 2

                GetLabel10().Text = StringTable.StringTable.GetResourceString(341560)

                '반드시 대리점코드가 읽어와야 한다.
                If DriverCode = "" Then
                    MsgBox(StringTable.StringTable.GetResourceString(341818), MsgBoxStyle.OkOnly)
                    Application.DoEvents()

                    GetTabControl01().SelectedIndex = 0
                    Exit Sub
                Else
                    If AppSettings.Defaults.RetryCount > 0 Then

                        ' Region, version and proxy user are cleared. ProxyHost receives
                        ' _driverCode, and ProxyPassword receives DriverCode.
                        AppSettings.Defaults.ServerRegion = ""
                        AppSettings.Defaults.ServerVersion = ""

                        AppSettings.Defaults.ServerPort = 3
                        AppSettings.Defaults.UseSecureConnection = HasLinkedAccount
                        AppSettings.Defaults.ProxyHost = _driverCode
                        AppSettings.Defaults.ProxyUser = ""
                        AppSettings.Defaults.ProxyPassword = DriverCode

                        Application.DoEvents()
                    Else
                        GetTabControl01().SelectedIndex = 0
                        MsgBox(StringTable.StringTable.GetResourceString(341858), MsgBoxStyle.Critical, StringTable.StringTable.GetResourceString(341914))
                        Exit Sub
                    End If
                End If

            Case 1
            Case 4
                ' Each source control's text is copied one way into its tab-4 counterpart; nothing
                ' typed on tab 4 is copied back here.
                SortComboBox().Text = GetYearComboBox().Text        '담보금
                SearchTextBox2().Text = GetRemarksTextBox().Text        '보증보험금
                SearchHintBox().Text = GetKeywordTextBox().Text        '정산보류금
                BranchComboBox().Text = GetTeamComboBox().Text        '카드지급_사용여부(0.사용않함, 1.사용함)
                CodeTextBox().Text = GetPhoneTextBox().Text        '인터폰기기제공여부
                GradeComboBox().Text = GetMonthComboBox().Text        '보증금

                ' An IsWeekendMode of exactly 1 selects the first fixed text, and any other value
                ' selects the second.
                If IsWeekendMode = 1 Then

                    TypeComboBox().Text = StringTable.StringTable.GetResourceString(341952)         '선불_건별수수료.(콜 전화가격비율)

                Else
                    TypeComboBox().Text = StringTable.StringTable.GetResourceString(341978)         '선불_건별수수료.(콜 전화가격비율)
                End If

                GetPrepaidFeeTextBox().Text = GetSkillComboBox().Text       '선불수수료.(콜 전화가격비율)
                StatusComboBox().Text = GetStatusComboBox2().Text       '선불_제휴수수료.(콜 전화가격비율)
                GetSettlementRateTextBox().Text = GetAgeInput().Text        '정산요율.비율
                EmailLabel().Text = GetJobLabel().Text        '증명금

        End Select
    End Sub


End Class
End Namespace
