' Validates and saves a driver record from this form, and posts two kinds of ledger entries
' through ReportBuilder.SaveRecord: a fixed amount when this month's call count falls inside a
' contracted band, and a per-call amount for prepaid calls. 기사_변경저장하기 runs checks in a fixed
' order, exiting at the first failure. It then either registers a new driver, when
' _selectedDriverId2 is 0, or updates the selected one. Both settlement methods do nothing when
' Defaults.RetryCount is 1. They read shared limits and amounts from GlobalState and the counts
' filled in by 이달_전일까지_누적콜수_계산하기 and 당일_콜수_검사하기.
Option Explicit On
Imports AppSettings
Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Empty body, so any event wired to it has no effect.
    ''' </summary>
    Private Sub HandleGridCellEvent(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Private Sub tmr_TextChanged1(sender As Object, e As EventArgs)


    End Sub
    Public Sub 기사_변경저장하기()
        Dim StrNew As String
        Dim m_주민번호정상입력 As Boolean
        기사_text자료를변수로옮기기()
        System.Windows.Forms.Application.DoEvents()

        ' The banned-word check on the name applies only to new records, where _selectedDriverId2
        ' is 0.
        If GetTextBoxName().Text.Trim <> "" And (_selectedDriverId2 = 0) Then
            If GetTextBoxName().Text.IndexOf("주유소") >= 0 Or GetTextBoxName().Text.IndexOf("싸롱") >= 0 Or
                    GetTextBoxName().Text.IndexOf("유흥") >= 0 Or GetTextBoxName().Text.IndexOf("단란") >= 0 Or
                    GetTextBoxName().Text.IndexOf("오락") >= 0 Or GetTextBoxName().Text.IndexOf("성인") >= 0 Then
                MsgBox("상호에 주유소, 싸롱, 유흥, 단란주점에 오락실, 성인과 같은 용어는 사용할 수 없습니다. 확인하십시요.", vbCritical)
                Exit Sub
            End If
        End If


        ' Asks for confirmation only when field 21 is 1 and field 22 is 0, and only if either
        ' field differs from its loaded value; answering No aborts the save.
        If Val(CurrentFields(21)) = 1 And Val(CurrentFields(22)) = 0 Then
            If OriginalFields(22) <> CurrentFields(22) Or CurrentFields(21) <> OriginalFields(21) Then
                If MsgBox("청약철회가 1회인데 청약철회 되지않은콜이 0건으로 되어있습니다. 계속 진행하시겠습니까?",
                           vbYesNo) = vbYes Then
                Else
                    Exit Sub
                End If
            End If
        End If

        ' New records need at least 6 trimmed characters in the phone box, which is used as the
        ' login password.
        If Len(Trim(GetTextBoxPhone().Text)) < 6 And _selectedDriverId2 = 0 Then
            MsgBox("비밀번호를 6자 이후의 영문,숫자로 설정하십시요.", vbCritical)
            Exit Sub
        End If
        If CurrentFields(8) = "" Or CurrentFields(9) = "" Then
            MsgBox("양도수수료, 청약철회취소 수수료 를 입력하십시요.", vbCritical)
            Exit Sub
        End If
        ' RecordExists is reset before the lookup, so a stale True from an earlier check cannot
        ' block this save.
        If _selectedDriverId2 = 0 Or (CurrentFields(8) <> OriginalFields(8)) Then
            GlobalState.RecordExists = False
            RecordLoader.CheckRecordExistsByMode(GetTextBoxPhone().Text, StringTable.StringTable.GetResourceString(660022))
            If GlobalState.RecordExists Then
                MsgBox("사용할 수 없는 비밀번호입니다. 다른번호로 설정해주십시요.", vbCritical)
                Exit Sub

            End If
        End If
        ' The duplicate-name lookup runs only when the name is new or changed; an empty name is
        ' rejected outright.
        If GetTextBoxName().Text.Trim <> "" And (CurrentFields(1) <> OriginalFields(1) Or _selectedDriverId2 = 0) Then
            RecordLoader.CheckRecordExistsSimple(GetTextBoxName().Text.Trim, GlobalState.DatabaseName)
            If GlobalState.NameExists Then
                MsgBox("[" & GetTextBoxName().Text & "] 은(는) 사용할 수 없는 이름입니다. 다른 이름으로 설정해 주십시요", vbCritical)
                Exit Sub
            End If
        ElseIf GetTextBoxName().Text.Trim = "" Then
            MsgBox("대리점 기사님들의 ID 통용되므로 상호를 넣지않으면 ID로 사용됩니다. 중복되지않는 상호 또는 임의의 문자를 입력하십시요.", vbCritical)
            Exit Sub
        End If
        ' When the checkbox is off, the three related fields are cleared so no stale values are
        ' saved.
        If GetCheckBox22().Checked Then
            If GetComboBox14().Text = "" Or GetComboBox23().Text = "" Then
                MsgBox("관계사에 직영 또는 알뜰을 선택하셨다면 직영및 알뜰에서 발급한 ID와 PassWord를 넣어주십시요.", vbCritical)
                Exit Sub
            End If
            If GetTextBox13().Text = "" Then
                MsgBox("관계사에 직영 또는 알뜰을 선택하셨다면 계약서상의 대리점 ShowRoom명을 넣어주십시요.", vbCritical)
                Exit Sub
            End If
        Else
            GetComboBox14().Text = ""
            GetComboBox23().Text = ""
            GetTextBox13().Text = ""
        End If

        ' If any identity part is blank and PreviousNote is set, the save stops silently.
        ' Otherwise the user is sent to tab 1 and shown a dialog, but the save still continues.
        If GetFirstTextBox().Text.Trim = "" Or GetThirdTextBox().Text.Trim = "" Or GetEventedTextBox().Text.Trim = "" Then
            If PreviousNote <> "" Then    '초기자료가 서버명자료 있을 경우 가입자성명을 null로 바꿀 경우는 해지하는 경우임
                Exit Sub
            End If
            GetMainTabControl().SelectedIndex = 1
            frm_8_주의사항.ShowDialog()
        Else
            m_주민번호정상입력 = False
            Call 주민번호형식_검사하기_20220311(m_주민번호정상입력)
            If m_주민번호정상입력 = False Then
                ' A failed format check blocks saving only when YearComboBox reads "개인"; other
                ' types proceed without it.
                If YearComboBox().Text <> "개인" Then

                Else
                    MsgBox("개인일 경우ㅐ만 주민번호, 여권번호 검사를 수행합니다.")
                    Exit Sub
                End If

            Else
                ' A valid identity number is stored as the concatenation of the third and evented
                ' boxes, for example "900101" + "1234567".
                GetTextBoxCode().Text = GetThirdTextBox().Text + GetEventedTextBox().Text
                CurrentFields(0) = GetTextBoxCode().Text
            End If
        End If
        If YearComboBox().Text = "개인" Then
        Else
            If GetSearchTextBox().Text.Trim = "" Then
                GetMainTabControl().SelectedIndex = 1
                frm_8_주의사항.ShowDialog()
            Else


            End If
        End If

        If GetStatusCheckBox().Checked Then
            If GetInputTextBox().Text.Trim = "" Then
                MsgBox("대행사 콜을 선택하셨다면 대행사명을 입력하십시요.", vbCritical)
                Exit Sub
            End If
        End If
        GetTextBoxName().Enabled = False
        ' The trimmed name is captured before the form is cleared and reloaded, because the ledger
        ' calls below use it afterwards.
        StrNew = GetTextBoxName().Text.Trim

        If _selectedDriverId2 = 0 Then '신규
            If 기사_배달원신규가입() Then
                IsDataChanged = True
                _selectedDriverId2 = 0

                기사_입력항목을clear하기()
                기사_기본자료읽기()

                ' Only when RetryCount is 1, a new driver's opening balance is read by name. A
                ' positive balance is posted back negated, so a balance of 5000 is recorded as
                ' -5000 in all three amount arguments.
                If Defaults.RetryCount = 1 Then
                    ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, "", StrNew, GlobalState.DatabaseName, PaymentType)

                    If _balanceAmount3 > 0 Then
                        ReportBuilder.RunSqlUpdate(_balanceAmount3 * -1, "배달원이고 최초금액 신규등록", 0, StrNew & "앱으로 신규가입기사로  초기금액 기사에게 지급함", StrNew,
                                   GlobalState.DatabaseName, Format(Now, "yyyy-MM-dd") & StringTable.StringTable.GetResourceString(660528),
                                   _balanceAmount3 * -1, 0, _balanceAmount3 * -1, StringTable.StringTable.GetResourceString(660540), 0)
                    End If
                Else
                End If
            Else
            End If
        Else ' 관리자
            ' In the update branch, changing the name aborts the save, even if the name passed the
            ' duplicate check above.
            If CurrentFields(1) <> OriginalFields(1) Then
                MsgBox("기사상호를 변경하면 로그인정보가 변할수 있습니다. 변경하지않으셨으면 원래있던 상호로 다시 되돌려 주세요.", vbCritical)
                Exit Sub
            End If
            If 기사_배달원내용변경() Then
                IsDataChanged = True
                기사_입력항목을clear하기()
                기사_기본자료읽기()
            Else
            End If

        End If
    End Sub

    ''' <summary>
    ''' Posts GlobalState.CallLimitAmount once when this month's calls before today plus today's
    ''' calls fall within CallLimitMin..CallLimitMax inclusive. It is skipped when RetryCount is 1,
    ''' or when the minimum or the amount is 0.
    ''' </summary>
    Public Sub 상점_콜제한설정4일경우_초과콜금액정산하기_20220413_재등록(ByVal I_차감종류 As Integer)
        Dim StrTmp As String

        If Defaults.RetryCount = 1 Then '대리점전용위한 버전
        Else
            If GlobalState.CallLimitMin = 0 Or GlobalState.CallLimitAmount = 0 Then '콜제한없음
            Else
                이달_전일까지_누적콜수_계산하기()
                당일_콜수_검사하기()
                ' Example: with Min 100, Max 200, 150 calls before today and 10 today, the total
                ' of 160 qualifies, but 99 or 201 would not.
                If MonthlyCallsBeforeToday + TodayCallCount >= GlobalState.CallLimitMin And MonthlyCallsBeforeToday + TodayCallCount <= GlobalState.CallLimitMax Then
                    ' A negative I_차감종류 selects the message and resource strings that report the
                    ' total plus one, which is 161 in the example above.
                    If I_차감종류 < 0 Then
                        StrTmp = StringTable.StringTable.GetResourceString(660622) & GlobalState.CallLimitMin & "콜 이상 " & GlobalState.CallLimitMax &
                                 "콜 이하로 계약되있음. " & (MonthlyCallsBeforeToday + TodayCallCount + 1) &
                                "콜이므로 휴무조정금을(없으면 전날조정금에서) 지급함."
                        ReportBuilder.SaveRecord(GlobalState.CallLimitAmount, StringTable.StringTable.GetResourceString(660668), 0, StrTmp, OperatorId, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(660674))
                    Else
                        StrTmp = StringTable.StringTable.GetResourceString(660682) & GlobalState.CallLimitMin & "콜 이상 " & GlobalState.CallLimitMax &
                                 "콜 이하로 계약되있음. " & (MonthlyCallsBeforeToday + TodayCallCount) & "콜이므로 코드"
                        ReportBuilder.SaveRecord(GlobalState.CallLimitAmount, StringTable.StringTable.GetResourceString(660728), 0, StrTmp, OperatorId, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(660734))
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Posts GlobalState.PerCallAmount for a new call only when Itmp_선불여부1 is 1, PaymentMode is 3
    ''' and the amount is positive. The note combines a fixed prefix with PerCallNote.
    ''' </summary>
    Public Sub 선불콜당차감출금하기_20220413_재등록용(ByVal Itmp_선불여부1 As Integer)
        Dim StrTmp_지사메모 As String

        If Defaults.RetryCount = 1 Then '대리점전용위한 버전
            Exit Sub
        End If
        '선불콜당 차감출금하기
        If Itmp_선불여부1 = 1 Then '새콜을 선불방법으로 배왼
            If GlobalState.PaymentMode = 3 Then '콜당 후불
                If GlobalState.PerCallAmount > 0 Then
                    StrTmp_지사메모 = " 콜당+입금 금액(( " & GlobalState.PerCallNote
                    ReportBuilder.SaveRecord(GlobalState.PerCallAmount, StringTable.StringTable.GetResourceString(660758), 0, StrTmp_지사메모, OperatorId, GlobalState.DatabaseName, " ")

                End If
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps and inclusive band check as the _재등록 variant above; only the resource
    ''' strings used for the message prefix and the record labels differ.
    ''' </summary>
    Public Sub 상점_콜제한설정4일경우_초과콜금액정산하기(ByVal I_차감종류 As Integer)
        Dim StrTmp As String


        If Defaults.RetryCount = 1 Then '대리점전용위한 버전
        Else
            If GlobalState.CallLimitMin = 0 Or GlobalState.CallLimitAmount = 0 Then '콜제한없음
            Else
                이달_전일까지_누적콜수_계산하기()
                당일_콜수_검사하기()
                If MonthlyCallsBeforeToday + TodayCallCount >= GlobalState.CallLimitMin And MonthlyCallsBeforeToday + TodayCallCount <= GlobalState.CallLimitMax Then
                    ' As in the other variant, a negative deduction kind reports the count plus
                    ' one in the memo.
                    If I_차감종류 < 0 Then
                        StrTmp = StringTable.StringTable.GetResourceString(660774) & GlobalState.CallLimitMin & "콜 이상 " & GlobalState.CallLimitMax &
                                 "콜 이하로 계약되있음. " & (MonthlyCallsBeforeToday + TodayCallCount + 1) &
                                "콜이므로 휴무조정금을(없으면 전날조정금에서) 지급함."
                        ReportBuilder.SaveRecord(GlobalState.CallLimitAmount, StringTable.StringTable.GetResourceString(660820), 0, StrTmp, OperatorId, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(660826))
                    Else
                        StrTmp = StringTable.StringTable.GetResourceString(660834) & GlobalState.CallLimitMin & "콜 이상 " & GlobalState.CallLimitMax &
                                 "콜 이하로 계약되있음. " & (MonthlyCallsBeforeToday + TodayCallCount) & "콜이므로 코드"
                        ReportBuilder.SaveRecord(GlobalState.CallLimitAmount, StringTable.StringTable.GetResourceString(660880), 0, StrTmp, OperatorId, GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(660886))
                    End If
                End If
            End If

        End If
    End Sub
End Class

End Namespace
