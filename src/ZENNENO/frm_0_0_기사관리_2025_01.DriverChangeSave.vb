' Validates the driver record edited on this form and saves it, stopping at the first failed check
' with a message box. Current inputs are first copied into CellValues, then compared with
' CellValueCopies to find changed fields. The RecordLoader checks report through flags in
' AppGlobals.GlobalState. A DriverId of 0 means a new driver, which is registered and may get an
' opening charge entry; any other value updates the existing driver. Both successful paths set
' IsSaved, clear the inputs and reload the base data.
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    ''' <summary>
    ''' Passed with the next four fields to ReadRecordDetailsExtended; after that call, a value
    ''' above zero leads to a payment entry for the newly registered driver.
    ''' </summary>
    Private ChargeAmount2 As Long
    Private CommissionAmount As Long
    Private SequenceNumber As Long
    Private BatchNumber As Long
    Private RevisionNumber As Long

    Public Sub 기사_변경저장하기()

        ' Must run first, because every later check reads CellValues, and these must reflect the
        ' current text boxes.
        Call 기사_text자료를변수로옮기기()
        Application.DoEvents()
        Dim BTD_주민번호뒷자리 As Boolean
        ' Forbidden characters are checked only for a new driver with a non-blank ID; an existing
        ' driver's ID is not rechecked here.
        If GetDriverIdTextBox().Text.Trim <> "" And DriverId = 0 Then
            If GetDriverIdTextBox().Text.IndexOf("'") >= 0 Or GetDriverIdTextBox().Text.IndexOf(Chr(34)) >= 0 Or GetDriverIdTextBox().Text.IndexOf("\") >= 0 Or GetDriverIdTextBox().Text.IndexOf(",") >= 0 Or GetDriverIdTextBox().Text.IndexOf("<") >= 0 Or GetDriverIdTextBox().Text.IndexOf(">") >= 0 Then
                MsgBox("기사 아이디에는 다음 문자를 사용할 수 없습니다.[']  [""]  [\]  [,]  [<]  [>]", vbCritical)
                Exit Sub
            End If
        End If

        '실기계번호 입력여부 확인하기
        If Val(CellValues(21)) = 1 And Val(CellValues(22)) = 0 Then
            ' The missing real machine number is reported only when field 21 or 22 differs from
            ' its loaded copy; answering Yes continues the save.
            If CellValueCopies(22) <> CellValues(22) Or CellValues(21) <> CellValueCopies(21) Then
                If MsgBox("실기계번호가 입력되지 않았습니다." + vbCrLf +
                       "입력을 완료 후 [기사정보저장] 암호 입력 바랍니다.(암호[6482])" + vbCrLf +
                       "그냥 진행하시겠습니까?", vbYesNo) = vbYes Then
                Else
                    Exit Sub
                End If
            End If
        End If

        ' A new driver needs a shared ID of at least six characters after trimming.
        If Len(Trim(GetSharedIdTextBox().Text)) < 6 And DriverId = 0 Then
            MsgBox("아이디는 2자 이상 3자 한글로 6자리 이상 기재 하십시오." + vbCrLf + "(ACE774 -예제)", vbCritical)
            Exit Sub
        End If

        If CellValues(8) = "" Or CellValues(9) = "" Then
            MsgBox("기사의 대리점 코드는 필수 입력사항입니다." + vbCrLf + "반드시 입력하시기 바랍니다.", vbCritical)
            Exit Sub
        End If

        ' The flag is reset before the check so that a True left by an earlier call cannot block
        ' this save. The check runs only for a new driver or when the agency code changed.
        If DriverId = 0 Or CellValues(8) <> CellValueCopies(8) Then
            AppGlobals.GlobalState.SharedIdBlocked = False
            App.Configuration.RecordLoader.CheckRecordExistsByMode(GetSharedIdTextBox().Text, "check")
            If AppGlobals.GlobalState.SharedIdBlocked Then
                MsgBox("죄송합니다." + vbCrLf +
                    "현재 고객님의 권한으로는 기사 대리점코드를 변경할 수가 없습니다.", vbCritical)
                Exit Sub
            End If
        End If

        '기사 아이디 체크하기
        If GetDriverIdTextBox().Text.Trim <> "" And
            (CellValues(1) <> CellValueCopies(1) Or DriverId = 0) Then

            ' Duplicate lookup runs only for a new driver or a changed ID, and DriverIdExists is
            ' read right after it.
            App.Configuration.RecordLoader.CheckRecordExistsSimple(GetDriverIdTextBox().Text.Trim, _driverCode)
            If AppGlobals.GlobalState.DriverIdExists Then
                MsgBox(GetDriverIdTextBox().Text + "는 이미 사용중인 아이디 입니다." + vbCrLf + "다른 아이디를 사용하시기 바랍니다.", vbCritical)
                Exit Sub
            End If
        ElseIf GetDriverIdTextBox().Text.Trim = "" Then
            MsgBox("기사 아이디는 필수 입력사항입니다." + vbCrLf + "반드시 입력하시기 바랍니다.", vbCritical)
            Exit Sub
        End If

        '년,월,일 입력여부 확인하기
        If GetCheckBox102().Checked Then
            ' With this box checked, the date fields must be filled; unchecked, the else branch
            ' blanks them so stale values are not saved.
            If GetComboBox1().Text = "" Or GetComboBox2().Text = "" Then
                MsgBox("퇴사후 수정 가능일 년,월,일이 입력되지 않았습니다.", vbCritical)
                Exit Sub
            End If
            If GetTextBox1().Text = "" Then
                MsgBox("퇴사후 수정 가능일 년월년 입력되지 않았습니다.", vbCritical)
                Exit Sub
            End If

        Else
            GetComboBox1().Text = ""
            GetComboBox2().Text = ""
            GetTextBox1().Text = ""
        End If

        ' If any of these three is blank and Category is set, the save stops silently; otherwise
        ' tab 1 is shown with the caution dialog.
        If GetTextBox06().Text.Trim = "" Or GetTextBox08().Text.Trim = "" Or GetTextBox07().Text.Trim = "" Then
            If Category <> "" Then
                Exit Sub
            End If
            GetTabControl01().SelectedIndex = 1
            My.Forms.frm_8_주의사항.ShowDialog()
            Exit Sub

        Else
            BTD_주민번호뒷자리 = False
            ' The flag starts False and is read after the call. If it is still False, the save
            ' stops unless BulkMode is 1, which continues without rebuilding the resident number.
            Call 주민번호형식_검사하기_20220311(BTD_주민번호뒷자리)
            If Not BTD_주민번호뒷자리 Then
                If BulkMode <> 1 Then
                    MsgBox("주민번호형식을 확인하여주세요!", vbOKOnly)
                    Exit Sub
                End If

            Else
                ' Joins TextBox08 then TextBox07 into the resident number and stores it in
                ' CellValues(0).
                GetResidentNumberTextBox().Text = GetTextBox08().Text + GetTextBox07().Text
                CellValues(0) = GetResidentNumberTextBox().Text
            End If
            If BulkMode <> 1 Then
                If GetSearchTextBox().Text.Trim = "" Then
                    GetTabControl01().SelectedIndex = 1
                    My.Forms.frm_8_주의사항.ShowDialog()
                    Exit Sub
                End If
            End If

            '직무대행 선택시 사유입력 체크
            If GetCheckBox12().Checked Then
                If GetTextBox2().Text.Trim = "" Then
                    MsgBox("직무대행 사유를 입력하여 주십시요.", vbCritical)
                    Exit Sub
                End If
            End If
            GetDriverIdTextBox().Enabled = False

            Dim A_이름 As String = GetDriverIdTextBox().Text.Trim

            ' Whether registration succeeds or fails, this branch exits, so the update path below
            ' serves only existing drivers.
            If DriverId = 0 Then
                If 기사_배달원신규가입() Then
                    IsSaved = True
                    DriverId = 0
                    Call 기사_입력항목을clear하기()

                    Call 기사_기본자료읽기()

                    If AppSettings.Defaults.RetryCount = 1 Then
                        Dim BTD_적요1 As String = A_이름
                        Dim BTD_적요2 As String = ""
                        Call App.DataAccess.ReportBuilder.ReadRecordDetailsExtended(ChargeAmount2, CommissionAmount, SequenceNumber, BatchNumber, RevisionNumber, BTD_적요2, BTD_적요1, _driverCode, AgencyCode)
                        If ChargeAmount2 > 0 Then

                            ' For example, ChargeAmount2 of 5000 gives -5000, passed in all three
                            ' amount positions with a memo of the name plus "님 등록" and a time such
                            ' as "14:05-지급".
                            Dim BTD_금액 As Long = ChargeAmount2 * -1
                            Dim BTD_입금 As Long = 0
                            Dim BTD_메모 As String = BTD_적요1 + "님 등록"
                            Dim BTD_자료입력시간 As String = Format(Now(), "HH:mm") + "-지급"
                            Dim BTD_통장내역 As Long = 0
                            Dim BTD_상태 As String = "개별입금전산등록"
                            Dim BTD_결과 As Int32 = 0


                            App.DataAccess.ReportBuilder.RunSqlUpdate(BTD_금액, "기사", BTD_입금, BTD_메모, BTD_적요1, _driverCode, BTD_자료입력시간, BTD_금액, BTD_통장내역, BTD_금액, BTD_상태, BTD_결과)

                        End If

                    End If


                Else
                    Exit Sub

                End If
                Exit Sub
            End If

            Call 대리점_기사설정_변경저장확인()

            ' An existing driver's ID cannot be changed through this save; the user is told to use
            ' the start-password change instead.
            If CellValues(1) <> CellValueCopies(1) Then
                MsgBox("기사 아이디가 변경될 시에 반드시 [시작비밀번호변경]을 클릭하여 주십시요!", vbCritical)
                Exit Sub

            Else
                If 기사_배달원내용변경() Then

                    IsSaved = True

                    Call 기사_입력항목을clear하기()

                    Call 기사_기본자료읽기()

                End If
            End If
        End If

    End Sub
End Class
End Namespace
