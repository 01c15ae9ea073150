Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.DataAccess
Imports App.Configuration

Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits System.Windows.Forms.Form

    Public Sub 상점_기사_가상계좌충전_잔액_원본_읽어오기_20181226()

    End Sub
    Public Sub 공지신규전송_0상점_1기사(ByVal s기사상점구분 As String, ByVal s전송내용 As String)
        _currentDateTime = ServerRegistry.Database.GetSqlDateTime()
        GlobalState.QueryText = ""
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29528)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29578)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29666)
        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim aid As String = ""
        If GlobalState.IsSubAgency Then
            aid = GlobalState.ParentAgencyId
        End If
        Dim s구분값 As String = Replace(Trim(s기사상점구분), "'", "''")
        Dim s내용값 As String = Replace(s전송내용, "'", "''")
        If GlobalState.ServerType = 0 Then
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29692) & _currentDateTime & StringTable.StringTable.GetResourceString(29698)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29706) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(29712)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29720) & s구분값 & StringTable.StringTable.GetResourceString(29726)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29734) & s내용값 & StringTable.StringTable.GetResourceString(29740)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29748)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29760)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29774) & aid & StringTable.StringTable.GetResourceString(29780)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29788) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(29794)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29800)
        Else
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29806) & _currentDateTime & StringTable.StringTable.GetResourceString(29812)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29820) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(29826)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29834) & s구분값 & StringTable.StringTable.GetResourceString(29840)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29848) & s내용값 & StringTable.StringTable.GetResourceString(29854)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29862)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29874)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29888) & aid & StringTable.StringTable.GetResourceString(29894)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29902) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(29908)
            GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(29914)
        End If
        If ServerRegistry.Database.ExecuteSQL(GlobalState.QueryText) = -1 Then
            Exit Sub
        Else
        End If
        reader = Nothing
        conn = New SqlConnection()
        On Error Resume Next
        Dim asData As String
        Dim asTopic As String
        Dim strKey As String = Trim(Str(GlobalState.AgencyNumber))
        Dim ai As Integer

        For ai = 0 To 5
            If MqttService.IsConnected() Then Exit For
            Threading.Thread.Sleep(1000)
        Next
        asTopic = StringTable.StringTable.GetResourceString(29920) & strKey
        asData = StringTable.StringTable.GetResourceString(29942) & strKey & StringTable.StringTable.GetResourceString(29962) & _currentDateTime & StringTable.StringTable.GetResourceString(29974)
        MqttService.Publish(asTopic, asData)
        ServerRegistry.Database.CloseReader(conn, reader)
    End Sub
    Public Sub 충전push발송_20230306_시사충전(ByVal I_종류 As Integer, ByVal L_해당번호 As Long)
        Dim conn As SqlConnection
        Dim reader As SqlDataReader = Nothing
        conn = New SqlConnection()
        On Error Resume Next
        GlobalState.QueryText = StringTable.StringTable.GetResourceString(29986)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(30038) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(30070)
        ServerRegistry.Database.GetReader(conn, GlobalState.QueryText, reader)
        If reader Is Nothing Then
            ServerRegistry.Database.CloseReader(conn, reader)
            Exit Sub
        End If

        Err.Clear()
        While reader.Read()
            If Err.Number <> 0 Then Exit While
            Dim strTemp As String = Trim(Str("" & reader(StringTable.StringTable.GetResourceString(30078))))
            Dim asData As String
            Dim asTopic As String
            For ai As Integer = 0 To 5
                If MqttService.IsConnected() Then Exit For
                Threading.Thread.Sleep(1000)
            Next
            asTopic = StringTable.StringTable.GetResourceString(30088) & strTemp
            asData = ""
            _currentDateTime = ServerRegistry.Database.GetSqlDateTime2()
            Select Case I_종류
                Case 1
                    asData = StringTable.StringTable.GetResourceString(30110) & L_해당번호 & StringTable.StringTable.GetResourceString(30156) & _currentDateTime & StringTable.StringTable.GetResourceString(30170)
                Case 2
                    asData = StringTable.StringTable.GetResourceString(30182) & L_해당번호 & StringTable.StringTable.GetResourceString(30228) & _currentDateTime & StringTable.StringTable.GetResourceString(30242)
                Case 3
                    asData = StringTable.StringTable.GetResourceString(30254) & strTemp & StringTable.StringTable.GetResourceString(30280) & _currentDateTime & StringTable.StringTable.GetResourceString(30314)
            End Select

            MqttService.Publish(asTopic, asData)
            Err.Clear()
        End While
        ServerRegistry.Database.CloseReader(conn, reader)
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Call RecordLoader.ExportGrid(ResultsGrid, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(30326), True)
    End Sub
    Public Sub 대리점_기본설정_읽어오기_20190110()
        대리점_잔액표시하기_20230314()
        기본내용읽기()
    End Sub
    Public Sub 대리점_잔액표시하기_20230314()
        _balanceLimit = 0
        ReportBuilder.ReadDifference(_balanceLimit, _exclusionTotal, _pointBalance, GlobalState.DatabaseName)
        CodeLabel.Text = Format(_balanceLimit - _balanceAmount, StringTable.StringTable.GetResourceString(30342))
        DateLabel.Text = Format(_exclusionTotal, StringTable.StringTable.GetResourceString(30370))
        DriverLabel.Text = Format(_pointBalance, StringTable.StringTable.GetResourceString(30398))
        Me.Text = GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(30426) & Format(_balanceLimit, StringTable.StringTable.GetResourceString(30446))
    End Sub
    Private Sub HandleEmptyEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ReloadDefaultSettingsOnLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        대리점_기본설정_읽어오기_20190110()
    End Sub
    Public Sub 가상계좌_포인트내역보기()
        On Error Resume Next
        If GlobalState.DatabaseName = "" Then
            Exit Sub
        End If
        Dim asFROM As DateTime
        Dim asTo As DateTime
        If Not DateTime.TryParse(StartDateMaskBox.Text, asFROM) OrElse Not DateTime.TryParse(EndDateMaskBox.Text, asTo) Then
            MsgBox("조회 날짜를 확인하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim asRangeDay As Integer = DateDiff(DateInterval.Day, asFROM, asTo)
        If asRangeDay > 31 Then
            MsgBox(StringTable.StringTable.GetResourceString(30474), MsgBoxStyle.Critical)
            asTo = DateAdd(StringTable.StringTable.GetResourceString(30526), 1, asFROM)
            EndDateMaskBox.Text = asTo
        Else

        End If
        Dim aiRowCount As Integer
        Dim asWhere As String
        Dim asCurDay As String = asFROM & StringTable.StringTable.GetResourceString(30532)
        Dim asNextDay As String = DateAdd(StringTable.StringTable.GetResourceString(30554), 1, asTo) & StringTable.StringTable.GetResourceString(30560)
        asWhere = ""
        asWhere = StringTable.StringTable.GetResourceString(30582) & asCurDay & StringTable.StringTable.GetResourceString(30612) & asNextDay & StringTable.StringTable.GetResourceString(30652)
        GlobalState.QueryText = ""
        GlobalState.QueryText = StringTable.StringTable.GetResourceString(30792)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(30890)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(30972) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(31010)
        GlobalState.QueryText = GlobalState.QueryText & StringTable.StringTable.GetResourceString(31024) & asWhere
        If ServerRegistry.Database.GetDatatable(GlobalState.QueryText, _sendDriverAdapter, _resultTable) = False Then
            Exit Sub
        End If

        GetChargeGrid.DataSource = _resultTable

        aiRowCount = GetChargeGrid.RowCount

        If aiRowCount < 1 Then
            Exit Sub
        End If

        GetChargeGrid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GetChargeGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GetChargeGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31040)).Width = 80
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31048)).Width = 80
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31056)).Width = 80

        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31064)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(31076)
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31106)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(31114)
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31140)).DefaultCellStyle.Format = StringTable.StringTable.GetResourceString(31148)
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31174)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GetChargeGrid.Columns(StringTable.StringTable.GetResourceString(31182)).Width = 300

    End Sub
    Private Sub OnRefreshTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        If GlobalState.AgencyRefreshCurCash > 0 Then
            _refreshCount = _refreshCount + 1
            If _refreshCount > 5 Then
                GlobalState.AgencyRefreshCurCash = 0
                RefreshTimer.Stop()
                대리점_잔액표시하기_20230314()

                _refreshCount = 0
                RefreshTimer.Start()
            End If
        End If
    End Sub
    Private Sub OnRealtimeTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim asNowTIme As DateTime = Now()
        Dim asTime As String
        If _lastCheckTime <> "" Then
            Dim asDualTime As Integer = 0
            asDualTime = DateDiff(StringTable.StringTable.GetResourceString(31190), _lastCheckTime, asNowTIme)
            If asDualTime > 60 Then
            Else

                Exit Sub
            End If
            _lastCheckTime = asNowTIme
        Else
            _lastCheckTime = asNowTIme
        End If

        asTime = Format(Now(), StringTable.StringTable.GetResourceString(31196))
        Call 실시간_미처리금액계산_20240305(GlobalState.DatabaseName, asTime)
        대리점_잔액표시하기_20230314()

    End Sub
End Class
End Namespace
