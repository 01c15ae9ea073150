' Drives part of a dealer dashboard form. A worker with DoWork arguments (LoadDashboardData) reads
' one row of counts into form fields, and a method with RunWorkerCompleted arguments
' (UpdateSummaryLabels) formats those fields into labels. The forced-dispatch methods run in
' order: insert a log entry, execute a message, set the mode on table CD, then publish an MQTT
' message on a per-dealer topic. 강제배차확인하기 shows or hides the matching panel based on global flags.
' Two query methods count type-8, state-14 calls, one for earlier days this month and one for
' today, and the remaining handlers reload or highlight grids.
Imports AppGlobals
Imports DataAccess2
Imports App.Configuration
Imports Mqtt.Bridge
Imports DatePicking
Imports DealerPanelImages

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the fields LoadDashboardData set on the worker thread. If that load threw before
    ''' assigning them, the labels show the previous values again.
    ''' </summary>
    Private Sub UpdateSummaryLabels(e As Object, g As System.ComponentModel.RunWorkerCompletedEventArgs)

        SixthLabel().Text = Format(_extraStatisticA, "#,0")
        ' Stores the same value SixthLabel displays, so the cached copy and the label stay in
        ' step.
        _cachedFirstStatistic = _extraStatisticA

        EighthLabel().Text = Format(_callId, "#,0")
        FourteenthLabel().Text = Format(_extraStatisticC, "#,0")
        ThirteenthLabel().Text = Format(_extraStatisticB, "#,0")
        ' The net total subtracts _deductedStatistic from the gross sum. For example, B=10,
        ' callId=5, C=3, A=2 and deducted=4 gives 20-4 = 16 here, while SeventhLabel shows the
        ' gross 20.
        NinthLabel().Text = Format(_extraStatisticB + _callId + _extraStatisticC + _extraStatisticA - _deductedStatistic, "#,0")

        TwelfthLabel().Text = Format(_fifthCount, "#,0")
        TenthLabel().Text = Format(_deductedStatistic, "#,0")
        EleventhLabel().Text = Format(_seventhCount, "#,0")
        SeventhLabel().Text = Format(_extraStatisticB + _callId + _extraStatisticC + _extraStatisticA, "#,0")

    End Sub

    ''' <summary>
    ''' The steps run in this order: log insert, message execution, server time read, mode update,
    ''' push. The push carries the database clock value read just before the update.
    ''' </summary>
    Public Sub 강제배차대리점기록하기(s설정내용 As String)

        GlobalState.g_Msg = ""
        Dim s현재시간 As String
        Dim sResult2 As String = "강제배차 설정"

        RecordLoader.InsertLogEntry("강제배차", s설정내용, s설정내용, GlobalState.DatabaseName, 0, "설정")

        ' The message text depends only on g_Kangjebaecha. When the flag is false, the text gains
        ' the "(로그기록실패)" prefix.
        If GlobalState.g_Kangjebaecha Then
            GlobalState.g_Msg = sResult2 & vbCrLf & "대리점 강제배차: " & GlobalState.DatabaseName & "님이 강제배차시켰습니다."
        Else
            GlobalState.g_Msg = sResult2 & vbCrLf & "(로그기록실패) 대리점 강제배차: " & GlobalState.DatabaseName & "님이 강제배차시켰습니다."
        End If

        ' A result of -1 is reported in a critical box. Execution continues to the mode update
        ' either way.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.g_Msg) <> -1 Then
        Else
            MsgBox("쿼리 실패", MsgBoxStyle.Critical)
        End If

        s현재시간 = ServerRegistry.Database.GetSqlDateTime2()
        ' The statement has no WHERE clause, so every CD row gets mode 1 and uid 14. The same two
        ' values appear in the push message.
        ServerRegistry.Database.ExecuteSQL("UPDATE CD SET BacChaMode=1 ,BacChaModeUid=14")

        강제배차Push(s현재시간)

    End Sub
    Public Sub 강제배차Push(s현재시간 As String)

        Dim sDaeriUid As String
        ' Str puts a leading space before non-negative numbers, and Trim removes it. For example,
        ' uid 7 becomes "7" and the topic becomes "SandDeliveryNo7".
        sDaeriUid = Str(GlobalState.g_DaeriUid).Trim
        Dim sTopic As String = "SandDeliveryNo" & sDaeriUid
        ' The result has the form "[SandDeliveryNo]:7 [BaecharModeSetUid]:14
        ' [SandDeliveryYesTime]:<server time> [SandBCMode]:1".
        Dim sMessage As String = "[SandDeliveryNo]:" & sDaeriUid & " [BaecharModeSetUid]:" & "14" & " [SandDeliveryYesTime]:" & s현재시간 & " [SandBCMode]:1"
        MqttService.pushLogSave(sTopic, sMessage)

    End Sub
    Private Sub OnSearchDateChanged(e As Object, g As EventArgs)
        Dim sDateS금일 As String
        Dim sDateE금일 As String

        sDateS금일 = ThirdMaskedTextBox().Text
        ' The first 10 characters of the current timestamp serve as today's date text for the
        ' comparison below.
        sDateE금일 = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)

        Dim mask As MaskedTextBox = ThirdMaskedTextBox()
        ' The picker writes its choice into the mask box, and the box is written back through its
        ' setter.
        DatePickerHelper.PickDateIntoMaskedBox(mask, "전일")
        SetThirdMaskedTextBox(mask)


        ' _isSameDate is true only when the picked date equals today's text. _backgroundLoadQueued
        ' is cleared in both branches.
        If sDateE금일 <> ThirdMaskedTextBox().Text Then
            _backgroundLoadQueued = False
            _isSameDate = False

        Else
            _isSameDate = True
            _backgroundLoadQueued = False
        End If

        GlobalState.g_b이전검색 = True

        ' Both flags are set before 전표전체다시읽기 runs, so that call sees them.
        _needsReload = True
        전표전체다시읽기()

        ' Setting FirstDisplayedScrollingRowIndex on an empty grid throws, so the grid scrolls to
        ' the top only when it has rows.
        If GetAccountGrid().RowCount > 0 Then
            GetAccountGrid().FirstDisplayedScrollingRowIndex = 0
        End If

    End Sub

    Private Sub OpenFirstDocument(sender As Object, e As EventArgs)

        ' The grid and a text file path in the application folder are passed with True. The
        ' handler below follows the same pattern with another grid and file.
        Call RecordLoader.Execute(get_StockGrid2(), My.Application.Info.DirectoryPath & "\api.txt", True)


    End Sub

    Private Sub OpenSecondDocument(sender As Object, e As EventArgs)
        Call RecordLoader.Execute(get_PriceGrid(), My.Application.Info.DirectoryPath & "\report.txt", True)


    End Sub

    Private Sub OnNoOpClicked(sender As Object, e As EventArgs)


    End Sub

    Private Sub OnGridCellContentClicked(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


    Private Sub ShowSettingsDialog(sender As Object, e As EventArgs)


        ' The dialog is modal, so this handler returns only after it closes.
        frm브랜드.ShowDialog()


    End Sub

    Private Sub OnGridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)


    End Sub

    Private Sub OnEmptyEventRaised(sender As Object, e As EventArgs)


    End Sub


    Private Sub SummarizeAndHighlightRows(sender As Object, e As EventArgs)

        Dim n건수 As Integer = 0
        Dim n총금액 As Long = 0
        Dim n선택열번호 As Long = 0

        ' Every summary row is counted, whatever its uid. An empty "총콜금액" cell adds 0.
        ' Val reads only the leading number, so amounts must hold plain digits.
        For i = 0 To GetSummaryGrid().RowCount - 1

            ' Cell 0 holds the row's uid. Uids of 0 or less are counted but never highlighted.
            n선택열번호 = GetSummaryGrid().Rows(i).Cells(0).Value
            n건수 += 1
            n총금액 += Val("" & GetSummaryGrid().Rows(i).Cells("총콜금액").Value)

            If n선택열번호 > 0 Then

                For j = 0 To GetDealerGrid6().RowCount - 1

                    ' Only the first DealerGrid6 row whose colUid matches is painted, because Exit
                    ' For stops the search. This method only sets colours and never resets them.
                    If GetDealerGrid6().Rows(j).Cells("colUid").Value = n선택열번호 Then


                        For k = 0 To GetDealerGrid6().Columns.Count - 1
                            GetDealerGrid6().Rows(j).Cells(k).Style.BackColor = Color.FromArgb(255, 128, 128)

                        Next

                        Exit For

                    End If

                Next

            End If

        Next

        ' For example, three rows totalling 12500 produce "선택: 3건  12,500원".
        GetSelectionLabel().Text = "선택: " & Format(n건수, "#,0") & "건" & "  " & Format(n총금액, "#,0") & "원"

    End Sub

    Private Sub LoadDashboardData(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        ' While this flag is set, the load is skipped and every statistic field keeps its old
        ' value.
        If GlobalState.g_b운행실적가져오기 = True Then Exit Sub

        Dim dataReader As System.Data.SqlClient.SqlDataReader = Nothing
        Dim sqlConnection1 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
        Dim n접수확인건수 As Long = 0
        Dim n배차확인건수 As Long = 0
        Dim n운행건수 As Long = 0
        Dim n운행거리 As Long = 0
        Dim n예약건수 As Long = 0
        Dim n취소건수 As Long = 0
        Dim n금액 As Long = 0
        Dim s금액 As String = ""

        _statCounter2 = 0
        _statCounter3 = 0
        _statCounter4 = 0
        _statCounter5 = 0
        _tallyEpsilon = 0
        _tallyZeta = 0
        _tallyEta = 0
        ' The SQL text is taken from _backgroundStatsKey.
        s금액 = _backgroundStatsKey
        _dataLoaded = False
        Try
            ServerRegistry.Database.GetReader(sqlConnection1, s금액, dataReader)
            ' Only the first row is read. _dataLoaded becomes true only when a row exists.
            While dataReader.Read

                n접수확인건수 = Val("" & dataReader.Item("n접수건수"))
                n배차확인건수 = Val("" & dataReader.Item("nBaechaJeonsongCount"))
                n운행건수 = Val("" & dataReader.Item("nCompleteCount"))
                n운행거리 = Val("" & dataReader.Item("nTotalDistanceSum"))
                n예약건수 = Val("" & dataReader.Item("nRsvConfirmCount"))
                n취소건수 = Val("" & dataReader.Item("nCancelCount"))
                n금액 = Val("" & dataReader.Item("nRsvPriceCount"))

                _dataLoaded = True

                Exit While

            End While

            ' When no row was read, the locals are still 0, so every statistic is reset to 0
            ' instead of keeping old values.
            _extraStatisticA = 0
            _callId = 0
            _extraStatisticC = 0
            _extraStatisticB = 0
            _fifthCount = 0
            _deductedStatistic = 0
            _seventhCount = 0

            _extraStatisticA = n접수확인건수
            _callId = n배차확인건수
            _extraStatisticC = n운행건수
            _extraStatisticB = n운행거리
            _fifthCount = n예약건수
            _deductedStatistic = n취소건수
            _seventhCount = n금액

            ' _totalCount is the same gross sum that SeventhLabel shows.
            _totalCount = _extraStatisticB + _callId + _extraStatisticC + _extraStatisticA

            ServerRegistry.Database.CloseReader(sqlConnection1, dataReader) '리더사용후 연결과 리더 가비지 관계로 메모리 누수 생김 따라서 연결과리더 꼭 닫아준다.

        Catch ex As Exception
            ' The exception is swallowed. Fields assigned before the failure keep their new
            ' values, and the rest keep their old ones.
            ServerRegistry.Database.CloseReader(sqlConnection1, dataReader) '리더사용후 연결과 리더 가비지 관계로 메모리 누수 생김 따라서 연결과리더 꼭 닫아준다.
        End Try

    End Sub

    Private Sub OnPlaceholderEvent(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Counts calls whose CallEndtime date lies between the 1st of this month and yesterday. The
    ''' result goes into MonthlyCallsBeforeToday.
    ''' </summary>
    Public Sub 이달_전일까지_누적콜수_계산하기()

        Dim dataReader As System.Data.SqlClient.SqlDataReader
        Dim sqlConnection1 As System.Data.SqlClient.SqlConnection

        Dim s이번달_1일 As String
        Dim s오늘 As String
        Dim sQuery As String = ""

        s이번달_1일 = Format(Now(), "yyyy-MM") & "-01"
        ' The upper bound is the day before today: 당일_콜수_검사하기 counts today's calls, and the
        ' callers add the two counts.
        s오늘 = Format(DateAdd("d", -1, Now()), "yyyy-MM-dd")

        dataReader = Nothing
        sqlConnection1 = New System.Data.SqlClient.SqlConnection

        sQuery = sQuery & "  create table #Temp ( nCount Int ) " & vbCrLf
        sQuery = sQuery & " INSERT INTO #Temp (nCount) " & vbCrLf
        sQuery = sQuery & " SELECT COUNT(uid) as nCount FROM [" & GlobalState.SlipDate & "].[" & GlobalState.originalSlipNo & "].Recv_call "
        ' Style 120 with varchar(10) gives yyyy-mm-dd, so BETWEEN covers whole days at both ends.
        ' On the 15th, the range is the 1st through the 14th. On the 1st, yesterday falls in the
        ' previous month, so the range is inverted and the count is 0.
        sQuery = sQuery & " WHERE naewabusertype=8 And nCallState=14 And Convert(varchar(10),CallEndtime,120) between '" & s이번달_1일 & "' AND '" & s오늘 & "'  " & vbCrLf & " SELECT * FROM #Temp "


        Try
            ServerRegistry.Database.GetReader(sqlConnection1, sQuery, dataReader)
            While dataReader.Read

                MonthlyCallsBeforeToday = Val("" & dataReader.Item("nCount"))
                Exit While

            End While
        Finally
            ' There is no Catch, so a query error still closes the reader and then reaches the
            ' caller.
            ServerRegistry.Database.CloseReader(sqlConnection1, dataReader) '리더사용후 연결과 리더 가비지 관계로 메모리 누수 생김 따라서 연결과리더 꼭 닫아준다.
        End Try

    End Sub


    Public Sub 당일_콜수_검사하기()

        Dim dataReader As System.Data.SqlClient.SqlDataReader
        Dim sqlConnection1 As System.Data.SqlClient.SqlConnection

        Dim s이번달_1일 As String
        Dim s오늘 As String
        Dim sQuery As String = ""


        s이번달_1일 = Format(Now(), "yyyy년MM월") & "01일시"
        ' Today's midnight is written as "yyyy-MM-dd 00:00".
        s오늘 = Format(Now(), "yyyy-MM-dd") & " 00:00"

        dataReader = Nothing
        sqlConnection1 = New System.Data.SqlClient.SqlConnection


        sQuery = "SELECT COUNT(uid) as nCount "
        sQuery = sQuery & " FROM "
        sQuery = sQuery & "[" & GlobalState.SlipDate & "].[" & GlobalState.originalSlipNo & "].Recv_call "
        ' varchar(14) with style 120 keeps "yyyy-mm-dd hh:", and '00' completes it as "yyyy-mm-dd
        ' hh:00". Compared as a string, any call ending at or after today's midnight counts. A
        ' call at 09:47 today becomes "...09:00" and passes.
        sQuery = sQuery & " WHERE naewabusertype=8 And nCallState=14 And Convert(varchar(14),CallEndtime,120)+'00' >= '" & s오늘 & "' "

        Try
            ServerRegistry.Database.GetReader(sqlConnection1, sQuery, dataReader)
            While dataReader.Read

                TodayCallCount = Val("" & dataReader.Item("nCount"))

                Exit While

            End While
        Finally
            ServerRegistry.Database.CloseReader(sqlConnection1, dataReader) '리더사용후 연결과 리더 가비지 관계로 메모리 누수 생김 따라서 연결과리더 꼭 닫아준다.
        End Try

    End Sub

    Private Sub OnGridCellFormatting(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Public Sub 강제배차확인하기()


        Dim nW As Integer
        ' When the panel is shown, the account grid is narrowed from nW by 570 to leave room for
        ' it.
        nW = MainTabControl().Width - 14

        If GlobalState.g_Kangjebaecha = True Then
            GlobalState.g_blinkbutton = True
            Me.LogoPicture().Enabled = False

            If GlobalState.g_강제배차버튼표출 = True Then
                ' The grid width changes only when visibility actually changes, so repeated calls
                ' do not shrink or widen it again.
                If Me.ContentPanel2.Visible = True Then
                Else

                    Me.ContentPanel2.Visible = True
                    Me.picMaengjam().Visible = True
                    GetAccountGrid().Width = nW - 570
                End If
            End If


        Else
            GlobalState.g_blinkbutton = False
            Me.LogoPicture().Enabled = True

            ' The panel is hidden only when g_강제배차버튼표출 is true and the panel is currently visible.
            If GlobalState.g_강제배차버튼표출 = False Then
            Else
                If Me.ContentPanel2.Visible = True Then

                    Me.ContentPanel2.Visible = False
                    Me.picMaengjam().Visible = False
                    GetAccountGrid().Width = nW
                End If
            End If

        End If

        ' The counter image is updated in both branches.
        ImageSwitcher.UpdateCounterImage()

    End Sub

End Class
End Namespace
