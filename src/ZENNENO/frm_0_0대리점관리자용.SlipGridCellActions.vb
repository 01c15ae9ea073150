Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports App.DataAccess
Imports ItemNotification
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Private Sub OnGridCellClick6(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

        If e.RowIndex < 0 Then Exit Sub

        On Error GoTo HandlerFailed

        Dim state As Integer
        Dim NowTime As String = ServerRegistry.Server01.GetSqlDateTime2()

        _skipNextSelection = True

        Select Case e.ColumnIndex
            Case 0
                Dim totalMinutes As Integer = 0
                Dim arrivalTime As String = ""
                Dim slipDate As String = ""
                Dim remarkText As String = ""
                Dim newRemark As String = ""
                Dim branch As String = ""

                slipDate = GlobalState.SlipDate
                Dim remark As String = RowRemarkText
                remarkText = Trim(Replace(remark, StringTable.StringTable.GetResourceString(717354), ""))
                branch = GlobalState.branchName

                GlobalState.gr_OKNo = 0
                GlobalState.check_JACHA = False

                frm_도착시간변경.ShowDialog()

                If GlobalState.gr_OKNo <> 0 And GlobalState.check_JACHA Then

                    Dim oldTag As String = ""
                    oldTag = StringTable.StringTable.GetResourceString(717364) & GlobalState.gr_gijunshi & StringTable.StringTable.GetResourceString(717370)

                    totalMinutes = GlobalState.gr_gijunshi + GlobalState.gr_OKNo
                    arrivalTime = Format(DateAdd(DateInterval.Minute, totalMinutes, GlobalState.gr_BaseTime), StringTable.StringTable.GetResourceString(717376))

                    If InStr(remarkText, oldTag) > 0 Then
                        newRemark = Replace(remarkText, oldTag, StringTable.StringTable.GetResourceString(717394) & totalMinutes & StringTable.StringTable.GetResourceString(717400))
                    Else
                        newRemark = remarkText & StringTable.StringTable.GetResourceString(717406) & totalMinutes & StringTable.StringTable.GetResourceString(717412)
                    End If

                    GlobalState.SqlText = ""

                    Dim baseMinutesText As String = ""
                    baseMinutesText = Trim(Str(GlobalState.gr_gijunshi))
                    Dim totalMinutesText As String = ""
                    totalMinutesText = Trim(Str(totalMinutes))

                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(717456), totalMinutesText, baseMinutesText, StringTable.StringTable.GetResourceString(717476), _slipNumber, StringTable.StringTable.GetResourceString(717492))
                    RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(717504), remarkText, newRemark, StringTable.StringTable.GetResourceString(717522), _slipNumber, StringTable.StringTable.GetResourceString(717538))

                    GlobalState.SqlText = StringTable.StringTable.GetResourceString(717550) & totalMinutesText & StringTable.StringTable.GetResourceString(717612) & Replace(newRemark, "'", "''") & StringTable.StringTable.GetResourceString(717636)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(717646) & NowTime & StringTable.StringTable.GetResourceString(717674)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(717684) & NowTime & StringTable.StringTable.GetResourceString(717786)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(717796) & _slipNumber

                    Dim driverRecText As String = ""
                    Dim agentRecText As String = ""

                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) = 1 Then

                        ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(717830))

                        If Val(DriverCount) < 2 Then
                            ItemNotifier.NotifyMatchingItemSecondary(NowTime)
                        Else
                            ItemNotifier.NotifyMatchingItemSecondary(NowTime)
                            ItemNotifier.NotifyNamedItem(NowTime)
                        End If

                        GlobalState.SqlText = ""
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(717992)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718042)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718130)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718156) & NowTime & StringTable.StringTable.GetResourceString(718162)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718170) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(718176)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718184) & Trim(slipDate) & StringTable.StringTable.GetResourceString(718190)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718198) & Replace(remarkText, "'", "''") & StringTable.StringTable.GetResourceString(718204) & totalMinutes & StringTable.StringTable.GetResourceString(718216) & arrivalTime & StringTable.StringTable.GetResourceString(718242)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718250)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718262)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718274)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718288) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(718294)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718300)

                        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                            ItemNotifier.LoadPrimaryValue(GlobalState.originalSlipNo, slipDate)
                            driverRecText = Str(GlobalState.PrimaryValue).Trim()
                        Else
                            driverRecText = StringTable.StringTable.GetResourceString(718306)
                        End If

                        If Val(DriverCount) > 1 Then
                            GlobalState.SqlText = ""
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718318)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718368)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718452)
                            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718478) & NowTime & StringTable.StringTable.GetResourceString(718484)
                            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718492) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(718498)
                            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718506) & Trim(branch) & StringTable.StringTable.GetResourceString(718512)
                            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718520) & Replace(remarkText, "'", "''") & StringTable.StringTable.GetResourceString(718526) & totalMinutes & StringTable.StringTable.GetResourceString(718538) & arrivalTime & StringTable.StringTable.GetResourceString(718564)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718572)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718584)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718596)
                            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(718610) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(718616)
                            GlobalState.SqlText &= StringTable.StringTable.GetResourceString(718622)

                            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                                해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                                agentRecText = Str(ItemNotifier.SecondaryValue).Trim()
                            Else
                                agentRecText = StringTable.StringTable.GetResourceString(718628)
                            End If
                        End If

                        ItemNotifier.SendStringReport(GlobalState.originalSlipNo, GlobalState.currentSlipNo, driverRecText, agentRecText, NowTime)
                    End If

                    부분전표가들어왔을경우처리()
                End If

            Case 1
                Dim updateSql As String

                If _selectedStatusCode < 4 Then

                    If GlobalState.AdminLevel = 1 Then

                        If _agentName = StringTable.StringTable.GetResourceString(718640) Or _agentName = StringTable.StringTable.GetResourceString(718658) Then

                            MsgBox(StringTable.StringTable.GetResourceString(718672), MsgBoxStyle.Critical)

                        ElseIf _agentName = StringTable.StringTable.GetResourceString(718728) And _selectedStatusCode > 1 Then
                            MsgBox(StringTable.StringTable.GetResourceString(718744), MsgBoxStyle.Critical)

                        Else

                            Select Case _driverStatus
                                Case StringTable.StringTable.GetResourceString(718806)
                                    전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(718822))
                                    Exit Sub

                                Case StringTable.StringTable.GetResourceString(718828)

                                    If _selectedStatusCode = 1 Then

                                    Else
                                        Exit Sub
                                    End If

                                    If _branchCode = "" Or _branchCode.Length <> 7 Then
                                        전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(718844))
                                        Exit Sub
                                    End If

                                    Dim countSql As String = StringTable.StringTable.GetResourceString(718850) & _branchCode & StringTable.StringTable.GetResourceString(718954)
                                    Dim signCount As Integer = CInt(Val(StringTable.StringTable.GetResourceString(718994) & ServerRegistry.Server01.GetOneValue(countSql)))

                                    If _branchCode = "" Or signCount = 0 Then
                                        Exit Sub
                                    End If

                                    If signCount > 2 Then
                                        전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(719000))
                                        Exit Sub
                                    End If

                                    전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(719006))

                                    Dim recSql As String = StringTable.StringTable.GetResourceString(719012) & _branchCode & StringTable.StringTable.GetResourceString(719094)
                                    Dim recId As Long = CLng(Val(StringTable.StringTable.GetResourceString(719104) & ServerRegistry.Server01.GetOneValue(recSql)))

                                    If recId = 0 Then
                                        Exit Sub
                                    End If

                                    _currentDateTime = NowTime

                                    updateSql = StringTable.StringTable.GetResourceString(719110)
                                    updateSql = updateSql & StringTable.StringTable.GetResourceString(719148) & NowTime & StringTable.StringTable.GetResourceString(719174)
                                    updateSql &= StringTable.StringTable.GetResourceString(719184)
                                    updateSql = updateSql & StringTable.StringTable.GetResourceString(719284) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(719380)
                                    GlobalState.SqlText = updateSql & StringTable.StringTable.GetResourceString(719400) & recId

                                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) > 0 Then
                                        GlobalState.FeeAmount = 0
                                        ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(719432))
                                    Else
                                        MsgBox(StringTable.StringTable.GetResourceString(719594), MsgBoxStyle.Critical)
                                        RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(719662) & GlobalState.SqlText)
                                        Exit Sub
                                    End If

                                    ItemNotifier.SendValueList(NowTime)

                                Case StringTable.StringTable.GetResourceString(719670)
                                    Exit Sub

                                Case Else
                                    전표를_대기콜_설정_취소하기(StringTable.StringTable.GetResourceString(719686))
                            End Select
                        End If
                    End If
                End If

            Case 6
                GlobalState.gs_MainOrderNo = Trim(Replace(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(719692)).Value.ToString(), StringTable.StringTable.GetResourceString(719706), ""))
                GlobalState.gs_MainOrderIndex = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(719716)).Value.ToString()
                frm_상점위치및메세지보내기.Close()
                frm_상점위치및메세지보내기.ShowDialog()

            Case 7
                배달요금추가변경()

            Case 8
                Dim slipSql As String = StringTable.StringTable.GetResourceString(719732) & _slipNumber & StringTable.StringTable.GetResourceString(719868)
                Dim slipContent As String = ServerRegistry.Server01.GetOneValue(slipSql)

                Dim blocked As Boolean = False
                If slipContent.IndexOf(StringTable.StringTable.GetResourceString(719878)) >= 0 Then
                    blocked = True
                End If

                If blocked Then
                    MsgBox(StringTable.StringTable.GetResourceString(719888), MsgBoxStyle.Critical)
                    Exit Sub
                End If

                state = CInt(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(719954)).Value)

                Dim originalFare As Long = 0
                Dim oldFare As Long = 0
                Dim distance As Integer = 0
                Dim endText As String = ""
                Dim startText As String = ""
                Dim orderAddress As String = ""
                Dim oldCommission As Long = 0

                GlobalState.OrderNumber = Trim(Replace(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(719968)).Value.ToString(), StringTable.StringTable.GetResourceString(719982), ""))
                GlobalState.OrderIndex = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(719992)).Value.ToString()
                GlobalState.OrderSubNumber = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720006)).Value.ToString()
                GlobalState.StoreCode = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720020)).Value.ToString()
                GlobalState.DriverCode = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720036)).Value.ToString()

                GlobalState.LocationText1 = StringTable.StringTable.GetResourceString(720052)
                GlobalState.LocationText2 = ""
                GlobalState.LocationText1 = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720058)).Value.ToString()
                GlobalState.LocationText2 = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720074)).Value.ToString()

                GlobalState.InitialMode = 3
                GlobalState.DefaultDelay = CInt(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720090)).Value)

                If GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720112)).Value = 1 Then
                    GlobalState.FareEditable = True
                Else
                    GlobalState.FareEditable = False
                End If

                Dim memo As String = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720136)).Value.ToString()
                GlobalState.OrderMemo = Trim(Replace(memo, StringTable.StringTable.GetResourceString(720148), ""))

                GlobalState.LocationChanged = False

                originalFare = CLng(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720230)).Value)
                GlobalState.OriginalFare = originalFare
                oldFare = CLng(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720240)).Value)
                oldCommission = CLng(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720256)).Value)
                distance = CInt(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720268)).Value)
                startText = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720290)).Value.ToString()
                endText = GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720306)).Value.ToString()
                orderAddress = Trim(Replace(GetAccountGrid().Rows(_currentRow).Cells(StringTable.StringTable.GetResourceString(720322)).Value.ToString(), StringTable.StringTable.GetResourceString(720334), ""))

                GlobalState.ExtraText2 = ""
                GlobalState.ExtraText1 = ""
                GlobalState.OriginalLocation2 = endText
                GlobalState.OriginalLocation1 = startText
                GlobalState.LocationText2 = GlobalState.OriginalLocation2
                GlobalState.LocationText1 = GlobalState.OriginalLocation1

                GlobalState.FeeAmount = 0

                RecordLoader.LoadRecordFields(GlobalState.OrderNumber, GlobalState.StoreCode, GlobalState.RecordField1, GlobalState.RecordField2, GlobalState.RecordFieldNumber)

                GlobalState.EditMode = True

                Dim reader As SqlDataReader = Nothing
                Dim conn As New SqlConnection()
                Dim detailSql As String = ""
                detailSql &= StringTable.StringTable.GetResourceString(720344)
                detailSql &= StringTable.StringTable.GetResourceString(720446)
                detailSql &= StringTable.StringTable.GetResourceString(720516)
                detailSql &= StringTable.StringTable.GetResourceString(720586)
                detailSql &= StringTable.StringTable.GetResourceString(720662)
                detailSql &= StringTable.StringTable.GetResourceString(720734)
                detailSql &= StringTable.StringTable.GetResourceString(720812)
                detailSql &= StringTable.StringTable.GetResourceString(720882)
                detailSql &= StringTable.StringTable.GetResourceString(720952)
                detailSql &= StringTable.StringTable.GetResourceString(721010)
                detailSql &= StringTable.StringTable.GetResourceString(721072)
                detailSql &= StringTable.StringTable.GetResourceString(721144)
                detailSql &= StringTable.StringTable.GetResourceString(721220)
                detailSql = detailSql & StringTable.StringTable.GetResourceString(721252) & _slipNumber

                GlobalState.SlipText1 = ""
                GlobalState.SlipText2 = ""
                GlobalState.SlipNumber1 = 0
                GlobalState.SlipNumber2 = 0

                ServerRegistry.Server01.GetReader(conn, detailSql, reader)

                Dim paymentNote As String = ""
                If reader.Read() Then
                    GlobalState.SlipText1 = CStr(reader(StringTable.StringTable.GetResourceString(721288)))
                    GlobalState.SlipText2 = CStr(reader(StringTable.StringTable.GetResourceString(721304)))
                    GlobalState.SlipNumber1 = CInt(reader(StringTable.StringTable.GetResourceString(721322)))
                    GlobalState.SlipNumber2 = CInt(reader(StringTable.StringTable.GetResourceString(721338)))
                    GlobalState.SlipNumber3 = CInt(reader(StringTable.StringTable.GetResourceString(721358)))
                    GlobalState.SlipLongValue = CLng(reader(StringTable.StringTable.GetResourceString(721374)))
                    GlobalState.SlipText3 = CStr(reader(StringTable.StringTable.GetResourceString(721394)))
                    GlobalState.SlipText4 = CStr(reader(StringTable.StringTable.GetResourceString(721410)))
                    GlobalState.SlipText5 = CStr(reader(StringTable.StringTable.GetResourceString(721426)))
                    paymentNote = CStr(reader(StringTable.StringTable.GetResourceString(721436)))
                    _surchargeAmount = CLng(Val(StringTable.StringTable.GetResourceString(721448) & reader(StringTable.StringTable.GetResourceString(721454))))
                    GlobalState.DiscountAmount = CInt(Val(StringTable.StringTable.GetResourceString(721470) & reader(StringTable.StringTable.GetResourceString(721476))))
                End If

                ServerRegistry.Server01.CloseReader(conn, reader)

                GlobalState.SkipForDay = True
                frm_대리점_상점_주문위치변경_2016통합.Close()
                frm_대리점_상점_주문위치변경_2016통합.ShowDialog()

                If Not GlobalState.LocationChanged Then
                    Exit Sub
                End If

                If state > 3 Then
                    MsgBox(StringTable.StringTable.GetResourceString(721494), MsgBoxStyle.Critical)
                    Exit Sub
                End If

                If GlobalState.DiscountAmount <> 0 Then
                    GlobalState.DeliveryFare = GlobalState.DeliveryFare - GlobalState.DiscountAmount
                End If

                _rowValues(7) = CStr(GlobalState.DeliveryFare)

                Dim commissionRate As Integer = 0
                Dim rateSql As String = StringTable.StringTable.GetResourceString(721546) & GlobalState.StoreCode & StringTable.StringTable.GetResourceString(721684) & GlobalState.OrderNumber & StringTable.StringTable.GetResourceString(721710)
                commissionRate = CInt(Val(StringTable.StringTable.GetResourceString(721718) & ServerRegistry.Server01.GetOneValue(rateSql)))

                If commissionRate > 0 Then
                    GlobalState.FeeAmount = CLng(Int(GlobalState.DeliveryFare * commissionRate / 100))
                End If

                If GlobalState.FareEditable Then
                    _rowValues(17) = CStr(GlobalState.DeliveryFare)

                    If oldFare <> GlobalState.DeliveryFare Then
                        Dim logText As String = StringTable.StringTable.GetResourceString(721724)

                        If Defaults.RetryCount = 1 Then
                            Dim balance As Long = 0
                            ReportBuilder.ReadSingleValue(GlobalState.OrderNumber, balance)
                            Dim pending As Long = 0
                            RecordLoader.ParseStoredLong(pending, GlobalState.OrderNumber)

                            If balance < pending + (GlobalState.DeliveryFare + GlobalState.FeeAmount) - (GlobalState.OriginalFare + _surchargeAmount) Then
                                MsgBox(StringTable.StringTable.GetResourceString(721748) & Format(balance, StringTable.StringTable.GetResourceString(721772)) & StringTable.StringTable.GetResourceString(721792) & Format(pending, StringTable.StringTable.GetResourceString(721818)) & StringTable.StringTable.GetResourceString(721838) & Format(GlobalState.DeliveryFare + GlobalState.FeeAmount - (GlobalState.OriginalFare + _surchargeAmount), StringTable.StringTable.GetResourceString(721866)) & StringTable.StringTable.GetResourceString(721884), MsgBoxStyle.Critical)
                                Exit Sub
                            End If
                        Else
                            ReportBuilder.SaveRecord(oldFare, StringTable.StringTable.GetResourceString(721934), _slipNumber, logText, GlobalState.SlipDate, GlobalState.StoreCode, StringTable.StringTable.GetResourceString(721940))

                            If _surchargeAmount > 0 Then
                                Dim balanceSql As String = StringTable.StringTable.GetResourceString(721948) & _slipNumber
                                _balanceAmount = CLng(Val(StringTable.StringTable.GetResourceString(722072) & ServerRegistry.Server01.GetOneValue(balanceSql)))
                                logText = StringTable.StringTable.GetResourceString(722078)
                                ReportBuilder.SaveRecord(_balanceAmount, StringTable.StringTable.GetResourceString(722112), _slipNumber, logText, GlobalState.SlipDate, GlobalState.StoreCode, StringTable.StringTable.GetResourceString(722118))
                            End If
                        End If

                        logText = StringTable.StringTable.GetResourceString(722126)

                        If Defaults.RetryCount <> 1 Then
                            ReportBuilder.SaveRecord(GlobalState.DeliveryFare, StringTable.StringTable.GetResourceString(722150), _slipNumber, logText, GlobalState.SlipDate, GlobalState.StoreCode, StringTable.StringTable.GetResourceString(722156))

                            If _surchargeAmount > 0 Then
                                Dim feeSql As String = StringTable.StringTable.GetResourceString(722164) & _slipNumber
                                _balanceAmount = CLng(Val(StringTable.StringTable.GetResourceString(722288) & ServerRegistry.Server01.GetOneValue(feeSql)))
                                logText = StringTable.StringTable.GetResourceString(722294) & logText & StringTable.StringTable.GetResourceString(722308) & GlobalState.DeliveryFare & StringTable.StringTable.GetResourceString(722314)
                                Dim feeValue As Double = Int(GlobalState.DeliveryFare * commissionRate / 100)
                                ReportBuilder.SaveRecord(CLng(feeValue), StringTable.StringTable.GetResourceString(722320), _slipNumber, logText, GlobalState.SlipDate, GlobalState.StoreCode, StringTable.StringTable.GetResourceString(722326))
                            End If
                        End If

                        If state < 5 And state > 1 Then
                            If Defaults.RetryCount = 1 Then
                                ReportBuilder.ReadRecordDetails(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, paymentNote, GlobalState.branchName, GlobalState.DriverCode, PaymentType)
                            Else
                                ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, paymentNote, GlobalState.branchName, GlobalState.DriverCode, PaymentType)
                            End If

                            If _baseAmount = 0 Then
                                If Defaults.RetryCount = 1 Then
                                    ReportBuilder.ReadRecordDetails(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, paymentNote, GlobalState.branchName, GlobalState.DriverCode, PaymentType)
                                Else
                                    ReportBuilder.ReadRecordDetailsExtended(_balanceAmount3, _baseAmount, CallCount, _secondaryAmount, _secondaryCount, paymentNote, GlobalState.branchName, GlobalState.DriverCode, PaymentType)
                                End If
                            End If

                            해당_기사배정금액_계산하기20190901(PaymentType, _commissionAmount, _baseAmount, RowIntValueThree, CInt(CallCount), CInt(_secondaryCount), _secondaryAmount, GlobalState.DeliveryFare)

                            GlobalState.PaymentNote = paymentNote

                            If _balanceAmount3 < _commissionAmount Then
                                If GlobalState.SuppressWarning = 0 Then
                                    MsgBox(StringTable.StringTable.GetResourceString(722334), MsgBoxStyle.Critical)
                                End If
                            End If

                            If oldCommission <> _commissionAmount Then
                                Dim noteText As String = ""
                                noteText = StringTable.StringTable.GetResourceString(722406) & GlobalState.OrderMemo
                                ReportBuilder.LogMessageStub(oldCommission, StringTable.StringTable.GetResourceString(722432), _slipNumber, noteText, GlobalState.DriverCode, GlobalState.branchName)

                                If GlobalState.UseAltName = 1 Then
                                    noteText = StringTable.StringTable.GetResourceString(722438) & GlobalState.AltName
                                Else
                                    noteText = StringTable.StringTable.GetResourceString(722460) & GlobalState.DefaultName
                                End If

                                ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(722482), _slipNumber, noteText, GlobalState.DriverCode, GlobalState.branchName)
                                _rowValues(11) = Str(_commissionAmount).Trim()
                            End If
                        End If
                    End If
                End If

                Select Case GlobalState.PaymentMethod
                    Case 0
                        _rowValues(25) = StringTable.StringTable.GetResourceString(722488)
                        GlobalState.IsCardPayment = False
                    Case 1
                        _rowValues(25) = StringTable.StringTable.GetResourceString(722496)
                        GlobalState.IsCardPayment = True
                    Case Else
                        _rowValues(25) = StringTable.StringTable.GetResourceString(722504)
                        GlobalState.IsCardPayment = False
                End Select

                _rowValues(30) = GlobalState.ExtraText1
                _rowValues(31) = GlobalState.ExtraText2

                Dim summary As String = ""
                Dim prefix As String = GlobalState.PrefixText
                If prefix = StringTable.StringTable.GetResourceString(722514) Then
                    prefix = ""
                End If

                If GlobalState.ShowPrefix Then
                    If prefix <> "" Then
                        summary = prefix & StringTable.StringTable.GetResourceString(722526)
                    End If
                Else
                    summary = ""
                End If

                If GlobalState.UseAltName = 1 Then
                    summary &= GlobalState.AltName
                Else
                    summary &= GlobalState.DefaultName
                End If

                If GlobalState.ExtraNote1.Trim() <> "" Then
                    summary = summary & StringTable.StringTable.GetResourceString(722532) & GlobalState.ExtraNote1.Trim()
                End If

                If GlobalState.ExtraNote2.Trim() <> "" Then
                    summary = summary & StringTable.StringTable.GetResourceString(722538) & GlobalState.ExtraNote2.Trim()
                End If

                If GlobalState.PaymentMethod = 3 Then
                    summary &= StringTable.StringTable.GetResourceString(722546)
                ElseIf GlobalState.PaymentMethod = 2 Then
                    summary &= StringTable.StringTable.GetResourceString(722560)
                End If

                Dim chargeText As String = ""
                If GlobalState.ExtraCharge <> 0 Then
                    chargeText = StringTable.StringTable.GetResourceString(722576) & Format(GlobalState.ExtraCharge, StringTable.StringTable.GetResourceString(722582)) & StringTable.StringTable.GetResourceString(722602)
                    summary &= chargeText
                End If

                summary = summary & StringTable.StringTable.GetResourceString(722608) & distance & StringTable.StringTable.GetResourceString(722614)
                _rowValues(8) = summary
                _rowValues(9) &= StringTable.StringTable.GetResourceString(722620) & GlobalState.CurrentUser & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(722638)

                If 전표내용변경20191010(StringTable.StringTable.GetResourceString(722644)) Then

                    ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(722656))

                    If state < 2 Then
                        ItemNotifier.NotifyMatchingItemSecondary(NowTime)
                    Else
                        ItemNotifier.NotifyMatchingItemSecondary(NowTime)
                        ItemNotifier.NotifyNamedItem(NowTime)
                    End If

                    GlobalState.SqlText = ""
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(722818)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(722868)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(722950)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(722976) & NowTime & StringTable.StringTable.GetResourceString(722982)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(722990) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(722996)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723004) & Trim(GlobalState.OrderNumber) & StringTable.StringTable.GetResourceString(723010)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723018) & Replace(orderAddress, "'", "''") & StringTable.StringTable.GetResourceString(723024) & Replace(_rowValues(8), "'", "''") & StringTable.StringTable.GetResourceString(723036)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723044)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723056)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723070)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723084) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(723090)
                    GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723096)

                    Dim driverRecText As String = ""
                    Dim agentRecText As String = ""

                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                        ItemNotifier.LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.OrderNumber)
                        driverRecText = Str(GlobalState.PrimaryValue).Trim()
                    Else
                        driverRecText = StringTable.StringTable.GetResourceString(723102)
                    End If

                    If Val(DriverCount) > 1 Then
                        GlobalState.SqlText = ""
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723114)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723164)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723250)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723276) & NowTime & StringTable.StringTable.GetResourceString(723282)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723290) & GlobalState.DriverCode & StringTable.StringTable.GetResourceString(723296)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723304) & Trim(GlobalState.OrderSubNumber) & StringTable.StringTable.GetResourceString(723310)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723318) & Replace(orderAddress, "'", "''") & StringTable.StringTable.GetResourceString(723336) & Replace(_rowValues(8), "'", "''") & StringTable.StringTable.GetResourceString(723348)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723356)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723368)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723382)
                        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(723396) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(723402)
                        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(723408)

                        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                            해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                            agentRecText = Str(ItemNotifier.SecondaryValue).Trim()
                        End If

                    End If

                    ItemNotifier.SendStringReport(GlobalState.originalSlipNo, GlobalState.currentSlipNo, driverRecText, agentRecText, NowTime)
                Else
                    MsgBox(StringTable.StringTable.GetResourceString(723414), MsgBoxStyle.Critical)
                End If

                부분전표가들어왔을경우처리()

        End Select
        Exit Sub
HandlerFailed:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub
End Class
End Namespace
