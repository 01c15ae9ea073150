' Tests of the jobs of the outer settings, statistics and charging screens that
' the program opens: each is opened under the name its caller uses (the aliases of
' src/My/MyForms.Aliases*.vb, or its own default instance), after a good login.
' Needs stubs/start-services running (the SQL Server replacement with src/Database/schema.sql) and a
' display (xvfb-run). The shared pieces (ScreenKit) are in AccountsStatsTests.vb.
Imports System.Data
Imports System.Windows.Forms

' The store distance-rate screen previews its section rates in frmPreview_View_20160729 (the alias
' of frm_0_통계_구간요금설정보기), from GlobalState.sLoadedDistanceItemPay.
<Collection("Screens")>
Public Class SectionRatePreviewTests

    <Fact>
    Public Sub ThePreviewListsOneRowPerStartEndFareTriple()
        AppGlobals.GlobalState.sLoadedDistanceItemPay = "0,5,3000,5,10,4500"
        AppGlobals.GlobalState.isAdditional = False
        AppSession.CommissionState.SettlementRound = 2
        AppSession.CommissionState.SettlementLimit = 5000
        Dim form As ZENNENO.frm_0_통계_구간요금설정보기 = DefaultInstance(Of ZENNENO.frm_0_통계_구간요금설정보기)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            ' One row per triple, then the grid's new-row line.
            Dim grid As DataGridView = form.dbg구간별거리요금설정
            Assert.Equal(3, grid.RowCount)
            Assert.Equal({"0", "5", "3000"}, grid.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
            Assert.Equal({"5", "10", "4500"}, grid.Rows(1).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
            Assert.True(grid.Rows(2).IsNewRow)
            Assert.Equal("10,000", form.lab대리점할증.Text)   ' rounds x limit
            Assert.Equal("", form.LAB추가할증.Text)
            form.btn확인.PerformClick()
            Assert.False(form.Visible)
        Finally
            form.Dispose()
        End Try

        ' A setting shorter than one triple leaves one blank row.
        AppGlobals.GlobalState.sLoadedDistanceItemPay = "0,5"
        form = DefaultInstance(Of ZENNENO.frm_0_통계_구간요금설정보기)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal(1, form.dbg구간별거리요금설정.RowCount)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class

' The main screen's menu opens the branch agency registration (Frm_1_0_2_대리점등록, the alias of
' FRM_0_설정_지사대리점등록, its default instance).
<Collection("Screens")>
Public Class BranchAgencyRegistrationTests

    <Fact>
    Public Sub OpeningListsTheBranchesNewestFirstAndTheAgenciesByBranch()
        Dim id As Integer = New Random().Next(100000, 900000)
        Exec("insert into SFTS_IDX_HGK (ID, JID, MC) values (@p0, 'J1', 'North')", id)
        Exec("insert into SFTS_IDX_HGK (ID, JID, MC) values (@p0, 'J2', 'South')", id + 1)
        Exec("insert into SFTS_IDX_DAEK (ID, DAECID, DMC, HGID) values (@p0, 'D1', 'Agency One', @p1)", id, id)
        Try
            Using form As ZENNENO.FRM_0_설정_지사대리점등록 = DefaultInstance(Of ZENNENO.FRM_0_설정_지사대리점등록)()
                Answering(DialogResult.OK, Sub() form.Show())
                Dim branches As List(Of String()) = GridText(form.BranchGrid)
                Dim south As Integer = branches.FindIndex(Function(r) r(0) = CStr(id + 1))
                Dim north As Integer = branches.FindIndex(Function(r) r(0) = CStr(id))
                Assert.True(south >= 0 AndAlso north > south)
                Assert.Equal("North", branches(north)(2))
                Assert.Contains(GridText(form.DealerGrid), Function(r) r(0) = CStr(id) AndAlso r(2) = "Agency One" AndAlso r(3) = CStr(id))
            End Using
        Finally
            Exec("delete from SFTS_IDX_HGK where ID in (@p0, @p1)", id, id + 1)
            Exec("delete from SFTS_IDX_DAEK where ID = @p0", id)
        End Try
    End Sub

    ' Double-clicking a branch and an agency shows their names.
    <Fact>
    Public Sub DoubleClickingABranchAndAnAgencyShowsTheirNames()
        Dim id As Integer = New Random().Next(100000, 900000)
        Exec("insert into SFTS_IDX_HGK (ID, JID, MC) values (@p0, 'J1', 'North')", id)
        Exec("insert into SFTS_IDX_DAEK (ID, DAECID, DMC, HGID) values (@p0, 'D1', 'Agency One', @p1)", id, id)
        Try
            Using form As ZENNENO.FRM_0_설정_지사대리점등록 = DefaultInstance(Of ZENNENO.FRM_0_설정_지사대리점등록)()
                Answering(DialogResult.OK, Sub() form.Show())
                Dim doubleClick = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Dim branch As Integer = GridText(form.BranchGrid).FindIndex(Function(r) r(0) = CStr(id))
                form.BranchGrid.CurrentCell = form.BranchGrid.Rows(branch).Cells(0)
                doubleClick.Invoke(form.BranchGrid, New Object() {New DataGridViewCellEventArgs(0, branch)})
                Dim agency As Integer = GridText(form.DealerGrid).FindIndex(Function(r) r(0) = CStr(id))
                form.DealerGrid.CurrentCell = form.DealerGrid.Rows(agency).Cells(0)
                doubleClick.Invoke(form.DealerGrid, New Object() {New DataGridViewCellEventArgs(0, agency)})
                Assert.Equal("North", form.BranchNameLabel.Text)
                Assert.Equal("Agency One", form.DealerNameLabel.Text)
            End Using
        Finally
            Exec("delete from SFTS_IDX_HGK where ID = @p0", id)
            Exec("delete from SFTS_IDX_DAEK where ID = @p0", id)
        End Try
    End Sub

End Class

' The main screen opens the branch reception statistics (BranchStatisticsForm, the alias of
' Frm_0_통계_F_관제지사접수통계).
<Collection("Screens")>
Public Class BranchReceptionStatisticsTests

    ' Three receptions of the company and one of another on the first of the month; the form is
    ' opened and searched for the first two days of the month.
    Private Shared Function Search(company As String, firstOfMonth As Date) As ZENNENO.Frm_0_통계_F_관제지사접수통계
        AfterLogin()
        AppGlobals.GlobalState.LoginCompanyCode = company
        Dim insert As String = "insert into 관제접수_통계 (업체코드, 지사명, 이관지사명, 접수일자, 매출구분, 타사이관, 출동구분, 이관출동) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 'N')"
        Exec(insert, company, "East", "", firstOfMonth, "Y", "N", "Y")
        Exec(insert, company, "East", "West", firstOfMonth, "N", "Y", "N")
        Exec(insert, company, "West", "", firstOfMonth, "N", "N", "N")
        Exec(insert, "X" & company, "East", "", firstOfMonth, "Y", "Y", "Y")   ' another company
        Dim form As New ZENNENO.Frm_0_통계_F_관제지사접수통계
        Answering(DialogResult.OK, Sub() form.Show())
        Assert.Equal(firstOfMonth.ToString("yyyy-MM-dd"), form.msk검색시작일자.Text)
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), form.msk검색종료일자.Text)
        ' The period ends at the start of the end day (its time suffix is a hidden string),
        ' so the receptions are put on the first of the month.
        form.msk검색종료일자.Text = firstOfMonth.AddDays(1).ToString("yyyy-MM-dd")
        Answering(DialogResult.OK, Sub() form.Btn_검색.PerformClick())
        Return form
    End Function

    <Fact>
    Public Sub SearchCountsTheReceptionsPerBranch()
        Dim company As String = Unique("CO")
        Dim firstOfMonth As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
        Try
            Using form As ZENNENO.Frm_0_통계_F_관제지사접수통계 = Search(company, firstOfMonth)
                Dim rows As List(Of String()) = GridText(form.DBG_통계보기)
                ' branch, receptions, sales, handed to others, dispatches
                Assert.Equal({"East", "2", "1", "1", "1"}, rows(0))
                Assert.Equal({"West", "2", "0", "0", "0"}, rows(1))
            End Using
        Finally
            Exec("delete from 관제접수_통계 where 업체코드 in (@p0, @p1)", company, "X" & company)
        End Try
    End Sub

    <Fact>
    Public Sub TheExportWritesTheGridToAWorkbook()
        Dim company As String = Unique("CO")
        Dim firstOfMonth As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
        Try
            Using form As ZENNENO.Frm_0_통계_F_관제지사접수통계 = Search(company, firstOfMonth)
                Dim file As String = ProgramFolder() & "\통계_지사별_결과자료.xls"
                IO.File.Delete(file)
                Assert.Equal(0, Answering(DialogResult.OK, Sub() form.btn_엑셀전송.PerformClick()))
                Using stream As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim sheet = NPOI.SS.UserModel.WorkbookFactory.Create(stream).GetSheetAt(0)
                    Assert.Equal("East", sheet.GetRow(1).GetCell(0).ToString())
                    Assert.Equal("West", sheet.GetRow(2).GetCell(0).ToString())
                End Using
            End Using
        Finally
            Exec("delete from 관제접수_통계 where 업체코드 in (@p0, @p1)", company, "X" & company)
        End Try
    End Sub

    ' A start date that is no date (the 30th of February) is refused with a message.
    <Fact>
    Public Sub SearchRefusesADateThatIsNoDate()
        AfterLogin()
        AppGlobals.GlobalState.LoginCompanyCode = Unique("CO")
        Using form As New ZENNENO.Frm_0_통계_F_관제지사접수통계
            Answering(DialogResult.OK, Sub() form.Show())
            form.msk검색시작일자.Text = Date.Today.Year & "-02-30"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Btn_검색.PerformClick()))
            Assert.Equal("검색 일자를 확인하세요.", Shown(0))
        End Using
    End Sub

End Class

' The main screen's settings menu opens the agency point charging when virtual accounts are not in
' use (frm_0_0대리점관리자용.ManagementMenuNavigation.vb: frm_대리점충전하기.ShowDialog()).
<Collection("Screens")>
Public Class AgencyChargingTests

    <Fact>
    Public Sub OpeningListsTheHeadOfficesAgencies_ChoosingOneShowsItsBalance_ChargingChecksItsInput()
        AfterLogin()
        Dim hq As String = Unique("HQ")
        AppGlobals.GlobalState.HeadOfficeCode = hq
        AppGlobals.GlobalState.UserLevel = "대리점장"
        Dim a1 As String = hq & "A1", a2 As String = hq & "A2"
        Dim insert As String = "insert into member_point_log (idx, MbId, 대리점코드, HQcode, pntFlag, 현재잔액) values (@p0, @p1, @p1, @p2, @p3, @p4)"
        Exec(insert, 1, a1, hq, "  ", 1000)
        Exec(insert, 2, a1, hq, "  ", 25000)
        Exec(insert, 3, a2, hq, "  ", 7000)
        Exec("insert into member_mbData (MbId, MbName) values (@p0, 'Beta Agency')", a1)
        Exec("insert into member_mbData (MbId, MbName) values (@p0, 'Alpha Agency')", a2)
        Try
            ' Its view's own text settings already read the chosen agency's points, so it is made
            ' while message boxes are answered too.
            Dim made As ZENNENO.frm_대리점충전하기 = Nothing
            Answering(DialogResult.OK, Sub() made = New ZENNENO.frm_대리점충전하기)
            Using form As ZENNENO.frm_대리점충전하기 = made
                Answering(DialogResult.OK, Sub() form.Show())
                Dim names As String() = form.dbg명단.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("대리점명").Value)).Distinct().ToArray()
                Assert.Equal({"Alpha Agency", "Beta Agency"}, names)
                Assert.True(form.cmb대리점명.Visible)

                form.cmb대리점명.Text = ""
                Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Button1.PerformClick()))
                Assert.StartsWith("충전 대리점을 선택하십시오", Shown(0))

                Answering(DialogResult.OK, Sub() form.cmb대리점명.Text = a1)
                Assert.Equal(a1, AppGlobals.GlobalState.DatabaseName)
                Assert.Equal("25,000", form.lab대리점잔액.Text)   ' the agency's latest balance

                form.txt금액.Text = ""
                ' The list is read again after the refusal (Button1 then reads the agencies and points).
                Answering(DialogResult.OK, Sub() form.Button1.PerformClick())
                Assert.StartsWith("금액을 입력하십시오", Shown(0))
            End Using
        Finally
            Exec("delete from member_point_log where HQcode = @p0", hq)
            Exec("delete from member_mbData where MbId in (@p0, @p1)", a1, a2)
        End Try
    End Sub

    ' The balance before the period is the net of the earlier rows, and the shown balance adds the
    ' period's deposits and takes off its withdrawals.
    <Fact>
    Public Sub TheBalanceIsTheEarlierBalancePlusThePeriodsDepositsLessItsWithdrawals()
        AfterLogin()
        Dim hq As String = Unique("HQ")
        AppGlobals.GlobalState.HeadOfficeCode = hq
        AppGlobals.GlobalState.UserLevel = "대리점장"
        Dim agency As String = hq & "A1"
        Dim insert As String = "insert into pointConsole_IO_Log (idx, 입금일시, MbId, HQcode, 입금액, 출금액) values (@p0, @p1, @p2, @p3, @p4, @p5)"
        Exec(insert, 1, Date.Today.AddDays(-1).AddHours(10), agency, hq, 500, 0)
        Exec(insert, 2, Date.Today.AddHours(10), agency, hq, 300, 100)
        Try
            Dim made As ZENNENO.frm_대리점충전하기 = Nothing
            Answering(DialogResult.OK, Sub() made = New ZENNENO.frm_대리점충전하기)
            Using form As ZENNENO.frm_대리점충전하기 = made
                Answering(DialogResult.OK, Sub() form.Show())
                Answering(DialogResult.OK, Sub() form.cmb대리점명.Text = agency)
                Assert.Equal({"500", "100", "300", "700"}, {form.lab입금.Text, form.lab출금.Text, form.lab입금액.Text, form.lab출금액.Text})
            End Using
        Finally
            Exec("delete from pointConsole_IO_Log where HQcode = @p0", hq)
        End Try
    End Sub

End Class

' The branch screen opens the business registration (the default instance of
' Frm_0_설정_사업자등록증). A store with no registration row opens on an empty form; saving checks
' each entry in turn and names the first one missing.
<Collection("Screens")>
Public Class BusinessRegistrationTests

    <Fact>
    Public Sub SavingNamesTheFirstMissingOrMalformedEntry()
        AfterLogin()
        AppGlobals.GlobalState.G_대리점명 = Unique("AG")
        Using form As ZENNENO.Frm_0_설정_사업자등록증 = DefaultInstance(Of ZENNENO.Frm_0_설정_사업자등록증)()
            Assert.Equal(0, Answering(DialogResult.OK, Sub() form.Show()))   ' no registration row: an empty form
            Assert.Equal(AppGlobals.GlobalState.G_대리점명, form.LAB_대리점명.Text)
            Dim save As Func(Of String) =
                Function()
                    Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Btn_변경저장.PerformClick()))
                    Return Shown(0)
                End Function
            Assert.StartsWith("상호명을 입력한후", save())
            form.txt_사업자등록증_상호.Text = "Store One"
            Assert.StartsWith("대표자 이름을 입력한후", save())
            form.txt_사업자등록증_대표.Text = "Kim"
            Assert.Equal("", save())                       ' the address message is a hidden string
            form.txt_사업자등록증_주소.Text = "Seoul-ro 1"
            Assert.StartsWith("사업자등록증의 업태를", save())
            form.txt_사업자등록증_업태.Text = "Service"
            Assert.StartsWith("사업자등록증의 종목을", save())
            form.txt_사업자등록증_종목.Text = "Delivery"
            form.TXT_사업자1.Text = "12"
            Assert.StartsWith("사업자번호를 입력한후", save())
            form.TXT_사업자1.Text = "123" : form.TXT_사업자2.Text = "45" : form.TXT_사업자3.Text = "6789"
            Assert.StartsWith("사업자번호를 입력한후", save())
            form.TXT_사업자3.Text = "67890"
            Assert.StartsWith("주민번호를 입력한후", save())
            form.txt_주민번호앞.Text = "800101" : form.txt_주민번호뒤.Text = "123456"
            Assert.StartsWith("주민번호를 입력한후", save())
            Assert.True(form.Visible)
        End Using
    End Sub

End Class

' The main screen's menu opens the agency's per-user menu permissions behind the administrator
' password (Frm_관리자메뉴설정 / AdminSettingsForm, aliases of FRM_0_설정_대리점권한설정).
<Collection("Screens")>
Public Class AgencyPermissionTests

    Private Const Table As String = "TALMETRA_SYS_대리점별사용자보호2"

    Private Shared Function Seed() As String
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into " & Table & " (일련번호, 대리점코드, MCODE_ID, 사용자암호) values (1, @p0, '계통전체  관리자', 'pw9')", agency)
        Exec("insert into " & Table & " (일련번호, 대리점코드, MCODE_ID, 사용자암호, 상점관리권한) values (2, @p0, 'clerk', 'c1', 0)", agency)
        Return agency
    End Function

    <Fact>
    Public Sub TheAdministratorPasswordOpensTheUserList_ANewUserIsRegisteredWithItsPermissions()
        Dim agency As String = Seed()
        Try
            Using form As New ZENNENO.FRM_0_설정_대리점권한설정
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.True(form.P_관리자암호_확인.Visible)
                Assert.False(form.P_설정내용.Visible)

                form.Txt_대리점관리암호.Text = "pw9"
                Answering(DialogResult.OK, Sub() form.Btn_암호입력.PerformClick())
                Assert.True(form.P_설정내용.Visible)
                Assert.False(form.P_관리자암호_확인.Visible)
                ' The administrator's own row is not listed.
                Assert.Equal({"clerk"}, form.dbg사용자관리.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("MCODE_ID").Value)).ToArray())

                form.TXT_ID.Text = "newbie"
                form.TXT_PASS.Text = "n1"
                form.CHK_상점관리.Checked = True
                Answering(DialogResult.OK, Sub() form.btn_변경저장.PerformClick())
                Dim added As DataTable = Rows("select 사용자암호, 상점관리권한, 기사관리권한 from " & Table & " where 대리점코드 = @p0 and MCODE_ID = 'newbie'", agency)
                Assert.Equal(1, added.Rows.Count)
                Assert.Equal({"n1", "1", "0"}, added.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                Assert.Equal(2, form.dbg사용자관리.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            End Using
        Finally
            Exec("delete from " & Table & " where 대리점코드 = @p0", agency)
        End Try
    End Sub

    ' Clicking a user shows its name and rights; the new-entry button clears them again.
    <Fact>
    Public Sub ClickingAUserShowsItsRights_NewEntryClearsThem()
        Dim agency As String = Seed()
        Exec("update " & Table & " set 기사관리권한 = 1, 충전소주차관리 = 0, 통계관리권한 = 1, 접수대기접속 = 1, 공유설정사용유무 = 0, 암호연속사용 = 0 where 대리점코드 = @p0 and MCODE_ID = 'clerk'", agency)
        Try
            Using form As New ZENNENO.FRM_0_설정_대리점권한설정
                Answering(DialogResult.OK, Sub() form.Show())
                form.Txt_대리점관리암호.Text = "pw9"
                Answering(DialogResult.OK, Sub() form.Btn_암호입력.PerformClick())
                MouseUpOnCell(form.dbg사용자관리, 0, 0)
                Assert.Equal("clerk", form.TXT_ID.Text)
                Assert.True(form.CHK_기사관리.Checked AndAlso form.CHK_통계관리.Checked AndAlso form.CHK_접수대기접속.Checked)
                Assert.False(form.CHK_상점관리.Checked)
                form.Btn_신규등록.PerformClick()
                Assert.Equal("", form.TXT_ID.Text)
                Assert.False(form.CHK_기사관리.Checked OrElse form.CHK_통계관리.Checked OrElse form.CHK_접수대기접속.Checked)
            End Using
        Finally
            Exec("delete from " & Table & " where 대리점코드 = @p0", agency)
        End Try
    End Sub

    ' A wrong password is refused; the third wrong one closes the screen.
    <Fact>
    Public Sub AWrongPasswordIsRefusedAndTheThirdClosesTheScreen()
        Dim agency As String = Seed()
        Try
            Using form As New ZENNENO.FRM_0_설정_대리점권한설정
                Answering(DialogResult.OK, Sub() form.Show())
                For attempt As Integer = 1 To 2
                    form.Txt_대리점관리암호.Text = "nope"
                    Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Btn_암호입력.PerformClick()))
                    Assert.StartsWith("암호가 틀렸습니다", Shown(0))
                    Assert.False(form.P_설정내용.Visible)
                    Assert.Equal("", form.Txt_대리점관리암호.Text)
                Next
                form.Txt_대리점관리암호.Text = "nope"
                Assert.Equal(2, Answering(DialogResult.OK, Sub() form.Btn_암호입력.PerformClick()))
                Assert.StartsWith("암호 입력 회수 초과", Shown(1))
                Assert.False(form.Visible)
            End Using
        Finally
            Exec("delete from " & Table & " where 대리점코드 = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's agency settings open the branch's per-agency one-touch settings
' (frm_대리점_설정, the alias of Frm_0_설정_G_원터치콜설정_9가지설정_지사설정).
<Collection("Screens")>
Public Class OneTouchSettingsTests

    ' 원터치콜잡기 holds two switches: 1 one-touch call, 10 one-touch setting locked (11 both); 2
    ' makes both read-only. Saving writes them back the same way and records the change.
    <Fact>
    Public Sub TheBranchsAgenciesShowTheirSwitches_SavingWritesThemBackAndRecordsIt()
        AfterLogin()
        Dim area As String = Unique("AR")
        AppGlobals.GlobalState.G_로그인_지역코드 = area
        AppSettings.Defaults.IsDebugMode = False
        Dim a As String = area & "-A", b As String = area & "-B", c As String = area & "-C"
        Dim insert As String = "insert into 대리점 (대리점명, AREA_CD, 원터치콜잡기, 전화번호수정금지, 오더사용금지, 공유대리점기사거부콜설정권한, 기사수수료차감보기) values (@p0, @p1, @p2, 0, 0, 0, 0)"
        Exec(insert, a, area, 11)
        Exec(insert, b, area, 1)
        Exec(insert, c, area, 2)
        Try
            Dim form As ZENNENO.Frm_0_설정_G_원터치콜설정_9가지설정_지사설정 = DefaultInstance(Of ZENNENO.Frm_0_설정_G_원터치콜설정_9가지설정_지사설정)()
            Try
                Answering(DialogResult.OK, Sub() form.Show())
                Dim grid As DataGridView = form.BranchGrid
                Dim switches As Func(Of Integer, Boolean()) = Function(row) {CBool(grid.Rows(row).Cells("V_원터치콜잡기").Value), CBool(grid.Rows(row).Cells("V_원터치설정금지").Value)}
                Assert.Equal({a, b, c}, Enumerable.Range(0, 3).Select(Function(r) CStr(grid.Rows(r).Cells(0).Value)).ToArray())
                Assert.Equal({True, True}, switches(0))
                Assert.Equal({True, False}, switches(1))
                Assert.True(grid.Rows(2).Cells("V_원터치콜잡기").ReadOnly)

                grid.Rows(0).Cells("V_원터치설정금지").Value = False
                grid.Rows(1).Cells("V_원터치설정금지").Value = True
                Answering(DialogResult.OK, Sub() form.SaveButton.PerformClick())
                Assert.Contains(Shown, Function(t) t.StartsWith("대리점에 설정되었습니다"))

                Dim saved As DataTable = Rows("select 대리점명, 원터치콜잡기 from 대리점 where AREA_CD = @p0 order by 대리점명", area)
                Assert.Equal({"1", "11"}, {saved.Rows(0)(1).ToString(), saved.Rows(1)(1).ToString()})
                Assert.Equal(3, Rows("select * from 대리점설정이력 where 대리점명 in (@p0, @p1, @p2)", a, b, c).Rows.Count)
            Finally
                form.Dispose()
            End Try
        Finally
            Exec("delete from 대리점 where AREA_CD = @p0", area)
            Exec("delete from 대리점설정이력 where 대리점명 in (@p0, @p1, @p2)", a, b, c)
        End Try
    End Sub

    ' An agency locked with code 2 (its cells read-only) keeps code 2 when the branch saves.
    <Fact>
    Public Sub SavingKeepsALockedAgencysCode()
        AfterLogin()
        Dim area As String = Unique("AR")
        AppGlobals.GlobalState.G_로그인_지역코드 = area
        AppSettings.Defaults.IsDebugMode = False
        Dim locked As String = area & "-L"
        Exec("insert into 대리점 (대리점명, AREA_CD, 원터치콜잡기, 전화번호수정금지, 오더사용금지, 공유대리점기사거부콜설정권한, 기사수수료차감보기) values (@p0, @p1, 2, 0, 0, 0, 0)", locked, area)
        Try
            Dim form As ZENNENO.Frm_0_설정_G_원터치콜설정_9가지설정_지사설정 = DefaultInstance(Of ZENNENO.Frm_0_설정_G_원터치콜설정_9가지설정_지사설정)()
            Try
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.True(form.BranchGrid.Rows(0).Cells("V_원터치콜잡기").ReadOnly)
                Answering(DialogResult.OK, Sub() form.SaveButton.PerformClick())
                Assert.Equal("2", Rows("select 원터치콜잡기 from 대리점 where 대리점명 = @p0", locked).Rows(0)(0).ToString())
                Assert.True(form.BranchGrid.Rows(0).Cells("V_원터치콜잡기").ReadOnly)
            Finally
                form.Dispose()
            End Try
        Finally
            Exec("delete from 대리점 where AREA_CD = @p0", area)
            Exec("delete from 대리점설정이력 where 대리점명 = @p0", locked)
        End Try
    End Sub

End Class

' The drivers' section fares (Frm_0_설정_1_기사구간요금): the agency's drivers with their stored
' fares; the ticked drivers get the entered fares, and each change is logged.
<Collection("Screens")>
Public Class DriverSectionFareTests

    <Fact>
    Public Sub TheDriversShowTheirStoredFares_ChangingWritesTheEnteredFaresAndLogsThem()
        AfterLogin()
        Dim agency As String = Unique("SF")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into TB_0005_Driver_info (기사_사업자번호, 기사_성명, 기사구간요금1, 기사구간요금2, 폐지구간시작1, 폐지구간종료1, 폐지구간요금1, 폐지구간시작2, 기사_차량번호) values (@p0, '김기사', '1000', '5000', 300, 2000, 6000, 400, '12가3456')", agency)
        Try
            Using form As New ZENNENO.Frm_0_설정_1_기사구간요금
                Answering(DialogResult.OK, Sub() form.Show())
                Assert.Equal({"김기사", "1000", "5000", "300", "2000", "6000", "400"}, Enumerable.Range(1, 7).Select(Function(c) CStr(form.DriverGrid.Rows(0).Cells(c).Value)).ToArray())

                MouseUpOnCell(form.DriverGrid, 0, 1)
                form.Start1Input.Text = "1500"
                form.DriverGrid.Rows(0).Cells(0).Value = True
                Answering(DialogResult.OK, Sub() form.ChangeButton.PerformClick())
                Assert.Equal({"수정처리를 완료 하였습니다"}, Shown.ToArray())
            End Using
            Dim saved As DataRow = Rows("select 기사구간요금1, 기사구간요금2, 폐지구간시작1, 폐지구간종료1, 폐지구간요금1, 폐지구간시작2 from TB_0005_Driver_info where 기사_사업자번호 = @p0", agency).Rows(0)
            Assert.Equal({"1500", "5000", "300", "2000", "6000", "400"}, saved.ItemArray.Select(Function(v) v.ToString()).ToArray())
            Dim logged As DataTable = Rows("select 기사_차량번호, 변경전내용 from TB_0006_Driver_info_log where 기사_사업자번호 = @p0", agency)
            Assert.Equal(1, logged.Rows.Count)
            Assert.Equal("12가3456", logged.Rows(0)(0).ToString())
            Assert.StartsWith("기사구간요금1 = '1000', 기사구간요금2 = '5000'", logged.Rows(0)(1).ToString())
        Finally
            Exec("delete from TB_0005_Driver_info where 기사_사업자번호 = @p0", agency)
            Exec("delete from TB_0006_Driver_info_log where 기사_사업자번호 = @p0", agency)
        End Try
    End Sub

End Class

' The branch's agency sharing settings (Frm_0_설정_지사소속_대리점공유설정_하기_2019): an agency's
' sharing rows, edited and saved in sub-use mode under the signed-in UID.
<Collection("Screens")>
Public Class AgencySharingSettingsTests

    <Fact>
    Public Sub SavingInSubUseModeKeepsTheAllowedShareAndReportsNoFailure()
        AfterLogin()
        Dim uid As String = Unique("UID"), dealer As String = Unique("DL"), partner As String = Unique("PT")
        AppGlobals.GlobalState.g_SUBUSE = True
        AppGlobals.GlobalState.g_UID = uid
        Exec("insert into E_대리점환경설정 (설정값, 설정종류, 연결값, 작성자, C대리점명, 대리점명, T풀링퍼센트, M풀링퍼센트, T풀링지연시간, M풀링지연시간) values (0, @p0, '개선장비', @p1, @p2, @p3, 10, 20, '5', '6')", partner & "_공유허용", uid, dealer, partner)
        Try
            Using form As New ZENNENO.Frm_0_설정_지사소속_대리점공유설정_하기_2019
                Answering(DialogResult.OK, Sub() form.Show())
                ' The branch's agencies as the list read leaves them (its procedure is not in the schema).
                Dim dealers As New DataTable()
                dealers.Columns.Add("대리점명")
                dealers.Rows.Add(dealer)
                form.DealerGrid.DataSource = dealers
                Application.DoEvents()
                MouseUpOnCell(form.DealerGrid, 0, 0)
                Assert.Equal(partner, CStr(form.ShareSettingsGrid.Rows(0).Cells("공유_대리점명").Value))
                form.ShareSettingsGrid.Rows(0).Cells("공유_허용여부").Value = True
                ' (The data files' write shows its own messages, whose texts are hidden strings.)
                Answering(DialogResult.OK, Sub() form.SaveButton.PerformClick())
                Assert.DoesNotContain("저장 하지 못했습니다. 적용 하지 못했습니다.", Shown)
            End Using
            Dim kept As DataTable = Rows("select 설정값 from E_대리점환경설정 where 설정종류 = @p0 and 작성자 = @p1", partner & "_공유허용", uid)
            Assert.Equal(1, kept.Rows.Count)
            Assert.Equal("1", kept.Rows(0)(0).ToString())
        Finally
            AppGlobals.GlobalState.g_SUBUSE = False
            Exec("delete from E_대리점환경설정 where 작성자 = @p0 or C대리점명 = @p1", uid, dealer)
        End Try
    End Sub

End Class

' Store management asks for a store's position through My.Forms.frm_주소좌표검색.시작(latitude,
' longitude, address) (frm_0_0_상점관리A.ExtraInfoAndGpsLookup.vb; the alias of frm_0_설정_상점위치지정), which shows the
' map modally and hands the confirmed position back.
<Collection("Screens")>
Public Class StorePositionTests

    <Fact>
    Public Sub SavingHandsThePositionAndAddressBack_CancellingClearsThem()
        Dim latitude As String = "37:5665", longitude As String = "126:978", address As String = "Seoul-ro 1"
        Dim form As ZENNENO.frm_0_설정_상점위치지정 = DefaultInstance(Of ZENNENO.frm_0_설정_상점위치지정)()
        Try
            Using timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           If form.Visible Then
                                               timer.Stop()
                                               form.btnSavePosition.PerformClick()
                                           End If
                                       End Sub
                timer.Start()
                form.시작(latitude, longitude, address)
            End Using
            Assert.True(AppGlobals.GlobalState.확인_상점위치_신규입력_GPS좌표_변경)
            Assert.Equal("0003756650000000000000000", latitude)
            Assert.Equal("0012697800000000000000000", longitude)
            Assert.Equal("Seoul-ro 1", address)
            Assert.Equal(latitude, AppGlobals.GlobalState.위도좌표)
            Assert.Equal("Seoul-ro 1", AppGlobals.GlobalState.건물주소)
        Finally
            form.Dispose()
        End Try

        form = DefaultInstance(Of ZENNENO.frm_0_설정_상점위치지정)()
        Try
            Dim lat2 As String = "37:5", lng2 As String = "127:0", addr2 As String = "Elsewhere"
            Using timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           If form.Visible Then
                                               timer.Stop()
                                               form.btnCancel.PerformClick()
                                           End If
                                       End Sub
                timer.Start()
                form.시작(lat2, lng2, addr2)
            End Using
            Assert.False(AppGlobals.GlobalState.확인_상점위치_신규입력_GPS좌표_변경)
            Assert.Equal("", AppGlobals.GlobalState.위도좌표)
            Assert.Equal("37:5", lat2)   ' a cancelled position is not handed back
        Finally
            form.Dispose()
        End Try

        ' Closing the window without saving hands nothing back either.
        form = DefaultInstance(Of ZENNENO.frm_0_설정_상점위치지정)()
        Try
            Dim lat3 As String = "37:5", lng3 As String = "127:0", addr3 As String = "Elsewhere"
            Using timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           If form.Visible Then
                                               timer.Stop()
                                               form.Close()
                                           End If
                                       End Sub
                timer.Start()
                form.시작(lat3, lng3, addr3)
            End Using
            Assert.Equal({"37:5", "127:0", "Elsewhere"}, {lat3, lng3, addr3})
        Finally
            form.Dispose()
        End Try
    End Sub

End Class

' The main screen's dispatch list opens a driver's call counts for the period
' (frm_0_0대리점관리자용.TabMoveAndAccountCharges.vb:159: gprog_대리점.기사콜통계내역보기, the alias of frm_0_통계_기사콜통계정산).
<Collection("Screens")>
Public Class DriverCallStatisticsTests

    ' Its given SQL is MySQL's (DATE_SUB ... interval), which SQL Server refuses: the screen shows
    ' with the driver's title and its list stays empty.
    <Fact>
    Public Sub TheScreenShowsTheDriversTitle_TheRefusedQueryLeavesTheListEmpty()
        AfterLogin()
        Dim form As ZENNENO.frm_0_통계_기사콜통계정산 = DefaultInstance(Of ZENNENO.frm_0_통계_기사콜통계정산)()
        Try
            Answering(DialogResult.OK, Sub() ZENNENO.FormAliasesAccountsStatistics.gprog_대리점.기사콜통계내역보기("2026-01-01 00:00:00", "2026-01-02 00:00:00", "Kim", "AG1"))
            Assert.True(form.Visible)
            Assert.Equal("Kim 콜수통계내역", form.lab기사명.Text)
            Assert.Empty(GridText(form.dbg기사통계))
            form.Button1.PerformClick()
            Assert.False(form.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class

' The main screen's toolbar opens the users' permissions (Btn_사용자관리:
' My.Forms.frm_0_설정_사용권한설정.ShowDialog()).
<Collection("Screens")>
Public Class UserPermissionSettingsTests

    <Fact>
    Public Sub ChoosingAUserFillsTheEntries_SavingWritesTheChangedOnes_AnEmptyServerIsRefused()
        AfterLogin()
        Dim user As String = Unique("U")
        Dim number As Integer = New Random().Next(100000, 900000)
        AppGlobals.GlobalState.str센터코드 = "봉양"
        Exec("insert into 사용자권한 (사용자ID, 사용자암호, 등급, 시작메뉴, 관리자, 대리점, 기사, 상점, 지사, 사용서버, 사용자번호) values (@p0, 'pw1', 3, '', 1, 0, 1, 0, 0, '봉양', @p1)", user, number)
        Dim form As ZENNENO.frm_0_설정_사용권한설정 = DefaultInstance(Of ZENNENO.frm_0_설정_사용권한설정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim row As Integer = GridText(form.dbg사용자관리).FindIndex(Function(r) r(0) = user)
            form.dbg사용자관리.CurrentCell = form.dbg사용자관리.Rows(row).Cells(0)
            Assert.Equal({user, "pw1", "3", "봉양"}, {form.txTID.Text, form.TXT암호.Text, form.num등급.Text, form.cmb사용서버.Text})
            Assert.Equal({True, False, True, False, False}, {form.chk관리자.Checked, form.chk대리점.Checked, form.chk기사.Checked, form.chk상점.Checked, form.chk지사.Checked})

            form.TXT암호.Text = "pw2"
            form.chk상점.Checked = True
            ' (Each changed entry is logged through hidden SQL, whose failure is shown.)
            Answering(DialogResult.OK, Sub() form.but변경저장.PerformClick())
            Dim saved As DataTable = Rows("select 사용자ID, 사용자암호, 관리자, 상점 from 사용자권한 where 사용자번호 = @p0", number)
            Assert.Equal({user, "pw2", "1", "1"}, saved.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())

            form.cmb사용서버.Text = ""
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.but변경저장.PerformClick()))
            Assert.StartsWith("자료를 입력하는 항목은", Shown(0))

            ' A new user is added with who entered it.
            form.cmd새로입력.PerformClick()
            form.txTID.Text = user & "N"
            form.TXT암호.Text = "pw3"
            form.cmb사용서버.Text = "봉양"
            Assert.Equal(0, Answering(DialogResult.OK, Sub() form.but변경저장.PerformClick()))
            Dim added As DataTable = Rows("select 사용자암호, 사용서버, 입력자 from 사용자권한 where 사용자ID = @p0", user & "N")
            Assert.Equal({"pw3", "봉양", AppGlobals.GlobalState.CurrentUser}, added.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Finally
            form.Dispose()
            Exec("delete from 사용자권한 where 사용자번호 = @p0 or 사용자ID = @p1", number, user & "N")
        End Try
    End Sub

End Class

' The main screen's toolbar opens the stores' VAT deduction settings (Btn_부가세_일괄설정:
' My.Forms.Frm_0_설정_3_부가세일괄설정.ShowDialog()). Changing the ticked stores records each store's
' row before each of the three switches and sets the switches that are on.
<Collection("Screens")>
Public Class VatBulkSettingsTests

    <Fact>
    Public Sub ChangingTheTickedStoreRecordsItsHistoryAndSetsTheSwitchesThatAreOn()
        AfterLogin()
        AppGlobals.GlobalState.DatabaseName = Unique("AG")
        Dim ticked As String = Unique("S"), other As String = Unique("S")
        Dim insert As String = "insert into TB_상점정보 (상점코드, 상점명, 부가세적립여부, 부가세적립방법, 부가세차감소계단위, 부가세차감원천징수, 일자동차감부가세, 최종변경일자) values (@p0, @p1, 1, 2, 1, 0, 0, '2026')"
        Exec(insert, ticked, "Alpha")
        Exec(insert, other, "Beta")
        Dim seed As String = "insert into TB_상점정보_변경이력 (상점코드, 최종변경일자, 변경순번, 변경구분, 부가세차감소계단위, 부가세차감원천징수, 일자동차감부가세) values (@p0, '2025', 1, '부가세차감소계단위변경', 1, 0, 0)"
        Exec(seed, ticked)   ' the other store has no history yet
        Dim form As ZENNENO.Frm_0_설정_3_부가세일괄설정 = DefaultInstance(Of ZENNENO.Frm_0_설정_3_부가세일괄설정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim row As Integer = GridText(form.dbg_상점).FindIndex(Function(r) r(1) = ticked)
            ' name, switch, method, then the newest per-call history's per-call, monthly and daily
            Assert.Equal({"Alpha", "1", "2", "1", "0", "0"}, GridText(form.dbg_상점)(row).Skip(2).ToArray())
            Assert.Equal(Drawing.Color.Yellow, form.dbg_상점.Rows(row).Cells(5).Style.BackColor)
            Dim none As Integer = GridText(form.dbg_상점).FindIndex(Function(r) r(1) = other)
            Assert.Equal({"Beta", "1", "2", "", "", ""}, GridText(form.dbg_상점)(none).Skip(2).ToArray())
            form.dbg_상점.Rows(row).Cells(0).Value = True
            form.CHK_콜당차감적용.Checked = False
            form.CHK_월차감적용.Checked = True
            form.CHK_일차감적용.Checked = False
            Answering(DialogResult.OK, Sub() form.btn_변경.PerformClick())
            ' (The batch is logged through hidden SQL, whose failure is shown first.)
            Assert.Equal("변경되었습니다", Shown.Last())
            Assert.DoesNotContain("변경내용 실패", Shown)

            Dim stores As DataTable = Rows("select 상점코드, 부가세차감소계단위, 부가세차감원천징수, 일자동차감부가세 from TB_상점정보 where 상점코드 in (@p0, @p1) order by 상점명", ticked, other)
            Assert.Equal({ticked, "1", "1", "0"}, stores.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
            Assert.Equal({other, "1", "0", "0"}, stores.Rows(1).ItemArray.Select(Function(v) v.ToString()).ToArray())
            Dim history As DataTable = Rows("select 변경구분 from TB_상점정보_변경이력 where 상점코드 = @p0 and 최종변경일자 <> '2025'", ticked)
            Assert.Equal({"부가세차감소계단위변경", "부가세차감원천적용변경", "일자동차감부가세변경"}, history.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).OrderBy(Function(t) t).ToArray())
            Assert.Equal(0, Rows("select * from TB_상점정보_변경이력 where 상점코드 = @p0", other).Rows.Count)
        Finally
            form.Dispose()
            Exec("delete from TB_상점정보 where 상점코드 in (@p0, @p1)", ticked, other)
            Exec("delete from TB_상점정보_변경이력 where 상점코드 in (@p0, @p1)", ticked, other)
        End Try
    End Sub

End Class

' The main screen's toolbar opens the agency's driver refusals (Btn_기사콜거부설정:
' My.Forms.frm_0_설정_E_기사거부_대리점에서_등록.ShowDialog()). Saving replaces the chosen driver's
' refusals with one row per ticked store.
<Collection("Screens")>
Public Class AgencyDriverRefusalTests

    <Fact>
    Public Sub TheAgencysDriversAndStoresAreListed_SavingRecordsTheTickedStoresForTheDriver()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Dim s1 As String = agency & "S1", s2 As String = agency & "S2"
        Dim member As String = "insert into MasterCH (Mem_Code, Mem_Name, Mem_Store, Mem_BCH_Name, Mem_IsUsed, Mem_SidoCode) values (@p0, @p1, @p2, 'B', 1, @p3)"
        Exec(member, "d1", "Driver Lee", agency, agency)
        Exec(member, "d2", "Driver Kim", agency, agency)
        Exec(member, "m1", "Alpha Pizza", s1, agency)
        Exec(member, "m2", "Beta Chicken", s2, agency)
        Exec("insert into CallTaxiStore (CLS_Code, CLS_MCH_Code1, CLS_Name) values (0, @p0, 'Alpha Pizza')", s1)
        Exec("insert into CallTaxiStore (CLS_Code, CLS_MCH_Code1, CLS_Name) values (0, @p0, 'Beta Chicken')", s2)
        ' Driver Kim, the first listed, already refuses Beta Chicken.
        Exec("insert into CH_Reject (ListUp, Mem_SidoCode, Store, Mem_Code, Store_SidoCode, Chk) values ('대리점', @p0, @p1, 'd2', @p0, 1)", agency, s2)
        Dim form As ZENNENO.frm_0_설정_E_기사거부_대리점에서_등록 = DefaultInstance(Of ZENNENO.frm_0_설정_E_기사거부_대리점에서_등록)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal({"Driver Kim", "Driver Lee"}, GridText(form.DriverListGrid).Select(Function(r) r(1)).ToArray())
            Dim stores As String() = GridText(form.ShopSettingsGrid).Select(Function(r) r(1)).ToArray()
            Assert.Equal({s1, s2}, stores.OrderBy(Function(s) s).ToArray())
            Assert.Equal({s2}, GridText(form.ShopSettingsGrid).Where(Function(r) r(0) = "True").Select(Function(r) r(1)).ToArray())

            form.DriverListGrid.CurrentCell = form.DriverListGrid.Rows(1).Cells(0)
            Dim row As Integer = Array.IndexOf(stores, s2)
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.ShopSettingsGrid, New Object() {New DataGridViewCellEventArgs(1, row)})
            Assert.Equal(True, form.ShopSettingsGrid.Rows(row).Cells(0).Value)
            Answering(DialogResult.OK, Sub() form.SaveSettingsButton.PerformClick())
            Assert.Contains("설정이 되었습니다.", Shown)

            Dim saved As DataTable = Rows("select Mem_Code, Store, ListUp, Chk from CH_Reject where Mem_SidoCode = @p0 and Mem_Code = 'd1'", agency)
            Assert.Equal(1, saved.Rows.Count)
            Assert.Equal({"d1", s2, "대리점", "1"}, saved.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Finally
            form.Dispose()
            Exec("delete from CH_Reject where Mem_SidoCode = @p0", agency)
            Exec("delete from CallTaxiStore where CLS_MCH_Code1 in (@p0, @p1)", s1, s2)
            Exec("delete from MasterCH where Mem_SidoCode = @p0", agency)
        End Try
    End Sub

End Class

' The agency charging screen's SMS button opens the SMS point charging (frm_대리점충전하기.Button2:
' frm_SMS충전하기.Show()). It opens on today's period (the server's time, DBClass.GetSqlDateTime);
' choosing an agency shows its points and the day's charges; a charge is recorded at the server's time
' with the new balance.
<Collection("Screens")>
Public Class SmsChargingTests

    <Fact>
    Public Sub TheAgencysPointsAndChargesOfTheDayAreShown_AZeroChargeIsRefused_AChargeIsRecordedWithTheNewBalance()
        AfterLogin()
        Dim agency As String = Unique("AG")
        Exec("insert into tb_sms_member (대리점명, 대리점코드, tpoint) values (@p0, @p0, 5000)", agency)
        Exec("insert into tb_point (est_datetime, DAEREE_NM, pvalue, xyes) values (@p0, @p1, 5000, 5000)", Today.AddHours(12), agency)
        Dim form As ZENNENO.frm_SMS충전하기 = DefaultInstance(Of ZENNENO.frm_SMS충전하기)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal({Today.ToString("yyyy-MM-dd"), Today.ToString("yyyy-MM-dd")}, {form.StartDateBox.Text, form.EndDateBox.Text})
            Assert.Equal(0, Answering(DialogResult.OK, Sub() form.AgencyComboBox.Text = agency))
            Assert.Equal(agency, AppGlobals.GlobalState.DatabaseName)
            Assert.Equal("5,000", form.BalanceLabel.Text)
            Assert.Equal(agency, GridText(form.ChargeHistoryGrid).Single()(2))

            form.AmountInput.Text = ""
            Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick())
            Assert.Equal({"충전 금액이 맞지 않습니다 !"}, Shown.ToArray())

            ' The refusal reads the agency list again; the agency is chosen in it before charging.
            form.AgencyGrid.CurrentCell = form.AgencyGrid.Rows.Cast(Of DataGridViewRow)().First(Function(r) agency.Equals(r.Cells(0).Value)).Cells(0)
            form.AmountInput.Text = "3000"
            form.MemoTextBox.Text = agency
            Assert.Equal(0, Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick()))
            Dim charge As DataTable = Rows("select DAEREE_NM, pay_method, pvalue, bigo, xyes, est_datetime from tb_point where bigo = @p0", agency)
            Assert.Equal({agency, "개별충전", "3000", agency, "8000"}, charge.Rows(0).ItemArray.Take(5).Select(Function(v) v.ToString()).ToArray())
            Assert.InRange(CDate(charge.Rows(0)("est_datetime")), Now.AddMinutes(-5), Now.AddMinutes(5))
            Assert.Equal("", form.MemoTextBox.Text)
        Finally
            form.Dispose()
            Exec("delete from tb_point where DAEREE_NM = @p0 or bigo = @p0", agency)
            Exec("delete from tb_sms_member where 대리점명 = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's toolbar opens the drivers' penalty settings (Btn_페널티설정:
' My.Forms.FRM_00_설정_기사_배달원패널티설정.ShowDialog()). Its driver list and its changes run on hidden
' SQL; whatever its confirmation is answered, applying then tells each of the agency's terminals
' (RCT_STAT) over the broker. Needs the MQTT broker and mosquitto_sub.
<Collection("Screens")>
Public Class DriverPenaltyTests

    <Fact>
    Public Sub ApplyingTellsEachOfTheAgencysTerminalsOverTheBroker()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Dim terminal As Integer = New Random().Next(100000, 900000)
        Exec("insert into RCT_STAT (RIdx, RCV_CODE) values (@p0, @p1)", terminal, agency)
        Dim form As ZENNENO.FRM_00_설정_기사_배달원패널티설정 = DefaultInstance(Of ZENNENO.FRM_00_설정_기사_배달원패널티설정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Contains("조회 에러", Shown)
            Assert.Equal(agency & "-기사 패널티 설정", form.Text)

            Dim start As New ProcessStartInfo("mosquitto_sub", "-h 127.0.0.1 -p 1883 -C 1 -W 10 -t ASMR/" & terminal) With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using subscriber As Process = Process.Start(start)
                Threading.Thread.Sleep(1000)   ' until it has subscribed
                Answering(DialogResult.No, Sub() form.btn시간설정.PerformClick())
                Assert.True(subscriber.WaitForExit(10000))
                Assert.Matches("^ASMR;" & terminal & ";\d{14};$", subscriber.StandardOutput.ReadToEnd().Trim())
            End Using
        Finally
            form.Dispose()
            Exec("delete from RCT_STAT where RCV_CODE = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's settings menu opens the driver charging when virtual accounts are not in use
' (frm_0_0대리점관리자용.ManagementMenuNavigation.vb:173: frm_기사충전하기_2016.ShowDialog()). Charging checks its amount first,
' then that a driver and a charge kind are chosen, before it asks for the password.
<Collection("Screens")>
Public Class DriverChargingTests

    <Fact>
    Public Sub ChargingListsTheAgencysDriversAndChecksTheAmountThenTheChosenDriverBeforeThePassword()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into 기사등록 (상호, 금액, 포인트누적, 삭제, 지사코드) values (@p0, 2000, 0, '0', @p1)", "기사B", agency)
        Exec("insert into 기사등록 (상호, 금액, 포인트누적, 삭제, 지사코드) values (@p0, 1000, 0, '0', @p1)", "기사A", agency)
        Exec("insert into 기사등록 (상호, 금액, 포인트누적, 삭제, 지사코드) values (@p0, 3000, 0, '1', @p1)", "기사C", agency)
        Dim form As ZENNENO.frm_기사충전하기_2016 = DefaultInstance(Of ZENNENO.frm_기사충전하기_2016)()
        Try
            ' The point history's totals are read with hidden SQL, which fails, and that is told.
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.Show()))
            Assert.StartsWith("자료를 읽을수 없습니다", Shown(0))
            ' A row for each undeleted driver of the agency, read in name order into the hidden
            ' grid the list is filled from. The list's cells take a column "ID" that the read
            ' does not give, so they stay empty.
            Assert.Equal({"기사A", "기사B"}, GridText(form.HistoryGrid2).Select(Function(r) r(0)).ToArray())
            Assert.Equal(2, form.DriverGrid.RowCount)

            form.AmountInput.Text = ""
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick()))
            Assert.StartsWith("체크할 금액을 입력하십시오", Shown(0))

            ' Choosing a driver takes its id from a column ("가맹비/전합") the list does not have,
            ' so the charge still asks for a driver and the password dialog does not open.
            form.DriverGrid.Rows(0).Selected = True
            Dim click As New DataGridViewCellMouseEventArgs(0, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Answering(DialogResult.OK, Sub() GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.DriverGrid, New Object() {click}))
            form.AmountInput.Text = "5000"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.ChargeButton.PerformClick()))
            Assert.StartsWith("기사아이디 또는 충전분류를 선택해 주세요", Shown(0))
            Assert.Empty(Dialogs)
        Finally
            form.Dispose()
            Exec("delete from 기사등록 where 지사코드 = @p0", agency)
        End Try
    End Sub

    ' A charge whose statement fails (its text is hidden, so the server refuses it) is told, and
    ' the driver is not sent a notice of it.
    <Fact>
    Public Sub AFailedChargeIsToldAndNoNoticeGoesOut()
        AfterLogin()
        Dim retryCount As Integer = AppSettings.Defaults.RetryCount
        Dim form As ZENNENO.frm_기사충전하기_2016 = DefaultInstance(Of ZENNENO.frm_기사충전하기_2016)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            AppSettings.Defaults.RetryCount = 1
            AppGlobals.GlobalState.NotifyFlag = 0
            form.AmountInput.Text = "5000"
            Assert.Equal(1, Answering(DialogResult.OK, Sub() form.기사금액충전하기_201608()))
            Assert.Equal(0, AppGlobals.GlobalState.NotifyFlag)
        Finally
            AppSettings.Defaults.RetryCount = retryCount
            form.Dispose()
        End Try
    End Sub

    ' The group charging (frm_그룹충전하기) lists the agency's groups and shows a chosen group's
    ' balance, the newest of its point history.
    <Fact>
    Public Sub TheGroupChargingListsTheAgencysGroupsAndShowsTheChosenGroupsBalance()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into 사용자그룹 (대리점, 그룹코드) values (@p0, @p1)", agency, "그룹B")
        Exec("insert into 사용자그룹 (대리점, 그룹코드) values (@p0, @p1)", agency, "그룹A")
        Exec("insert into 포인트이력 (대리점, 입력자, 최종잔액, 입력시간) values (@p0, @p1, 1000, getdate())", agency, "그룹A")
        Exec("insert into 포인트이력 (대리점, 입력자, 최종잔액, 입력시간) values (@p0, @p1, 1500, getdate())", agency, "그룹A")
        Dim form As ZENNENO.frm_그룹충전하기 = DefaultInstance(Of ZENNENO.frm_그룹충전하기)()
        Try
            Assert.Equal(0, Answering(DialogResult.OK, Sub() form.Show()))
            Assert.Equal({"그룹A", "그룹B"}, GridText(form.dbg명단).Select(Function(r) r(0)).ToArray())
            Assert.Equal("가불포인트잔액: 0        가불잔액:0", form.lab잔액합계.Text)

            form.cmb그룹명.Text = "그룹A"
            Assert.Equal("1,500", form.lab그룹잔액.Text)
        Finally
            form.Dispose()
            Exec("delete from 포인트이력 where 대리점 = @p0", agency)
            Exec("delete from 사용자그룹 where 대리점 = @p0", agency)
        End Try
    End Sub

    ' Each listed group shows its own newest balances from the two balance lists, and the label sums
    ' them.
    <Fact>
    Public Sub TheGroupListShowsEachGroupsBalancesAndTheirSums()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into 사용자그룹 (대리점, 그룹코드) values (@p0, @p1)", agency, "그룹A")
        Exec("insert into 가불포인트잔액리스트 (Num, 대리점, 그룹명, 최종잔액) values (1, @p0, @p1, 1000)", agency, "그룹A")
        Exec("insert into 그룹가불잔액리스트 (Num, 대리점, 그룹명, 최종잔액) values (1, @p0, @p1, 700)", agency, "그룹A")
        Dim form As ZENNENO.frm_그룹충전하기 = DefaultInstance(Of ZENNENO.frm_그룹충전하기)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Dim row As String() = GridText(form.dbg명단)(0)
            Assert.Equal({"그룹A", "1000", "700"}, {row(0), CStr(CLng(Val(row(1)))), CStr(CLng(Val(row(2))))})
            Assert.Equal("가불포인트잔액: 1,000        가불잔액:700", form.lab잔액합계.Text)
        Finally
            form.Dispose()
            Exec("delete from 가불포인트잔액리스트 where 대리점 = @p0", agency)
            Exec("delete from 그룹가불잔액리스트 where 대리점 = @p0", agency)
            Exec("delete from 사용자그룹 where 대리점 = @p0", agency)
        End Try
    End Sub

    ' A group without history in the range shows none in either history grid, not the rows of the
    ' group chosen before it.
    <Fact>
    Public Sub AGroupWithoutHistoryShowsNoneOfThePreviousGroups()
        AfterLogin()
        Dim agency As String = Unique("AG")
        AppGlobals.GlobalState.DatabaseName = agency
        Exec("insert into 포인트이력 (대리점, 입력자, 최종잔액, 입력시간) values (@p0, @p1, 1000, getdate())", agency, "그룹A")
        Dim form As ZENNENO.frm_그룹충전하기 = DefaultInstance(Of ZENNENO.frm_그룹충전하기)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            form.cmb그룹명.Text = "그룹A"
            form.포인트내역보기()
            Assert.Single(GridText(form.Dbg_가불내역))
            form.cmb그룹명.Text = "그룹B"
            form.포인트내역보기()
            Assert.Empty(GridText(form.dbg충전내역))
            Assert.Empty(GridText(form.Dbg_가불내역))
        Finally
            form.Dispose()
            Exec("delete from 포인트이력 where 대리점 = @p0", agency)
        End Try
    End Sub

End Class

' The main screen's delay button shows the delay settings' panel (frm_0_0대리점관리자용.DelaySettingsAndNotices.vb:85:
' frm_지연시간설정.pan_시간설정 into SecondPanel, then 시간설정_start()). The step buttons move the
' agency's delay by 10, 1 or 5 minutes in the chosen direction, kept within fast (0) and relaxed
' (100); applying asks to save the shown delay.
<Collection("Screens")>
Public Class DelaySettingsTests

    <Fact>
    Public Sub TheStepsMoveTheDelayWithinItsRange_ApplyingAsksToSaveIt()
        AfterLogin()
        AppGlobals.GlobalState.DelayLevel = 20
        Dim form As ZENNENO.Frm_0_설정_지연시간설정 = ZENNENO.FormAliases.frm_지연시간설정
        Dim click As Action(Of Control) = Sub(c) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Dim host As New Form   ' stands for the main screen's SecondPanel
        Try
            form.pan_시간설정.Parent = host
            host.Show()
            Answering(DialogResult.OK, Sub() form.시간설정_start())
            Assert.Equal("20분", form.DelayValueLabel.Text)
            click(form.TenMinuteStepPicture)                     ' +10
            Assert.Equal("30분", form.DelayValueLabel.Text)
            click(form.MinusDirectionPicture)                     ' downwards
            click(form.FiveMinuteStepPicture)                     ' -5
            Assert.Equal("25분", form.DelayValueLabel.Text)

            Assert.Equal(1, Answering(DialogResult.No, Sub() form.ApplyButton.PerformClick()))
            Assert.Equal("정시배정으로 25분으로 설정저장하시겠습니까?", Shown(0))
            Assert.Equal(20, AppGlobals.GlobalState.DelayLevel)   ' not saved on No

            For i As Integer = 1 To 3
                click(form.TenMinuteStepPicture)                 ' -10, three times
            Next
            Assert.Equal("빠른배정", form.DelayValueLabel.Text)
            click(form.PlusDirectionPicture)                     ' upwards
            For i As Integer = 1 To 11
                click(form.TenMinuteStepPicture)
            Next
            Assert.Equal("여유배정", form.DelayValueLabel.Text)
        Finally
            host.Dispose()
            form.Dispose()
        End Try
    End Sub

End Class

' The store distance-fare settings open the distance's delivery areas (frm_5_상점_거리요금제설정2020.MapDisplay.vb:356:
' frm_거리요금재추가설정.ShowDialog()). It names the chosen district; the bulk-category button shows
' the category choice in place of delete and add, and leaving the change without Yes puts them back.
<Collection("Screens")>
Public Class DistanceAreaTests

    <Fact>
    Public Sub TheDistrictIsNamed_TheBulkCategoryChoiceComesAndGoes()
        AfterLogin()
        AppGlobals.GlobalState.sCurrentAddr = "Jung-gu-읍면"
        Dim form As ZENNENO.frm_거리요금재추가설정 = DefaultInstance(Of ZENNENO.frm_거리요금재추가설정)()
        Try
            Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal("Jung-gu", form.DistrictLabel.Text)

            form.CategoryBulkButton.PerformClick()
            Assert.True(form.CategoryCombo.Visible AndAlso form.ChangeButton.Visible)
            Assert.False(form.DeleteButton.Visible OrElse form.AddChangeButton.Visible)
            Assert.Equal(1, Answering(DialogResult.No, Sub() form.ChangeButton.PerformClick()))
            Assert.StartsWith("선택된 항목의 카테고리을 변경하시겠습니까", Shown(0))
            Assert.False(form.CategoryCombo.Visible OrElse form.ChangeButton.Visible)
            Assert.True(form.DeleteButton.Visible AndAlso form.AddChangeButton.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
