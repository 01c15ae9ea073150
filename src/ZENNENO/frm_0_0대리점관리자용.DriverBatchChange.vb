' Applies a batch edit to one driver's settings, and saves a fee-change limit. Both paths run SQL
' text on ServerRegistry.Server01, then write a log entry and send an MQTT message. In the batch
' edit, each setting is read from a combo box, text box or check box. A setting joins the query
' only when its paired label has the light-green colour 192,255,192, so the label colours are
' selection state that the rest of the form must set beforehand. The save path stores the new
' limit in GlobalState.FeeChangeLimit only after the database accepts it, and on failure restores
' the input box from that global. Two small handlers keep caption labels in step with combo box
' choices.
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one statement from nine optional blocks, each guarded by its label colour and
    ''' prefixed with the running separator, then runs it for the record L_선택기사_REC.
    ''' S_SQL_bat_insert_value collects the raw values for the log entry. When no label is green,
    ''' nothing runs. On success a log entry and a push follow; on failure the full query text is
    ''' shown in a critical message box.
    ''' </summary>
    Public Sub 기사_일괄변경_선택_기사변경하기(ByVal S_기사명 As String, ByVal L_선택기사_REC As Long)
        Dim S_현재필드, S_필드명 As String
        Dim D_적용금액 As Double
        Dim S_비고, S_모드값, S_상태값, S_연도값, S_월값, S_검색값, S_이름값, S_숨김값, S_한도금액, S_Last_Val, S_활성값, S_유형값 As String
        Dim S_bat_insert_query As String = ""
        Dim S_SQL_bat_insert_value As String
        Dim S_구분자 As String = ""
        ' The database name is captured here and passed to the log entry after the query succeeds.
        S_Last_Val = GlobalState.DatabaseName
        S_SQL_bat_insert_value = ""
        Dim S_보기값 As String = ""
        Dim S_insert_query As String

        ' Assigning the numeric literal to a String stores the text "0" or "1", which is
        ' concatenated straight into the query.
        If GetViewComboBox().Text = StringTable.StringTable.GetResourceString(703450) Then
            S_보기값 = 0
        Else
            S_보기값 = 1
        End If

        S_비고 = GetRemarksTextBox2().Text
        ' After the resource text is removed, Val reads only the leading numeric part, so "1500"
        ' gives 1500 and text with no leading digits gives 0, which still goes into the query.
        D_적용금액 = Val(Replace(GetRemarksHint().Text, StringTable.StringTable.GetResourceString(703478), ""))

        ' This first block adds no separator before its fragments, since S_구분자 is still empty
        ' here. Every later block prepends it, so the fragments join correctly whichever blocks
        ' are green.
        If GetErrorLabel2().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + StringTable.StringTable.GetResourceString(703484) + S_보기값 + StringTable.StringTable.GetResourceString(703512)
            ' Single quotes in free text are doubled so the value stays inside its SQL string
            ' literal; the numeric and resource-derived values in the other blocks are inserted
            ' without this.
            S_bat_insert_query = S_bat_insert_query + StringTable.StringTable.GetResourceString(703522) + Replace(S_비고, "'", "''") + StringTable.StringTable.GetResourceString(703548)
            S_bat_insert_query = S_bat_insert_query + StringTable.StringTable.GetResourceString(703558) + CStr(D_적용금액) + StringTable.StringTable.GetResourceString(703586)
            S_구분자 = StringTable.StringTable.GetResourceString(703596)
            ' The log string appends the values back to back with no separator and uses the remark
            ' text as typed.
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(703606) + S_보기값 + S_비고 + CStr(D_적용금액)
        End If

        S_현재필드 = CurrentFields(19)
        S_필드명 = FieldLabels(0)

        S_유형값 = ""

        ' Also rewrites GetDateLabel5 from the type choice, much as UpdateSecondStatusOnChange
        ' does, so the caption is set even if that handler has not fired.
        If GetTypeComboBox2().Text = StringTable.StringTable.GetResourceString(703614) Then
            S_유형값 = StringTable.StringTable.GetResourceString(703642)
            GetDateLabel5().Text = StringTable.StringTable.GetResourceString(703648)
        Else
            S_유형값 = StringTable.StringTable.GetResourceString(703654)
            GetDateLabel5().Text = StringTable.StringTable.GetResourceString(703660)
        End If

        S_이름값 = GetNameTextBox2().Text

        If GetDealerCodeLabel().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(703666) + S_유형값 + StringTable.StringTable.GetResourceString(703692)
            S_bat_insert_query = S_bat_insert_query + StringTable.StringTable.GetResourceString(703702) + Replace(S_이름값, "'", "''") + StringTable.StringTable.GetResourceString(703726)
            S_구분자 = StringTable.StringTable.GetResourceString(703736)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(703746) + S_유형값 + S_이름값
        End If

        S_월값 = ""

        ' Same pattern as the view flag: "0" for one resource text, "1" for anything else.
        If GetMonthComboBox().Text = StringTable.StringTable.GetResourceString(703754) Then
            S_월값 = 0
        Else
            S_월값 = 1
        End If

        S_검색값 = GetSearchTextBox3().Text

        If GetDealerNameLabel().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(703788) + S_월값 + StringTable.StringTable.GetResourceString(703826)
            S_bat_insert_query = S_bat_insert_query + StringTable.StringTable.GetResourceString(703836) + Replace(S_검색값, "'", "''") + StringTable.StringTable.GetResourceString(703876)
            S_구분자 = StringTable.StringTable.GetResourceString(703886)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(703896) + S_월값 + S_검색값
        End If

        S_연도값 = ""

        If GetYearComboBox().Text = StringTable.StringTable.GetResourceString(703904) Then
            S_연도값 = StringTable.StringTable.GetResourceString(703930)
        Else
            S_연도값 = StringTable.StringTable.GetResourceString(703936)
        End If

        If GetFooterLabel3().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(703942) + S_연도값 + StringTable.StringTable.GetResourceString(703970)
            S_구분자 = StringTable.StringTable.GetResourceString(703980)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(703990) + S_연도값
        End If

        S_모드값 = ""

        If GetModeComboBox().Text = StringTable.StringTable.GetResourceString(703998) Then
            S_모드값 = StringTable.StringTable.GetResourceString(704012)
        Else
            S_모드값 = StringTable.StringTable.GetResourceString(704018)
        End If

        If GetHeaderLabel5().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(704024) + S_모드값 + StringTable.StringTable.GetResourceString(704056)
            S_구분자 = StringTable.StringTable.GetResourceString(704066)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(704076) + S_모드값
        End If

        S_상태값 = ""

        ' Maps the status combo text to "0" through "10". If the text matches none of the eleven
        ' resource entries, S_상태값 stays "", and that empty text goes into the query when the
        ' status label is green.
        If GetStatusComboBox().Text = StringTable.StringTable.GetResourceString(704084) Then
            S_상태값 = 0
        Else
            Select Case GetStatusComboBox().Text
                Case StringTable.StringTable.GetResourceString(704098)
                    S_상태값 = 1
                Case StringTable.StringTable.GetResourceString(704110)
                    S_상태값 = 2
                Case StringTable.StringTable.GetResourceString(704122)
                    S_상태값 = 3
                Case StringTable.StringTable.GetResourceString(704134)
                    S_상태값 = 4
                Case StringTable.StringTable.GetResourceString(704146)
                    S_상태값 = 5
                Case StringTable.StringTable.GetResourceString(704158)
                    S_상태값 = 6
                Case StringTable.StringTable.GetResourceString(704170)
                    S_상태값 = 7
                Case StringTable.StringTable.GetResourceString(704182)
                    S_상태값 = 8
                Case StringTable.StringTable.GetResourceString(704194)
                    S_상태값 = 9
                Case StringTable.StringTable.GetResourceString(704206)
                    S_상태값 = 10
            End Select
        End If

        If GetSubtitleLabel3().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(704220) + S_상태값 + StringTable.StringTable.GetResourceString(704254)
            S_구분자 = StringTable.StringTable.GetResourceString(704264)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(704274) + S_상태값
        End If

        ' The limit text is inserted as read, with no quotes and no quote doubling.
        S_한도금액 = GetLimitAmountInput().TextNoComma

        If FooterLabel.BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(704282) + S_한도금액 + StringTable.StringTable.GetResourceString(704314)
            S_구분자 = StringTable.StringTable.GetResourceString(704324)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(704334) + S_한도금액
        End If

        S_활성값 = ""

        ' Each check box maps to one of two resource values rather than to a number.
        If GetActiveCheckBox11().Checked Then
            S_활성값 = StringTable.StringTable.GetResourceString(704342)
        Else
            S_활성값 = StringTable.StringTable.GetResourceString(704348)
        End If

        If GetNoticeLabel2().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(704354) + S_활성값 + StringTable.StringTable.GetResourceString(704386)
            S_구분자 = StringTable.StringTable.GetResourceString(704396)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(704406) + S_활성값
        End If

        S_숨김값 = ""

        If GetShowHiddenCheckBox().Checked Then
            S_숨김값 = StringTable.StringTable.GetResourceString(704414)
        Else
            S_숨김값 = StringTable.StringTable.GetResourceString(704424)
        End If

        If GetViewLabel().BackColor = Color.FromArgb(192, 255, 192) Then
            S_bat_insert_query = S_bat_insert_query + S_구분자 + StringTable.StringTable.GetResourceString(704430) + S_숨김값 + StringTable.StringTable.GetResourceString(704466)
            S_구분자 = StringTable.StringTable.GetResourceString(704476)
            S_SQL_bat_insert_value = S_SQL_bat_insert_value + StringTable.StringTable.GetResourceString(704486) + S_숨김값
        End If

        ' S_구분자 is set only inside a green block, so an empty separator means no setting was
        ' selected and the method returns before touching the database.
        If S_구분자 <> "" Then

        Else
            Exit Sub
        End If

        S_insert_query = ""

        S_insert_query = StringTable.StringTable.GetResourceString(704494)
        S_insert_query += S_bat_insert_query
        ' The record id is appended last, after the fragment from resource 704536, which ties the
        ' statement to the one selected driver.
        S_insert_query = S_insert_query + StringTable.StringTable.GetResourceString(704536) + CStr(L_선택기사_REC)

        ' A return of -1 from ExecuteSQL is treated as failure; any other value counts as success
        ' and leads to logging and the push.
        If Not ServerRegistry.Server01.ExecuteSQL(S_insert_query) = -1 Then
            Call RecordLoader.InsertLogEntryWithPrefix(StringTable.StringTable.GetResourceString(704566), S_기사명, S_Last_Val, StringTable.StringTable.GetResourceString(704582), L_선택기사_REC, StringTable.StringTable.GetResourceString(704598), S_SQL_bat_insert_value)

            ' The push is sent only after the database change succeeded.
            Call 기사005push_보내기(L_선택기사_REC)
        Else
            MsgBox(StringTable.StringTable.GetResourceString(704614) + S_insert_query + StringTable.StringTable.GetResourceString(704654), MsgBoxStyle.Critical)
        End If

    End Sub

    ''' <summary>
    ''' Sends a "0005" notification naming one driver over MQTT, then blocks the calling thread
    ''' while it waits for delivery confirmation. Because of On Error Resume Next, any failure here
    ''' is silent, including a failed server-time lookup or a failed send.
    ''' </summary>
    Public Sub 기사005push_보내기(ByVal L_해당기사 As Long)

        Dim SQLdr As SqlClient.SqlDataReader = Nothing
        Dim SQLcn As New SqlClient.SqlConnection
        Dim S_Mqtt_msg As String

        On Error Resume Next

        Dim S_Server_DataTime As String = ServerRegistry.Server01.GetSqlDateTime()

        Dim S_Retransmission_Topic As String

        ' The topic carries the logged-in user's record id, while the driver id travels in the
        ' payload.
        S_Retransmission_Topic = c_Mqtt_SubTopic_기사005 + Convert.ToString(GlobalState.UserRecordId)
        ' The payload is the fixed code "0005", the server time string, "001", then the driver id.
        ' For driver 42 it ends in "00142", and the id is the variable-length tail.
        S_Mqtt_msg = "0005" + S_Server_DataTime + "001" + Convert.ToString(L_해당기사)

        MqttService.MQTTSendMsg(S_Retransmission_Topic, S_Mqtt_msg)

        ' Check_SendSuccess is checked up to six times, with a one-second sleep after each miss.
        ' An unconfirmed send therefore holds the thread for about six seconds and then gives up
        ' without reporting.
        For i As Integer = 0 To 5

            If MqttService.Check_SendSuccess Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)

        Next

    End Sub

    ''' <summary>
    ''' Sets the email label caption to one of two resource texts, depending on whether the view
    ''' combo shows resource 704800.
    ''' </summary>
    Private Sub UpdateFirstStatusOnChange(sender As Object, e As EventArgs)
        If GetViewComboBox().Text = StringTable.StringTable.GetResourceString(704800) Then
            GetEmailLabel2().Text = StringTable.StringTable.GetResourceString(704828)
        Else
            GetEmailLabel2().Text = StringTable.StringTable.GetResourceString(704834)
        End If
    End Sub

    ''' <summary>
    ''' Keeps GetDateLabel5 in step with the type combo; the batch-change method also sets this
    ''' label from the same combo.
    ''' </summary>
    Private Sub UpdateSecondStatusOnChange(sender As Object, e As EventArgs)
        If GetTypeComboBox2().Text = StringTable.StringTable.GetResourceString(704840) Then
            GetDateLabel5().Text = StringTable.StringTable.GetResourceString(704868)
        Else
            GetDateLabel5().Text = StringTable.StringTable.GetResourceString(704874)
        End If
    End Sub


    ''' <summary>
    ''' Yes saves the new limit, which is stored globally once saved. No puts the last stored limit
    ''' back into the box.
    ''' </summary>
    Private Sub ConfirmSaveFeeLimit(sender As Object, e As System.EventArgs)
        ' Only a Yes answer tries to save; any other answer restores the box.
        If MsgBox(StringTable.StringTable.GetResourceString(704880), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim I_새한도 As Integer
            Try
                ' CInt throws InvalidCastException for non-numeric text and OverflowException for
                ' values outside the Integer range, and both restore the stored limit without
                ' saving. Fractional text is rounded, so "2.5" becomes 2 under banker's rounding.
                I_새한도 = CInt(GetQuantityInput7().TextNoComma)
            Catch ex As InvalidCastException
                DirectCast(GetQuantityInput7(), TextBox).Text = CStr(GlobalState.FeeChangeLimit)
                Exit Sub
            Catch ex As OverflowException
                DirectCast(GetQuantityInput7(), TextBox).Text = CStr(GlobalState.FeeChangeLimit)
                Exit Sub
            End Try

            Call 기사_기사요금변경한도금액_저장하기(I_새한도)

        Else

            DirectCast(GetQuantityInput7(), TextBox).Text = CStr(GlobalState.FeeChangeLimit)

        End If
    End Sub


    ''' <summary>
    ''' The global limit, the log entry and the notice are updated only when ExecuteSQL succeeds.
    ''' </summary>
    Public Sub 기사_기사요금변경한도금액_저장하기(ByVal I_기사_기사요금변경한도금액 As Integer)

        ' This overwrites the shared GlobalState.SqlQuery.
        GlobalState.SqlQuery = StringTable.StringTable.GetResourceString(705016)
        ' The new limit and the database name are spliced into the statement text; the name comes
        ' from GlobalState.
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(705058) + CStr(I_기사_기사요금변경한도금액) + StringTable.StringTable.GetResourceString(705092)
        GlobalState.SqlQuery = GlobalState.SqlQuery + StringTable.StringTable.GetResourceString(705100) + GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(705136)

        ' On failure the box is reset from FeeChangeLimit, which still holds the previous limit
        ' because it is assigned only in the success branch.
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlQuery) = -1 Then
            DirectCast(GetQuantityInput7(), TextBox).Text = CStr(GlobalState.FeeChangeLimit)
            Exit Sub
        Else
            GlobalState.FeeChangeLimit = I_기사_기사요금변경한도금액
        End If

        Dim S_전송내용, S_전송토픽 As String
        Dim L_해당사용자 As Long
        Dim S_현재날짜 As String

        ' The log entry records the database name and the new limit value.
        Call RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(705146),
                 StringTable.StringTable.GetResourceString(705170),
                 StringTable.StringTable.GetResourceString(705194),
                 GlobalState.DatabaseName,
                 I_기사_기사요금변경한도금액,
                 StringTable.StringTable.GetResourceString(705208))

        ' The date is formatted with a resource format string and embedded in the message body
        ' along with the user id.
        S_현재날짜 = Format(Now, StringTable.StringTable.GetResourceString(705232))
        L_해당사용자 = GlobalState.UserRecordId

        S_전송토픽 = ""
        S_전송내용 = ""
        S_전송토픽 = StringTable.StringTable.GetResourceString(705274) + CStr(L_해당사용자)

        S_전송내용 = StringTable.StringTable.GetResourceString(705296) + CStr(L_해당사용자) + StringTable.StringTable.GetResourceString(705322) + S_현재날짜 + StringTable.StringTable.GetResourceString(705350)

        ' Unlike 기사005push_보내기, this send does not poll Check_SendSuccess, so the method returns
        ' at once whether or not the message is delivered.
        MqttService.MQTTSendMsg(S_전송토픽, S_전송내용)

    End Sub

End Class
End Namespace
