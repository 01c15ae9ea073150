' Handles the charge button on a form that credits an amount to one or more rows selected in a
' history grid, and rebuilds the per-row summary shown in that grid. The click handler validates
' the amount and selection, sets shared auth globals, shows a password dialog and checks the key
' code it leaves in GlobalState. It then picks the plain charge path or the 가불 path from the
' period combo text. Each path walks the selected rows, storing each row's key in _searchDate
' before charging, then reloads and reselects. The 가불 path logs the amount and passes a notice
' text to 공지신규전송_0상점_1기사, which inserts a notice row and then publishes an MQTT point-to-point
' message; GlobalState.g_bSetAriaMora picks which insert it builds.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_가상계좌_기사충전하기_2016
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Guards run in order: a nonzero amount, then a non-empty _searchDate and employee code, so
    ''' nothing below runs with missing input. Val on the comma-free text yields 0 for empty or
    ''' non-numeric input, which the first guard rejects.
    ''' </summary>
    Private Sub btnChargeCash_Click(sender As System.Object, e As System.EventArgs) Handles SubmitButton.Click
        Dim lngCharge As Long

        lngCharge = Val(GetAmountInput().TextNoComma)
        If lngCharge = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(77896), vbCritical)
            Exit Sub
        End If

        If _searchDate = "" Or GetEmployeeCodeLabel().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(77940), vbCritical)
            Exit Sub
        End If

        ' Both globals are reset on every click so a count or level from an earlier click never
        ' carries over; the count becomes the number of selected rows in the second history grid.
        GlobalState.g_intSelectedCount = 0
        GlobalState.g_intAuthLevel = 0
        Dim index As Integer
        For index = 0 To GetHistoryGrid2().RowCount - 1
            If GetHistoryGrid2().Rows(index).Selected = True Then
                GlobalState.g_intSelectedCount += 1
            End If
        Next

        ' With several rows selected the level is 2, raised to 4 only when the period text matches
        ' and company type is 1, and the user must confirm. For example, three rows with company
        ' type 1 and a matching text give 4, and company type 2 gives 2. With one row the level
        ' stays 0 unless the same kind of match applies.
        If GlobalState.g_intSelectedCount > 1 Then
            If GetPeriodComboBox().Text = StringTable.StringTable.GetResourceString(77976) Then
                If GlobalState.gintCompanyType = 1 Then
                    GlobalState.g_intAuthLevel = 4
                Else
                    GlobalState.g_intAuthLevel = 2
                End If
            Else
                GlobalState.g_intAuthLevel = 2
            End If
            If MsgBox(StringTable.StringTable.GetResourceString(77988), vbYesNo) = vbYes Then
            Else
                Exit Sub
            End If

        Else
            If GetPeriodComboBox().Text = StringTable.StringTable.GetResourceString(78068) Then
                If GlobalState.gintCompanyType = 1 Then
                    GlobalState.g_intAuthLevel = 4
                End If
            Else
            End If
        End If

        ' Cleared before the modal dialog so a key code left from an earlier dialog cannot satisfy
        ' the checks below.
        GlobalState.g_gVkeyCode = ""
        frm_사용자암호입력.ShowDialog()

        ' The accepted key code depends on the franchise flag and company type: type 1 accepts
        ' vk_code_11 in both cases, and other types accept vk_code_10 for franchises and
        ' vk_code_20 otherwise. Each is paired with one resource string. Any other code clears the
        ' amount and stops before anything is charged.
        If GlobalState.gIsFranchise = True Then
            If GlobalState.gintCompanyType = 1 Then
                If GlobalState.g_gVkeyCode = GlobalState.vk_code_11 Or GlobalState.g_gVkeyCode = StringTable.StringTable.GetResourceString(78080) Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(78106), vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            Else
                If GlobalState.g_gVkeyCode = GlobalState.vk_code_10 Or GlobalState.g_gVkeyCode = StringTable.StringTable.GetResourceString(78158) Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(78184), vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            End If
        Else
            If GlobalState.gintCompanyType = 1 Then
                If GlobalState.g_gVkeyCode = GlobalState.vk_code_11 Or GlobalState.g_gVkeyCode = StringTable.StringTable.GetResourceString(78236) Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(78262), vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            Else
                If GlobalState.g_gVkeyCode = GlobalState.vk_code_20 Or GlobalState.g_gVkeyCode = StringTable.StringTable.GetResourceString(78314) Then

                Else
                    MsgBox(StringTable.StringTable.GetResourceString(78340), vbCritical)
                    GetAmountInput().Text = ""
                    Exit Sub
                End If
            End If
        End If
        ' The period text decides which per-row charge routine runs for all selected rows.
        If GetPeriodComboBox().Text = StringTable.StringTable.GetResourceString(78392) Then
            기사_선택된기사_충전하기_선택20160805()
        Else
            기사_선택된기사_가불_충전하기_선택20160805()
        End If


    End Sub

    ''' <summary>
    ''' Charges each selected row in turn, overwriting _searchDate with the row's column 0 text
    ''' before each call. The amount box is cleared only after the loop. Afterwards _searchDate
    ''' holds the last selected row's key, and after the reload that row is reselected and scrolled
    ''' into view.
    ''' </summary>
    Sub 기사_선택된기사_충전하기_선택20160805()
        '선택갯수만큼 충전 처리
        '공금내역 저장
        With GetHistoryGrid2()
            For index = 0 To GetHistoryGrid2().RowCount - 1
                If .Rows(index).Selected = True Then
                    _searchDate = .Rows(index).Cells(0).Value.ToString
                    기사금액충전하기_201608()
                End If

            Next
        End With

        GetAmountInput().Text = ""
        '새로 고침 
        Call 기본내용읽기()

        '데이터그리드 선택 

        GetHistoryGrid2().ClearSelection()
        If GetHistoryGrid2().RowCount > 0 Then
            For idx = 0 To GetHistoryGrid2().RowCount - 1

                ' Rows are matched on column 0 text, and the first match wins; if the reloaded
                ' grid has no row with that key, nothing ends up selected.
                If GetHistoryGrid2().Rows(idx).Cells(0).Value.ToString = _searchDate Then

                    GetHistoryGrid2().Rows(idx).Selected = True
                    GetHistoryGrid2().FirstDisplayedScrollingRowIndex = idx
                    Exit Sub
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' Same flow as the plain path, but each row goes through 가불_충전하기20160805, which reads the
    ''' amount box and _searchDate itself. That is why _searchDate is set first and the box is
    ''' cleared only after every row is done. For example, selecting rows keyed A and C gives two
    ''' calls, A then C, and C is reselected afterwards.
    ''' </summary>
    Sub 기사_선택된기사_가불_충전하기_선택20160805()
        '선택갯수만큼 충전 처리
        '공금내역 저장
        With GetHistoryGrid2()
            For index = 0 To GetHistoryGrid2().RowCount - 1
                If .Rows(index).Selected = True Then
                    _searchDate = .Rows(index).Cells(0).Value.ToString
                    가불_충전하기20160805()
                End If

            Next
        End With

        GetAmountInput().Text = ""
        '새로 고침 
        Call 기본내용읽기()

        '데이터그리드 선택 

        GetHistoryGrid2().ClearSelection()
        If GetHistoryGrid2().RowCount > 0 Then
            For idx = 0 To GetHistoryGrid2().RowCount - 1

                If GetHistoryGrid2().Rows(idx).Cells(0).Value.ToString = _searchDate Then

                    GetHistoryGrid2().Rows(idx).Selected = True
                    GetHistoryGrid2().FirstDisplayedScrollingRowIndex = idx
                    Exit Sub
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the summary by loading rows into the payment grid and copying each row's key into
    ''' column 0 of the second history grid. Columns 1 and 2 come from the first matching rows of
    ''' the history grid and the detail grid, whatever those grids hold when this runs.
    ''' </summary>
    Sub 기사읽어오기()

        Dim nRowCount As Integer
        Dim nBuBokCash As Long, nBuBokPurchase As Long


        Dim ArmaCashSum As Long
        Dim gasaCashSum As Long

        ArmaCashSum = 0 '선불
        gasaCashSum = 0 '가불
        nBuBokCash = 0
        nBuBokPurchase = 0


        ' From here a runtime error skips only the failing statement, so the load and the loops go
        ' on past a bad cell instead of stopping.
        On Error Resume Next


        Dim T_CompStr As String
        T_CompStr = ""

        If GlobalState.gIsFranchise = True Then
            ' For franchises the query is narrowed by a fragment around gFr_Bupal, with single
            ' quotes doubled so the value stays inside its SQL string literal.
            T_CompStr = StringTable.StringTable.GetResourceString(78404) & Replace(GlobalState.gFr_Bupal, "'", "''") & StringTable.StringTable.GetResourceString(78432)
        End If

        Dim SQL As String
        SQL = StringTable.StringTable.GetResourceString(78440)
        SQL = SQL & StringTable.StringTable.GetResourceString(78552) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(78586) & T_CompStr
        SQL = SQL & StringTable.StringTable.GetResourceString(78594)
        ' On a failed load a message is shown and the grids keep their previous contents.
        If ServerRegistry.Database.GetDatatable(SQL, _chargeHistoryAdapter, _chargeHistoryTable) = False Then
            System.Windows.Forms.MessageBox.Show(StringTable.StringTable.GetResourceString(78654))
            Exit Sub
        End If

        GetPaymentGrid().DataSource = _chargeHistoryTable
        nRowCount = GetPaymentGrid().RowCount
        If nRowCount < 1 Then Exit Sub

        GetHistoryGrid2().Columns(0).Width = 100

        GetHistoryGrid2().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetHistoryGrid2().Columns(1).Width = 90

        GetHistoryGrid2().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetHistoryGrid2().Columns(1).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(78692)

        GetHistoryGrid2().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetHistoryGrid2().Columns(2).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(78718)


        ' Sizing the second history grid to the loaded row count makes row Idx there line up with
        ' row Idx of the payment grid.
        GetHistoryGrid2().RowCount = nRowCount

        Dim S_COMPANY As String
        S_COMPANY = ""

        For Idx = 0 To GetPaymentGrid().RowCount - 1
            S_COMPANY = GetPaymentGrid().Rows(Idx).Cells(StringTable.StringTable.GetResourceString(78744)).Value.ToString

            GetHistoryGrid2().Rows(Idx).Cells(0).Value = S_COMPANY
            ' Reset per row so a row with no match adds 0 to the totals instead of the previous
            ' row's amount; the unmatched cell is left unset.
            nBuBokCash = 0
            nBuBokPurchase = 0


            '선불 
            If GetHistoryGrid().RowCount > 0 Then
                For Idx2 = 0 To GetHistoryGrid().RowCount - 1
                    If S_COMPANY = GetHistoryGrid().Rows(Idx2).Cells(0).Value.ToString Then
                        nBuBokCash = CType(GetHistoryGrid().Rows(Idx2).Cells(1).Value, Long)
                        GetHistoryGrid2().Rows(Idx).Cells(1).Value = nBuBokCash
                        Exit For
                    End If

                Next
            End If

            '가불
            If GetDetailGrid().RowCount > 0 Then
                For Idx3 = 0 To GetDetailGrid().RowCount - 1
                    If S_COMPANY = GetDetailGrid().Rows(Idx3).Cells(0).Value.ToString Then
                        nBuBokPurchase = CType(GetDetailGrid().Rows(Idx3).Cells(1).Value, Long)

                        GetHistoryGrid2().Rows(Idx).Cells(2).Value = nBuBokPurchase
                        Exit For
                    End If

                Next
            End If


            ' Example: two rows matching 1000 and 500 in the history grid and 0 and 200 in the
            ' detail grid give totals of 1500 and 200 for the status label.
            ArmaCashSum = ArmaCashSum + nBuBokCash
            gasaCashSum = gasaCashSum + nBuBokPurchase

        Next

        GetStatusLabel2().Text = Format(ArmaCashSum, StringTable.StringTable.GetResourceString(78754)) & Format(gasaCashSum, StringTable.StringTable.GetResourceString(78798))


    End Sub

    ''' <summary>
    ''' Handles one row, the one named by _searchDate, on the 가불 path. It rejects a zero amount and
    ''' writes a log entry with the amount, a money value of 0, a message ending in the account
    ''' number, the database name and _searchDate. It then sends a notice to that same target.
    ''' </summary>
    Sub 가불_충전하기20160805()
        Dim nCPoint As Long
        Dim money As Long
        Dim sSaveMsg As String

        nCPoint = Val(GetAmountInput().TextNoComma)
        If nCPoint = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(78838), vbCritical)
            Exit Sub
        End If


        sSaveMsg = StringTable.StringTable.GetResourceString(78882) & GetAccountNumberBox().Text

        '1. 현재 머니를 읽어 온다.
        money = 0

        RecordLoader.InsertLogEntry(nCPoint, StringTable.StringTable.GetResourceString(78906), money, sSaveMsg, GlobalState.DatabaseName, _searchDate)

        '상점에게 보내는 경우 1
        Dim sSend As String = ""

        ' Negative and non-negative amounts get different prefixes and number formats, so -5000
        ' and 5000 produce differently worded notices.
        If nCPoint < 0 Then
            sSend = StringTable.StringTable.GetResourceString(78912) & Format(nCPoint, StringTable.StringTable.GetResourceString(78944)) & sSaveMsg
        Else
            sSend = StringTable.StringTable.GetResourceString(78976) & Format(nCPoint, StringTable.StringTable.GetResourceString(79008)) & sSaveMsg
        End If

        ' A value of 1 makes 공지신규전송_0상점_1기사 build its second insert; nothing in this file sets it
        ' back.
        GlobalState.g_bSetAriaMora = 1
        공지신규전송_0상점_1기사(_searchDate, sSend)

    End Sub

    '0상점 1 기사 
    Sub 공지신규전송_0상점_1기사(ByVal s기사상점구분 As String, ByVal s전송내용 As String)

        ' Inserts a notice row for the target in s기사상점구분 and only then signals over MQTT, so a
        ' failed insert sends nothing.
        Dim nResult As Long, rscom As SqlDataReader
        Dim myconn As SqlConnection

        Dim SQL As String

        ''누가 보냈나? 
        Dim g_dir_cd As String

        Dim mySendMsg As String
        Dim mySendQuery As String

        Dim SaveDay As String
        ' One server timestamp feeds both the inserted row and the MQTT message, so the message
        ' names the row's exact time.
        SaveDay = ServerRegistry.Database.GetSqlDateTime()

        Dim CompMobile As String

        SQL = ""
        SQL = SQL & StringTable.StringTable.GetResourceString(79040)
        SQL = SQL & StringTable.StringTable.GetResourceString(79090)
        SQL = SQL & StringTable.StringTable.GetResourceString(79178)

        CompMobile = ""


        ' CompMobile stays empty unless the franchise flag is set, in which case it carries
        ' gFr_Bupal with quotes doubled.
        If GlobalState.gIsFranchise = True Then
            CompMobile = Replace(GlobalState.gFr_Bupal, "'", "''")
        End If

        ' Both branches place the same values in the same order and differ only in the resource
        ' fragments around them. Target and content have single quotes doubled, and the target is
        ' trimmed first.
        If GlobalState.g_bSetAriaMora = 0 Then

            SQL = SQL & StringTable.StringTable.GetResourceString(79204) & SaveDay & StringTable.StringTable.GetResourceString(79210)
            SQL = SQL & StringTable.StringTable.GetResourceString(79218) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(79224)
            SQL = SQL & StringTable.StringTable.GetResourceString(79232) & Replace(Trim(s기사상점구분), "'", "''") & StringTable.StringTable.GetResourceString(79238)
            SQL = SQL & StringTable.StringTable.GetResourceString(79246) & Replace(s전송내용, "'", "''") & StringTable.StringTable.GetResourceString(79252)
            SQL = SQL & StringTable.StringTable.GetResourceString(79260)
            SQL = SQL & StringTable.StringTable.GetResourceString(79272)
            SQL = SQL & StringTable.StringTable.GetResourceString(79286) & CompMobile & StringTable.StringTable.GetResourceString(79292)
            SQL = SQL & StringTable.StringTable.GetResourceString(79300) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(79306)
            SQL = SQL & StringTable.StringTable.GetResourceString(79312)

        Else

            SQL = SQL & StringTable.StringTable.GetResourceString(79318) & SaveDay & StringTable.StringTable.GetResourceString(79324)
            SQL = SQL & StringTable.StringTable.GetResourceString(79332) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(79338)
            SQL = SQL & StringTable.StringTable.GetResourceString(79346) & Replace(Trim(s기사상점구분), "'", "''") & StringTable.StringTable.GetResourceString(79352)
            SQL = SQL & StringTable.StringTable.GetResourceString(79360) & Replace(s전송내용, "'", "''") & StringTable.StringTable.GetResourceString(79366)
            SQL = SQL & StringTable.StringTable.GetResourceString(79374)
            SQL = SQL & StringTable.StringTable.GetResourceString(79386)
            SQL = SQL & StringTable.StringTable.GetResourceString(79400) & CompMobile & StringTable.StringTable.GetResourceString(79406)
            SQL = SQL & StringTable.StringTable.GetResourceString(79414) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(79420)
            SQL = SQL & StringTable.StringTable.GetResourceString(79426)

        End If

        ' When the insert fails, the live message below is not sent.
        nResult = ServerRegistry.Database.ExecuteSQL(SQL)
        If nResult = -1 Then
            Exit Sub

        Else


        End If

        rscom = Nothing

        myconn = New SqlConnection

        ' Errors past this point skip the failing statement, so a failed wait or send is not shown
        ' to the user.
        On Error Resume Next

        ' Str puts a leading space before non-negative numbers, so Trim is needed: a code of 15
        ' becomes " 15" and then "15".
        g_dir_cd = Trim(Str(GlobalState.g_DirCode))

        ' Polls the socket up to six times with a one-second pause after each failed check,
        ' blocking this thread for up to about six seconds. The send below runs whether or not any
        ' check succeeded.
        For i = 0 To 5    ' Loop until variable meets condition.
            If MqttService.CheckSocketValue() = True Then Exit For
            Threading.Thread.Sleep(1000)
        Next i

        ' The topic ends with the directory code, and the message carries that code and SaveDay.
        mySendQuery = StringTable.StringTable.GetResourceString(79432) & g_dir_cd

        mySendMsg = StringTable.StringTable.GetResourceString(79454) & g_dir_cd & StringTable.StringTable.GetResourceString(79474) & SaveDay & StringTable.StringTable.GetResourceString(79486)

        MqttService.SendP2PMsg(mySendQuery, mySendMsg)

        ServerRegistry.Database.CloseReader(myconn, rscom)


    End Sub

End Class
End Namespace
