Imports NumberInputControl.LGNumberInput
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports ItemNotification
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Public Sub 전표를_대기콜_설정_취소하기(S_대기콜설정1_취소0 As String)
        On Error Resume Next

        _isMonitoring = True : Call 감시상태변경()

        Dim 배차상태값 As Integer = CInt(Val(_rowValues(24)))

        If 배차상태값 > 3 Then _isMonitoring = False : Call 감시상태변경() : Exit Sub

        If _slipNumber = 0 Then _isMonitoring = False : Call 감시상태변경() : Exit Sub '  먼저 번호따고 기능실행하기.

        Dim S_요청시간 As String = ServerRegistry.Server01.GetSqlDateTime2()


        FilterGroupBox().Visible = False


        Dim 택시번호 As String = "" : Dim 콜번호 As String = "" : Dim T_차량채번 As String = ""
        Dim 기사_공석상태 As Boolean = False
        Dim M_차량채번 As String = ""
        If 배차상태값 > 1 Then
            택시번호 = GetAccountGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(690934)).Value.ToString
            콜번호 = GetAccountGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(690948)).Value.ToString
            T_차량채번 = GetAccountGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(690964)).Value.ToString
            M_차량채번 = GetAccountGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(690980)).Value.ToString
            기사_공석상태 = True
        End If


        _currentDateTime = S_요청시간


        GlobalState.SQL = ""
        GlobalState.SQL = StringTable.StringTable.GetResourceString(690992)
        GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691030) & S_요청시간 & StringTable.StringTable.GetResourceString(691056)
        If S_대기콜설정1_취소0 = "1" Then GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691072) Else GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691176)
        GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691276) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(691372)
        GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691394) & _slipNumber
        If ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL) > 0 Then
            GlobalState.AppliedRadius = 0
            Call ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(691426))
        Else
            MsgBox("전표상태의 가변을 확인할 수 없습니다. 콜센터에 문의하여 주셔야 합니다.", vbCritical)
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(691656) & GlobalState.SQL)
            _isMonitoring = False : Call 감시상태변경()
            Exit Sub
        End If

        ItemNotifier.PendingOverride = 0 : ItemNotifier.SecondaryValue = 0
        ItemNotifier.SendValueList(S_요청시간)


        If 기사_공석상태 = True Then
            Dim S_택시ID As Long
            Dim S_콜ID As Long
            Dim S_택시조회 As String = StringTable.StringTable.GetResourceString(691664)
            Dim S_콜조회 As String
            Dim S_메시지 As String
            Dim S_토픽 As String

            S_택시조회 = S_택시조회 & StringTable.StringTable.GetResourceString(691752) & T_차량채번 & StringTable.StringTable.GetResourceString(691786) & 택시번호 & StringTable.StringTable.GetResourceString(691814)
            S_택시ID = Long.Parse(StringTable.StringTable.GetResourceString(691824) & ServerRegistry.Server01.GetOneValue(S_택시조회))

            S_콜조회 = StringTable.StringTable.GetResourceString(691830)
            S_콜조회 = S_콜조회 & StringTable.StringTable.GetResourceString(691918) & 콜번호 & StringTable.StringTable.GetResourceString(691950)
            S_콜ID = Long.Parse(StringTable.StringTable.GetResourceString(691960) & ServerRegistry.Server01.GetOneValue(S_콜조회))

            GlobalState.SQL = ""
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(691966)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692016)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692098)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692124) & S_요청시간 & StringTable.StringTable.GetResourceString(692130)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692138) & 콜번호 & StringTable.StringTable.GetResourceString(692144)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692152) & 택시번호 & StringTable.StringTable.GetResourceString(692158)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692166) & M_차량채번 & StringTable.StringTable.GetResourceString(692198)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692210)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692222)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692236)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692250) & 콜번호 & StringTable.StringTable.GetResourceString(692256)
            GlobalState.SQL = GlobalState.SQL & StringTable.StringTable.GetResourceString(692262)
            Call ServerRegistry.Server01.ExecuteSQL(GlobalState.SQL)

            S_토픽 = StringTable.StringTable.GetResourceString(692268) & GlobalState.HeadOfficeId
            S_메시지 = ""
            S_메시지 = StringTable.StringTable.GetResourceString(692290) & S_콜ID & StringTable.StringTable.GetResourceString(692316) & S_택시ID & StringTable.StringTable.GetResourceString(692328) & S_요청시간 & StringTable.StringTable.GetResourceString(692342)
            MqttService.Publish(S_토픽, S_메시지)
        End If


        _hasExtraFields = False
        _isMonitoring = False : 감시상태변경()


    End Sub


    Private Sub ApplyFormTitle(ByVal sender As Object, ByVal e As EventArgs)

        Me.GetLabel5().Text = _extraCondition

    End Sub

    Private Sub ToggleColumn2Checks(ByVal sender As Object, ByVal e As EventArgs)

        If _column2Checked = False Then
            _column2Checked = True
        Else
            _column2Checked = False
        End If

        If GetCustomerGrid().RowCount > 0 Then
            Dim 소 As Integer = 0
            Dim 대 As Integer = GetCustomerGrid().RowCount - 1

            Dim r As Integer
            For r = 소 To 대 Step 1

                GetCustomerGrid().Rows(r).Cells(2).Value = _column2Checked
            Next

        End If


    End Sub

    Private Sub ToggleColumn3Checks(ByVal sender As Object, ByVal e As EventArgs)

        If _column3Checked = False Then
            _column3Checked = True
        Else
            _column3Checked = False
        End If

        If GetCustomerGrid().RowCount > 0 Then
            Dim 소 As Integer = 0
            Dim 대 As Integer = GetCustomerGrid().RowCount - 1

            Dim r As Integer
            For r = 소 To 대 Step 1

                GetCustomerGrid().Rows(r).Cells(3).Value = _column3Checked
            Next

        End If


    End Sub

    Private Sub ToggleColumn4Checks(ByVal sender As Object, ByVal e As EventArgs)

        If _column4Checked = False Then
            _column4Checked = True
        Else
            _column4Checked = False
        End If

        If GetCustomerGrid().RowCount > 0 Then
            Dim 소 As Integer = 0
            Dim 대 As Integer = GetCustomerGrid().RowCount - 1

            Dim r As Integer
            For r = 소 To 대 Step 1

                GetCustomerGrid().Rows(r).Cells(4).Value = _column4Checked
            Next

        End If


    End Sub

End Class
End Namespace
