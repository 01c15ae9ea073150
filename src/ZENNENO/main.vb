' Event handlers on a manager form that save branch-wide settings or open settings dialogs. The
' three save handlers share one sequence: set values in AppGlobals.GlobalState, build an SQL
' UPDATE in the shared GlobalState.sendstring, run it with
' DataAccess2.ServerRegistry.Database.ExecuteSQL, write a log entry through
' RecordLoader.InsertLogEntry, then call a push routine and a display refresh. The remaining
' handlers show a modal form, some after hiding GetPanelThree, reloading settings with
' LoadAllSettings, or setting SelectedDatabaseName.
Namespace ZENNENO
    Partial Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Saves the two penalty mode/amount pairs (A and B) chosen by GetTypeComboBox and
        ''' GetTaxCheckBox3. If the combo text matches none of the three cases, the globals keep
        ''' their earlier values and are still written to the database.
        ''' </summary>
        Private Sub SavePenaltySettings(e As Object, g As EventArgs)
            ' The entry is rejected only when the checkbox is ticked and the amount is zero. Val
            ' reads leading digits, so empty or non-numeric text counts as 0. With the box
            ' unticked, a zero amount is allowed because all four values are cleared below.
            If Val(Me.GetQuantityInput5.TextNoComma) = 0 And Me.GetTaxCheckBox3.Checked Then
                MsgBox(StringTable.StringTable.GetResourceString(798248), MsgBoxStyle.Critical)
            Else
                If Me.GetTaxCheckBox3.Checked Then
                    ' With the box ticked, the first choice gives mode A 11 with the entered
                    ' amount and clears B. The second gives mode B 11 with the amount, clears A,
                    ' and ticks CheckBoxFourteen. The third gives mode A 1 with amount 0 and
                    ' unticks CheckBoxFourteen.
                    Select Case Me.GetTypeComboBox.Text
                        Case StringTable.StringTable.GetResourceString(798276)
                            If Me.GetTaxCheckBox3.Checked Then
                                AppGlobals.GlobalState.PenaltyModeA = 11
                                ' CInt rounds the Double from Val, so "2.5" gives 2. A value
                                ' outside the Integer range throws an OverflowException.
                                AppGlobals.GlobalState.PenaltyAmountA = CInt(Val(Me.GetQuantityInput5.TextNoComma))
                                AppGlobals.GlobalState.PenaltyModeB = 0
                                AppGlobals.GlobalState.PenaltyAmountB = 0
                            Else
                                AppGlobals.GlobalState.PenaltyModeA = 1
                                AppGlobals.GlobalState.PenaltyAmountA = CInt(Val(Me.GetQuantityInput5.TextNoComma))
                                AppGlobals.GlobalState.PenaltyModeB = 0
                                AppGlobals.GlobalState.PenaltyAmountB = 0
                            End If
                        Case StringTable.StringTable.GetResourceString(798288)
                            If Me.GetTaxCheckBox3.Checked Then
                                AppGlobals.GlobalState.PenaltyModeB = 11
                                AppGlobals.GlobalState.PenaltyAmountB = CInt(Val(Me.GetQuantityInput5.TextNoComma))
                                AppGlobals.GlobalState.PenaltyModeA = 0
                                AppGlobals.GlobalState.PenaltyAmountA = 0
                            Else
                                AppGlobals.GlobalState.PenaltyModeB = 1
                                AppGlobals.GlobalState.PenaltyAmountB = CInt(Val(Me.GetQuantityInput5.TextNoComma))
                                AppGlobals.GlobalState.PenaltyModeA = 0
                                AppGlobals.GlobalState.PenaltyAmountA = 0
                            End If
                            Me.CheckBoxFourteen.Checked = True
                        Case StringTable.StringTable.GetResourceString(798300)
                            If Me.GetTaxCheckBox3.Checked Then
                                AppGlobals.GlobalState.PenaltyModeA = 1
                                AppGlobals.GlobalState.PenaltyAmountA = 0
                                AppGlobals.GlobalState.PenaltyModeB = 0
                                AppGlobals.GlobalState.PenaltyAmountB = 0
                            Else
                                AppGlobals.GlobalState.PenaltyModeA = 1
                                AppGlobals.GlobalState.PenaltyAmountA = 0
                                AppGlobals.GlobalState.PenaltyModeB = 0
                                AppGlobals.GlobalState.PenaltyAmountB = 0
                            End If
                            Me.CheckBoxFourteen.Checked = False
                    End Select
                Else
                    ' With the box unticked, both branches clear all four values and untick
                    ' CheckBoxFourteen, so the saved row holds zeros.
                    If Me.GetTaxCheckBox3.Checked Then
                        Me.CheckBoxFourteen.Checked = False
                        AppGlobals.GlobalState.PenaltyModeA = 0
                        AppGlobals.GlobalState.PenaltyAmountA = 0
                        AppGlobals.GlobalState.PenaltyModeB = 0
                        AppGlobals.GlobalState.PenaltyAmountB = 0
                    Else
                        Me.CheckBoxFourteen.Checked = False
                        AppGlobals.GlobalState.PenaltyModeA = 0
                        AppGlobals.GlobalState.PenaltyAmountA = 0
                        AppGlobals.GlobalState.PenaltyModeB = 0
                        AppGlobals.GlobalState.PenaltyAmountB = 0
                    End If
                End If

                ' The query is assembled from string-table pieces in the order mode A, amount A,
                ' amount B, mode B. The branch name has its single quotes doubled so it stays
                ' inside its quoted SQL literal.
                AppGlobals.GlobalState.sendstring = StringTable.StringTable.GetResourceString(798312)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798354) & AppGlobals.GlobalState.PenaltyModeA & StringTable.StringTable.GetResourceString(798386)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798394) & AppGlobals.GlobalState.PenaltyAmountA & StringTable.StringTable.GetResourceString(798420)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798428) & AppGlobals.GlobalState.PenaltyAmountB & StringTable.StringTable.GetResourceString(798464)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798472) & AppGlobals.GlobalState.PenaltyModeB & StringTable.StringTable.GetResourceString(798508)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798516)
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798534) & Replace(AppGlobals.GlobalState.CurrentBranch, "'", "''") & StringTable.StringTable.GetResourceString(798554)
                ' The affected-row count is not inspected here, so the push, log and refresh that
                ' follow run whatever the update returns.
                DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.sendstring)

                Call 지사전체_기사_패널티PUSH()

                ' The log text is the combo text followed by the four values, separated by
                ' string-table pieces.
                Dim penaltyMessage As String = Me.GetTypeComboBox.Text & StringTable.StringTable.GetResourceString(798562) & AppGlobals.GlobalState.PenaltyModeA &
                                               StringTable.StringTable.GetResourceString(798570) & AppGlobals.GlobalState.PenaltyAmountA &
                                               StringTable.StringTable.GetResourceString(798578) & AppGlobals.GlobalState.PenaltyModeB &
                                               StringTable.StringTable.GetResourceString(798588) & AppGlobals.GlobalState.PenaltyAmountB

                ' The log target combines a string-table prefix with the current database name. It
                ' and the zeroed counter are the last two arguments to InsertLogEntry.
                Dim logCount As Long = 0 : Dim logTarget As String = StringTable.StringTable.GetResourceString(798644) & AppGlobals.GlobalState.DatabaseName
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(798598), StringTable.StringTable.GetResourceString(798612),
                                            penaltyMessage, StringTable.StringTable.GetResourceString(798624) & AppGlobals.GlobalState.CurrentBranch, logCount, logTarget)

                기사_콜_지연표시_구분하기()
            End If
        End Sub

        ''' <summary>
        ''' Saves a distance value in GlobalState.CMS_BANAN_Count and in the 배달시간_콤보2 column of 전표입력
        ''' for the current branch.
        ''' </summary>
        Private Sub SaveDistanceSettings(e As Object, g As EventArgs)
            Dim 요청허용개수 As Boolean = False
            If Me.GetStatusComboBox3.Text = "선택" Then
                요청허용개수 = True
                AppGlobals.GlobalState.CMS_BANAN_Count = 0
            Else
                ' A "1" is put in front of the entered digits before adding 100000, so leading
                ' zeros survive. For example, "25" becomes 125 and then 100125, "05" becomes
                ' 100105, and empty text becomes 100001.
                AppGlobals.GlobalState.CMS_BANAN_Count = Val("1" + Me.GetRateInput.TextNoComma) + 100000
            End If

            AppGlobals.GlobalState.sendstring = ""
            AppGlobals.GlobalState.sendstring += "UPDATE 전표입력 SET"
            AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798712)
            ' The count is written as a quoted text value.
            AppGlobals.GlobalState.sendstring += " 배달시간_콤보2 ='" & AppGlobals.GlobalState.CMS_BANAN_Count & "' "
            AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798764)
            AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(798782) & Replace(AppGlobals.GlobalState.CurrentBranch, "'", "''") & StringTable.StringTable.GetResourceString(798802)
            Dim mRecordAffected As Long = DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.sendstring)
            ' ExecuteSQL returns -1 on failure. Then a message is shown and the method ends
            ' before the log, push and refresh below.
            If Not mRecordAffected = -1 Then
            Else
                MsgBox("잠시 서버 처리실패.. 다시 시도 바람.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The log text is the combo text followed directly by the count, for example the combo
            ' text and then "100125", with no separator.
            Dim 비교부서1 As String = Me.GetStatusComboBox3.Text & AppGlobals.GlobalState.CMS_BANAN_Count


            Dim BBBBB1 As Long = 0 : Dim BBBBB2 As String = StringTable.StringTable.GetResourceString(798906) & AppGlobals.GlobalState.DatabaseName
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(798852), StringTable.StringTable.GetResourceString(798872),
                                            비교부서1, StringTable.StringTable.GetResourceString(798884) & AppGlobals.GlobalState.CurrentBranch, BBBBB1, BBBBB2)
            ' The push runs only after a successful update and a log entry; the display refresh
            ' comes last.
            Call 지사전체_기사_거리설정_PUSH()


            기사거리설정_표시하기_일괄()
        End Sub



        ''' <summary>
        ''' Saves the call delay time limit for the shop, after asking the user to confirm. If the
        ''' user declines, the text box is restored and nothing is saved.
        ''' </summary>
        Private Sub SaveCallDelaySetting(e As Object, g As EventArgs)


            ' Text is converted to Integer with Val, so empty or non-numeric text gives 0.
            Me._assignTimeLimit = CInt(Val(Me.GetAmountInput.TextNoComma))

            If MsgBox("설정하시겠습니까??", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' The limit is read again after the confirmation dialog and stored as the last
                ' confirmed value.
                Me._assignTimeLimit = CInt(Val(Me.GetAmountInput.TextNoComma))
                AppGlobals.GlobalState.Frm_0_Show_Row_9_OLD = Me._assignTimeLimit

            Else

                ' Puts the last confirmed limit back into the box; the Integer is converted
                ' implicitly to Text.
                CType(AmountInput, TextBox).Text = AppGlobals.GlobalState.Frm_0_Show_Row_9_OLD

                Exit Sub
            End If
            Dim iiiiXoldd As Integer = Me._assignTimeLimit
            If Me.GetActiveCheckBox12.Checked = True Then
                ' Ticking GetActiveCheckBox12 adds 1000 to the stored value, so a limit of 30 is
                ' saved as 1030 and 30 stays 30 when unticked.
                iiiiXoldd = 1000 + iiiiXoldd
            Else

            End If

            Me._assignTimeLimit = iiiiXoldd
            ' The old value keeps the typed limit, without the 1000 added for the checkbox.
            AppGlobals.GlobalState.Frm_0_Show_Row_9_OLD = CInt(Val(Me.GetAmountInput.TextNoComma))

            AppGlobals.GlobalState.sendstring = ""
            AppGlobals.GlobalState.sendstring += "UPDATE 상점 SET"
            AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(799132)
            ' The combined value, including any 1000, goes into the 부재중_부서경유 column as quoted
            ' text.
            AppGlobals.GlobalState.sendstring += " 부재중_부서경유 ='" & iiiiXoldd & "'"
            AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(799190)

            ' In debug mode the row is chosen by _callGroupName; otherwise it is chosen by the
            ' current branch. Both have their quotes doubled.
            If AppSettings.Defaults.IsDebugMode = True Then
                AppGlobals.GlobalState.sendstring += " WHERE 상호 ='" & Replace(Me._callGroupName, "'", "''") & "'"
            Else
                AppGlobals.GlobalState.sendstring += StringTable.StringTable.GetResourceString(799248) & Replace(AppGlobals.GlobalState.CurrentBranch, "'", "''") & StringTable.StringTable.GetResourceString(799268)
            End If

            Dim mRecordAffected62 As Long = DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.sendstring)
            If Not mRecordAffected62 = -1 Then
                ' CallDelaySetting is updated only on success, so it keeps its previous value when
                ' the update fails.
                AppGlobals.GlobalState.CallDelaySetting = iiiiXoldd
            Else
                MsgBox("잠시 서버 처리실패.. 다시 시도 바람.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim AAAa1 As Long = 0 : Dim BBb2 As String = StringTable.StringTable.GetResourceString(799376) & AppGlobals.GlobalState.DatabaseName
            ' The logged value is the combined value, for example 1030.
            Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(799318), StringTable.StringTable.GetResourceString(799344),
                                      iiiiXoldd, StringTable.StringTable.GetResourceString(799356) & AppGlobals.GlobalState.CurrentBranch, AAAa1, BBb2)

            ' The push runs before the display refresh, and the completion message is shown last.
            Call 지사설정_전표_최근_과거순_PUSH_공유대리점_해당상점_전체기사_20220208()

            Call 가배정표시_20240716()

            MsgBox("완료되었습니다.")
        End Sub
        ''' <summary>
        ''' Reloads the settings, hides the panel, and copies DatabaseName into SelectedDatabaseName
        ''' before the modal form opens. ShowDialog blocks until that form closes.
        ''' </summary>
        Private Sub OpenMainDialog(e As Object, g As EventArgs)

            App.Configuration.RecordLoader.LoadAllSettings()


            Me.GetPanelThree.Visible = False
            AppGlobals.GlobalState.SelectedDatabaseName = AppGlobals.GlobalState.DatabaseName

            My.Forms.Frm_0_Split_3_배치대리점관리_패트롤.ShowDialog()


        End Sub
        ''' <summary>
        ''' Uses the same reload, hide and database selection sequence as the handler above, then
        ''' opens the delivery area form modally.
        ''' </summary>
        Private Sub OpenDeliveryAreaSettings2(e As Object, g As EventArgs)

            App.Configuration.RecordLoader.LoadAllSettings()

            Me.GetPanelThree.Visible = False

            AppGlobals.GlobalState.SelectedDatabaseName = AppGlobals.GlobalState.DatabaseName

            My.Forms.frm_A_배달지역_설정_2025.ShowDialog()


        End Sub
        ''' <summary>
        ''' Opens the form directly, without hiding the panel or reloading settings.
        ''' </summary>
        Private Sub OpenPackagingSettings(e As Object, g As EventArgs)
            My.Forms.Frm_0_설정_2포장완료_상점별설정.ShowDialog()
        End Sub


        Private Sub OpenPasswordChange(e As Object, g As EventArgs)
            My.Forms.Frm_1_암호변경_2021.ShowDialog()
        End Sub
        Private Sub OpenConfigDialog(e As Object, g As EventArgs)
            GetPanelThree.Visible = False

            My.Forms.ConfigDialog.ShowDialog()

        End Sub
        ''' <summary>
        ''' Reloads the settings and hides the panel without opening any form.
        ''' </summary>
        Private Sub HideAndRelease(e As Object, g As EventArgs)
            App.Configuration.RecordLoader.LoadAllSettings()
            Me.GetPanelThree.Visible = False

        End Sub
        Private Sub OpenOptionsDialog(e As Object, g As EventArgs)
            GetPanelThree.Visible = False
            My.Forms.OptionsDialog.ShowDialog()

        End Sub
        Private Sub OpenDistanceSurchargeDialog(e As Object, g As EventArgs)
            GetPanelThree.Visible = False
            ' DoEvents processes pending window messages, so the hidden panel can repaint before
            ' the modal dialog blocks.
            Application.DoEvents()
            My.Forms.Frm_0_설정_거리_타사콜_즉시할증_할증모드_대리점일괄_설정.ShowDialog()

        End Sub
        ''' <summary>
        ''' Like the other plain openers, this shows the form modally and does not touch the panel
        ''' or the settings.
        ''' </summary>
        Private Sub OpenBannerAdSettings(e As Object, g As EventArgs)
            My.Forms.frm_0_설정_E_상점_배너광고만들기_20240811.ShowDialog()
        End Sub
        Private Sub OpenAdminInfo(e As Object, g As EventArgs)
            My.Forms.Frm_E_관리자정보.ShowDialog()
        End Sub
        Private Sub OpenNonMemberSettings(e As Object, g As EventArgs)
            My.Forms.frm_13_비회원_상점별_콜당차감설정_2024.ShowDialog()
        End Sub
    End Class
End Namespace
