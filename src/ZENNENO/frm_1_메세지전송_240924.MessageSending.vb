Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Windows
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Text
Imports Microsoft.Office.Interop
Imports AppGlobals
Imports DataAccess2
Imports StatusMonitor
Imports Mqtt.Bridge

Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    Private _filterText As String
    Private _personalRoomId As Long

    Public Sub MSG_전송하기_단체()
        If GetTemplateGrid().RowCount < 2 Then
            Exit Sub
        End If

        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim driverId As String = ""
        Dim driverName As String = ""
        Dim errorText, response, request, query, topic, payload As String
        Dim i As Integer

        For i = 1 To GetTemplateGrid().RowCount - 1
            driverId = GetTemplateGrid().Rows(i).Cells(5).Value.ToString()
            driverName = GetTemplateGrid().Rows(i).Cells(1).Value.ToString()
            MSG_단체_메시지_개인별_전송하기(driverId, driverName)
        Next

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1088108)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1088166)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1088360)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088388) & CStr(_groupRoomId) & StringTable.StringTable.GetResourceString(1088396)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088408) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1088420)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088430) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1088442)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088456) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1088464)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088476) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1088484)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1088494) & GetMessageInput().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1088502)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1088514) & ServerRegistry.Database.GetLastErrorString() & StringTable.StringTable.GetResourceString(1088592) & GlobalState.SqlText, MsgBoxStyle.Critical)
            Exit Sub
        End If

        topic = ""
        payload = ""
        reader = Nothing
        conn = New SqlConnection()
        On Error Resume Next
        topic = StringTable.StringTable.GetResourceString(1088600) & CStr(GlobalState.CompanyId)
        payload = StringTable.StringTable.GetResourceString(1088622) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1088642) & _filterText & StringTable.StringTable.GetResourceString(1088654)
        MqttService.Publish(topic, payload)
        ServerRegistry.Database.CloseReader(conn, reader)
        GetMessageInput().Text = ""
        query = ""
        query &= StringTable.StringTable.GetResourceString(1088666)
        query = query & StringTable.StringTable.GetResourceString(1088726) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1088750)
        query &= StringTable.StringTable.GetResourceString(1088776)
        query &= StringTable.StringTable.GetResourceString(1088824)
        query &= StringTable.StringTable.GetResourceString(1088866)
        request = StringTable.StringTable.GetResourceString(1088938) & query
        response = ""
        errorText = ""
        StatusProbe.QueryServer(StatusProbe.ServerHost, 0, request, response, errorText)
    End Sub

    Public Sub MSG_단체_메시지_개인별_전송하기(S_선택기사_ID As String, s_선택기사_이름 As String)
        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1088962)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1089020)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1089214)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089242) & CStr(_groupRoomId) & StringTable.StringTable.GetResourceString(1089250)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089262) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1089274)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089288) & S_선택기사_ID.Replace("'", "''") & StringTable.StringTable.GetResourceString(1089300)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089310) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1089318)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089328) & s_선택기사_이름.Replace("'", "''") & StringTable.StringTable.GetResourceString(1089336)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089348) & GetMessageInput().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1089356)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1089368) & ServerRegistry.Database.GetLastErrorString() & StringTable.StringTable.GetResourceString(1089446) & GlobalState.SqlText, MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub MSG_전송하기_개인()
        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1089454)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1089512)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1089706)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089734) & CStr(_personalRoomId) & StringTable.StringTable.GetResourceString(1089742)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089754) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1089766)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089780) & CStr(GlobalState.TargetId).Replace("'", "''") & StringTable.StringTable.GetResourceString(1089792)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089802) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1089810)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089820) & CStr(GlobalState.TargetName).Replace("'", "''") & StringTable.StringTable.GetResourceString(1089828)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1089840) & GetMessageInput().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1089848)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1089860) & ServerRegistry.Database.GetLastErrorString() & StringTable.StringTable.GetResourceString(1089938) & GlobalState.SqlText, MsgBoxStyle.Critical)
            Exit Sub
        End If

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1089946)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1090004)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1090198)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090226) & CStr(_personalRoomId) & StringTable.StringTable.GetResourceString(1090234)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090246) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1090258)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090268) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1090280)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090294) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1090302)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090314) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1090322)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1090332) & GetMessageInput().Text.Replace("'", "''") & StringTable.StringTable.GetResourceString(1090340)
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(1090352) & ServerRegistry.Database.GetLastErrorString() & StringTable.StringTable.GetResourceString(1090430) & GlobalState.SqlText, MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim errorText, payload, response, request As String
        Dim topic As String = ""
        payload = ""
        reader = Nothing
        conn = New SqlConnection()
        On Error Resume Next
        topic = StringTable.StringTable.GetResourceString(1090438) & CStr(GlobalState.CompanyId)
        Dim query As String
        payload = StringTable.StringTable.GetResourceString(1090460) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1090480) & _filterText & StringTable.StringTable.GetResourceString(1090492)
        MqttService.Publish(topic, payload)
        ServerRegistry.Database.CloseReader(conn, reader)
        GetMessageInput().Text = ""
        query = ""
        query &= StringTable.StringTable.GetResourceString(1090504)
        query = query & StringTable.StringTable.GetResourceString(1090564) & GlobalState.UserId & StringTable.StringTable.GetResourceString(1090588)
        query = query & StringTable.StringTable.GetResourceString(1090614) & Replace(SelectedRecipient, "'", "''") & StringTable.StringTable.GetResourceString(1090638)
        query &= StringTable.StringTable.GetResourceString(1090664)
        query &= StringTable.StringTable.GetResourceString(1090706)
        request = StringTable.StringTable.GetResourceString(1090778) & query
        response = ""
        errorText = ""
        StatusProbe.QueryServer(StatusProbe.ServerHost, 0, request, response, errorText)
    End Sub

    Private Sub OnRefreshTick(sender As Object, e As EventArgs)


        MSG_CHT_PUSH들어온_메세지_DB읽기()


    End Sub

    Sub MSG_PUSH_처리하기()
        _pageIndex = _pageIndex + 1


    End Sub

    Public Sub 현재메시지_갯수확인하기()



        Select Case GetMainTabs().SelectedIndex - 1
            Case 0

            Case 1
                If SelectedMessageId = "" Then

                    MSG_Room_읽어오기_단체()
                    If _groupRoomId = 0 Then
                        MsgBox("확인하기 갯수 0 입니다", MsgBoxStyle.Critical)
                        Exit Select
                    Else
                        MSG_읽어표시하기_단체()
                    End If

                Else

                    MSG_Room_읽어오기_개인(SelectedRecipient)
                    If _personalRoomId = 0 Then
                        MsgBox("확인하기 갯수 0 입니다", MsgBoxStyle.Critical)
                        Exit Select
                    Else
                        MSG_읽어표시하기_개인()
                    End If
                End If

                GetRecipientGrid().ClearSelection()

        End Select



    End Sub

End Class
End Namespace
