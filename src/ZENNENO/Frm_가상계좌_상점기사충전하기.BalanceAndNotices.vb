' Partial form code that queries virtual-account balance data, records notices, sends MQTT pushes
' and shows agency amounts on labels. The balance query and the notice insert are built by joining
' resource-table fragments with the database name and, when the exchange setting is on, the
' exchange code. The balance query result is bound to the log grid. The notice sender and the
' charge push both write their statement into the shared AppGlobals.GlobalState.VirtualAccountSql,
' so each call replaces whatever the other left there. After a notice row is stored, or for each
' row the push query returns, the code retries the MQTT connection and publishes one message.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Threading
Imports CefSharp
Imports CefSharp.WinForms
Imports MqttLib

Namespace ZENNENO
Partial Public Class Frm_가상계좌_상점기사충전하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the balance rows into _balanceTable through _dataAdapter and binds them to the log
    ''' grid; AppSettings.Defaults.WindowWidth decides which of two SQL shapes is sent.
    ''' </summary>
    Sub 상점_기사_가상계좌충전_잔액_원본_읽어오기_20181226()
        Dim SqlConn As New System.Data.SqlClient.SqlConnection
        Dim SqlReader As System.Data.SqlClient.SqlDataReader = Nothing

        Dim strSql As String
        Dim strUseGbn As String
        Dim strVA_계좌거래소설정 As String
        Dim VA_계좌거래소설정 As String()

        ' Only a value of exactly 1 selects this first query; any other value, including 0, takes
        ' the Else branch.
        If AppSettings.Defaults.WindowWidth = 1 Then

            strVA_계좌거래소설정 = ""
            ' When the exchange setting is off the fragment stays empty, so its array slot adds
            ' nothing and the query is built without the exchange part.
            If AppGlobals.GlobalState.VirtualAccountExchangeEnabled Then
                strVA_계좌거래소설정 = StringTable.StringTable.GetResourceString(45182) + AppGlobals.GlobalState.VirtualAccountExchangeCode + StringTable.StringTable.GetResourceString(45210)
            End If
            VA_계좌거래소설정 = New String() {StringTable.StringTable.GetResourceString(45218), StringTable.StringTable.GetResourceString(45306), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(45430), strVA_계좌거래소설정, StringTable.StringTable.GetResourceString(45470)}
            ' String.Concat joins the six array items in order, which places the database name
            ' between the second and fourth fragments.
            strSql = String.Concat(VA_계좌거래소설정)

            strSql = strSql & StringTable.StringTable.GetResourceString(45484)
            strSql = strSql & StringTable.StringTable.GetResourceString(45508)

            strSql = strSql & StringTable.StringTable.GetResourceString(45646)


            strSql = strSql & StringTable.StringTable.GetResourceString(45662)
            ' The database name is spliced in again here and further down, so each fragment must
            ' stay next to the value it wraps.
            strSql = strSql & StringTable.StringTable.GetResourceString(45850) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(45886)

            strSql = strSql & StringTable.StringTable.GetResourceString(45894)

            strSql = strSql & StringTable.StringTable.GetResourceString(45940)
            strSql = strSql & StringTable.StringTable.GetResourceString(45986)

            strSql = strSql & StringTable.StringTable.GetResourceString(46094) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(46136)
            strSql = strSql & StringTable.StringTable.GetResourceString(46156)
            strSql = strSql & StringTable.StringTable.GetResourceString(46196)

        Else
            strUseGbn = ""
            ' The Else query starts from a different fragment, uses no exchange code and inserts
            ' only the database name.
            strSql = StringTable.StringTable.GetResourceString(46230)


            strSql = strSql & StringTable.StringTable.GetResourceString(46318) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(46460)
            strSql = strSql & StringTable.StringTable.GetResourceString(46478)
            strSql = strSql & StringTable.StringTable.GetResourceString(46510)
            strSql = strSql & StringTable.StringTable.GetResourceString(46522)
            strSql = strSql & StringTable.StringTable.GetResourceString(46572)
            strSql = strSql & StringTable.StringTable.GetResourceString(46652)
            strSql = strSql & StringTable.StringTable.GetResourceString(46698)

            strSql = strSql & StringTable.StringTable.GetResourceString(46750)
            strSql = strSql & StringTable.StringTable.GetResourceString(46794)
            strSql = strSql & StringTable.StringTable.GetResourceString(46810)
        End If

        ' When GetDatatable reports False the method returns before the grid is touched, so the
        ' grid keeps its previous data source.
        If DataAccess2.ServerRegistry.Server01.GetDatatable(strSql, _dataAdapter, _balanceTable) = False Then Exit Sub

        GetLogGrid().DataSource = _balanceTable

    End Sub

    ''' <summary>
    ''' Inserts a notice row for the kind in s기사상점구분 with the text s전송내용, then publishes an MQTT
    ''' message that carries the target number and the server time read at the start.
    ''' </summary>
    Sub 공지신규전송_0상점_1기사(s기사상점구분 As String, s전송내용 As String)
        ' The server time is read once and used in both the inserted row and the published
        ' message, so the two match.
        _currentDateTime = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()


        ' Cleared first because every following line appends to this shared property.
        AppGlobals.GlobalState.VirtualAccountSql = ""

        AppGlobals.GlobalState.VirtualAccountSql += StringTable.StringTable.GetResourceString(46844)
        AppGlobals.GlobalState.VirtualAccountSql += StringTable.StringTable.GetResourceString(46894)
        AppGlobals.GlobalState.VirtualAccountSql += StringTable.StringTable.GetResourceString(46982)

        Dim SqlConn As System.Data.SqlClient.SqlConnection
        Dim SqlReader As System.Data.SqlClient.SqlDataReader
        Dim strVA_계좌거래소 As String = ""


        If AppGlobals.GlobalState.VirtualAccountExchangeEnabled Then
            strVA_계좌거래소 = AppGlobals.GlobalState.VirtualAccountExchangeCode
        End If


        ' Contract type 0 picks one set of fragments and any other value picks the second set;
        ' both insert the same values in the same order: time, database name, kind, text, exchange
        ' code, database name.
        If AppGlobals.GlobalState.VirtualAccountContractType = 0 Then

            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47008) + _currentDateTime + StringTable.StringTable.GetResourceString(47014)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47022) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47028)
            ' Doubling single quotes keeps a quote inside the value from ending the SQL literal,
            ' e.g. O'Neil becomes O''Neil; the kind is also trimmed, but the text keeps its
            ' spaces.
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47036) + Replace(Trim(s기사상점구분), "'", "''") + StringTable.StringTable.GetResourceString(47042)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47050) + Replace(s전송내용, "'", "''") + StringTable.StringTable.GetResourceString(47056)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47064)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47076)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47090) + strVA_계좌거래소 + StringTable.StringTable.GetResourceString(47096)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47104) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47110)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47116)

        Else
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47122) + _currentDateTime + StringTable.StringTable.GetResourceString(47128)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47136) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47142)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47150) + Replace(Trim(s기사상점구분), "'", "''") + StringTable.StringTable.GetResourceString(47156)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47164) + Replace(s전송내용, "'", "''") + StringTable.StringTable.GetResourceString(47170)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47178)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47190)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47204) + strVA_계좌거래소 + StringTable.StringTable.GetResourceString(47210)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47218) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47224)
            AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47230)
        End If
        ' An ExecuteSQL result of -1 ends the method, so no MQTT message is sent for a notice that
        ' was not stored.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.VirtualAccountSql) = -1 Then Exit Sub
        SqlReader = Nothing
        SqlConn = New System.Data.SqlClient.SqlConnection

        ' Set after the insert, so errors above still propagate, while any runtime error from here
        ' on is skipped and the next statement runs.
        On Error Resume Next
        Dim s_해당번호 As String
        Dim strTopic As String
        ' Str gives non-negative numbers a leading space, which Trim removes, e.g. 123 becomes
        ' "123", so the topic has no embedded space.
        s_해당번호 = Trim(Str(AppGlobals.GlobalState.VirtualAccountTargetNumber))

        Dim i As Integer = 0
        '랜카드에서 굉장히 많이 나는것같다 1초로는 모지름ㅋ
        For i = 0 To 5
            ' Up to six connection attempts; each failure waits one second, so a run where every
            ' attempt fails spends about six seconds and still reaches the publish below.
            If Mqtt.Bridge.MqttService.TryConnect() = True Then Exit For
            System.Threading.Thread.Sleep(1000)
        Next

        Dim strMessage As String
        strTopic = StringTable.StringTable.GetResourceString(47236) + s_해당번호
        strMessage = StringTable.StringTable.GetResourceString(47258) + s_해당번호 + StringTable.StringTable.GetResourceString(47278) + _currentDateTime + StringTable.StringTable.GetResourceString(47290)
        ' Publish is called whether or not a connection attempt succeeded; under Resume Next an
        ' error here is skipped.
        Mqtt.Bridge.MqttService.Publish(strTopic, strMessage)

        DataAccess2.ServerRegistry.Server01.CloseReader(SqlConn, SqlReader)
    End Sub

    ''' <summary>
    ''' For every row the push query returns, builds a topic from the row's key column and publishes
    ''' a message whose body depends on I_종류.
    ''' </summary>
    Sub 충전push발송_20230306_시사충전(I_종류 As Integer, L_해당번호 As Long)
        Dim SqlConn As New System.Data.SqlClient.SqlConnection
        Dim SqlReader As System.Data.SqlClient.SqlDataReader = Nothing

        On Error Resume Next
        AppGlobals.GlobalState.VirtualAccountSql = StringTable.StringTable.GetResourceString(47302)
        AppGlobals.GlobalState.VirtualAccountSql = AppGlobals.GlobalState.VirtualAccountSql + StringTable.StringTable.GetResourceString(47354) + AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47386)
        ' GetReader receives the connection and reader variables; if the reader is still Nothing
        ' afterwards, the next line ends the method.
        DataAccess2.ServerRegistry.Server01.GetReader(SqlConn, AppGlobals.GlobalState.VirtualAccountSql, SqlReader)

        If SqlReader Is Nothing Then Exit Sub
        ' Clears any error left by GetReader, so the check inside the loop reacts only to errors
        ' raised while reading rows.
        Err.Clear()
        Do While SqlReader.Read()
            If Err.Number <> 0 Then Exit Do


            Dim VA_콜키 As String
            ' Joining with "" turns a DBNull column into a string before Str and Trim run, and
            ' Trim strips the leading space Str adds to a number.
            VA_콜키 = Trim(Str("" & SqlReader.Item(StringTable.StringTable.GetResourceString(47394))))

            Dim strTopic As String
            Dim i As Integer = 0
            ' The connect retry runs once per row, so each row can add up to six seconds of
            ' waiting when the broker cannot be reached.
            For i = 0 To 5
                If Mqtt.Bridge.MqttService.TryConnect() = True Then Exit For
                System.Threading.Thread.Sleep(1000)
            Next
            Dim strMessage As String

            strTopic = StringTable.StringTable.GetResourceString(47404) + VA_콜키
            strMessage = ""

            ' Server time is read for each row, so rows published later can carry a later time.
            _currentDateTime = DataAccess2.ServerRegistry.Server01.GetSqlDateTime2()

            ' Kinds 1 and 2 embed L_해당번호 and kind 3 embeds the row's key; any other value leaves
            ' strMessage empty, and that empty message is still published.
            Select Case I_종류
                Case 1
                    strMessage = StringTable.StringTable.GetResourceString(47426) & L_해당번호 & StringTable.StringTable.GetResourceString(47472) & _currentDateTime & StringTable.StringTable.GetResourceString(47486)
                Case 2
                    strMessage = StringTable.StringTable.GetResourceString(47498) & L_해당번호 & StringTable.StringTable.GetResourceString(47544) & _currentDateTime & StringTable.StringTable.GetResourceString(47558)
                Case 3
                    strMessage = StringTable.StringTable.GetResourceString(47570) & VA_콜키 & StringTable.StringTable.GetResourceString(47596) & _currentDateTime & StringTable.StringTable.GetResourceString(47630)
            End Select

            Mqtt.Bridge.MqttService.Publish(strTopic, strMessage)
            ' Clearing after each row keeps an error from one row's publish from ending the loop
            ' at the next check.
            Err.Clear()
        Loop

        DataAccess2.ServerRegistry.Server01.CloseReader(SqlConn, SqlReader)
    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs) Handles btnUp.Click
        ' Exports the charge grid to a file under the application directory, named by a resource
        ' string.
        App.Configuration.RecordLoader.ExportGrid(GetChargeGrid(), My.Application.Info.DirectoryPath + StringTable.StringTable.GetResourceString(47642), True)
    End Sub

    ''' <summary>
    ''' Amounts are shown before 기본내용읽기 runs, and both steps run again on every call.
    ''' </summary>
    Public Sub 대리점_기본설정_읽어오기_20190110()
        대리점_잔액표시하기_20230314()
        기본내용읽기()
    End Sub

    Public Sub 대리점_잔액표시하기_20230314()
        ' Zeroed before the call; ReadDifference receives it along with _chargedAmount,
        ' _agencyBalance and the database name, and the labels below are formatted from whatever
        ' these fields hold afterwards.
        ChargeLimit = 0
        Call App.DataAccess.ReportBuilder.ReadDifference(ChargeLimit, _chargedAmount, _agencyBalance, AppGlobals.GlobalState.DatabaseName)


        ' The remaining amount is the limit minus CurrentBalance, e.g. 500000 - 120000 shows
        ' 380000 in the resource format.
        GetRemainingLimitLabel().Text = Format$(ChargeLimit - CurrentBalance, StringTable.StringTable.GetResourceString(47658))
        GetChargedAmountLabel().Text = Format$(_chargedAmount, StringTable.StringTable.GetResourceString(47686))
        GetAgencyBalanceLabel().Text = Format$(_agencyBalance, StringTable.StringTable.GetResourceString(47714))
        ' The window title joins the database name with the formatted limit.
        Me.Text = AppGlobals.GlobalState.DatabaseName + StringTable.StringTable.GetResourceString(47742) + Format$(ChargeLimit, StringTable.StringTable.GetResourceString(47762))

    End Sub

    Private Sub HandleNoOp(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking Label17 reloads the amounts and basic settings through the same path as the load
    ''' routine.
    ''' </summary>
    Private Sub OnReloadDealerSettings(sender As Object, e As EventArgs) Handles Label17.Click
        대리점_기본설정_읽어오기_20190110()
    End Sub
End Class
End Namespace
