' Shows a store's virtual-account point history for a date range and lets an operator top up the
' balance of a selected agent or region. 가상계좌_포인트내역보기 builds a query on NetTotal_상점 from the two
' date boxes, the two check boxes and WindowWidth, then binds the result to the history grid. Form
' load picks labels and colours from WindowWidth, fills both date boxes with the server date and
' reads CurrentBalance. The charge click checks the amount, the limit, the selection and the admin
' password before charging. The timer tick refreshes the balance some ticks after 식별코드 becomes
' positive.
Imports System.Data.SqlClient
Imports AppGlobals.GlobalState
Imports AppSettings.Defaults
Imports DataAccess2.ServerRegistry.Database

Namespace ZENNENO
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    Public Sub 가상계좌_포인트내역보기()

        ' Any failing step is skipped and execution continues with the next line, so a failed
        ' query or a missing grid column never raises an error here.
        On Error Resume Next

        If DatabaseName = "" Then Exit Sub

        If Not IsDate(GetStartDateBox().Text) Or Not IsDate(GetEndDateBox().Text) Then
            MsgBox("날짜를 다시 확인해 주세요....!!!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim usedate1 As Date = GetStartDateBox().Text
        Dim usedate2 As Date = GetEndDateBox().Text

        ' A range longer than 31 days is cut to one day. For example, a start and end 59 days
        ' apart moves the end box to the day after the start, and the query then runs with that
        ' shorter range.
        Dim mm2 As Integer = DateDiff(DateInterval.Day, usedate1, usedate2)

        If mm2 > 31 Then
            MsgBox("백일내역은 최대 1개월까지 가능 합니다...!!!", MsgBoxStyle.Critical)
            usedate2 = DateAdd("D", 1, usedate1)
            GetEndDateBox().Text = usedate2
        End If

        ' The upper bound is midnight of the day after the end date and is compared with "<", so
        ' the whole end day is included. Both bounds are cut to their first ten characters and
        ' compared as text, so they must use the same date format as the stored column.
        Dim Sgrpdate1 As String = usedate1 & " 00:00:00"
        Dim Sgrpdate2 As String = DateAdd("D", 1, usedate2) & " 00:00:00"

        Dim ListWhere As String = ""

        ' With WindowWidth 2 and neither box checked, rows are filtered on SaleDate. Every other
        ' case filters on AutoTime.
        If WindowWidth = 2 Then
            If GetAutoChargeCheckBox().Checked Or GetReceiptCheckBox().Checked Then
                ListWhere = " (LEFT(AutoTime,10) >= '" & Microsoft.VisualBasic.Left(Sgrpdate1, 10) & "') and (LEFT(AutoTime,10) < '" & Microsoft.VisualBasic.Left(Sgrpdate2, 10) & "') "
            Else
                ListWhere = " (LEFT(SaleDate,10) >= '" & Microsoft.VisualBasic.Left(Sgrpdate1, 10) & "') and (LEFT(SaleDate,10) < '" & Microsoft.VisualBasic.Left(Sgrpdate2, 10) & "') "
            End If
        Else
            ListWhere = " (LEFT(AutoTime,10) >= '" & Microsoft.VisualBasic.Left(Sgrpdate1, 10) & "') and (LEFT(AutoTime,10) < '" & Microsoft.VisualBasic.Left(Sgrpdate2, 10) & "') "
        End If

        가상계좌옵션 = ""

        ' When either box is checked, individual rows are listed with a running Remain.
        ' Auto-charge alone keeps rows where OneNumber (Plus) is nonzero, receipt alone keeps rows
        ' where TwoNumber (Minus) is nonzero, and both boxes keep rows where either is nonzero.
        If GetAutoChargeCheckBox().Checked Or GetReceiptCheckBox().Checked Then
            가상계좌옵션 = "Select aSangho, aNodeID, AutoTime as SaleDate ,Name, TwoNumber as Minus, OneNumber as Plus, ThreeNumber as Remain "
            가상계좌옵션 &= " From NetTotal_상점 "
            가상계좌옵션 = 가상계좌옵션 & " Where aSangho = '" & Replace(DatabaseName, "'", "''") & "' "
            If GetAutoChargeCheckBox().Checked And Not GetReceiptCheckBox().Checked Then
                가상계좌옵션 &= " and OneNumber <> 0 "
            ElseIf Not GetAutoChargeCheckBox().Checked And GetReceiptCheckBox().Checked Then
                가상계좌옵션 &= " and TwoNumber <> 0 "
            Else
                가상계좌옵션 &= " and (OneNumber <> 0 or TwoNumber <> 0) "
            End If
        Else
            ' When neither box is checked, Minus and Plus are summed, only names starting with
            ' AgentCode are kept, and Remain is left blank.
            If WindowWidth = 1 Then
                가상계좌옵션 = "Select SaleDate ,Name, Sum(TwoNumber) as Minus, Sum(OneNumber) as Plus, '' as Remain "
                가상계좌옵션 &= " From NetTotal_상점 "
                가상계좌옵션 = 가상계좌옵션 & " Where aSangho = '" & Replace(DatabaseName, "'", "''") & "' and Name like '" & Replace(AgentCode, "'", "''") & "%' "
            Else
                가상계좌옵션 = "Select SaleDate ,Name, Sum(TwoNumber) as Minus, Sum(OneNumber) as Plus, '' as Remain "
                가상계좌옵션 &= " From NetTotal_상점 "
                가상계좌옵션 = 가상계좌옵션 & " Where aSangho = '" & Replace(DatabaseName, "'", "''") & "' and Name like '" & Replace(AgentCode, "'", "''") & "%' "
            End If
        End If

        가상계좌옵션 = 가상계좌옵션 & " and " & ListWhere

        ' The row-level query is ordered by AutoTime. The summed query needs a GROUP BY on
        ' SaleDate and Name to match its Sum columns.
        If WindowWidth = 2 Or GetAutoChargeCheckBox().Checked Or GetReceiptCheckBox().Checked Then
            If GetAutoChargeCheckBox().Checked Or GetReceiptCheckBox().Checked Then
                가상계좌옵션 &= " Order by AutoTime Desc "
            Else
                가상계좌옵션 &= " group by SaleDate , Name Order by SaleDate Desc "
            End If
        Else
            가상계좌옵션 &= " group by SaleDate , Name Order by SaleDate Desc "
        End If

        ' If loading fails, the grid keeps its previous data source.
        If GetDatatable(가상계좌옵션, HistoryAdapter, HistoryTable) = False Then Exit Sub
        GetHistoryGrid().DataSource = HistoryTable

        Dim rCnt As Integer
        rCnt = GetHistoryGrid().RowCount
        If rCnt < 1 Then Exit Sub

        ' Columns 1 and 4 are chosen by position. In the row-level query they are aNodeID and
        ' Name; in the summed query they are Name and Remain.
        GetHistoryGrid().Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetHistoryGrid().Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        GetHistoryGrid().Columns("Minus").Width = 80
        GetHistoryGrid().Columns("Minus").DefaultCellStyle.Format = "#,##0"

        GetHistoryGrid().Columns("Plus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetHistoryGrid().Columns("Plus").DefaultCellStyle.Format = "#,##0"

        GetHistoryGrid().Columns("SaleDate").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles Me.Load

        If WindowWidth = 1 Then

            Me.BackColor = Color.FromArgb(255, 230, 230)
            GetNameCaptionLabel().Text = "지역명 :"
            GetSelectionCaptionLabel().Text = "지역 선택"
            GetPhoneCaptionLabel().Text = "지역 전화"
            StatusMessage = "지역"

        Else

            Dim UserType As Integer
            Dim cdstr As String = ""

            cdstr = "SELECT UserType "
            cdstr &= " FROM NetTotal_아이디검색_대리점 Where Sangho = '" & Replace(대리점아이디, "'", "''") & "' "

            Dim rdr As SqlDataReader = Nothing

            Dim sqlConnection1 As New SqlConnection
            UserType = 0

            ' Error skipping covers the rest of load. If the reader cannot be opened, UserType
            ' stays 0 and the agent setup still runs.
            On Error Resume Next
            GetReader(sqlConnection1, cdstr, rdr)
            If rdr.Read = True Then
                UserType = Val("" & rdr.Item("UserType"))
            Else

            End If
            CloseReader(sqlConnection1, rdr)

            ' Close does not leave this handler, so the lines below still run before the form
            ' closes.
            If UserType = 1 Then Me.Close()

            Me.BackColor = Color.FromArgb(210, 255, 210)
            GetNameCaptionLabel().Text = "대리점명 :"
            GetSelectionCaptionLabel().Text = "대리점"
            GetPhoneCaptionLabel().Text = "대리점 전화"

            GetChargeGrid().Columns(0).Name = "이름"
            StatusMessage = "대리점"

        End If

        ' The first ten characters of the server time give the date text, so the first range
        ' covers a single day.
        Dim msAddate As String = GetSqlDateTime()
        Dim mSaleDate As String = Microsoft.VisualBasic.Left(msAddate, 10)

        GetStartDateBox().Text = mSaleDate
        GetEndDateBox().Text = mSaleDate

        GetTotalLabel2().Text = ""
        GetDescriptionLabel().Text = ""
        GetAmountInput().Text = ""
        GetAmountTextBox().Text = ""

        GridSize읽어오기()

        Dim msg1 As String = "select onenumber from NetWork_Dacom Where Sangho = '" & Replace(DatabaseName, "'", "''") & "' and CardType = '출력물3' "
        ' The stored figure is in units of ten thousand. For example, 3 becomes 30,000, and an
        ' empty result becomes 0.
        CurrentBalance = Val(GetOneValue(msg1)) * 10000

        GetBalanceLabel().Text = Format(CurrentBalance, "#,##0")

        대리점_기본설정_읽어오기_20190110()

        GetRefreshTimer().Start()

    End Sub

    Private Sub HandleChargeClick(sender As Object, e As EventArgs) Handles btnsendMoneyVol_Ed.Click

        Dim txNUM As Long

        ' The three listed DatabaseName values skip the permission check. Any other value is
        ' rejected when WindowWidth is 2, before the timer is stopped.
        Select Case DatabaseName
            Case "바로", "매장", "가입"

            Case Else
                If WindowWidth = 2 Then
                    MsgBox("권한이 없습니다...!!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
        End Select

        ' The timer is stopped so no balance refresh runs while charging. Each exit below restarts
        ' it.
        GetRefreshTimer().Stop()

        ' Commas are removed before Val, so "12,000" becomes 12000.
        txNUM = Val(GetAmountInput().TextNoComma)

        If txNUM = 0 Then

            MsgBox("금액을 입력해 주세요....!!!", MsgBoxStyle.Critical)
            GetRefreshTimer().Start()

            Exit Sub

        ElseIf (txNUM + CurrentBalance) > ChargeLimit And txNUM > 0 Then
            ' For example, with a balance of 30,000, ChargeLimit of 100,000 and input of 80,000,
            ' the total of 110,000 is over the limit, and the message gives 70,000 as the largest
            ' allowed input. A negative input skips this check and is caught by the next one.
            MsgBox("충전 합계 금액이 " & vbCrLf & vbCrLf & _
                   "입력액 : " & Format(txNUM, "#,##0") & " + 충전금 : " & Format(CurrentBalance, "#,##0") & " = " & Format(ChargeLimit, "#,##0") & vbCrLf & vbCrLf & _
                    "보월 잔액 보다 크거나 . 0 보다 작습니다." & vbCrLf & "" & vbCrLf & "입력 액을 다시 확인 해 주세요.....!!!" & vbCrLf & vbCrLf & "입금액은 최대 " & Format(ChargeLimit - CurrentBalance, "#,##0"), _
                   MsgBoxStyle.Critical, "경고!")
            GetRefreshTimer().Start()

            Exit Sub

        ElseIf txNUM < 0 Then

            MsgBox("입력액 금액이 0 보다 작습니다. .입력 액을 다시 확인 해 주세요.....!!!", MsgBoxStyle.Critical)
            GetRefreshTimer().Start()

            Exit Sub

        ElseIf AgentCode = "" Then

            ' StatusMessage was set at load, so the prompt names a region or an agent.
            MsgBox(StatusMessage & "를 선택해 주세요.....!!!", MsgBoxStyle.Critical)
            GetRefreshTimer().Start()

            Exit Sub

        End If

        총라인수 = 0
        현재라인수 = 0

        총라인수 = GetChargeGrid().SelectedRows.Count
        ' Only one selected row can be charged at a time. Having no selected rows does not stop
        ' the charge here.
        If 총라인수 > 1 Then

            MsgBox("대리점은 한번에 한명만 충전가능 합니다." & vbCrLf & "다시 선택해 주세요....!!!", MsgBoxStyle.Critical)
            GetRefreshTimer().Start()

            Exit Sub

        End If

        패스워드 = ""

        ' 패스워드 is cleared just before, so the comparison below sees only what is set while the
        ' modal dialog is open.
        frm_사용자암호입력.ShowDialog()

        Dim nowPass As String
        nowPass = GetOneValue("select ChooseNumber from NetWork_관리자기본설정 Where Sangho = '" & Replace(DatabaseName, "'", "''") & "'and aTable = 'AAA' ")

        ' With either setting of 사용자암호사용, 패스워드 must equal the stored value or the charge is
        ' cancelled and the amount box is cleared.
        If 사용자암호사용 = True Then

            If (패스워드 = nowPass) Then

            Else

                MsgBox("관리자 암호가 틀립니다..다시 시도해 주세요....!!!", MsgBoxStyle.Critical)
                GetAmountInput().Text = ""

                GetRefreshTimer().Start()
                Exit Sub

            End If

        Else

            If 패스워드 = nowPass Then

            Else

                MsgBox("관리자 암호가 틀립니다..다시 시도해 주세요....!!!", MsgBoxStyle.Critical)
                GetAmountInput().Text = ""

                GetRefreshTimer().Start()
                Exit Sub

            End If

        End If

        대리점금액으로_상점기사_금액_충전하기_20181226()
        기본내용읽기()

        ' After the charge and the reload, the timer restarts and the selection and detail labels
        ' are cleared for the next charge.
        GetRefreshTimer().Start()

        GetDescriptionLabel().Text = ""
        GetDateLabel2().Text = ""

        GetChargeGrid().ClearSelection()


    End Sub


    Private Sub HandleTimerTick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Ticks are counted only while 식별코드 is positive. For example, after 식별코드 becomes 1, the
        ' sixth tick pushes the count past 5, which resets 식별코드 and refreshes the balance once.
        If 식별코드 > 0 Then

            IdleTickCount = IdleTickCount + 1

            If IdleTickCount > 5 Then

                식별코드 = 0

                ' The timer is paused during the balance refresh, and the count is reset so a
                ' later refresh needs another six ticks.
                GetRefreshTimer().Stop()
                대리점_잔액표시하기_20230314()

                IdleTickCount = 0
                GetRefreshTimer().Start()

            End If

        End If

    End Sub

End Class
End Namespace
