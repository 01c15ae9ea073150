' Saves a driver's one-touch call-grab setting, publishes it over MQTT, shows a store-level
' checkbox state, and applies a batch change to grid rows. The confirm handler asks yes/no. On yes
' it passes _checkState to the save routine, which runs SQL keyed by _driverCode, writes a log
' entry, then calls the push routine. On no, or when the save fails, _checkState is reset from
' 기사_원터치콜잡기사용여부 so the two stay in agreement.
Imports AppGlobals.GlobalState
Imports App.Configuration.RecordLoader
Imports Mqtt.Bridge.MqttService
Imports DataAccess2.ServerRegistry.Database

Namespace ZENNENO
Partial Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    Dim StatusLabels() As Label
    Public Sub 기사_원터치콜잡기여부_저장하기(I_배달기사_원터치콜잡기 As Integer)
        Dim 업종설정 As String = "359850"
        sql = 업종설정

        Dim 배달기사_원터치콜잡기 As String

        ' Positive values are stored as given and any zero or negative value becomes -1. For
        ' example, 2 gives "2" and 0 gives "-1".
        If I_배달기사_원터치콜잡기 > 0 Then
            sql = sql & "배달기사_원터치콜잡기 = " & I_배달기사_원터치콜잡기 & """"
            배달기사_원터치콜잡기 = CStr(I_배달기사_원터치콜잡기)
        Else
            sql = sql & "배달기사_원터치콜잡기 = -1"""
            배달기사_원터치콜잡기 = "-1"
        End If
        ' Each single quote in the driver code is doubled so it stays inside the SQL string
        ' literal.
        sql = sql & " WHERE 배달기사_전화번호 = '" & Replace(_driverCode, "'", "''") & "'"
        ' A result of -1 counts as failure. Any other value goes on to logging and the push.
        If ExecuteSQL(sql) <> -1 Then

        Else
            MsgBox("저장하지 못했습니다.", MsgBoxStyle.Critical)
            ' On failure the pending choice is dropped, and the log and push are skipped.
            _checkState = 기사_원터치콜잡기사용여부
            Exit Sub
        End If

        ' The log gets the string actually written (-1 for non-positive input), while the push
        ' below gets the original integer.
        Call InsertLogEntry("기사관리", 배달기사_원터치콜잡기, "배달기사_원터치콜잡기",
                      _driverCode, New Long, "기사_원터치콜잡기사용여부_설정하기 : ")

        기사_원터치콜잡기사용여부_PUSH(I_배달기사_원터치콜잡기)


    End Sub
    Public Sub 기사_원터치콜잡기사용여부_PUSH(I_설정 As Integer)

        Dim B_cn1 As New SqlClient.SqlConnection
        Dim B_RecordSet1 As SqlClient.SqlDataReader = Nothing
        Dim 원시코드 As String
        ' Errors anywhere below, in connecting, publishing or closing, are ignored and execution
        ' continues.
        On Error Resume Next
        원시코드 = 상점코드
        Dim i As Integer
        ' Makes up to six connection attempts one second apart; publishing is tried even if none
        ' succeeds.
        For i = 0 To 5
            If mq1_connection() Then
                Exit For
            End If
            Threading.Thread.Sleep(1000)
        Next
        Dim 현재날짜 As String
        현재날짜 = Format(Now, "yyyyMMddHHmmss")

        Dim 문자열 As String = ""
        Dim 토픽 As String = ""

        문자열 = "etc/" & 원시코드
        토픽 = "{" & """원터치콜사용"":""" & 원시코드 & """" & ",""date"":" & """" & 현재날짜 & """" & ",""원터치콜사용"":""" & I_설정 & """}"
        ' 문자열 holds the topic "etc/" plus the store code, and 토픽 holds a JSON payload with the
        ' store code, a yyyyMMddHHmmss timestamp and the setting.
        PublishMessage(문자열, 토픽)


        Call CloseReader(B_cn1, B_RecordSet1)
    End Sub
    Private Sub HandleOneTouchConfirm(sender As Object, e As EventArgs)

        Dim result As MsgBoxResult
        Dim 메시지 As String
        메시지 = "정말로 기사를 변경하시겠습니까?"
        result = MsgBox(메시지, MsgBoxStyle.YesNo)

        If result = MsgBoxResult.Yes Then
            Call 기사_원터치콜잡기여부_저장하기(_checkState)
            기사_원터치콜잡기사용여부 = _checkState
        Else
            _checkState = 기사_원터치콜잡기사용여부
            ' Values 1 and 2 select "use", and every other value selects "don't use".
            Select Case _checkState
                Case 1, 2
                    기사_사용함().Checked = True
                    기사_사용안함().Checked = False
                Case Else
                    기사_사용안함().Checked = True
                    기사_사용함().Checked = False
            End Select

        End If

    End Sub
    Private Sub HandleWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        ' Returns at once, so worker completion does nothing.
        Exit Sub

    End Sub

    Public Sub 원터치콜_표시하기_20240716()
        ' 0 and 1 leave the checkbox enabled and 10 and 11 disable it. An odd value checks it, and
        ' any other value leaves it untouched.
        Select Case 원터치콜사용

            Case 0
                GetCheckBox1().Enabled = True
                GetCheckBox1().Checked = False
            Case 1
                GetCheckBox1().Enabled = True
                GetCheckBox1().Checked = True
            Case 10
                GetCheckBox1().Enabled = False
                GetCheckBox1().Checked = False
            Case 11
                GetCheckBox1().Enabled = False
                GetCheckBox1().Checked = True
        End Select

    End Sub
    Private Sub HandleBatchAssignClick(sender As Object, e As EventArgs)
        Dim 기사전번호 As String = ""
        Dim 기사번호 As Long
        If ResultsGrid().RowCount > 0 Then

        Else
            MsgBox("변경할 기사목록이 없습니다.", MsgBoxStyle.Critical)
            GetTabControl01().SelectedIndex = 0

            Exit Sub
        End If

        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Counting stops as soon as a second checked row is found.
        For i = 0 To ResultsGrid().RowCount - 1
            If ResultsGrid().Rows(i).Cells(0).Value = True Then
                j = j + 1
            End If
            If j > 1 Then
                Exit For
            End If
        Next
        Dim intLoop As Integer

        If j < 2 Then
            MsgBox("변경할 기사를 선택해주시기 바랍니다.", MsgBoxStyle.Critical)
            GetTabControl01().SelectedIndex = 0
            Exit Sub
        End If
        j = 0
        ' At least one of the nine status labels must be non-white, meaning a status is selected.
        For intLoop = 0 To 8
            If StatusLabels(intLoop).BackColor = Color.White Then
            Else
                j = j + 1
            End If
        Next
        If j = 0 Then
            MsgBox("필수 입력자료가 없습니다. 현재 기사의 상태값을 선택하여 주시기 바랍니다.", MsgBoxStyle.Critical)

            Exit Sub
        End If

        ' Each row marked in 기사_일괄변경 is changed on its own. The phone number is trimmed, and Val
        ' turns a non-numeric serial into 0.
        For i = 0 To ResultsGrid().RowCount - 1
            If ResultsGrid().Rows(i).Cells("기사_일괄변경").Value = True Then
                기사전번호 = ResultsGrid().Rows(i).Cells("기사_전화번호").Value.ToString.Trim
                기사번호 = Val(ResultsGrid().Rows(i).Cells("배달기사_일련번호").Value.ToString)
                Call 기사_일괄변경_선택_기사변경하기(기사전번호, 기사번호)
            End If
        Next
        ' Labels are cleared to white, data is reloaded, and the view returns to the first tab.
        For intLoop = 0 To 8
            StatusLabels(intLoop).BackColor = Color.White
        Next intLoop
        MsgBox("기사 일괄변경을 완료하였습니다.", MsgBoxStyle.Information)
        Call 기사_기본자료읽기()
        GetTabControl01().SelectedIndex = 0
        Exit Sub

    End Sub
End Class
End Namespace
