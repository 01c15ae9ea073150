' The form manages which statistics items are hidden, stored as a bit flag, and checks a resident
' registration number typed as a birth date plus seven more digits. Ten check boxes map to the low
' ten bits of the shared HiddenItemFlags value. SaveHiddenItemSettings packs the boxes into that
' value, writes it to VAN_CLIENT, logs the change and publishes a notice over MQTT.
' 기사앱_기사통계항목숨기기설정_20220222 unpacks the value back into the boxes. ValidateResidentNumber checks
' the lengths of both text boxes before calling 주민번호형식_검사하기_20220311, which reports its result
' through a ByRef Boolean.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Private Sub OnFormLoad4(sender As Object, e As EventArgs)

    End Sub
    Private Sub OnNoticeClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub SaveHiddenItemSettings(sender As Object, e As EventArgs)
        Dim nCnt_고객정보 As Long, cn As New SqlClient.SqlConnection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim nCnt As Integer, sRecv As String = "", sTitle As String, sTopic As String, sResult As String, nRetry As Integer
        Dim sNow As String = Format(Now, "yyyy-MM-dd HH:mm:ss")

        ' If any step fails, the error is reported and the completion message is not shown.
        On Error GoTo ErrHandler
        ' The value before the change lets an unchanged state return early, and lets a failed
        ' update restore the global flag.
        nCnt = CInt(AppGlobals.GlobalState.HiddenItemFlags) '명령전비트
        AppGlobals.GlobalState.HiddenItemFlags = 0
        ' Each box adds a distinct power of two, from bit 0 to bit 9. For example, checking the
        ' first, third and tenth boxes gives 1 + 4 + 512 = 517. This first box assigns rather than
        ' adds because the flag was just reset to 0.
        If GetApprovedCheckBox2().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = 1
        If GetMonthlyCheckBox().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 2
        If GetDiscountCheckBox().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 4
        If GetExportCheckBox2().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 8
        If GetTaxCheckBox4().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 16
        If GetPrintCheckBox2().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 32
        If GetWeeklyCheckBox().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 64
        If GetReadOnlyCheckBox3().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 128
        If GetCheckBox1().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 256
        If GetTaxCheckBox5().Checked = True Then AppGlobals.GlobalState.HiddenItemFlags = AppGlobals.GlobalState.HiddenItemFlags + 512

        ' When the packed value equals the prior one, nothing is written, logged or published.
        If nCnt = AppGlobals.GlobalState.HiddenItemFlags Then Exit Sub
        AppGlobals.GlobalState.SqlText = "Update VAN_CLIENT Set "
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " B_운영구분 = " & AppGlobals.GlobalState.HiddenItemFlags & StringTable.StringTable.GetResourceString(656166)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & " Where N_PK = " & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(656208)
        ' A return of -1 from ExecuteSQL is treated as failure. The global flag is rolled back to
        ' the value captured earlier so it matches the stored row.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText) = -1 Then
            AppGlobals.GlobalState.HiddenItemFlags = nCnt
            MsgBox("저장에 실패하였습니다.", MsgBoxStyle.Critical)
            Exit Sub
        Else
        End If

        sResult = StringTable.StringTable.GetResourceString(656244)
        ' The log entry records the old and new flag values as strings, together with the database
        ' name and sResult.
        Call App.Configuration.RecordLoader.InsertLogEntry("LogInsert", CStr(nCnt), CStr(AppGlobals.GlobalState.HiddenItemFlags), AppGlobals.GlobalState.DatabaseName, nCnt_고객정보, sResult)
        ' The lookup text is built onto the current SqlText. The single value it returns, sRecv,
        ' goes into both the MQTT topic and the message below.
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(656270) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(656358)
        sRecv = DataAccess2.ServerRegistry.Server01.GetOneValue(AppGlobals.GlobalState.SqlText)
        ' Polls the connection six times, sleeping one second after each failed check, so it waits
        ' at most about six seconds. The publish below runs whether or not a connection was seen.
        For nRetry = 0 To 5
            If Mqtt.Bridge.MqttService.IsConnected() Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next
        sTopic = StringTable.StringTable.GetResourceString(656368) & sRecv
        sTitle = StringTable.StringTable.GetResourceString(656390) & sRecv & StringTable.StringTable.GetResourceString(656410) & sNow & StringTable.StringTable.GetResourceString(656422)
        Mqtt.Bridge.MqttService.Publish(sTopic, sTitle)
        MsgBox("완료하였습니다.", MsgBoxStyle.Information)
        Exit Sub
' Any runtime error after On Error lands here. HiddenItemFlags keeps whatever value had been
' assembled by then.
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Reverses the packing: it splits HiddenItemFlags into bits, where nBits(1) is the lowest, and
    ''' sets each box from its bit. For 517, the remainders are 1, 0, 1, 0, 0, 0, 0, 0, 0, 1, so the
    ''' first, third and tenth boxes are checked.
    ''' </summary>
    Public Sub 기사앱_기사통계항목숨기기설정_20220222()
        Dim nFlags As Long
        Dim nBit, nValue As Integer
        Dim nBits(10) As Integer
        nFlags = AppGlobals.GlobalState.HiddenItemFlags
        nValue = CInt(AppGlobals.GlobalState.HiddenItemFlags)
        nBit = 0
        Dim sItems As String = ""
        ' Zeroing positions 1 to 10 matters because the loop below exits early. Bits above the
        ' highest set bit must still read as 0.
        For i As Integer = 1 To 10
            nBits(i) = 0
        Next
        ' Only ten divisions run, so any bits above the tenth are ignored. A flag of 0 sets
        ' nBits(1) to 0 and exits after one pass.
        For j As Integer = 1 To 10
            nBit = nValue Mod 2
            nValue = nValue \ 2
            nBits(j) = nBit
            If nValue = 0 Then Exit For
        Next
        If nBits(1) = 1 Then
            GetApprovedCheckBox2().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656474)
        Else
            GetApprovedCheckBox2().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656468)
        End If
        If nBits(2) = 1 Then
            GetMonthlyCheckBox().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656486)
        Else
            GetMonthlyCheckBox().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656480)
        End If
        If nBits(3) = 1 Then
            GetDiscountCheckBox().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656498)
        Else
            GetDiscountCheckBox().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656492)
        End If
        If nBits(4) = 1 Then
            GetExportCheckBox2().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656510)
        Else
            GetExportCheckBox2().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656504)
        End If
        If nBits(5) = 1 Then
            GetTaxCheckBox4().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656522)
        Else
            GetTaxCheckBox4().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656516)
        End If
        If nBits(6) = 1 Then
            GetPrintCheckBox2().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656534)
        Else
            GetPrintCheckBox2().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656528)
        End If
        If nBits(7) = 1 Then
            GetWeeklyCheckBox().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656546)
        Else
            GetWeeklyCheckBox().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656540)
        End If
        If nBits(8) = 1 Then
            GetReadOnlyCheckBox3().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656558)
        Else
            GetReadOnlyCheckBox3().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656552)
        End If
        If nBits(9) = 1 Then
            GetCheckBox1().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656570)
        Else
            GetCheckBox1().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656564)
        End If
        If nBits(10) = 1 Then
            GetTaxCheckBox5().Checked = True
            sItems &= StringTable.StringTable.GetResourceString(656582)
        Else
            GetTaxCheckBox5().Checked = False
            sItems &= StringTable.StringTable.GetResourceString(656576)
        End If
    End Sub

    ''' <summary>
    ''' An empty box is accepted. Any length other than six clears the birth date box, shows a
    ''' message and returns focus to it.
    ''' </summary>
    Private Sub m_txtA_주민번호_Leave20220311(sender As Object, e As EventArgs)
        If GetThirdTextBox().Text = "" Then Exit Sub
        If GetThirdTextBox().Text.Length <> 6 Then
            GetThirdTextBox().Text = ""
            MsgBox("생년월일 입력 확인요망")
            GetThirdTextBox().Focus()
        End If
    End Sub
    ''' <summary>
    ''' Validation runs in stages. First the six-character birth date is checked, then the
    ''' seven-character second part, and only then the full format check. Each failing length stage
    ''' clears only its own box.
    ''' </summary>
    Private Sub ValidateResidentNumber(sender As Object, e As EventArgs)
        Dim B_주민번호_결과 As Boolean
        If GetThirdTextBox().Text = "" Then Exit Sub
        If GetThirdTextBox().Text.Length <> 6 Then
            MsgBox("생년월일 입력 확인요망", MsgBoxStyle.OkOnly)
            GetThirdTextBox().Text = ""
        Else
            If GetEventedTextBox().Text.Length <> 7 Then
                MsgBox("주민번호 입력 확인요망")
                GetEventedTextBox().Text = ""
            Else
                B_주민번호_결과 = False
                주민번호형식_검사하기_20220311(B_주민번호_결과)
                If B_주민번호_결과 = False Then
                    MsgBox("주민번호 입력을 확인하세요 ")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the four resident categories listed in GetTextBox13 are validated. Any other text there
    ''' sets B_결과 to True and leaves the code box untouched.
    ''' </summary>
    Public Sub 주민번호형식_검사하기_20220311(ByRef B_결과 As Boolean)
        Dim sTmp As String
        sTmp = GetThirdTextBox().Text + GetEventedTextBox().Text
        If GetTextBox13().Text = "내국인" Or GetTextBox13().Text = "재외국민" Or GetTextBox13().Text = "외국인(영주)" Or GetTextBox13().Text = "체류지(거소)신고자" Then
        Else
            B_결과 = True
            Exit Sub
        End If
        ' The two parts must total 6 + 7 = 13 characters. On success the combined number is copied
        ' into the code box and CurrentFields(0). On any failure the code box is cleared and the
        ' result is False.
        If sTmp.Length = 13 Then
            If ResidentNumbers.IdNumberValidator.IsValidIdNumber(sTmp) = True Then
                GetTextBoxCode().Text = sTmp
                CurrentFields(0) = GetTextBoxCode().Text
                B_결과 = True
            Else
                GetTextBoxCode().Text = ""
                B_결과 = False
            End If
        Else
            GetTextBoxCode().Text = ""
            B_결과 = False
        End If
    End Sub
    Private Sub OnExitClick2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Comparing with _lastSelection means that re-selecting the same dealer text neither clears
    ''' GetComboBox23 nor repeats the lookup call.
    ''' </summary>
    Private Sub OnDealerSelectionChanged(sender As Object, e As EventArgs)
        If _lastSelection <> GetComboBox14().Text Then
            _lastSelection = GetComboBox14().Text
            GetComboBox23().Items.Clear()
            해당체류코드찾기20220314()
        End If
    End Sub
End Class
End Namespace
