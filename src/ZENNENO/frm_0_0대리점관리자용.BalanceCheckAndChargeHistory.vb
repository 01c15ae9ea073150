' Reads an agency's surcharge settings into the shared CommissionState and checks the agency's
' prepaid balances, stopping the timer or closing the application when they run out. It also lists
' the agency's charge history in two grids. The settings reader turns one mbir301t row into padded
' range codes, a label naming the active surcharges and a combined surcharge amount. The balance
' check reloads counters into form fields and stops SecondTimer while the balance is low,
' restarting it once the balance recovers. It counts failures across calls in _failureCount. The
' history view runs two grouped queries over the same date range, binds them to separate grids and
' colors summary rows from the detail results.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Public Sub 상점할증설정내용읽어오기(ByVal ps할증내용() As String)
        Dim rs As SqlClient.SqlDataReader = Nothing
        Dim sc1 As New SqlClient.SqlConnection
        Dim lsql, lss As String

        ' PeriodDays and SalesVolume are cleared before the query, so a missing row leaves them at
        ' 0 rather than at a previous call's values.
        AppSession.CommissionState.PeriodDays = 0
        AppSession.CommissionState.SalesVolume = 0

        On Error Resume Next
        lsql = ""
        lsql = "SELECT * FROM mbir301t "
        lsql = lsql & "WHERE mbrn111 = '" & AppGlobals.GlobalState.DatabaseName & "' "
        DataAccess2.ServerRegistry.Database.GetReader(sc1, lsql, rs)
        Dim li시작, li종료 As Integer
        Dim li기본, li엘피지, li액화, lih기본할증, lih엘피지할증, lih액화할증, liHq As Integer
        Dim llOil기본, llOil엘피지, llOil액화 As Long
        Dim lHis할증, lOil할증, lOil전체 As Long

        li시작 = 0
        li기본 = 0
        li엘피지 = 0
        lih기본할증 = 0
        lih엘피지할증 = 0
        lih액화할증 = 0
        li액화 = 0
        li종료 = 0
        lOil할증 = 0
        lHis할증 = 0
        lOil전체 = 0
        liHq = 0
        ' When no settings row exists, every value stays 0. PeriodDays 0 then leaves ExportPath
        ' empty.
        If rs.Read Then
            ' Each ToString result is converted implicitly to a numeric target. A value that
            ' cannot convert raises an error that On Error Resume Next skips, so that variable
            ' keeps its 0.
            AppSession.CommissionState.PeriodDays = rs.Item("cacu103").ToString
            li기본 = rs.Item("bsgo114").ToString
            li엘피지 = rs.Item("lpgo116").ToString
            lih기본할증 = rs.Item("bsgo112").ToString
            li액화 = rs.Item("lpgo114").ToString
            lih엘피지할증 = rs.Item("lpgo112").ToString
            lih액화할증 = rs.Item("hq111").ToString
            li종료 = rs.Item("hq112").ToString

            llOil기본 = rs.Item("mbir071").ToString
            llOil엘피지 = rs.Item("mbir073").ToString
            llOil액화 = rs.Item("mbir075").ToString
            ' Mid(Trim(Str(100 + n)), 2, 2) pads a value of 0 to 99 to two digits. For example, 7
            ' gives " 107", which is trimmed to "107" and then cut to "07". With li기본 7 and li엘피지
            ' 12 the code is "07-12".
            AppSession.CommissionState.LowerBoundCode = Mid(Trim(Str(100 + li기본)), 2, 2) + "-" + Mid(Trim(Str(100 + li엘피지)), 2, 2)
            AppSession.CommissionState.PeriodStart = Mid(Trim(Str(100 + lih기본할증)), 2, 2) + "-" + Mid(Trim(Str(100 + lih엘피지할증)), 2, 2)

            ' SalesVolume becomes 1 when either flag is positive, while the label checks below
            ' test for exactly 1. A flag of 2 therefore sets SalesVolume without naming that
            ' surcharge in ExportPath.
            If lih액화할증 > 0 Or lih엘피지할증 > 0 Then
                AppSession.CommissionState.SalesVolume = 1
            End If
        End If
        DataAccess2.ServerRegistry.Database.CloseReader(sc1, rs)

        ' MaxAmount takes hq112, or 0 when no row was read.
        AppSession.CommissionState.MaxAmount = li종료
        ' The label checks run from single surcharges to combinations, and each later match
        ' overwrites the earlier one. PeriodDays 3 with both flags at 1 passes every test and ends
        ' as "총알+기름+엘피지". PeriodDays 0 with only the lpgo112 flag at 1 ends as "엘피지".
        AppSession.CommissionState.ExportPath = ""
        If AppSession.CommissionState.PeriodDays >= 1 Then
            AppSession.CommissionState.ExportPath = "총알"
        End If
        If lih액화할증 = 1 Then
            AppSession.CommissionState.ExportPath = "기름"
        End If
        If lih엘피지할증 = 1 Then
            AppSession.CommissionState.ExportPath = "엘피지"
        End If
        If AppSession.CommissionState.PeriodDays >= 1 And lih액화할증 = 1 Then
            AppSession.CommissionState.ExportPath = "총알+기름"
        End If
        If AppSession.CommissionState.PeriodDays >= 1 And lih엘피지할증 = 1 Then
            AppSession.CommissionState.ExportPath = "총알+엘피지"
        End If
        If lih액화할증 = 1 And lih엘피지할증 = 1 Then
            AppSession.CommissionState.ExportPath = "기름+엘피지"
        End If
        If lih액화할증 = 1 And lih엘피지할증 = 1 And AppSession.CommissionState.PeriodDays >= 1 Then
            AppSession.CommissionState.ExportPath = "총알+기름+엘피지"
        End If
        AppSession.CommissionState.CurrencyCode = ""
        AppSession.CommissionState.MultiplierBase = 0
        ' MultiplierBase is reset to 0 first. When only the LPG surcharge is on, its
        ' amount is added to that 0.
        If lih액화할증 > 0 Then
            ' Each surcharge flagged above 0 adds its amount: the hq111 flag brings mbir075 and
            ' the lpgo112 flag brings mbir073. For example, 500 and 300 give 800.
            AppSession.CommissionState.MultiplierBase = llOil액화
        End If
        If lih엘피지할증 > 0 Then
            AppSession.CommissionState.MultiplierBase = AppSession.CommissionState.MultiplierBase + llOil엘피지
        End If
    End Sub
    Public Sub 대리점잔액검사하기20150331()
        ' The pending difference is read and shown (display mode 5) only when BalanceCheckMode is
        ' 1 or RetryCount is positive. The counters below are reloaded on every call.
        If AppGlobals.GlobalState.BalanceCheckMode = 1 Or AppSettings.Defaults.RetryCount > 0 Then
            App.DataAccess.ReportBuilder.ReadDifference(_pendingAmount, _pendingCount, _pendingTotal, AppGlobals.GlobalState.DatabaseName)
            대리점_잔액표시_20240923(5)
        End If
        App.DataAccess.ReportBuilder.LoadCounters(_agencyBalance, AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.UserId, _callBalance)
        대리점_잔액표시_20240923(1)
        ' With RetryCount exactly 1 the method only refreshes the display and never stops the
        ' timer or exits.
        If AppSettings.Defaults.RetryCount = 1 Then
        Else
            ' Below 10 the timer is stopped, and it restarts only from the else branch once a
            ' later call sees a balance of 10 or more.
            If _agencyBalance < 10 Then
                SecondTimer().Stop()

                ' Users of type "기사" leave here with SecondTimer stopped and _failureCount
                ' unchanged.
                If AppGlobals.GlobalState.UserType = "기사" Then
                    Exit Sub
                End If

                ' The counters are read again, so the exit decision uses fresh values rather than
                ' the ones just displayed.
                App.DataAccess.ReportBuilder.LoadCounters(_agencyBalance, AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.UserId, _callBalance)

                ' _failureCount rises once per low call and is reset only in the recovery branch,
                ' so the 11th consecutive low call shows the message and ends the application. A
                ' balance of 1 to 9 with enough call balance stops the timer but neither counts
                ' nor resets.
                If _agencyBalance < 1 Then
                    _failureCount = _failureCount + 1
                    If _failureCount > 10 Then
                        MsgBox("총알잔액 부족 10초 지남, 주의!!!!", vbCritical)
                        ScriptTools.Helpers.ExitApplication()
                    End If
                Else
                    ' The call balance matters only when UseCallBalance is set. Both low-balance
                    ' paths share one _failureCount.
                    If AppGlobals.GlobalState.UseCallBalance And _callBalance < 1 Then
                        Dim lsMSG As String
                        _failureCount = _failureCount + 1

                        If _failureCount > 10 Then
                            lsMSG = "엘피지/기름총알 부족. 10초 지났네요.."
                            If AppGlobals.GlobalState.UseCallBalance Then
                                lsMSG = lsMSG & vbCrLf & " 잔액이 충분히 입금된 뒤에도 " & vbCrLf & "이 메시지가 다시 뜬다면 "
                                lsMSG = lsMSG & vbCrLf & "관리자에게 문의하세요"
                            End If
                            lsMSG = lsMSG & vbCrLf & "주의!!!!"
                            MsgBox(lsMSG, vbCritical)
                            ScriptTools.Helpers.ExitApplication()
                        End If
                    End If
                End If
            Else
                _failureCount = 0
                SecondTimer().Start()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each handler unchecks one option box before refreshing through 대리점충전내역보기. GetActiveCheckBox5
    ''' is the box that drives the cancel filter in the 20160520 query.
    ''' </summary>
    Private Sub OnFirstCheckBoxMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetActiveCheckBox4().Checked = False
        대리점충전내역보기()
    End Sub
    Private Sub OnSecondCheckBoxMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetActiveCheckBox5().Checked = False
        대리점충전내역보기()
    End Sub

    Public Sub 대리점충전내역보기20160520()
        Dim ldt1, ldt2 As Date

        Dim lskd충전, lskd충전종료 As String
        Dim ls금액종류 As String
        Dim lsSql As String
        Dim lir As Integer
        Dim liRC, li합계라인, liCol As Integer
        Dim llIndex, llSum, llsum기름 As Long

        On Error Resume Next

        ' Without an agency code there is nothing to filter on, so the grids and labels are left
        ' as they were.
        If AppGlobals.GlobalState.DatabaseName = "" Then
            Exit Sub
        End If
        GetSelectionLabel().Text = ""

        ldt1 = FourthMaskedTextBox().Text
        ldt2 = FifthMaskedTextBox().Text

        ' Ranges over 31 days are cut back. A 40-day span triggers the message, and the end
        ' becomes the start plus one day, written back to the box. An end before the start passes
        ' this test.
        If DateDiff(DateInterval.Day, ldt1, ldt2) > 31 Then
            MsgBox("시작날자와 종료날자사이 기간이 31일을 초과하면 안됩니다." & vbCrLf & "다시 입력하세요", MsgBoxStyle.Critical)
            ldt2 = DateAdd("d", 1, ldt1)
            FifthMaskedTextBox().Text = ldt2
        End If

        Dim lskd충전시작, lksk충전종료 As String

        ' Both bounds are seeded with the start date before BuildSuffixedPair receives the two
        ' dates and these strings.
        lskd충전시작 = ldt1

        lksk충전종료 = ldt1

        App.Configuration.RecordLoader.BuildSuffixedPair(ldt1, ldt2, lskd충전시작, lksk충전종료)

        ls금액종류 = ""

        ' Checking box 5 restricts both queries to rows whose cing214 is 2.
        If GetActiveCheckBox5().Checked Then
            ls금액종류 = " AND cing214 = 2" '취소대상
        End If


        AppGlobals.GlobalState.SqlText = ""

        ' Rows are grouped per agency, per cing215 value and per last character of cing214. Each
        ' group sums cing212 and cing211 and keeps the latest regdate. Results sort by agency
        ' name, then by latest date descending.
        AppGlobals.GlobalState.SqlText = "SELECT mbrn111 as '대리점코드',mbrn112 as '대리점명',RIGHT(cing214,1) as '취소대상',SUM(cing212) as '충전금액',SUM(cing211) as '허용총알'," _
                            & " MAX(regdate) as '마지막날자',cing215 a1 " _
                            & " from cing2140t " _
                            & " WHERE mbrn111 = " & AppGlobals.GlobalState.DatabaseName & " " _
                            & ls금액종류 _
                            & " AND regdate >= '" & SqlQuote(lskd충전시작) & "' AND regdate <= '" & SqlQuote(lksk충전종료) & "'" _
                            & " group by mbrn111,mbrn112,cing215,RIGHT(cing214,1)" _
                            & " order by mbrn112 ,max( regdate) desc"


        ' A failed load logs the full SQL through InsertLogEntry and leaves before the grid is
        ' rebound.
        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlText, _dataAdapter2, _chargeHistoryTable) = False Then
            App.Configuration.RecordLoader.InsertLogEntry(AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.SlipDate, AppGlobals.GlobalState.branchName, "총알충전결과보는중:" & AppGlobals.GlobalState.SqlText)
            Exit Sub
        End If


        GetDealerGrid6().DataSource = _chargeHistoryTable


        liRC = GetDealerGrid6().RowCount

        GetStatusLabel10().Text = "총건수:" & liRC

        ' With no summary rows the method stops before any column setup or the detail query.
        If liRC < 1 Then
            Exit Sub
        End If

        ' Columns are addressed by their position in the SELECT: 0 code, 1 name, 2 cancel digit, 3
        ' charge sum, 4 allowed sum, 5 last date, 6 cing215.
        GetDealerGrid6().Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetDealerGrid6().Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GetDealerGrid6().Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(3).DefaultCellStyle.Format = "#,##0"
        GetDealerGrid6().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetDealerGrid6().Columns(4).DefaultCellStyle.Format = "#,##0"


        GetDealerGrid6().Columns(0).Width = 100
        GetDealerGrid6().Columns(1).Width = 180
        GetDealerGrid6().Columns(2).Width = 80 '20160413
        GetDealerGrid6().Columns(3).Width = 80
        GetDealerGrid6().Columns(4).Width = 80
        GetDealerGrid6().Columns(5).Width = 500
        GetDealerGrid6().Columns(6).Width = 100

        GetDealerGrid6().Columns("0").Visible = False
        GetDealerGrid6().Columns("1").Visible = False

        For lir = 0 To GetDealerGrid6().RowCount - 1
            ' Rows whose cancel digit is 1 are painted yellow across all seven columns.
            If GetDealerGrid6().Rows(lir).Cells(2).Value = 1 Then
                For liCol = 0 To 6
                    GetDealerGrid6().Rows(lir).Cells(liCol).Style.BackColor = System.Drawing.Color.Yellow
                Next
            End If
        Next

        ' The second query differs only in the cing215 alias and the GROUP BY order. It fills the
        ' detail grid, and its load result is not acted on.
        AppGlobals.GlobalState.SqlText = ""
        AppGlobals.GlobalState.SqlText = "SELECT mbrn111 as '대리점코드',mbrn112 as '대리점명',RIGHT(cing214,1) as '취소대상',SUM(cing212) as '충전금액',SUM(cing211) as '허용총알'," _
                            & " MAX(regdate) as '마지막날자',cing215 as '메모' " _
                            & " from cing2140t " _
                            & " WHERE mbrn111 = " & AppGlobals.GlobalState.DatabaseName & " " _
                            & ls금액종류 _
                            & " AND regdate >= '" & SqlQuote(lskd충전시작) & "' AND regdate <= '" & SqlQuote(lksk충전종료) & "'" _
                            & " group by mbrn111,mbrn112,RIGHT(cing214,1),cing215" _
                            & " order by mbrn112 ,max( regdate) desc"

        If DataAccess2.ServerRegistry.Database.GetDatatable(AppGlobals.GlobalState.SqlText, _detailAdapter, _detailTable) = False Then
        End If

        GetDetailGrid().DataSource = _detailTable

        If GetDetailGrid().RowCount < 1 Then
            Exit Sub
        End If

        liRC = 0
        llSum = 0
        llIndex = 0
        ' The loop counts detail rows and totals column 3 with Val, so a non-numeric amount adds
        ' 0. For each positive code it paints the first summary row with that code salmon, over
        ' any yellow, and then stops searching. Both queries filter on the same agency code, so
        ' that match is the first summary row.
        For lir = 0 To GetDetailGrid().RowCount - 1
            llIndex = GetDetailGrid().Rows(lir).Cells(0).Value
            liRC = liRC + 1
            llSum = llSum + Val(GetDetailGrid().Rows(lir).Cells(3).Value.ToString)
            If llIndex > 0 Then
                For li합계라인 = 0 To GetDealerGrid6().RowCount - 1
                    If GetDealerGrid6().Rows(li합계라인).Cells(0).Value = llIndex Then
                        For liCol = 0 To GetDealerGrid6().Columns.Count - 1
                            GetDealerGrid6().Rows(li합계라인).Cells(liCol).Style.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
                        Next
                        Exit For
                    End If
                Next
            End If

        Next

        ' For example, two detail rows of 50000 and 30000 produce "대리점개수/금액:2/원80,000".
        GetSelectionLabel().Text = "대리점개수/금액:" & Format(liRC, "#,##0") & "/원" & Format(llSum, "#,##0")


    End Sub

End Class
End Namespace
