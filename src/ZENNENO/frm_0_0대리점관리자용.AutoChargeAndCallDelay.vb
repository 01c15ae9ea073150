' Handles the agency admin form's checkboxes for prepaid rider auto-charge, call-assignment delay
' and assignment-cancel limits, and saves each choice to TB_RIDER_INFO. Each handler first asks
' for confirmation with a MsgBox. On Yes it sets the matching GlobalState fields and calls a save
' routine; on No it puts the checkbox back to its earlier state. Each save routine builds an
' UPDATE in the shared GlobalState.g_sql and scopes it by rider_ccity, using either
' ReportBuilder.ItemName or GlobalState.DatabaseName. It runs the UPDATE through
' ServerRegistry.Database.ExecuteSQL and writes a log entry with
' RecordLoader.InsertLogEntryWithPrefix only when the UPDATE does not return -1.
Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
	Inherits System.Windows.Forms.Form

    Private Sub OnPrepaidAutoChargeClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' By the time Click runs, CheckBox4.Checked already holds the new state, so this branch
        ' means the user has just ticked the box.
        If CheckBox4.Checked = True Then
            If MsgBox("콜마감 자료건수 참고표시를 선택 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBox4.Checked = True
                GlobalState.multiplier = 1
                기사_선불배달기사자동충전하기(1)
            Else
                ' On No the tick is undone and multiplier goes back to 0 without saving, so the
                ' form and the database stay as they were.
                CheckBox4.Checked = False
                GlobalState.multiplier = 0
            End If
        Else
            If MsgBox("콜마감 자료건수 참고표시를 취소 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBox4.Checked = False
                GlobalState.multiplier = 0
                기사_선불배달기사자동충전하기(0)

            Else
                ' On No the box is re-ticked and multiplier restored to 1, again without a
                ' database call.
                CheckBox4.Checked = True
                GlobalState.multiplier = 1
            End If
        End If


    End Sub

    Private Sub HandleNoOpClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Works like OnPrepaidAutoChargeClick and writes the same allow_userint1 column, but is driven
    ''' by CheckBoxThirteen.
    ''' </summary>
    Private Sub OnSecondaryPrepaidToggleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CheckBoxThirteen.Checked = True Then

            If MsgBox("배정완료후 목적지 요금정보 재등록을 허용하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxThirteen.Checked = True
                GlobalState.multiplier = 1
                기사_선불배달기사자동충전하기(1)
            Else
                CheckBoxThirteen.Checked = False
                GlobalState.multiplier = 0

            End If

        Else

            If MsgBox("배정완료후 목적지 요금정보 재등록을 금지하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxThirteen.Checked = False
                GlobalState.multiplier = 0
                기사_선불배달기사자동충전하기(0)
            Else
                CheckBoxThirteen.Checked = True
                GlobalState.multiplier = 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Any argument other than 1 is treated as off, so 2 or -1 writes allow_userint1 = 0.
    ''' </summary>
    Public Sub 기사_선불배달기사자동충전하기(ByVal I_선불배달기사자동충전 As Integer)

        GlobalState.g_sql = "UPDATE TB_RIDER_INFO "

        Dim S선불배달기사자동충전 As String

        If I_선불배달기사자동충전 = 1 Then
            GlobalState.g_sql = GlobalState.g_sql & " SET  allow_userint1 = 1 "
            S선불배달기사자동충전 = "자동충전하기(체크)"

        Else
            GlobalState.g_sql = GlobalState.g_sql & " SET  allow_userint1 = 0 "
            S선불배달기사자동충전 = "자동충전하기(체크해제)"

        End If

        ' The extended note stays empty unless a single selected item supplies the scope.
        Dim S확장적요 As String

        S확장적요 = ""

        If GetActiveCheck.Checked = True Then

            ' The UPDATE is limited to ReportBuilder.ItemName only when GetActiveCheck is ticked
            ' and FailedCount is exactly 1; any other count falls back to the database name.
            If ReportBuilder.FailedCount = 1 Then

                GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(ReportBuilder.ItemName)

                S확장적요 = "ATM7vehicle자동충전얼마:" & ReportBuilder.ItemName

            Else

                ' Example: with DatabaseName "A" and argument 1, the final text is "UPDATE
                ' TB_RIDER_INFO  SET  allow_userint1 = 1  WHERE rider_ccity = 'A'".
                GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(GlobalState.DatabaseName)
            End If

        Else

            GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(GlobalState.DatabaseName)

        End If

        ' A result of -1 is the only case treated as failure; it stops the method before any log
        ' entry is written.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_sql) = -1 Then
            MsgBox("자동충전 설정 저장에 실패했습니다.", MsgBoxStyle.Critical)
            Exit Sub

        Else

        End If

        Dim S거래처코드 As String = "시간기록내용_기록_2152_"
        Dim S거래처명 As String = S선불배달기사자동충전
        Dim S사번 As String = "여부:"
        Dim S차량번호 As String = GlobalState.DatabaseName
        Dim N메시지길이 As Long = 0
        Dim S수정모드 As String = "여부 : 0"

        ' The log records the checked or unchecked label as the name field and the database name
        ' as the vehicle field.
        RecordLoader.InsertLogEntryWithPrefix(S거래처코드, S거래처명, S사번, S차량번호, N메시지길이, S수정모드, S확장적요)


    End Sub

    Private Sub btnChk콜지연용_콜배정지연시간변경_DaeriCode_OLD20240815_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        기사_콜지연시간_내용기록하기_2025_일괄()
        ' This notice appears after every call, including when the routine above returned early on
        ' No or on a failed save.
        MsgBox("2025년 1월쪽 값이 0일경우 이전값으로 자동변경", MsgBoxStyle.Critical)
    End Sub
    Public Sub 기사_콜지연시간_내용기록하기_2025_일괄()
        Dim N메시지길이 As Long
        Dim S수정모드 As String


        If CheckBoxFourteen.Checked = True Then

            ' Case Else leaves all four globals unchanged, but the method still goes on to save
            ' and log their current values.
            Select Case RegionComboBox.Text

                Case "1월15일이전꺼"
                    If MsgBox("1월15일 이전 콜지연 시간 설정을 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        CheckBoxFourteen.Checked = True
                        GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before = 1
                        ' Val reads the leading digits of the text and yields 0 for text with no
                        ' leading number, so CInt gets 0 rather than raising an error. Selecting
                        ' "after" zeroes the "before" pair, and the other case does the reverse.
                        GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before = CInt(Val(GetAmountInput2.TextNoComma))
                        GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after = 0
                        GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after = 0
                    Else
                        Exit Sub
                    End If

                Case "1월15일이후꺼"
                    If MsgBox("1월15일 이후 콜지연 시간 설정을 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        CheckBoxFourteen.Checked = True
                        GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after = 1
                        GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after = CInt(Val(GetAmountInput2.TextNoComma))
                        GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before = 0
                        GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before = 0

                    Else
                        Exit Sub
                    End If

                Case Else


            End Select

        Else

            ' Unticking clears both pairs to 0 on Yes. On No the method exits, so the box stays
            ' unticked while the globals keep their earlier values.
            If MsgBox("콜지연 시간 설정을 변경 취소 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoxFourteen.Checked = False
                GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before = 0
                GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before = 0
                GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after = 0
                GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after = 0
            Else
                Exit Sub
            End If


        End If


        GlobalState.g_sql = "UPDATE TB_RIDER_INFO "

        ' The four values are packed into a single string column. Example: "after" with input 30
        ' stores '이전사용:0/이전초:0/이후초:30/이후사용:1/'.
        GlobalState.g_sql = GlobalState.g_sql & " SET allow_userstring6_2025 = '이전사용:" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before & "/"
        GlobalState.g_sql = GlobalState.g_sql & "이전초:" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before & "/"
        GlobalState.g_sql = GlobalState.g_sql & "이후초:" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after & "/"
        GlobalState.g_sql = GlobalState.g_sql & "이후사용:" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after & "/' "

        Dim S확장적요 As String

        S확장적요 = ""

        ' Unlike the auto-charge save, both scope branches fill the extended note here, using the
        ' same slash-separated value order as the SQL. The note stays empty only when
        ' GetActiveCheck is unticked.
        If GetActiveCheck.Checked = True Then

            If ReportBuilder.FailedCount = 1 Then

                GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(ReportBuilder.ItemName)

                S확장적요 = "값:" & ReportBuilder.ItemName & "/" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before & "/" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before & "/" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after & "/" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after

            Else

                GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(GlobalState.DatabaseName)

                S확장적요 = "값:" & GlobalState.DatabaseName & "/" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before & "/" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_before & "/" & GlobalState.gFLC콜배정자동취소1회한_시간_연속발생가능_초_년월_2025_after & "/" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_after

            End If

        Else

            GlobalState.g_sql = GlobalState.g_sql & " WHERE rider_ccity = " & SqlLiteral(GlobalState.DatabaseName)

        End If


        ' 기사_패널티PUSH_2023 and the log entry below are reached only when ExecuteSQL does not return
        ' -1.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_sql) = -1 Then
            MsgBox("콜지연 시간 설정 저장에 실패했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        Else


        End If

        기사_패널티PUSH_2023()

        Dim S거래처코드 As String = "콜배정지연PUSH2025_"
        Dim S거래처명 As String = "콜지연PUSH_기사앱" & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before
        Dim S사번 As String = "콜배정지연_"
        Dim S차량번호 As String = GlobalState.DatabaseName
        N메시지길이 = 0
        ' Only the "before" use flag goes into the name and mode fields, so a change to the
        ' "after" pair logs 0 there.
        S수정모드 = "여부 : " & GlobalState.gFLC콜배정자동취소1회한_사용여부_2025_before

        RecordLoader.InsertLogEntryWithPrefix(S거래처코드, S거래처명, S사번, S차량번호, N메시지길이, S수정모드, S확장적요)


    End Sub


    Private Sub OnAssignCancelSaveClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        기사_배정취소_허용초단위_내용기록하기_2025일괄()
        MsgBox("2025년 1월쪽 값이 0일경우 이전값으로 자동변경", MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' This routine writes no SQL itself. It hands the seconds value to 기사_기사배정취소허용여부_저장하기_2025전체,
    ''' passing 0 when cancelling is forbidden.
    ''' </summary>
    Public Sub 기사_배정취소_허용초단위_내용기록하기_2025일괄()

        If BatchAssignCancelAllowedCheckBox.Checked = True Then


            If MsgBox("기사배정취소를 허용하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                BatchAssignCancelAllowedCheckBox.Checked = True
                ' CInt is applied to the text directly, without Val, so blank or non-numeric text
                ' raises an exception here instead of becoming 0.
                GlobalState.g배정취소1회한_시간_연속발생가능_2025_전체 = CInt(BatchAssignCancelSecondsInput.TextNoComma)
                기사_기사배정취소허용여부_저장하기_2025전체(GlobalState.g배정취소1회한_시간_연속발생가능_2025_전체)

            Else
                BatchAssignCancelAllowedCheckBox.Checked = False
                GlobalState.g배정취소1회한_시간_연속발생가능_2025_전체 = 0
            End If
        Else

            If MsgBox("기사배정취소 허용을 금지하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                BatchAssignCancelAllowedCheckBox.Checked = False
                GlobalState.g배정취소1회한_시간_연속발생가능_2025_전체 = 0
                기사_기사배정취소허용여부_저장하기_2025전체(0)

            Else
                ' On No, the box is re-checked and the seconds are re-read from BatchAssignCancelSecondsInput without
                ' saving.
                BatchAssignCancelAllowedCheckBox.Checked = True
                GlobalState.g배정취소1회한_시간_연속발생가능_2025_전체 = CInt(Val(BatchAssignCancelSecondsInput.TextNoComma))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Nothing is treated as an empty string, and each single quote is doubled before the value is
    ''' wrapped in quotes. Example: O'Neil becomes 'O''Neil'.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        Return "'" & If(value, String.Empty).Replace("'", "''") & "'"
    End Function
End Class
End Namespace
