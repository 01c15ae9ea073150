Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports DatePicking
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    Public Sub 기사_콜_남은시간순서로만보기(I_배달기사_콜_남은시간순서로만보기 As Integer)
        Dim S_설정값 As String

        G_strSQL = " UPDATE ZENNENO.DBO.법인이_직원에게_합당한_권한리스트관리 "
        If I_배달기사_콜_남은시간순서로만보기 = 1 Then
            G_strSQL &= " SET I_배달기사_콜_남은시간순서로만보기 = '1' "
            S_설정값 = "1"
        Else
            G_strSQL &= " SET I_배달기사_콜_남은시간순서로만보기 = '0' "
            S_설정값 = "0"
        End If

        ' The row is keyed by 법인코드 and 사원코드. Single quotes in _driverCode are doubled so the value
        ' stays inside its SQL string literal, e.g. ab'c is sent as ab''c.
        G_strSQL &= " WHERE 법인코드  = '" & CS_법인코드 & "' AND 사원코드 = '" & Replace(_driverCode, "'", "''") & "' "
        ' ExecuteSQL returning -1 counts as failure, but both branches are empty here. The log
        ' entry and MQTT notice below run whatever the UPDATE result was.
        If (ServerRegistry.Server01.ExecuteSQL(G_strSQL) <> -1) Then

        Else

        End If


        ' The stored flag text ('1' or '0') and the raw argument are both logged. Any argument
        ' other than 1, such as 2 or -1, is saved and logged as '0' but passed through as given.
        Call RecordLoader.InsertLogEntry("법인코드 기사" & CS_법인코드, S_설정값, "콜_남은시간순서로만보기", _driverCode, I_배달기사_콜_남은시간순서로만보기, "기사_콜_남은시간순서로만보기")
        ' HHmmss gives a six-digit time, e.g. 14:05:09 becomes 140509. It is joined into the MQTT
        ' log text below.
        Dim S_현재시간 As String = Format(Now(), "HHmmss")
        Dim S_대리점포인트유지잔액 As Long

        S_대리점포인트유지잔액 = L_대리점포인트유지잔액

        Dim S_sNAME4 As String = ""
        Dim S_로그2 As String = ""
        S_sNAME4 = "대리점포인트유지잔액" & S_대리점포인트유지잔액
        ' The parts are joined by underscores. For example, a balance of 5000 at 140509 gives the
        ' prefix, 5000_140509_, then the call-center ID.
        S_로그2 = "대리점유지잔액금액저장완료" & S_대리점포인트유지잔액 & "_" & S_현재시간 & "_" & Frm_로그인.CF_콜센터ID
        MqttService.CB_로그2_추가(S_sNAME4, S_로그2)

    End Sub

    Private Sub OnFormLoadHandler(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnImediateSave_Click(sender As Object, e As EventArgs)
        If MsgBox("대리점포인트 유지 설정금액은" & Chr(13) & "즉시 설정변경 되며" & Chr(13) & "기사콜 매칭시스템 랩 서버에 즉시 반영합니다." & Chr(13) & "설정변경을 하시겠습니까?", vbYesNo) = MsgBoxResult.Yes Then
            ' Commas are stripped before CLng parses the wage input. CLng throws on empty or
            ' non-numeric text. Answering No changes nothing.
            depositBalance = CLng(GetWageInput().TextNoComma)
            대리점금액유지잔액저장(depositBalance)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the balance into the same permission row as the other settings. On a -1 result it
    ''' shows an error and returns before logging, so a log entry is written only after a successful
    ''' UPDATE.
    ''' </summary>
    Public Sub 대리점금액유지잔액저장(L_대리점포인트유지잔액 As Long)


        G_strSQL = " UPDATE ZENNENO.DBO.법인이_직원에게_합당한_권한리스트관리 "
        G_strSQL &= " SET L_대리점포인트유지잔액 = '" & L_대리점포인트유지잔액 & "' "

        G_strSQL &= " WHERE 법인코드  = '" & CS_법인코드 & "' AND 사원코드 = '" & Replace(_driverCode, "'", "''") & "' "
        If (ServerRegistry.Server01.ExecuteSQL(G_strSQL) <> -1) Then

        Else
            MsgBox("대리점포인트 유지잔액 저장에 실패했습니다.", vbCritical)
            Exit Sub
        End If


        Call RecordLoader.InsertLogEntry("법인코드 기사" & CS_법인코드, "대리점포인트유지잔액", "대리점금액유지잔액저장", _driverCode, L_대리점포인트유지잔액, "대리점포인트유지잔액")

    End Sub

    Private Sub MoveVirtualAccountFormDown(sender As Object, e As EventArgs)
        ' Each call moves the virtual-account panel down by one unit and shows its new Top in the
        ' remark label, e.g. 120 becomes 121.
        Frm_상점_기사_가상계좌할당하기2021.GetPanel22().Top = Frm_상점_기사_가상계좌할당하기2021.GetPanel22().Top + 1
        GetRemarkLabel2().Text = Frm_상점_기사_가상계좌할당하기2021.GetPanel22().Top
    End Sub


    Private Sub VerifyPasswordAndResetAccount(sender As Object, e As EventArgs)


        ' Cleared before the dialog, so a value left over from an earlier prompt cannot satisfy
        ' the check. An empty result after the dialog means the user cancelled.
        G_sSecurityPassword = ""
        frm_사용자암호입력.ShowDialog()
        If G_sSecurityPassword = "" Then Exit Sub

        Dim 권한권한 As Integer


        Dim S_기본최고관리자 As String
        ' Reads the stored top-admin value for this 사원코드. The Case Else branch compares the
        ' entered password against it at both work levels.
        S_기본최고관리자 = ServerRegistry.Server01.GetOneValue("select 기본_최고_관리자 from ZENNENO.DBO.법인이_직원에게_합당한_권한리스트관리 WHERE 사원코드 = '" & Replace(_driverCode, "'", "''") & "'")

        권한권한 = 1

        ' Every path either shows the work-level message and exits, or falls through. Only a
        ' matching password reaches the withdrawal-account rewrite and the success message.
        Select Case 권한권한
            Case 0
                If G_b본사여부 Then
                    If G_i업무수준 = 1 Then
                        If G_sSecurityPassword = CS_부서_본사최고관리자 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                        Else
                            MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                            Exit Sub
                        End If
                    Else
                        If G_sSecurityPassword = CS_부서_현장최고관리자암호 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                        Else
                            MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                            Exit Sub
                        End If
                    End If
                Else
                    If G_i업무수준 = 1 Then
                        If G_sSecurityPassword = CS_부서_본사최고관리자 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                        Else
                            MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                            Exit Sub
                        End If
                    Else
                        If G_sSecurityPassword = CS_부서_본사관리자1818암호 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                        Else
                            MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                            Exit Sub
                        End If
                    End If
                End If
            Case Else
                If G_i업무수준 = 1 Then
                    If G_sSecurityPassword = S_기본최고관리자 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                    Else
                        MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                        Exit Sub
                    End If
                Else
                    If G_sSecurityPassword = S_기본최고관리자 Or G_sSecurityPassword = "<DEVELOPER_PASSWORD>" Then

                    Else
                        MsgBox("당신의 업무수준은 담당자급입니다. 출금계좌를 임의로 바꿀 수 없습니다.", vbCritical)
                        Exit Sub
                    End If
                End If

        End Select


        출금계좌_삭제후_다시기록한다_20251013()

        MsgBox("변경하신 출금계좌 번호 설정변경이 완료되었습니다.", vbOKOnly)
    End Sub

    Private Sub HandleMaskedTextMouseDown(sender As Object, e As MouseEventArgs)
        ' The masked box is fetched, filled by the date picker, then written back through
        ' SetBirthDateBox so the form shows the picked value.
        Dim 입력박스 As MaskedTextBox = GetBirthDateBox()
        DatePickerHelper.PickDateIntoMaskedBox(입력박스, "출금계좌 설정변경을 위한 확인 암호입력")
        SetBirthDateBox(입력박스)
    End Sub

    Private Sub HandleOptionMouseUp(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub HandleFormShown(sender As Object, e As EventArgs)

    End Sub

    Private Sub ShowCautionNotice(sender As Object, e As EventArgs)
        frm_8_주의사항.ShowDialog()
    End Sub


    ''' <summary>
    ''' Ten checkboxes are packed into one bit mask: 82=1, 4=2, 72=4, 22=8, 62=16, 3=32, 52=64,
    ''' 13=128, 9=256, 42=512. For example, checking 82, 72 and 9 gives 1+4+256=261.
    ''' </summary>
    Private Sub SaveAccessFlagsAndNotify(sender As Object, e As EventArgs)

        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim myConnection As New SqlClient.SqlConnection
        Dim S_S_sNAME4, S_sCmtor As String
        Dim S_sNumber As String = ""

        Dim S_도착시간 As String = Format(Now(), "HHmmss")
        On Error GoTo ErrHandler

        Dim i_TF As Integer
        ' The previous mask is kept in i_TF for two reasons. An unchanged selection exits before
        ' any database work, and the log entry records both the old and new values.
        i_TF = G_이용약관_선택항목

        G_이용약관_선택항목 = 0

        If GetCheckBox82().Checked = True Then
            G_이용약관_선택항목 = 1
        End If

        If GetCheckBox4().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 2
        End If

        If GetCheckBox72().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 4
        End If

        If GetCheckBox22().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 8
        End If

        If GetCheckBox62().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 16
        End If

        If GetCheckBox3().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 32
        End If

        If GetCheckBox52().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 64
        End If

        If GetCheckBox13().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 128
        End If

        If GetCheckBox9().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 256
        End If

        If GetCheckBox42().Checked = True Then
            G_이용약관_선택항목 = G_이용약관_선택항목 + 512
        End If


        If i_TF = G_이용약관_선택항목 Then
            Exit Sub
        Else

        End If


        G_strSQL = " UPDATE ZENNENO.DBO.법인이_직원에게_합당한_권한리스트관리 "
        G_strSQL &= " SET 이용약관_선택항목 = '" & G_이용약관_선택항목 & "' "

        G_strSQL &= " WHERE 법인코드  = '" & CS_법인코드 & "' AND 사원코드 = '" & Replace(_driverCode, "'", "''") & "' "
        ' A -1 result shows a message and stops before the log entry, the name lookup and the MQTT
        ' notice.
        If (ServerRegistry.Server01.ExecuteSQL(G_strSQL) <> -1) Then

        Else
            MsgBox("이용약관 선택항목 저장에 실패했습니다.", vbCritical)
            Exit Sub
        End If

        Dim S_대리점콜공유시간 As Integer

        Call RecordLoader.InsertLogEntry("법인코드 기사" & CS_법인코드, i_TF, G_이용약관_선택항목, _driverCode, 0, "이용약관_선택항목")


        ' The value returned by this batch, the employee's 사원명, becomes S_sNumber and appears in
        ' both MQTT texts.
        G_strSQL &= " ; SELECT 사원명 FROM ZENNENO.DBO.법인이_직원에게_합당한_권한리스트관리 WHERE 사원코드 = '" & Replace(_driverCode, "'", "''") & "' "
        S_sNumber = ServerRegistry.Server01.GetOneValue(G_strSQL)

        ' Loops at most six times, sleeping one second each time. It stops early once
        ' GG_로그기록_입력남아있는카운트 returns True, so the notice is delayed by up to about six seconds.
        For S_대리점콜공유시간 = 0 To 5
            If MqttService.GG_로그기록_입력남아있는카운트() Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next

        S_sCmtor = "배달기사 이용약관 선택옵션 변경" & S_sNumber
        S_S_sNAME4 = "이용약관선택항목변경" & S_sNumber & "_" & S_도착시간 & "_이용약관변경"
        MqttService.CB_로그2_추가(S_sCmtor, S_S_sNAME4)


        MsgBox("포인트 약관 선택이 완료되었습니다.", vbCritical)
        Exit Sub
' Any runtime error after On Error lands here and is shown with Err.Description. Nothing is rolled
' back, so G_이용약관_선택항목 may already hold the new mask.
ErrHandler:
        MsgBox("이용약관 선택항목 저장 중 오류가 발생했습니다." & Chr(13) & Err.Description, vbCritical)


    End Sub

End Class
End Namespace
