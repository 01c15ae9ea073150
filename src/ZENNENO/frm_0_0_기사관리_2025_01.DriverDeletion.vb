Imports System.Data.SqlClient
Imports System.Threading

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

#Region "공통"

    Public Sub 기사_해당기사_삭제하기()
        Dim 경고카운트, 출금액, 충전금액 As Long
        Dim 출금원천세, 전체출금액 As Integer
        Dim 출금내역 As String

        If DriverId = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(357006), vbCritical)
            Exit Sub
        End If

        Dim idx_row As Long = DriverId
        Dim DD_유저명 As String = DriverCode

        '잔액 체크하기
        If AppSettings.Defaults.RetryCount > 0 Then
            경고카운트 = 0
            출금액 = 0
            출금원천세 = 0
            충전금액 = 0
            전체출금액 = 0
            출금내역 = StringTable.StringTable.GetResourceString(357048)

            App.DataAccess.ReportBuilder.ReadRecordDetails(경고카운트, 출금액, 출금원천세, 충전금액, 전체출금액, 출금내역, DD_유저명, _driverCode, 0)
            If 경고카운트 <> 0 Then
                Dim TTX As String = "잔액 " & Format(경고카운트, "###,###,###,###,##0") _
                    & StringTable.StringTable.GetResourceString(357104) _
                    & DD_유저명 _
                    & StringTable.StringTable.GetResourceString(357128)
                MsgBox(TTX, vbCritical)
                Exit Sub
            End If
        End If

        If InputBox(StringTable.StringTable.GetResourceString(357208), DD_유저명) =
                    DD_유저명 Then

            해당_가상계좌번호_사용_삭제하기()
            AppGlobals.GlobalState.SqlQuery = ""
            Dim mysql As String = "update my_SangDamWon Set "
            mysql = mysql & "삭제일자 = """ & Format(Now, "yyyy-MM-dd HH:mm:ss") & """, "
            mysql = mysql & "삭제기사명 = """ & Replace(DriverCode, """", """""") & """, "
            mysql = mysql & "삭제기사id = """ & Replace(_driverCode, """", """""") & """, "
            mysql = mysql & "사유 = """ & Replace(CellValueCopies(8), """", """""") & """ "
            mysql &= StringTable.StringTable.GetResourceString(357520)
            AppGlobals.GlobalState.SqlQuery = mysql & "where my_SangDamWon.rowid = " & idx_row

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
                기사_충전금액지우기(DD_유저명)
            Else
                MsgBox("기사 삭제에 실패 하였습니다.", vbCritical)
            End If

            기사_기본자료읽기()
            DriverId = 0
        Else
            MsgBox(StringTable.StringTable.GetResourceString(357618), vbCritical)
        End If
    End Sub


    Public Sub 해당_가상계좌번호_사용_삭제하기()
        AppGlobals.GlobalState.SqlQuery = ""
        AppGlobals.GlobalState.SqlQuery = "insert into ALLDATA_DeleteLog "
        AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(357706)
        AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(357752)

        Select Case AppSettings.Defaults.ServerPort
            Case 1
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(357838)
            Case 2
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " And keyXmemo  = """ & Replace(DriverCode, """", """""") & """"
            Case 3
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(357932)
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " And keyXmemo  = """ & Replace(DriverCode, """", """""") & """"
            Case Else
                Exit Sub
        End Select

        App.DataAccess.ReportBuilder.ConfigureSecondaryServer()

        If DataAccess2.ServerRegistry.Server11.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
        Else
            MessageBox.Show(StringTable.StringTable.GetResourceString(358024) & AppGlobals.GlobalState.SqlQuery)

            Exit Sub
        End If

        AppGlobals.GlobalState.SqlQuery = "delete from ALLDATA "

        Select Case AppSettings.Defaults.ServerPort
            Case 1
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(358146)
            Case 2
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " And keyXmemo  = """ & Replace(DriverCode, """", """""") & """"
            Case 3
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " where userid = """ & Replace(_driverCode, """", """""") & """"
                AppGlobals.GlobalState.SqlQuery &= StringTable.StringTable.GetResourceString(358222)
                AppGlobals.GlobalState.SqlQuery = AppGlobals.GlobalState.SqlQuery & " And keyXmemo  = """ & Replace(DriverCode, """", """""") & """"
            Case Else
                Exit Sub
        End Select

        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlQuery) <> -1 Then
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ProcessSelectedRecords(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.EnteredPassword = ""
        My.Forms.frm_사용자암호입력.ShowDialog()
        Dim storedPassword As String = DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(358296) & _driverCode & StringTable.StringTable.GetResourceString(358428))
        If AppGlobals.GlobalState.IsAdminMode Then
            If AppGlobals.GlobalState.EnteredPassword = storedPassword Or AppGlobals.GlobalState.EnteredPassword = StringTable.StringTable.GetResourceString(358438) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(358458), vbCritical)
                Exit Sub
            End If
        Else
            If AppGlobals.GlobalState.EnteredPassword = storedPassword Or AppGlobals.GlobalState.EnteredPassword = StringTable.StringTable.GetResourceString(358510) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(358530), vbCritical)
                Exit Sub
            End If
        End If

        If MsgBox(StringTable.StringTable.GetResourceString(358582), vbYesNo) = MsgBoxResult.Yes Then
            Dim conn As SqlConnection
            Dim reader As SqlDataReader
            Dim sql, topic, payload, stamp As String
            Dim retry As Integer
            For rowIndex As Integer = 0 To ResultsGrid.RowCount - 1
                If ResultsGrid.Rows(rowIndex).Selected Then
                    DriverId = CLng(Val(ResultsGrid.Rows(rowIndex).Cells(StringTable.StringTable.GetResourceString(358622)).Value.ToString()))
                    reader = Nothing
                    conn = New SqlConnection()
                    On Error Resume Next
                    stamp = Format(Now, StringTable.StringTable.GetResourceString(358632))
                    topic = StringTable.StringTable.GetResourceString(358668) & CStr(AppGlobals.GlobalState.TerminalNo)
                    payload = StringTable.StringTable.GetResourceString(358690) & stamp & StringTable.StringTable.GetResourceString(358702) & CStr(DriverId) & StringTable.StringTable.GetResourceString(358712)
                    Mqtt.Bridge.MqttService.Publish(topic, payload)
                    retry = 0
                    Do
                        If Mqtt.Bridge.MqttService.IsAcknowledged() Then
                            Exit Do
                        End If
                        Thread.Sleep(1000)
                        retry += 1
                    Loop While retry <= 5
                    sql = StringTable.StringTable.GetResourceString(358738)
                    sql = sql & StringTable.StringTable.GetResourceString(358890) & stamp & StringTable.StringTable.GetResourceString(358896)
                    sql = sql & StringTable.StringTable.GetResourceString(358904) & _driverCode & StringTable.StringTable.GetResourceString(358910)
                    sql = sql & StringTable.StringTable.GetResourceString(358918) & _driverCode & StringTable.StringTable.GetResourceString(358924)
                    sql = sql & StringTable.StringTable.GetResourceString(358932) & stamp & StringTable.StringTable.GetResourceString(358946) & CStr(DriverId) & StringTable.StringTable.GetResourceString(358956) & AppGlobals.GlobalState.branchName & StringTable.StringTable.GetResourceString(358982)
                    sql &= StringTable.StringTable.GetResourceString(359010)
                    sql &= StringTable.StringTable.GetResourceString(359022)
                    sql = sql & StringTable.StringTable.GetResourceString(359038) & AppGlobals.GlobalState.LoginId & StringTable.StringTable.GetResourceString(359044)
                    sql &= StringTable.StringTable.GetResourceString(359052)
                    sql &= StringTable.StringTable.GetResourceString(359064)
                    Dim executed As Boolean = False
                    executed = DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) <> -1
                    If executed Then
                    Else
                        MsgBox("처리에 실패 하였습니다. (" & CStr(DriverId) & ")", vbCritical)
                    End If
                End If
            Next
        Else
            Exit Sub
        End If
    End Sub

    Private Sub RunPasswordProtectedUpdate(sender As Object, e As EventArgs)
        AppGlobals.GlobalState.EnteredPassword = ""
        My.Forms.frm_사용자암호입력.ShowDialog()
        Dim storedPassword As String = DataAccess2.ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(359070) & _driverCode & StringTable.StringTable.GetResourceString(359202))
        If AppGlobals.GlobalState.IsAdminMode Then
            If AppGlobals.GlobalState.EnteredPassword = storedPassword Or AppGlobals.GlobalState.EnteredPassword = StringTable.StringTable.GetResourceString(359212) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(359232), vbCritical)
                Exit Sub
            End If
        Else
            If AppGlobals.GlobalState.EnteredPassword = storedPassword Or AppGlobals.GlobalState.EnteredPassword = StringTable.StringTable.GetResourceString(359284) Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(359304), vbCritical)
                Exit Sub
            End If
        End If

        If MsgBox(StringTable.StringTable.GetResourceString(359356), vbYesNo) = MsgBoxResult.Yes Then
            Dim conn As SqlConnection
            Dim reader As SqlDataReader = Nothing
            conn = New SqlConnection()
            On Error Resume Next
            Dim sql, payload, topic As String
            Dim stamp As String = Format(Now, StringTable.StringTable.GetResourceString(359406))
            topic = StringTable.StringTable.GetResourceString(359442) & CStr(AppGlobals.GlobalState.TerminalNo)
            payload = StringTable.StringTable.GetResourceString(359464) & stamp & StringTable.StringTable.GetResourceString(359476)
            Mqtt.Bridge.MqttService.Publish(topic, payload)
            Dim retry As Integer = 0
            Do
                If Mqtt.Bridge.MqttService.IsAcknowledged() Then
                    Exit Do
                End If
                Thread.Sleep(1000)
                retry += 1
            Loop While retry <= 5
            sql = StringTable.StringTable.GetResourceString(359514)
            sql = sql & StringTable.StringTable.GetResourceString(359666) & stamp & StringTable.StringTable.GetResourceString(359672)
            sql = sql & StringTable.StringTable.GetResourceString(359680) & _driverCode & StringTable.StringTable.GetResourceString(359686)
            sql = sql & StringTable.StringTable.GetResourceString(359694) & _driverCode & StringTable.StringTable.GetResourceString(359700)
            sql = sql & StringTable.StringTable.GetResourceString(359708) & stamp & StringTable.StringTable.GetResourceString(359722)
            sql &= StringTable.StringTable.GetResourceString(359790)
            sql &= StringTable.StringTable.GetResourceString(359802)
            sql = sql & StringTable.StringTable.GetResourceString(359818) & AppGlobals.GlobalState.LoginId & StringTable.StringTable.GetResourceString(359824)
            sql &= StringTable.StringTable.GetResourceString(359832)
            sql &= StringTable.StringTable.GetResourceString(359844)
            Dim executed As Boolean = False
            executed = DataAccess2.ServerRegistry.Server01.ExecuteSQL(sql) <> -1
            If executed Then
                Exit Sub
            End If
            MsgBox("처리에 실패 하였습니다.", vbCritical)
        End If
    End Sub

    Private Sub SyncCheckBoxState(sender As Object, e As EventArgs)
        If chkPrimaryOption.Checked Then
            chkSecondaryOption.Checked = False
            _checkState = 1
        Else
            _checkState = 0
        End If
    End Sub

#End Region
End Class
End Namespace
