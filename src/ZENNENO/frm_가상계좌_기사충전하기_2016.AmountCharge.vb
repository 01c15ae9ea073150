' Reads a charge amount from the amount box and rejects zero. It builds a memo from the
' account-number box, then takes the vault withdrawal through one of two report-builder calls
' chosen by the retry-count setting. Finally it sets the shared reload flag and sends a notice
' carrying the memo.
Namespace ZENNENO
Partial Public Class frm_가상계좌_기사충전하기_2016
    Inherits Form

    '기사금액충전하기_201608
    Sub 기사금액충전하기_201608()
        ' Val returns 0 for text that is not numeric, so such input is caught by the zero check
        ' below.
        Dim 추가금액 As Long = Val(GetAmountInput().TextNoComma)

        '기사 재산 비될 금고 금액을 차감해야되는데....

        If 추가금액 = 0 Then
            MsgBox("추가로 입금할 금액을 입력하세요!", MsgBoxStyle.Critical)
            Exit Sub

        End If

        Dim strMemo_취소문자열 As String = "횐급[" & GetAccountNumberBox().Text

        Dim Temp_기사수수료 As Long = 0 '기사한테 가는 수수료

        Dim Msg As String = ""




        ' Only when RetryCount is 1 is Msg passed to the builder and then run as SQL; any other
        ' value calls the stub, and no SQL runs here.
        If AppSettings.Defaults.RetryCount = 1 Then

            Dim Temp_대기금액 As Long = 0


            '############### 금고출금 ###############
            Call App.DataAccess.ReportBuilder.BuildErrorReport(추가금액, "환급금고출금완료" _
          , Temp_기사수수료, strMemo_취소문자열, AppGlobals.GlobalState.DatabaseName, _searchDate, "", 0, 0, Msg, Temp_대기금액)


            ' A result of -1 counts as failure and exits before the notice is sent.
            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(Msg) <> -1 Then
            Else
                MsgBox("금고출금 작업 다시 처리해주세요! " & Temp_기사수수료 & "원[", MsgBoxStyle.Critical)
                Exit Sub
            End If

        Else
            '############### 금고출금 ###############
            Call App.DataAccess.ReportBuilder.LogMessageStub(추가금액, "환급금고출금완료" _
           , Temp_기사수수료, strMemo_취소문자열, AppGlobals.GlobalState.DatabaseName, _searchDate)

        End If

        Dim strMemo_문자열 As String = ""

        If 추가금액 < 0 Then
            strMemo_문자열 = "수수료부을금액[" & Format(추가금액, "#,##0") & "]" & strMemo_취소문자열

        Else
            strMemo_문자열 = "수수료부을금액[" & Format(추가금액, "#,##0") & "]" & strMemo_취소문자열

        End If

        ' The flag is set before the notice call, using the same search date as the withdrawal.
        AppGlobals.GlobalState.flag_총판상점리스트_기사_리로드 = 1
        Call 공지신규전송_0상점_1기사(_searchDate, strMemo_문자열)

    End Sub

    Private Sub FormLoaded(sender As Object, e As EventArgs)

    End Sub
    Private Sub GridCellClicked(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


End Class

End Namespace
