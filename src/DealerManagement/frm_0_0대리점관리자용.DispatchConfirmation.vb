Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form


    Private Sub OnDispatchConfirmClick(sender As Object, e As EventArgs)
        Dim 항목값 As Integer
        Dim sSQL As String
        Dim 처리날짜 As String
        Dim 결과문자1 As String
        Dim 결과문자2 As String

        If MsgBox(StringTable.StringTable.GetResourceString(679626) & GlobalState.branchName & StringTable.StringTable.GetResourceString(679642) & RowRemarkText & StringTable.StringTable.GetResourceString(679662), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            _isMonitoring = False
            감시상태변경()
            Exit Sub
        End If

        On Error GoTo 배차확인오류

        _isMonitoring = True
        감시상태변경()

        항목값 = CInt(Val(_rowValues(24)))
        sSQL = ""
        처리날짜 = ServerRegistry.Server01.GetSqlDateTime2

        Select Case Val(_amount)
            Case 2
                sSQL = StringTable.StringTable.GetResourceString(679702)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679742)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679788)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679838)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679866)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679894)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(679944)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680020) & _branchCode & StringTable.StringTable.GetResourceString(680150)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680158)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680222)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680274)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680436)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680468)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680504) & _branchCode & StringTable.StringTable.GetResourceString(680542)
                If ServerRegistry.Server01.ExecuteSQL(sSQL) = 1 Then
                Else
                End If

                _balanceAmount3 = 0
                결과문자1 = ""
                ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, 결과문자1, _agentName, _agentCode, PaymentType)

                If PaymentType = 1 Then
                    _commissionAmount = _baseAmount
                Else
                    If RowIntValueThree = 0 Then
                        If CallCount = 0 Then
                            _commissionAmount = _baseAmount
                        Else
                            _commissionAmount = CLng(Int(_commissionRate * _baseAmount / 100))
                        End If
                    Else
                        If _secondaryCount = 0 Then
                            _commissionAmount = _secondaryAmount
                        Else
                            _commissionAmount = CLng(Int(_commissionRate * _secondaryAmount / 100))
                        End If
                    End If
                End If

                sSQL = StringTable.StringTable.GetResourceString(680586)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680626)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680674) & _branchCode & StringTable.StringTable.GetResourceString(680818)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680826)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680890)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680942)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(680974)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(681136)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(681172) & _commissionAmount & StringTable.StringTable.GetResourceString(681196)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(681204)
                sSQL = sSQL & StringTable.StringTable.GetResourceString(681232) & _amount & StringTable.StringTable.GetResourceString(681272)
                If ServerRegistry.Server01.ExecuteSQL(sSQL) = 1 Then
                Else
                End If

                ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(681280))
                ItemNotifier.NotifyItems(처리날짜)

            Case 3
                If _pendingUpdateCount = 0 Then
                    sSQL = StringTable.StringTable.GetResourceString(681442)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681482)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681528)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681578)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681606)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681634)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681684)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681760) & _branchCode & StringTable.StringTable.GetResourceString(681890)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681898)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(681962)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682014)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682176)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682208)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682244) & _amount & StringTable.StringTable.GetResourceString(682284)
                    If ServerRegistry.Server01.ExecuteSQL(sSQL) = 1 Then
                    Else
                    End If

                    _balanceAmount3 = 0
                    결과문자2 = ""
                    ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, 결과문자2, _agentName, _agentCode, PaymentType)

                    If PaymentType = 1 Then
                        _commissionAmount = _baseAmount
                    Else
                        If RowIntValueThree = 0 Then
                            If CallCount = 0 Then
                                _commissionAmount = _baseAmount
                            Else
                                _commissionAmount = CLng(Int(_commissionRate * _baseAmount / 100))
                            End If
                        Else
                            If _secondaryCount = 0 Then
                                _commissionAmount = _secondaryAmount
                            Else
                                _commissionAmount = CLng(Int(_commissionRate * _secondaryAmount / 100))
                            End If
                        End If
                    End If

                    sSQL = StringTable.StringTable.GetResourceString(682292)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682332)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682380)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682444)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682496)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682658) & _branchCode & StringTable.StringTable.GetResourceString(682792)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682800)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682836) & _commissionAmount & StringTable.StringTable.GetResourceString(682860)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(682868) & _branchCode & StringTable.StringTable.GetResourceString(682906)
                    If ServerRegistry.Server01.ExecuteSQL(sSQL) = 1 Then
                    Else
                    End If

                    ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(682950))
                    ItemNotifier.NotifyItems(처리날짜)
                Else
                    sSQL = StringTable.StringTable.GetResourceString(683112)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683152)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683198)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683248)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683276)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683304)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683354)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683430) & _branchCode & StringTable.StringTable.GetResourceString(683570)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683578)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683642)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683694)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683856)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683888)
                    sSQL = sSQL & StringTable.StringTable.GetResourceString(683924) & _amount & StringTable.StringTable.GetResourceString(683964)
                    If ServerRegistry.Server01.ExecuteSQL(sSQL) = 1 Then
                    Else
                    End If

                    ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(683972))
                    ItemNotifier.NotifyItems(처리날짜)
                End If

            Case Else
                Exit Sub
        End Select

        _callWaitState = 0
        전표가들어왔을경우_2023()
        Exit Sub

배차확인오류:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        _isMonitoring = False
        감시상태변경()
    End Sub

    Public Sub 묶음콜_다중강제배차처리하기(ByVal S_기사명 As String)


        Dim 묶음총건수 As Integer = 0
        Dim 기사확인 As Integer = 0

        Dim 리턴금액 As Long = 0
        Dim 문자메세지 As String = ""

        For x As Integer = 0 To GetAccountGrid.SelectedRows.Count - 1
            선택라인자료_변수로_옮기기_20150526(x)
            기사배정하기_다중선택_2023_0626(2, S_기사명)
        Next

        Dim 배정반영날짜 As String
        배정반영날짜 = ServerRegistry.Server01.GetSqlDateTime2


        ItemNotifier.NotifyItems(배정반영날짜)

        부분전표가들어왔을경우처리()


        _isMonitoring = False


        감시상태변경()
    End Sub
    Public Sub 심부름열기(ByVal s_고객전화 As String)

    End Sub
    Private Sub OnErrandMenuClick(sender As Object, e As EventArgs)

        GetRefreshTimer.Stop()

        On Error GoTo 0

        Dim 고객전화 As String = GlobalState.퀵전화번호_2024


        Dim Frm_41 As New frm_41_퀵심부름_2023


        Frm_41.고객관리_시작(고객전화)
    End Sub

    Private Sub OnChangePasswordClick2(sender As Object, e As EventArgs)
        Frm_1_암호변경_2021.ShowDialog()
    End Sub

    Private Sub OnPlaceholderClick11(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub OnGridCellClick8(sender As Object, e As DataGridViewCellEventArgs)
        Dim S_T_기사명 As String = ""

        If GetAccountGrid.CurrentRow.Cells("S_T_기사명").Value Is Nothing Then
            S_T_기사명 = ""
        Else
            S_T_기사명 = GetAccountGrid.CurrentRow.Cells("S_T_기사명").Value.ToString
        End If


        If S_T_기사명 = "" Then

            If GetAccountGrid.CurrentRow.Cells("접수상태").Value.ToString < "2" Then
                _isLocked = True
                MsgBox("기사가 없는 상태입니다, 기사를 먼저 처리해주세요", vbCritical + vbOKOnly)
                Exit Sub

            End If
        Else
            _isLocked = False
        End If

        SecondTimer.Stop()

        Dim S_N_호출기사 As String

        If e.ColumnIndex = 5 Then
            S_N_호출기사 = ""

            If GetAccountGrid.CurrentRow.Cells("호출기사전화").Value.ToString > "0" Then
                S_N_호출기사 = GetAccountGrid.CurrentRow.Cells("호출기사전화").Value.ToString
            End If

            If GlobalState.상점지도표시관리 = True Then
                Dim S_C_기사명 As String = S_T_기사명
                frm_7_기사위치확인.기사위치그리기_202506(S_N_호출기사, S_C_기사명)
            End If

            If GlobalState.기사명으로검색 = True Then
                DealerGrid3.ClearSelection()

                If DealerGrid3.RowCount > 0 Then

                    For x As Integer = 0 To DealerGrid3.RowCount - 1
                        If DealerGrid3.Rows(x).Cells("S_N_기사전화").Value.ToString = S_N_호출기사 Then
                            DealerGrid3.Rows(x).Selected = True
                            DealerGrid3.FirstDisplayedScrollingRowIndex = x
                            DealerGrid3.CurrentCell = DealerGrid3.Rows(x).Cells(0)

                            선택기사접수현황보기()
                            Exit For
                        End If
                    Next
                End If
            End If

        End If


        If e.ColumnIndex = 6 Then

            If GlobalState.상점지도표시관리 = True Then

                Dim 상점이름 As String = ""
                Dim 상점전화 As String
                상점전화 = GetAccountGrid.CurrentRow.Cells("S_N_상점전화").Value.ToString
                상점이름 = Replace(GetAccountGrid.CurrentRow.Cells("S_C_상점").Value.ToString, "Pick-up", "")

                frm_7_기사위치확인.상점위치확인하기(상점이름, 상점전화)
            End If
        End If

        If e.ColumnIndex = 8 Then
            If GlobalState.상점지도표시관리 = True Then
                Dim 목적주소지 As String = ""
                Dim 목적주소지이름 As String = ""
                Dim 목적전화번호 As String = ""
                목적주소지 = GetAccountGrid.CurrentRow.Cells("주소지").Value.ToString
                목적주소지이름 = GetAccountGrid.CurrentRow.Cells("목적지상호").Value.ToString
                목적전화번호 = GetAccountGrid.CurrentRow.Cells("S_N_목적전화").Value.ToString


                If Trim(목적주소지이름) = "" Or _
                    Trim(목적전화번호) = "" Then
                Else
                    frm_7_기사위치확인.목적지위치확인하기(목적주소지, 목적주소지이름, 목적전화번호)
                End If

            End If
        End If

        SecondTimer.Start()

    End Sub

    Private Sub OnReloadClick2(sender As Object, e As EventArgs)
        If _isReloading = True Then
            SecondTimer.Stop()
            SecondTimer.Start()
        Else
            If GlobalState.DatabaseName = "" Then
                MsgBox(StringTable.StringTable.GetResourceString(684420), MsgBoxStyle.OkOnly)
            Else
                _isReloading = True
                전표가들어왔을경우_2023()
                _isReloading = False
            End If
        End If
    End Sub

    Private Sub OnIdleTimerTick(sender As Object, e As EventArgs)
        GetStatusTimer.Stop()

        If _isTimerPaused = True Then
        Else
            _callWaitState = _callWaitState + 1
        End If

        GetStatusTimer.Stop()
    End Sub

    Private Sub OnSharingStopClick(sender As Object, e As EventArgs)

        ThirdTimer.Stop()

        RecordLoader.StopSharing()
        _branchLoaded = False
        공유상태표시저장()

    End Sub

    Private Sub OnConnectionLost(sender As Object, e As EventArgs)
        PollTimer.Stop()
        Application.DoEvents()
        MsgBox(StringTable.StringTable.GetResourceString(684490), MsgBoxStyle.Critical)
        RecordLoader.CheckForUpgrade(StringTable.StringTable.GetResourceString(684556))
    End Sub

    Private Sub OnPollTimerTick(sender As Object, e As EventArgs)

        AutoSaveTimer.Stop()

        If GlobalState.소식없음_전달체크 = 1 Then
            GlobalState.소식없음_전달체크 = 0

            _assignmentCount = _assignmentCount + 1

        Else
            Exit Sub
        End If

    End Sub

    Private Sub OnRemainingCallsTimerTick(sender As Object, e As EventArgs)

        GetRefreshTimer2.Stop()

        If GlobalState.logQueries = True Then
        Else
            GlobalState.잔여콜조회중 = True
            상점_배달원_잔여콜확인하기(StringTable.StringTable.GetResourceString(684582))
        End If

    End Sub


End Class
End Namespace
