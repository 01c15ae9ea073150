' Charges a driver's balance by the amount entered, writes the charge through one of two
' data-access paths chosen by a retry setting, then sends a notice describing it. The amount, the
' reason text and _lastFilterText feed both the data call and the notice.
Namespace ZENNENO
Partial Public Class frm_기사충전하기_2016
    Inherits Form

#Region "금액충전"

    Sub 기사금액충전하기_201608()

        ' Val on the comma-stripped text yields 0 for blank or non-numeric input, so the check
        ' below rejects those as well as a literal zero; negative amounts pass through.
        Dim 충전금액 As Long = Val(GetAmountInput().TextNoComma)

        If 충전금액 = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(1251218), MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim 충전사유 As String = StringTable.StringTable.GetResourceString(1251262) + GetChargeReasonBox().Text
        Dim Return_Value As Long = 0
        Dim Result_Message As String = ""
        ' With RetryCount equal to 1, a report is built and executed and its result decides
        ' whether to continue; otherwise only the stub call runs, with no result checked.
        If AppSettings.Defaults.RetryCount = 1 Then
            Dim 회원당지급적립금 As Long = 0
            App.DataAccess.ReportBuilder.BuildErrorReport(충전금액, StringTable.StringTable.GetResourceString(1251282), Return_Value, 충전사유, AppGlobals.GlobalState.DatabaseName, _lastFilterText, StringTable.StringTable.GetResourceString(1251288), 0, 0, Result_Message, 회원당지급적립금)
            ' A result of -1 means the charge failed: it reports Return_Value and exits before the
            ' driver is notified; any other result lets the flow continue.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(Result_Message) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(1251304) & Return_Value & StringTable.StringTable.GetResourceString(1251366), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            App.DataAccess.ReportBuilder.LogMessageStub(충전금액, StringTable.StringTable.GetResourceString(1251376), Return_Value, 충전사유, AppGlobals.GlobalState.DatabaseName, _lastFilterText)
        End If

        Dim 기록문 As String = ""

        ' The sign picks the prefix and format string for the notice text, so -5000 takes the
        ' first branch and 5000 the second.
        If 충전금액 < 0 Then
            기록문 = StringTable.StringTable.GetResourceString(1251382) & Format(충전금액, StringTable.StringTable.GetResourceString(1251414)) & 충전사유
        Else
            기록문 = StringTable.StringTable.GetResourceString(1251446) & Format(충전금액, StringTable.StringTable.GetResourceString(1251478)) & 충전사유
        End If
        ' NotifyFlag is set to 1 just before the notice goes out to the same _lastFilterText used
        ' in the data calls.
        AppGlobals.GlobalState.NotifyFlag = 1
        공지신규전송_0상점_1기사(_lastFilterText, 기록문)

    End Sub

#End Region

    ''' <summary>
    ''' Empty handler; it takes no action for any cell event.
    ''' </summary>
    Private Sub OnDataGridCellEvent(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

End Class
End Namespace
