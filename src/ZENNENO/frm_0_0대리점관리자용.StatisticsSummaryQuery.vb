' Part of an administrator form that loads a staff phone number into shared global state, logs a
' deduction for the current row, starts and stops the monitoring timers, and fills a staff-name
' list, all through SQL built from resource fragments and read with DataAccess2 readers. The
' statistics path checks a date range, builds a query into AppGlobals.GlobalState.StatisticsQuery,
' and passes it to 통계읽기. 통계결과표시하기 runs only after that read. The tally fields below are zeroed
' before each statistics run. The database name in GlobalState is spliced into nearly every query,
' so it must be set before these methods run.
Imports CefSharp
Imports CefSharp.WinForms
Imports NumberInputControl
Imports System.Data.SqlClient
Imports System.Math



Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

#Region "전역변수"
    ''' <summary>
    ''' Statistics tallies; 통계용집계보기1 sets all seven to zero before each read so totals from an
    ''' earlier range do not carry over.
    ''' </summary>
    Dim _statCounter1 As Long
    Dim _statCounter2 As Long
    Dim _statCounter3 As Long
    Dim _statCounter4 As Long
    Dim _statCounter5 As Long
    Dim _tallyEpsilon As Long
    Dim _tallyZeta As Long

    ''' <summary>
    ''' Passed as the amount argument to LogMessageStub when a deduction is logged.
    ''' </summary>
    Dim _commissionAmount As Long
#End Region
#Region "   전화번호읽어오기"

    ''' <summary>
    ''' Leaves the phone for the given staff name in GlobalState.ManagerPhone, which is empty when
    ''' no row matches or the read fails.
    ''' </summary>
    Public Sub 담당전화읽어오기(ByVal S담당기사 As String)
        Dim MydataReader_1 As SqlClient.SqlDataReader = Nothing
        Dim MyConnection5 As New SqlClient.SqlConnection
        AppGlobals.GlobalState.PhoneLookupCount = 0
        Dim S전화검색 As String
        S전화검색 = StringTable.StringTable.GetResourceString(583190)

        ' Doubling apostrophes keeps a name such as O'Neil inside its SQL string literal; it
        ' reaches the query as O''Neil.
        S전화검색 = S전화검색 & StringTable.StringTable.GetResourceString(583254) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(583286) & Replace(S담당기사, "'", "''") & StringTable.StringTable.GetResourceString(583314)
        AppGlobals.GlobalState.ManagerPhone = ""
        Try
            ' GetReader fills both the connection and the reader variables, which start as
            ' Nothing, before the loop reads from them.
            DataAccess2.ServerRegistry.Database.GetReader(MyConnection5, S전화검색, MydataReader_1)
            Do While MydataReader_1.Read
                ' Each row overwrites the value, so if several rows match, the last one read wins.
                AppGlobals.GlobalState.ManagerPhone = MydataReader_1(StringTable.StringTable.GetResourceString(583324))
            Loop
            DataAccess2.ServerRegistry.Database.CloseReader(MyConnection5, MydataReader_1)
        Catch ex As Exception
            ' The error path closes the same pair as the normal path; ManagerPhone keeps whatever
            ' was assigned before the failure.
            DataAccess2.ServerRegistry.Database.CloseReader(MyConnection5, MydataReader_1)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Builds a statement from row values 6 and 8, with apostrophes doubled, and hands it to
    ''' LogMessageStub along with the amount, slip number, database and branch name.
    ''' </summary>
    Public Sub 기사차감하기A(ByVal s현재시간 As String)

        Dim Susql As String = StringTable.StringTable.GetResourceString(583336) & Replace(_rowValues(6), "'", "''") & StringTable.StringTable.GetResourceString(583344) & Replace(_rowValues(8), "'", "''")
        App.DataAccess.ReportBuilder.LogMessageStub(_commissionAmount, StringTable.StringTable.GetResourceString(583350), _slipNumber, Susql, AppGlobals.GlobalState.DatabaseName, AppGlobals.GlobalState.branchName)

    End Sub
    ''' <summary>
    ''' Toggles monitoring. Turning it on starts ClockTimer along with the other three, but turning
    ''' it off does not stop ClockTimer, so the clock keeps running.
    ''' </summary>
    Public Sub 감시상태변경()
        If _isMonitoring = True Then
            _isMonitoring = False
            SecondTimer.Stop()
            FirstTimer.Stop()
            GetStatusTimer.Stop()

        Else
            _isMonitoring = True
            GetStatusTimer.Start()
            ClockTimer.Start()
            SecondTimer.Start()
            FirstTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the query tail by user level, then refills TypeComboBox2 with non-blank staff names
    ''' from the result.
    ''' </summary>
    Public Sub 배달원읽기A()

        Dim MydataReader_1 As SqlClient.SqlDataReader = Nothing
        Dim MyConnection5 As New SqlClient.SqlConnection
        Dim i_reccnt As Integer = 0

        Dim MyString5 As String = ""
        Dim ta As String
        MyString5 = StringTable.StringTable.GetResourceString(583356)
        If AppGlobals.GlobalState.UserLevel = StringTable.StringTable.GetResourceString(583410) Then

            ' With this user level and no database name, no filter fragment is added and only the
            ' common ending below is appended.
            If AppGlobals.GlobalState.DatabaseName = "" Then

            Else

                MyString5 = MyString5 & StringTable.StringTable.GetResourceString(583420) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(583452)
                MyString5 = MyString5 & StringTable.StringTable.GetResourceString(583460)

            End If
        Else
            MyString5 = MyString5 & StringTable.StringTable.GetResourceString(583498) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(583530)
            MyString5 = MyString5 & StringTable.StringTable.GetResourceString(583538)
        End If

        MyString5 = MyString5 & StringTable.StringTable.GetResourceString(583576)

        ' Both lists are cleared, but only TypeComboBox2 is refilled by this method.
        Me.TypeComboBox2.Items.Clear()
        frm_접수내용변경하기.cmb기사명2.Items.Clear()
        Try
            DataAccess2.ServerRegistry.Database.GetReader(MyConnection5, MyString5, MydataReader_1)
            Do While MydataReader_1.Read
                ' Prefixing "" makes a DBNull column come out as an empty string, which the next
                ' line then skips.
                ta = "" & MydataReader_1(StringTable.StringTable.GetResourceString(583610))
                If Trim(ta) <> "" Then Me.TypeComboBox2.Items.Add(ta)

            Loop
            DataAccess2.ServerRegistry.Database.CloseReader(MyConnection5, MydataReader_1)
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(MyConnection5, MydataReader_1)
        End Try

    End Sub
    Private Sub OnMaskInputRejected2(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleMouseAction(sender As Object, e As MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Swaps the visible panel from the main panel to the side panel.
    ''' </summary>
    Private Sub SwitchPanelVisibility(sender As Object, e As EventArgs)
        Me.GetMainPanel2.Visible = False
        Me.GetSidePanel.Visible = True
    End Sub

    Private Sub OnStatisticsClick(sender As Object, e As EventArgs)
        ' The wait cursor covers the whole 통계내용보기 call and is reset afterwards.
        Cursor.Current = Cursors.WaitCursor
        통계내용보기()

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Checks the two entered dates, rejects ranges over 31 days, then builds the statistics query
    ''' and reads and displays the results.
    ''' </summary>
    Public Sub 통계용집계보기1()
        ' From here on, any runtime error skips the failing statement and execution continues with
        ' the next one.
        On Error Resume Next
        Dim baseDateOne As DateTime
        Dim baseDatetWo As DateTime

        Dim testInt As Integer
        Dim dDateDiff As Long

        If Not IsDate(Me.FirstMaskedTextBox.Text) OrElse Not IsDate(Me.SecondMaskedTextBox.Text) Then
            MsgBox("날짜를 올바르게 입력하세요.", vbExclamation)
            Exit Sub
        End If
        baseDateOne = CDate(Me.FirstMaskedTextBox.Text)
        baseDatetWo = CDate(Me.SecondMaskedTextBox.Text)

        ' Whole days from the first date to the second. For example, Jan 1 to Jan 31 gives 30 and
        ' passes, while Jan 1 to Feb 3 gives 33 and is rejected. A reversed range gives a negative
        ' number and passes this check.
        dDateDiff = DateDiff(DateInterval.Day, baseDateOne, baseDatetWo)


        testInt = dDateDiff
        If testInt > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(583618), vbCritical)
            ' After the warning, the second box is reset to one interval past the first date, and
            ' the method exits without querying.
            baseDatetWo = DateAdd(StringTable.StringTable.GetResourceString(583670), 1, baseDateOne)
            Me.SecondMaskedTextBox.Text = baseDatetWo
            Exit Sub

        Else
        End If

        ' Both strings are seeded with the first date's text. The query then uses whatever
        ' BuildSuffixedPair leaves in them for the start and end of the range.
        Dim sdates As String = baseDateOne
        Dim edates As String = baseDateOne
        Call App.Configuration.RecordLoader.BuildSuffixedPair(baseDateOne, baseDatetWo, sdates, edates)


        _statCounter1 = 0
        _statCounter2 = 0
        _statCounter3 = 0
        _statCounter4 = 0
        _statCounter5 = 0
        _tallyZeta = 0
        _tallyEpsilon = 0
        Dim 통계검색 As String
        Dim 통계검색1 As String
        Dim 디비선택 As String
        디비선택 = StringTable.StringTable.GetResourceString(583676)
        통계검색1 = StringTable.StringTable.GetResourceString(583732)

        ' The selection prefix is empty, so the filter starts with the resource fragment, the
        ' database name twice, and then the date bounds.
        Dim 업체선택항목 As String = ""
        통계검색 = 업체선택항목 & StringTable.StringTable.GetResourceString(583792) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(583830) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(583862)
        통계검색 = 통계검색 & StringTable.StringTable.GetResourceString(583888) & sdates & StringTable.StringTable.GetResourceString(583918) & edates & StringTable.StringTable.GetResourceString(583956)

        ' The query is built in the shared GlobalState field, not a local variable, and that field
        ' is what gets passed to 통계읽기.
        AppGlobals.GlobalState.StatisticsQuery = StringTable.StringTable.GetResourceString(583968)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584184)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584316)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584508)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584634)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584740)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584840)

        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(584960) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(585010) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(585050)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585118) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(585170) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(585208)

        ' The same date filter is used here after 디비선택 and again below after 통계검색1, so both parts
        ' of the query cover the same range.
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & 디비선택 & 통계검색
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585270)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585296)

        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585488)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585614)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585720)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585820)


        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(585940) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(585990) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(586030)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(586098) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(586150) & AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(586188)
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & 통계검색1 & 통계검색

        ' After the closing fragment, the finished query is read by 통계읽기, and the tallies are then
        ' shown by 통계결과표시하기, so display follows the read.
        AppGlobals.GlobalState.StatisticsQuery = AppGlobals.GlobalState.StatisticsQuery & StringTable.StringTable.GetResourceString(586250)

        통계읽기(AppGlobals.GlobalState.StatisticsQuery)

        통계결과표시하기()


    End Sub
End Class
End Namespace
