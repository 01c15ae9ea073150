' The modules every screen calls: ServerSetup and ServerRegistry, RecordLoader's grid exports, log
' and combo fillers, the last-login record and the values that GlobalState hands
' from a dialog to its caller. The server tests need stubs/start-services (the SQL Server
' replacement on 127.0.0.1:1433); the dialogs run under Xvfb.
Imports System.Windows.Forms
Imports App.Configuration
Imports AppGlobals
Imports DataAccess2

Public Class SharedModulesTests

    ' The servers start at the addresses the code names (hidden, empty); Configure points every one
    ' at the database of the settings (127.0.0.1 by default), so a row written through the screens'
    ' Database is read back through the other names of the servers.
    <Fact>
    Public Sub ConfigurePointsEveryServerAtTheDatabaseOfTheSettings()
        ServerLauncher.ServerSetup.Configure()
        For Each server As ZENNENO.DBClass In {ServerRegistry.Server01, ServerRegistry.Server12, ServerRegistry.Server18, ServerRegistry.Server24}
            Assert.Equal("127.0.0.1", server.GetServerIP())
        Next

        Dim stamp As String = New DateTime(1980, 1, 1).AddSeconds(New Random().Next(1, 300000000)).ToString("yyyy-MM-dd HH:mm:ss")
        Assert.Equal(1L, ServerRegistry.Database.ExecuteSQL("insert into tb_point (est_datetime) values ('" & stamp & "')"))
        Try
            Assert.Equal("1", ServerRegistry.AgencyDatabase.GetOneValue("select count(*) from tb_point where est_datetime = '" & stamp & "'"))
            Assert.Equal("1", ServerRegistry.CommonDatabase.GetOneValue("select count(*) from tb_point where est_datetime = '" & stamp & "'"))
        Finally
            ServerRegistry.Server01.ExecuteSQL("delete from tb_point where est_datetime = '" & stamp & "'")
        End Try
    End Sub

    ' The screens' Excel export writes the grid, header first, into a workbook through the Excel
    ' automation stand-in; a folder path gets a workbook named after the grid.
    <Fact>
    Public Sub ExportGridToExcelWritesTheGridIntoAWorkbook()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "export-" & Guid.NewGuid().ToString("N"))
        Using grid As New DataGridView With {.Name = "dgv_기사", .AllowUserToAddRows = False}
            grid.Columns.Add("기사코드", "기사코드")
            grid.Columns.Add("이름", "이름")
            grid.Rows.Add("A01", "홍길동")
            grid.Rows.Add("A02", "김철수")
            Try
                RecordLoader.ExportGridToExcel(grid, folder & IO.Path.DirectorySeparatorChar, False)

                Dim path As String = IO.Path.Combine(folder, "dgv_기사.xls")
                Using file As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim sheet = NPOI.SS.UserModel.WorkbookFactory.Create(file).GetSheetAt(0)
                    Assert.Equal("기사코드", sheet.GetRow(0).GetCell(0).StringCellValue)
                    Assert.Equal("이름", sheet.GetRow(0).GetCell(1).StringCellValue)
                    Assert.Equal("A02", sheet.GetRow(2).GetCell(0).StringCellValue)
                    Assert.Equal("김철수", sheet.GetRow(2).GetCell(1).StringCellValue)
                End Using
                Assert.False(IO.File.Exists(path & ".txt"))
            Finally
                If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
            End Try
        End Using
    End Sub

    ' The log calls that pass numbers and check states reach the log writer, which reports the
    ' failed write with its message (its insert text is hidden, so the write fails).
    <Fact>
    Public Sub ALogEntryGivenNumbersReachesTheLogWriter()
        ServerLauncher.ServerSetup.Configure()
        Using closer As New OpenDialogCloser()
            RecordLoader.InsertLogEntry(1, 20, True, "배정", 0, 5)
            Assert.Equal(1, closer.Messages.Count)
        End Using
    End Sub

    ' The quantities of the scanned work order (LoadAllSettings, which the main screen's settings
    ' buttons run) are read from the database's work row.
    <Fact>
    Public Sub TheWorkOrderQuantitiesAreReadFromTheWorkRow()
        ServerLauncher.ServerSetup.Configure()
        Dim sfc As String = "작업" & Guid.NewGuid().ToString("N").Substring(0, 8)
        GlobalState.DatabaseName = sfc
        GlobalState.Stk231Qty = 0
        GlobalState.Qty4480028 = 0
        Assert.Equal(1L, ServerRegistry.Database.ExecuteSQL("insert into work (sfc, aliwo1, tan6) values ('" & sfc & "', 12, 9)"))
        Try
            RecordLoader.LoadAllSettings()
            Assert.Equal(12, GlobalState.Stk231Qty)
            Assert.Equal(9, GlobalState.Qty4480028)
        Finally
            ServerRegistry.Database.ExecuteSQL("delete from work where sfc = '" & sfc & "'")
        End Try
    End Sub

    ' A meeting schedule found by its number and serial (the meeting LoadSettings) is read whole:
    ' the schedule's settings are filled and the serial is handed back.
    <Fact>
    Public Sub AMeetingScheduleFoundByItsNumberAndSerialIsReadWhole()
        ServerLauncher.ServerSetup.Configure()
        Dim saved As Object() = {GlobalState.DatabaseName, GlobalState.UserName, GlobalState.SlipDate, GlobalState.BaseDelayLevel, GlobalState.PrepaidMode, AppSession.CommissionState.ProcessMode}
        Dim text As String = " nvarchar(50) NULL, "
        ServerRegistry.Database.ExecuteSQL("create table MTG_SCH (MTG_NO" & text & "CS_SN" & text & "START_DT" & text & "START_TM" & text & "SPK" & text & "DUR" & text &
            "P_PRIVACY_FG" & text & "REC_STATUS" & text & "AUTO_EXTEND" & text & "AUTO_EXTEND_DUR" & text & "AUTO_EXTEND_TM1" & text & "AUTO_EXTEND_TM2" & text &
            "FROM_APP_FG int NULL, CF_DESC" & text & "CF_ENABLE" & text & "EVT_FR int NULL, INPUT_TY int NULL, CF_END" & text & "CF_T2 int NULL, LOCAL_EV int NULL, " &
            "EVT_BU int NULL, EVT_OWN" & text & "SKYPE int NULL, CF_ROOM int NULL, CF_T2_UNIT int NULL, EMAIL_WEEK int NULL, USERNAME" & text & "TIMEZONE" & text &
            "TMP_SERVER_ID" & text & "TMP_MTG_ID" & text & "RELEASE_EV int NULL, EVT_SHOW_REQ_BTN int NULL, CONFIRM_BK int NULL, HEADER_DISPLAY int NULL, " &
            "ALERT_TO int NULL, ROOM_UPDATE_TO int NULL, CSV_TO int NULL, EMAIL_SETTING int NULL, UNLOCK_EXTERNAL int NULL, SHOW_INVITELINK int NULL, " &
            "CONF_CALL int NULL, NOTI_SCH int NULL, PRIVACY_STATUS int NULL, EVT_COLOR nvarchar(50) NULL)")
        ServerRegistry.Database.ExecuteSQL("create table MTG_SCH_RM (MTG_NO nvarchar(50) NULL, RM_STATUS nvarchar(50) NULL)")
        Try
            Assert.Equal(1L, ServerRegistry.Database.ExecuteSQL("insert into MTG_SCH (MTG_NO, CS_SN, START_DT, START_TM, REC_STATUS, AUTO_EXTEND_DUR, AUTO_EXTEND_TM1, AUTO_EXTEND_TM2, " &
                "INPUT_TY, CF_END, USERNAME, TIMEZONE, TMP_SERVER_ID, TMP_MTG_ID, CSV_TO, PRIVACY_STATUS, EVT_COLOR) " &
                "values ('M100', '7', '2024-05-01', '09:30', 'R', '30', 'WEEKLY', '0', 0, '', '회의실', 'KST', 'S1', 'T1', 15, 1, 'blue')"))
            Assert.Equal(1L, ServerRegistry.Database.ExecuteSQL("insert into MTG_SCH_RM (MTG_NO, RM_STATUS) values ('M100', 'OPEN')"))
            Dim key As String = ""
            RecordLoader.LoadSettings(key, "M100", "7")
            Assert.Equal("FOUND", GlobalState.LookupStatus)
            Assert.Equal("7", key)
            Assert.Equal("09:30", GlobalState.StartTime)
            Assert.True(GlobalState.IsWeekly)
            Assert.True(GlobalState.IsActive)
            Assert.Equal("KST", GlobalState.TimeZone)
            Assert.Equal(15, GlobalState.CsvTimeout)
            Assert.False(GlobalState.SkipForDay)
            Assert.Equal("blue", GlobalState.EventColor)
        Finally
            ServerRegistry.Database.ExecuteSQL("drop table MTG_SCH")
            ServerRegistry.Database.ExecuteSQL("drop table MTG_SCH_RM")
            GlobalState.DatabaseName = saved(0) : GlobalState.UserName = saved(1) : GlobalState.SlipDate = saved(2)
            GlobalState.BaseDelayLevel = saved(3) : GlobalState.PrepaidMode = saved(4) : AppSession.CommissionState.ProcessMode = saved(5)
        End Try
    End Sub

    ' The delayed command of an item (SubmitDelayedCommand) deletes only that item's rows of the
    ' unit's detail table, the sda_barang_id its update names; the delete goes out as the topic.
    <Fact>
    Public Sub TheDelayedCommandDeletesOnlyTheItemsDetailRows()
        Dim item As String = "물품" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim savedUnit = GlobalState.ServiceUnitId
        GlobalState.ServiceUnitId = 12
        Dim topic As String = "DELETE sda_fktk_pemdajaan_detil_12 WHERE sda_barang_id='" & item & "'"
        Dim start As New Diagnostics.ProcessStartInfo("mosquitto_sub", "-h 127.0.0.1 -p 1883 -C 1 -W 5 -F %t -t """ & topic & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Try
            Using subscriber As Diagnostics.Process = Diagnostics.Process.Start(start)
                Threading.Thread.Sleep(1000)   ' until it has subscribed
                RecordLoader.SubmitDelayedCommand(item, 1, 2)
                Assert.True(subscriber.WaitForExit(10000))
                Assert.Equal(topic, subscriber.StandardOutput.ReadToEnd().Trim())
            End Using
        Finally
            GlobalState.ServiceUnitId = savedUnit
        End Try
    End Sub

    ' The update the delayed command sends ends the item's active rows: run on the unit's detail
    ' table, it clears is_aktif and gives tgl_akhir the day of the change.
    <Fact>
    Public Sub TheDelayedCommandsUpdateEndsTheItemsRowsToday()
        ServerLauncher.ServerSetup.Configure()
        Dim item As String = "물품" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim savedUnit = GlobalState.ServiceUnitId
        GlobalState.ServiceUnitId = 13
        Dim start As New Diagnostics.ProcessStartInfo("mosquitto_sub", "-h 127.0.0.1 -p 1883 -C 1 -W 5 -F %p -t ""DELETE sda_fktk_pemdajaan_detil_13 WHERE sda_barang_id='" & item & "'""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ServerRegistry.Database.ExecuteSQL("create table sda_fktk_pemdajaan_detil_13 (sda_barang_id nvarchar(50) NULL, is_aktif int NULL, tgl_akhir datetime NULL)")
        Try
            ServerRegistry.Database.ExecuteSQL("insert into sda_fktk_pemdajaan_detil_13 (sda_barang_id, is_aktif) values ('" & item & "', 1)")
            Using subscriber As Diagnostics.Process = Diagnostics.Process.Start(start)
                Threading.Thread.Sleep(1000)   ' until it has subscribed
                RecordLoader.SubmitDelayedCommand(item, 1, 2)
                Assert.True(subscriber.WaitForExit(10000))
                Assert.Equal(1L, ServerRegistry.Database.ExecuteSQL(subscriber.StandardOutput.ReadToEnd()))
            End Using
            Assert.Equal(Today, CDate(ServerRegistry.Database.GetOneValue("select tgl_akhir from sda_fktk_pemdajaan_detil_13 where is_aktif = 0")).Date)
        Finally
            ServerRegistry.Database.ExecuteSQL("drop table sda_fktk_pemdajaan_detil_13")
            GlobalState.ServiceUnitId = savedUnit
        End Try
    End Sub

    ' The statements of the agency-funded charge (ReportBuilder's BuildAndRunQuery2,
    ' BuildAndRunSummary, BuildAndRunQuery and BuildAndRunStatement) double the quotes of the memo
    ' with the typed text, the codes and the date, as the module's other statements do: a memo with
    ' an apostrophe stays inside its literal.
    <Fact>
    Public Sub TheChargeStatementsDoubleTheQuotesOfTheEnteredMemo()
        ServerLauncher.ServerSetup.Configure()
        Dim statement As String = ""
        Dim rows As Integer
        App.DataAccess.ReportBuilder.BuildAndRunQuery2(1000, "1", 7, "O'Neil 1,000", "A01", "대리점", "20240501", 1000, 1000, 1000, statement, rows)
        Assert.Contains("O''Neil 1,000", statement)
        App.DataAccess.ReportBuilder.BuildAndRunSummary(1000, "1", 7, "O'Neil 1,000", "A01", "대리점", "20240501", 1000, 1000, 1000, statement, rows)
        Assert.Contains("O''Neil 1,000", statement)
        App.DataAccess.ReportBuilder.BuildAndRunQuery(1000, "1", 7, "O'Neil 1,000", "A01", "대리점", "20240501", 1000, 1000, 1000, statement, rows)
        Assert.Contains("O''Neil 1,000", statement)
        App.DataAccess.ReportBuilder.BuildAndRunStatement(1000, "1", 7, "O'Neil 1,000", "A01", "대리점", "20240501", 1000, 1000, 1000, statement, rows)
        Assert.Contains("O''Neil 1,000", statement)
    End Sub

    ' The combo fillers: an empty code leaves the list as it was; a code empties the list before it
    ' is read again, and a failed read is shown to the user.
    <Fact>
    Public Sub TheComboFillerKeepsTheListForAnEmptyCodeAndRereadsItForACode()
        ServerLauncher.ServerSetup.Configure()
        GlobalState.LoadAllMode = 0
        Using combo As New ComboBox()
            combo.Items.Add("이전")
            RecordLoader.FillComboFromQuery(combo, "")
            Assert.Equal({"이전"}, combo.Items.Cast(Of Object).ToArray())

            Using closer As New OpenDialogCloser()
                RecordLoader.FillComboFromQuery(combo, "A01")
                Assert.Empty(combo.Items)
                Assert.Equal(1, closer.Messages.Count)
            End Using
        End Using
    End Sub

    ' The login's last-login record (TALMETRA_Upgrade\Last.Info beside the program): a login that
    ' differs from the last one is written and reported, the same login again is not.
    <Fact>
    Public Sub TheLastLoginRecordReportsOnlyAChangedLogin()
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(If(Reflection.Assembly.GetEntryAssembly(), GetType(ZENNENO.DBClass).Assembly).Location), "TALMETRA_Upgrade"))
        Dim agency As String = "대리점" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.True(ZENNENO.FormAliases.LastLoginForm.SaveLastLoginWhenDiffernt("서버1", agency, ""))
        Assert.False(ZENNENO.FormAliases.LastLoginForm.SaveLastLoginWhenDiffernt("서버1", agency, ""))
        Assert.True(ZENNENO.FormAliases.LastLoginForm.SaveLastLoginWhenDiffernt("서버2", agency, ""))
    End Sub

    ' The upgrade moves the program aside before it downloads the new one, and moves it back when
    ' that download fails. The program's path ends in "\AutoUpgrade.exe", as on Windows; a local
    ' server answers a newer version and has no program to give.
    <Fact>
    Public Sub AFailedUpgradeDownloadLeavesTheProgramInPlace()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim exe As String = folder & "/app\AutoUpgrade.exe"
        IO.File.WriteAllText(exe, "old")
        Dim port As Integer = New Random().Next(20000, 30000)
        Using listener As New Net.HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Threading.Tasks.Task.Run(Sub()
                                                       While listener.IsListening
                                                           Dim context As Net.HttpListenerContext
                                                           Try
                                                               context = listener.GetContext()
                                                           Catch
                                                               Exit While
                                                           End Try
                                                           If context.Request.Url.AbsolutePath = "/version" Then
                                                               Dim body As Byte() = Text.Encoding.ASCII.GetBytes("2.0")
                                                               context.Response.OutputStream.Write(body, 0, body.Length)
                                                           Else
                                                               context.Response.StatusCode = 404
                                                           End If
                                                           context.Response.Close()
                                                       End While
                                                   End Sub)
            Using form As New ZENNENO.frmAutoUpgrade1(), closer As New OpenDialogCloser()
                Dim upgrade = GetType(ZENNENO.frmAutoUpgrade1).GetMethod("_HttpCopyUpgradeExeFilesAndExecUpgrade", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim url As String = "http://127.0.0.1:" & port & "/"
                Assert.False(CBool(upgrade.Invoke(form, {url & "version", IO.Path.Combine(folder, "version.lst"), url & "program", exe, "1.0"})))
                Assert.Equal({"FLC를 새 프로그램으로 바꾸는데 실패하였습니다."}, closer.Messages.ToArray())
            End Using
            listener.Stop()
        End Using
        Assert.Equal("old", IO.File.ReadAllText(exe))
        IO.Directory.Delete(folder, True)
    End Sub

    ' The password dialog hands the typed text on, and each caller reads it under its own name.
    <Fact>
    Public Sub ThePasswordDialogHandsTheTypedTextToEveryCallersName()
        GlobalState.gs입력암호 = ""
        GlobalState.암호값 = ""
        Using closer As New OpenDialogCloser(Function(dialog)
                                                 Dim prompt = TryCast(dialog, ZENNENO.frm_사용자암호입력)
                                                 If prompt Is Nothing Then Return False
                                                 prompt.txt암호.Text = "4321"
                                                 prompt.Button1.PerformClick()
                                                 Return True
                                             End Function)
            AppForms.DefaultInstance(Of ZENNENO.frm_사용자암호입력)().ShowDialog()
        End Using
        Assert.Equal("4321", GlobalState.gs입력암호)
        Assert.Equal("4321", GlobalState.암호값)
        Assert.Equal("4321", GlobalState.EnteredPassword)
        Assert.Equal("4321", GlobalState.m_화면암호)
    End Sub

    ' The fare surcharge by percentage shares (ProcessMode 5): a day percentage that an earlier
    ' call left is not added again on a day with no day rate.
    <Fact>
    Public Sub ThePayoutAddsNoDayShareLeftFromAnEarlierCall()
        Dim savedMode As Integer = AppSession.CommissionState.ProcessMode
        Dim savedEnabled As Integer = AppSession.CommissionState.PercentageEnabled
        Dim savedCount As Integer = AppSession.CommissionState.BonusRateCount
        Try
            AppSession.CommissionState.ProcessMode = 5
            AppSession.CommissionState.PercentageEnabled = 1
            AppSession.CommissionState.BonusRateCount = 1
            AppSession.CommissionState.ActiveSalesCount = 0
            AppSession.CommissionState.TierOneCount = 0
            AppSession.CommissionState.SundayRate = 0 : AppSession.CommissionState.MondayRate = 0
            AppSession.CommissionState.TuesdayRate = 0 : AppSession.CommissionState.WednesdayRate = 0
            AppSession.CommissionState.ThursdayRate = 0 : AppSession.CommissionState.FridayRate = 0
            AppSession.CommissionState.SaturdayRate = 0
            AppSession.CommissionState.DayPercent = 10
            Dim result As Long
            AppSession.CommissionState.ComputeTotalPayout(1, result, 1000)
            Assert.Equal(1000L, result)
        Finally
            AppSession.CommissionState.ProcessMode = savedMode
            AppSession.CommissionState.PercentageEnabled = savedEnabled
            AppSession.CommissionState.BonusRateCount = savedCount
            AppSession.CommissionState.DayPercent = 0
        End Try
    End Sub

End Class
