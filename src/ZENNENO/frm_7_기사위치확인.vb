Imports System.Runtime.InteropServices
Imports System.Threading
Imports AppGlobals

Namespace ZENNENO
Public Class frm_7_기사위치확인

    <ComVisible(True)>
    Public Class ScriptInterface
        Sub wwwCallBackCenterPos(ByVal sCenterLat As String, ByVal sCenterLng As String, ByVal sZoom As String)
            My.Forms.frm_7_기사위치확인.psCenterLatSave = sCenterLat
            My.Forms.frm_7_기사위치확인.psCenterLngSave = sCenterLng
            My.Forms.frm_7_기사위치확인.psZoomSave = sZoom
            My.Forms.frm_7_기사위치확인.위치저장하기()
        End Sub
        Sub wwwCallBackDragStart()
        End Sub
        Sub wwwCallBackDragEnd()
        End Sub
        Sub wwwCallBackClick()
        End Sub
    End Class

    Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" _
   (ByVal featureEntry As Int32, ByVal dwFlags As Int32, ByVal fEnable As Boolean) As Int32

    Private Const FEATURE_DISABLE_NAVIGATION_SOUNDS As Integer = 21
    Private Const SET_FEATURE_ON_THREAD As Integer = &H1
    Private Const SET_FEATURE_ON_PROCESS As Integer = &H2
    Private Const SET_FEATURE_IN_REGISTRY As Integer = &H4
    Private Const SET_FEATURE_ON_THREAD_LOCALMACHINE As Integer = &H8
    Private Const SET_FEATURE_ON_THREAD_INTRANET As Integer = &H10
    Private Const SET_FEATURE_ON_THREAD_TRUSTED As Integer = &H20
    Private Const SET_FEATURE_ON_THREAD_INTERNET As Integer = &H40
    Private Const SET_FEATURE_ON_THREAD_RESTRICTED As Integer = &H80

    Private ds조회Sub대리점상한선 As DataTable
    Private da조회Sub대리점상한선 As SqlClient.SqlDataAdapter
    Private ds접수출력 As DataTable
    Private da접수출력 As SqlClient.SqlDataAdapter

    Dim s표시기사 As String
    Dim l상한선 As Long
    Private g화면size조정 As Integer

    Dim bHtmlComplete As Boolean = True
    Dim sgoogleMapTrue As String
    Dim sgoogleMap As String
    Dim l대문자전환필요 As Boolean

    Private Sub btn전체보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn전체보기.Click
        g화면size조정 = 1
        Call 화면size변경()
        timer_지도갱신.Start()
    End Sub

    Private Sub frm_7_기사위치확인_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GlobalState.IsMapRefreshEnabled = False

        GlobalState.IsDriverLocationFormOpen = False
    End Sub

    Dim s이름표시 As String = StringTable.StringTable.GetResourceString(1198228)
    Dim i예비값 As Integer = 0
    Dim b예비값 As Boolean = True

    Private Sub frm_7_기사위치확인_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call 위치저장하기()
    End Sub


    Public psCenterLatSave As String
    Public psCenterLngSave As String
    Public psZoomSave As String

    Public Sub 위치저장하기()
        FileOpen(1, System.IO.Path.Combine(My.Application.Info.DirectoryPath, "for0_Standard.dat"), OpenMode.Output)
        Write(1, psCenterLatSave)
        Write(1, psCenterLngSave)
        Write(1, psZoomSave)
        FileClose(1)
    End Sub

    Public Sub 위치읽어오기()
        FileOpen(1, System.IO.Path.Combine(My.Application.Info.DirectoryPath, "for0_Standard.dat"), OpenMode.Input)
        Try
            Input(1, psCenterLatSave)
            Input(1, psCenterLngSave)
            Input(1, psZoomSave)
        Finally
            FileClose(1)
        End Try
    End Sub
    Private Sub frm_7_기사위치확인_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call 화면size변경()
    End Sub


    Public Sub 기사위치확인하기_XX(ByVal S기사표시하기 As String, ByVal S_기사소속대리점 As String)
        Dim sTarget As String = ""


        timer_지도갱신.Stop()
        timer_지도갱신.Start()

        Me.s표시기사 = S기사표시하기

        sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(s표시기사) + "&View_대리점=" + ScriptTools.Helpers.PercentEncode(S_기사소속대리점) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave + StringTable.StringTable.GetResourceString(1199000)
        sgoogleMapTrue = sTarget
        Me.sgoogleMap = sTarget
        bHtmlComplete = True
        If (Me.wwwMap.Url Is Nothing) OrElse (Me.wwwMap.Document Is Nothing) OrElse (Me.wwwMap.Document.Body Is Nothing) Then
            GC.Collect()
        ElseIf Me.wwwMap.Url.ToString = sTarget Then
            sTarget = "about:blank"
        End If
        Me.wwwMap.Navigate(sTarget)
    End Sub

    Public Sub 상점위치확인하기(ByVal S상점명 As String, ByVal S_접수대리점 As String)
        Dim sTarget As String = ""


        timer_지도갱신.Stop()
        timer_지도갱신.Start()

        Dim dtr읽기 As System.Data.SqlClient.SqlDataReader = Nothing
        Dim conn읽기 As New System.Data.SqlClient.SqlConnection
        Dim sSQL As String

        Dim sTar As String

        On Error Resume Next


        sTar = ""
        If GlobalState.IsSubAgencyMode Then
            sTar = " AND 접수대리점='" + Replace(GlobalState.SubAgencyName, "'", "''") + "'"
        End If
        sSQL = ""
        sSQL = sSQL + "SELECT 경도,위도 FROM   회원사랑방 WHERE  접수대리점='" + Replace(S_접수대리점, "'", "''") + "' AND 업체명='" + Replace(S상점명, "'", "''") + "'" + sTar
        DataAccess2.ServerRegistry.Database.GetReader(conn읽기, sSQL, dtr읽기)

        If dtr읽기.Read Then
            GlobalState.StoreLongitude = "" & dtr읽기.Item("경도")
            GlobalState.StoreLatitude = "" & dtr읽기.Item("위도")
        Else
            GlobalState.StoreLongitude = ""
            GlobalState.StoreLatitude = ""
        End If
        DataAccess2.ServerRegistry.Database.CloseReader(conn읽기, dtr읽기)

        If Trim(GlobalState.StoreLongitude) = "" Or Trim(GlobalState.StoreLatitude) = "" Then
            MsgBox("해당 상점에 해당하는 고객님 주소 위치값이 없습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동_2_제목.htm?View_xcoor=" & (Me.wwwMap.Size.Width - 20).ToString & "&View_ycoor=" & (Me.wwwMap.Size.Height - 25).ToString & "&View_제목=" & ScriptTools.Helpers.PercentEncode(S상점명) & "&View_기사=" & ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) & "&View_Lat=" & ScriptTools.Helpers.ParseCoordinateText(GlobalState.StoreLatitude) & "&View_Lng=" & ScriptTools.Helpers.ParseCoordinateText(GlobalState.StoreLongitude) & "&View_Zoom=" & Me.psZoomSave & "&View_제목=" & ScriptTools.Helpers.PercentEncode(S상점명)
        sgoogleMapTrue = sTarget
        Me.sgoogleMap = sTarget
        bHtmlComplete = True
        If (Me.wwwMap.Url Is Nothing) Or (Me.wwwMap.Document.Body Is Nothing) Then
            GC.Collect()
        Else
            If Me.wwwMap.Url.ToString = sTarget Then sTarget = "about:blank"
        End If
        Me.wwwMap.Navigate(sTarget)
    End Sub

    Private Sub frm_7_기사위치확인_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        If Me.WindowState = FormWindowState.Maximized Then
            Call 화면size변경()
            l대문자전환필요 = True
        End If
        If Me.WindowState = FormWindowState.Normal And l대문자전환필요 Then
            Call 화면size변경()
            l대문자전환필요 = False

        End If

    End Sub
    Private Sub dbg기사명_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg기사명.CellDoubleClick
        s표시기사 = Me.dbg기사명.CurrentRow.Cells("기사").Value.ToString
        g화면size조정 = 2
        Call 화면size변경()

    End Sub

    Private Sub dbg기사명_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dbg기사명_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbg기사명.DoubleClick
        s표시기사 = Me.dbg기사명.CurrentRow.Cells("기사").Value.ToString
        g화면size조정 = 2
        Call 화면size변경()
    End Sub

    Private Sub dbg기사명_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dbg기사명_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg기사명.CellContentDoubleClick
        s표시기사 = Me.dbg기사명.CurrentRow.Cells("기사").Value.ToString
        g화면size조정 = 2
        Call 화면size변경()
    End Sub

    Private Sub wwwMap_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wwwMap.DocumentCompleted
    End Sub

    Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click

        Dim strTarget As String

        If MsgBox("해당위치로 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        psCenterLatSave = GlobalState.DefaultCenterLat
        psCenterLngSave = GlobalState.DefaultCenterLng
        Call 위치저장하기()
        strTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_Xpos=" + psCenterLatSave + "&View_Ypos=" + psCenterLngSave + "&View_Zoom=" + psZoomSave
        Me.wwwMap.Navigate(strTarget)
    End Sub

    Private Sub chk기사이름표보기_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk기사이름표보기.CheckedChanged
        If chk기사이름표보기.Checked Then s이름표시 = "이름" Else s이름표시 = "이름없음"
        Call 화면size변경()
    End Sub

    Private Sub chkGPS의무사용_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGPS의무사용.CheckedChanged

    End Sub

    Private Sub dbg표시하기_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg표시하기.CellClick
        Me.Panel1.Visible = False
    End Sub

    Private Sub dbg기사명_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg기사명.CellMouseDown
        Dim iy As Integer
        On Error Resume Next
        iy = Val("" & dbg기사명.Rows(e.RowIndex).Cells("건수").Value.ToString)

        If iy < 1 Then
            Me.Panel1.Visible = False
        End If
    End Sub

    Private Sub dbg기사명_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dbg기사명.CellFormatting
        If Me.dbg기사명.CurrentCell Is Nothing Then
            Exit Sub
        End If


        If e.ColumnIndex = 1 Then
            If dbg기사상태.Rows(e.RowIndex).Cells(0).Value.ToString = "사용" Then
                e.CellStyle.SelectionBackColor = Color.FromArgb(192, 255, 192)
                e.CellStyle.SelectionForeColor = Color.Black
            Else
                e.CellStyle.SelectionBackColor = Me.dbg기사명.DefaultCellStyle.SelectionBackColor
            End If
        Else
            e.CellStyle.SelectionBackColor = Me.dbg기사명.DefaultCellStyle.SelectionBackColor
        End If

    End Sub


    Private Sub dbg기사명_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg기사명.CellMouseLeave
        Me.Panel1.Visible = False
    End Sub

    Private Sub dbg기사명_CellMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg기사명.CellMouseMove
        Dim iy As Integer
        On Error Resume Next
        iy = Val("" & dbg기사명.Rows(e.RowIndex).Cells("건수").Value.ToString)
        If iy < 1 Then
            Me.Panel1.Visible = False
        End If
    End Sub

    Private Sub dbg기사명_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub dbg기사명_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg기사명.CellMouseUp
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        dbg기사명.CurrentCell = dbg기사명.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub
    Private Sub timer_지도갱신_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_지도갱신.Tick
        timer_지도갱신.Stop()
        If GlobalState.IsMapRefreshEnabled = False Then
            timer_지도갱신.Start()
        Else
            Call 지도보기()
            timer_지도갱신.Interval = 5000
            timer_지도갱신.Start()
        End If
    End Sub

    Private Sub chkGPS의무사용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGPS의무사용.Click
        If MsgBox("GPS 기능의 설정을 변경하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            If chkGPS의무사용.Checked Then
                chkGPS의무사용.Checked = False
            Else
                chkGPS의무사용.Checked = True
            End If

            Exit Sub
        End If


        If chkGPS의무사용.Checked = True Then GlobalState.GpsLinkSetting = 1 Else GlobalState.GpsLinkSetting = 0

        Dim sSQL As String = ""

        If GlobalState.IsSubAgencyMode Then
            GlobalState.SqlText = StringTable.StringTable.GetResourceString(1199914) + CStr(GlobalState.GpsLinkSetting) + StringTable.StringTable.GetResourceString(1199982) + Replace(GlobalState.DatabaseName, "'", "''") + StringTable.StringTable.GetResourceString(1200024) + Replace(GlobalState.SubAgencyName, "'", "''") + StringTable.StringTable.GetResourceString(1200060)
        Else
            GlobalState.SqlText = "UPDATE  회원사랑방 SET GPS위치정보연동=" + CStr(GlobalState.GpsLinkSetting) + " WHERE 접수대리점='" + Replace(GlobalState.DatabaseName, "'", "''") + "'"
        End If

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) = -1 Then
            MsgBox("GPS 기능의 설정 변경에 실패했습니다.", MsgBoxStyle.Critical)
            chkGPS의무사용.Checked = Not chkGPS의무사용.Checked
            If chkGPS의무사용.Checked = True Then GlobalState.GpsLinkSetting = 1 Else GlobalState.GpsLinkSetting = 0
            Exit Sub
        Else
        End If

        Dim dtr위치 As System.Data.SqlClient.SqlDataReader = Nothing
        Dim conn위치 As New System.Data.SqlClient.SqlConnection


        Dim stt0 As String
        Dim stt1 As String
        Dim stt2 As String


        Dim iii As Integer


        On Error Resume Next

        stt0 = Trim(Str(GlobalState.ClientCode))

        For iii = 0 To 5
            If Mqtt.Bridge.MqttService.IsConnected() Then
                Exit For
            End If
            Thread.Sleep(1000)
        Next iii

        stt1 = "Z" + stt0
        stt2 = "Z" + stt0 + "끝"
        Mqtt.Bridge.MqttService.SendMessage(stt1, stt2)


        DataAccess2.ServerRegistry.Database.CloseReader(conn위치, dtr위치)

        Exit Sub

    End Sub
    Private Sub frm_7_기사위치확인_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sTarget As String = ""

        GlobalState.DriverLocationForm = Me
        GlobalState.IsDriverLocationFormOpen = True

        CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        On Error Resume Next
        StatusMonitor.StatusProbe.Start()

        Call 위치읽어오기()
        Me.wwwMap.ObjectForScripting = New ScriptInterface
        Call 기사접수자료읽어오기()

        Me.g화면size조정 = 1
        Call 현재기사_기본위치보기_20210111()

        Me.Text = "기사현황 위치확인"

        If GlobalState.GpsLinkSetting = 1 Then
            chkGPS의무사용.Checked = True
        Else
            chkGPS의무사용.Checked = False
        End If
    End Sub

    Public Sub 현재기사_기본위치보기_20210111()

        Dim sTarget As String

        If GlobalState.logQueries = True Then
            If GlobalState.HomeAddress = "" Then
                s지도기사명 = GlobalState.BaseAddress
            Else
                s지도기사명 = GlobalState.HomeAddress

            End If
            s지도기사명 = s지도기사명.Replace(" ", "")
            s지도기사명 = s지도기사명.Replace("_", "")

        Else

            s지도기사명 = GlobalState.DatabaseName
        End If


        sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_기사명=" + ScriptTools.Helpers.PercentEncode(s지도기사명) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave

        Me.wwwMap.Navigate(sTarget)

    End Sub

    Public Sub 목적지위치확인하기(ByVal S목적지 As String, ByVal s경도 As String, ByVal s위도 As String)

        Dim sTarget As String = ""
        On Error Resume Next
        sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동_2_제목.htm?View_xcoor=" & (Me.wwwMap.Size.Width - 20).ToString & "&View_ycoor=" & (Me.wwwMap.Size.Height - 25).ToString & "&View_제목=" & ScriptTools.Helpers.PercentEncode(S목적지) & "&View_기사=" & ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) & "&View_Lat=" & ScriptTools.Helpers.ParseCoordinateText(s위도) & "&View_Lng=" & ScriptTools.Helpers.ParseCoordinateText(s경도) & "&View_Zoom=" & psZoomSave & "&View_제목=" & ScriptTools.Helpers.PercentEncode(S목적지)
        sgoogleMapTrue = sTarget
        Me.sgoogleMap = sTarget
        bHtmlComplete = True
        If (Me.wwwMap.Url Is Nothing) Or (Me.wwwMap.Document.Body Is Nothing) Then
            GC.Collect()
        Else
            If Me.wwwMap.Url.ToString = sTarget Then sTarget = "about:blank"
        End If
        Me.wwwMap.Navigate(sTarget)



    End Sub
    Public Sub 화면size변경()
        Dim strTarget As String
        strTarget = ""
        Dim sTarget As String

        sTarget = ""
        '2020-04-16
        If GlobalState.logQueries = True Then
        Else
            s지도기사명 = ""

        End If


        Select Case Me.g화면size조정
            Case 1
                strTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_기사명=" + ScriptTools.Helpers.PercentEncode(s지도기사명) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave + "&View_GPS사용=" + s이름표시
            Case 2
                strTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(s표시기사) + "&View_기사명=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave + "&View_GPS사용=" + s이름표시
            Case 3
                strTarget = StringTable.StringTable.GetResourceString(1201090) + (Me.wwwMap.Size.Width - 20).ToString + StringTable.StringTable.GetResourceString(1201178) + (Me.wwwMap.Size.Height - 25).ToString + StringTable.StringTable.GetResourceString(1201198) + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + StringTable.StringTable.GetResourceString(1201210) + ScriptTools.Helpers.PercentEncode(s표시기사) + StringTable.StringTable.GetResourceString(1201222) + Me.psCenterLatSave + StringTable.StringTable.GetResourceString(1201260) + Me.psCenterLngSave + StringTable.StringTable.GetResourceString(1201274) + psZoomSave + StringTable.StringTable.GetResourceString(1201290) + s이름표시

        End Select
        sgoogleMapTrue = strTarget
        Me.sgoogleMap = strTarget
        bHtmlComplete = True
        Me.wwwMap.Navigate(strTarget)


    End Sub

    Private Sub dbg기사명_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg기사명.CellMouseEnter
        On Error Resume Next
        Dim iy As Integer
        Dim i건수 As Integer = 0
        Dim s경과시간, s대리점 As String
        Dim s접수기사 As String = ""

        s대리점 = ""

        i건수 = Val("" & Me.dbg기사명.Rows(e.RowIndex).Cells("건수").Value.ToString)
        s대리점 = Me.dbg기사명.Rows(e.RowIndex).Cells("대리점").Value.ToString

        If i건수 < 1 Then
            Me.Panel1.Visible = False
            Exit Sub
        End If


        Me.Panel1.Height = 55 + (i건수 * 25)

        s접수기사 = Me.dbg기사명.Rows(e.RowIndex).Cells("기사").Value.ToString
        Me.lab접수기사.Text = s접수기사

        Me.dbg표시하기.Rows.Clear()
        Me.dbg표시하기.RowCount = i건수
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1201328)

        Dim s오늘날짜, s접수일자 As String
        Dim ix, i구분 As Integer
        Dim s구분 As String

        GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(1201484) + Replace(s대리점, "'", "''") + StringTable.StringTable.GetResourceString(1201522) + Replace(s대리점, "'", "''") + StringTable.StringTable.GetResourceString(1201556)
        GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(1201570)
        GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(1201640) + Replace(s접수기사, "'", "''") + StringTable.StringTable.GetResourceString(1201668)
        GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(1201676)


        If DataAccess2.ServerRegistry.Database.GetDatatable(GlobalState.SqlText, Me.da접수출력, Me.ds접수출력) = False Then
            MessageBox.Show("자료읽기 실패")
            Exit Sub
        End If

        Me.dbg전표내역.DataSource = Me.ds접수출력

        s오늘날짜 = ""
        s접수일자 = ""
        s경과시간 = ""

        s오늘날짜 = ScriptTools.Helpers.FormatCurrentTimestamp()

        iy = 0

        For ix = 1 To Me.dbg전표내역.RowCount
            If Me.dbg전표내역.Rows(ix - 1).Cells("상점명").Value.ToString = s접수기사 Then
                i구분 = 0
                s구분 = ""
                i구분 = Me.dbg전표내역.Rows(ix - 1).Cells(StringTable.StringTable.GetResourceString(1201786)).Value
                If i구분 < 2 Then
                    s구분 = StringTable.StringTable.GetResourceString(1201806)
                Else
                    s구분 = Me.dbg전표내역.Rows(ix - 1).Cells(StringTable.StringTable.GetResourceString(1201814)).Value.ToString + StringTable.StringTable.GetResourceString(1201834)
                End If
                s접수일자 = Me.dbg전표내역.Rows(ix - 1).Cells("접수일자").Value
                s경과시간 = DateDiff("d", s접수일자, s오늘날짜)
                Me.dbg표시하기.Rows(iy).Cells("경과시간").Value = s경과시간 + StringTable.StringTable.GetResourceString(1201870) + s구분 + StringTable.StringTable.GetResourceString(1201884)
                Me.dbg표시하기.Rows(iy).Cells("상점명").Value = Me.dbg전표내역.Rows(ix - 1).Cells(StringTable.StringTable.GetResourceString(1201904)).Value.ToString
                Me.dbg표시하기.Rows(iy).Cells("목적지").Value = Me.dbg전표내역.Rows(ix - 1).Cells(StringTable.StringTable.GetResourceString(1201926)).Value.ToString
                iy = iy + 1
            End If
        Next ix

        Me.dbg표시하기.ClearSelection()
        Me.Panel1.Visible = True

    End Sub

    Private Sub dbg기사명_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg기사명.CellClick
        If e.RowIndex < 0 Then Exit Sub

        timer_지도갱신.Stop()
        Dim s기사명 As String = Me.dbg기사명.Rows(e.RowIndex).Cells("기사").Value.ToString.Trim
        Dim s대리점 As String = Me.dbg기사명.Rows(e.RowIndex).Cells("대리점").Value.ToString.Trim


        기사위치그리기_202506(s기사명, s대리점)

        Me.timer_지도갱신.Interval = 10000
        timer_지도갱신.Start()

    End Sub

    Public Sub 기사접수자료읽어오기()
        Dim i전체건수 As Integer
        Dim stt0 As String
        Dim stt1 As String = ""

        On Error Resume Next
        stt0 = ScriptTools.Helpers.FormatCurrentTimestamp()

        Dim sTar As String

        sTar = ""
        If GlobalState.IsSubAgencyMode Then
            sTar = " AND (접수대리점 = '" + Replace(GlobalState.SubAgencyName, "'", "''") + "')"
        End If

        Dim sSQL As String = StringTable.StringTable.GetResourceString(1201990)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202010)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202036)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202260)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202298)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202324)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202536)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202574) + Replace(GlobalState.DatabaseName, "'", "''") + StringTable.StringTable.GetResourceString(1202608)
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202616) + sTar
        sSQL = sSQL + StringTable.StringTable.GetResourceString(1202654)


        If DataAccess2.ServerRegistry.Database.GetDatatable(sSQL, Me.da조회Sub대리점상한선, Me.ds조회Sub대리점상한선) = False Then
            MessageBox.Show("자료읽기 실패")
            Exit Sub
        End If


        Me.dbg기사상태.DataSource = Me.ds조회Sub대리점상한선


        i전체건수 = Me.dbg기사상태.RowCount
        If i전체건수 < 1 Then
            Exit Sub
        End If
        Me.dbg기사명.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.dbg기사명.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.dbg기사명.Columns(0).DefaultCellStyle.Format = "d"

        Me.dbg기사명.Columns(0).Width = GlobalState.giS101
        Me.dbg기사명.Columns(1).Width = GlobalState.giS102
        Me.dbg기사명.Columns(2).Width = GlobalState.giS103

        Me.dbg기사명.RowCount = i전체건수

        Dim ix As Integer

        Dim s기사명 As String
        Dim s첫번째값 As String
        Dim s소속 As String
        Dim s전화번호 As String
        Dim s거래처 As String
        Dim i경과일수 As Integer

        For ix = 1 To i전체건수

            s기사명 = ""
            s첫번째값 = ""
            s소속 = ""
            s전화번호 = ""
            s거래처 = ""
            stt1 = ""
            i경과일수 = Integer.MaxValue

            s기사명 = Me.dbg기사상태.Rows(ix - 1).Cells("기사명").Value.ToString
            s첫번째값 = Me.dbg기사상태.Rows(ix - 1).Cells(0).Value.ToString
            s소속 = Me.dbg기사상태.Rows(ix - 1).Cells("건수").Value.ToString
            s전화번호 = Me.dbg기사상태.Rows(ix - 1).Cells("기사주소").Value.ToString
            s거래처 = Me.dbg기사상태.Rows(ix - 1).Cells("기사소속대리점").Value.ToString

            Me.dbg기사명.Rows(ix - 1).Cells(1).Value = s기사명
            Me.dbg기사명.Rows(ix - 1).Cells(0).Value = s소속
            Me.dbg기사명.Rows(ix - 1).Cells(2).Value = s전화번호
            Me.dbg기사명.Rows(ix - 1).Cells(3).Value = s거래처

            stt1 = Format(dbg기사상태.Rows(ix - 1).Cells("접수일자").Value, "yyyy-MM-dd")
            i경과일수 = DateDiff("d", stt1, stt0)
            If i경과일수 < 3 Then
                Me.dbg기사명.Rows(ix - 1).Cells(1).Style.BackColor = Color.FromArgb(192, 255, 192)
                dbg기사상태.Rows(ix - 1).Cells("접속상태").Value = "사용"
            Else
                Me.dbg기사명.Rows(ix - 1).Cells(1).Style.BackColor = Color.White
                dbg기사상태.Rows(ix - 1).Cells("접속상태").Value = "미사용"
            End If


        Next

    End Sub


    Public Sub 지도보기()
        Dim sTarget As String = ""


        If GlobalState.DriverLocationForm Is Nothing Then Exit Sub
        If GlobalState.IsMapRefreshEnabled = True Then

        Else
            Me.Close()

            Exit Sub
        End If

        Dim stt2 As String

        sTarget = ""
        stt2 = ""

        Select Case Me.g화면size조정
            Case 1
                sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_기사명=" + ScriptTools.Helpers.PercentEncode(s지도기사명) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave + "&View_GPS사용=" + s이름표시
            Case 2
                sTarget = "http://dispatch-map.example/PAGE/0_M지도보기/Map1_이동.htm?View_xcoor=" + (Me.wwwMap.Size.Width - 20).ToString + "&View_ycoor=" + (Me.wwwMap.Size.Height - 25).ToString + "&View_Flag=" + ScriptTools.Helpers.PercentEncode(Me.s표시기사) + "&View_기사명=" + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + "&View_Xpos=" + Me.psCenterLatSave + "&View_Ypos=" + Me.psCenterLngSave + "&View_Zoom=" + psZoomSave + "&View_GPS사용=" + s이름표시
            Case 3
                sTarget = StringTable.StringTable.GetResourceString(1205544) + (Me.wwwMap.Size.Width - 20).ToString + StringTable.StringTable.GetResourceString(1205632) + (Me.wwwMap.Size.Height - 25).ToString + StringTable.StringTable.GetResourceString(1205652) + ScriptTools.Helpers.PercentEncode(GlobalState.DatabaseName) + StringTable.StringTable.GetResourceString(1205664) + ScriptTools.Helpers.PercentEncode(Me.s표시기사) + StringTable.StringTable.GetResourceString(1205676) + Me.psCenterLatSave + StringTable.StringTable.GetResourceString(1205714) + Me.psCenterLngSave + StringTable.StringTable.GetResourceString(1205728) + psZoomSave + StringTable.StringTable.GetResourceString(1205744) + s이름표시
        End Select
        stt2 = sTarget
        Try
            If Me.wwwMap.Url Is Nothing Or Me.wwwMap.Document.Body Is Nothing Then

                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()

            ElseIf Me.wwwMap.Url.AbsoluteUri.ToString = sTarget Then


                If Me.s마지막갱신시각 = "" Then Me.s마지막갱신시각 = Now.ToString
                If DateDiff(DateInterval.Second, CDate(Me.s마지막갱신시각), Now) >= 120 Then
                    Me.s마지막갱신시각 = Now.ToString
                Else
                    sTarget = "about:blank"
                End If
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()

            End If
        Catch ex As Exception
        End Try

        Try
            Me.wwwMap.Navigate(sTarget)
        Catch ex As Exception
            Try
                System.Threading.Thread.Sleep(CInt(Fix(Rnd() * 5000)))

                Me.wwwMap.Navigate(stt2)
            Catch ex7 As Exception

            End Try
        End Try
    End Sub
    Private s지도기사명 As String = ""
    Private s마지막갱신시각 As String = ""

    Public Sub 기사위치그리기_202506(ByVal S_기사명 As Object, ByVal s_기사대리점 As Object)
        Dim iy As Integer
        Dim i건수 As Integer
        Dim s기사경도 As String
        Dim s기사위도 As String = ""
        s기사경도 = ""
        Dim s목적지3, s목적지2, s경도 As String
        Dim s도로명주소 As String = ""
        Dim s위도 As String
        Dim s상세주소 As String = ""
        s위도 = ""
        s경도 = ""
        s목적지2 = ""
        s목적지3 = ""
        i건수 = 0

        LayoutHelpers.BrowserScriptHelper.SplitCoordinates(CStr(S_기사명), CStr(s_기사대리점), s기사위도, s기사경도)
        If s기사위도 = "" Or s기사경도 = "" Then Exit Sub

        Dim strPageFunctionPaint기사 As String
        iy = 0
        strPageFunctionPaint기사 = ""
        For ix As Integer = 0 To My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.RowCount - 1
            If My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("기사명").Value.ToString.Trim = S_기사명 And My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("소속").Value < 4 Then

                iy = iy + 1
                i건수 = My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("건수").Value
                s목적지2 = My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("제목").Value.ToString
                s목적지3 = My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("목적지상세").Value.ToString
                s도로명주소 = My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("도로명주소").Value.ToString
                s상세주소 = My.Forms.frm_0_0대리점관리자용.프로기사목록조회DataGridView1.Rows(ix).Cells("상세주소").Value.ToString

                s위도 = ""
                s경도 = ""

                Dim dtr위치 As System.Data.SqlClient.SqlDataReader = Nothing
                Dim conn위치 As New System.Data.SqlClient.SqlConnection


                Dim ssql위도경도 As String = ""
                ssql위도경도 = StringTable.StringTable.GetResourceString(1203016)
                ssql위도경도 = ssql위도경도 + StringTable.StringTable.GetResourceString(1203166) + Replace(s상세주소, "'", "''") + StringTable.StringTable.GetResourceString(1203200) + Replace(s도로명주소, "'", "''") + StringTable.StringTable.GetResourceString(1203230)

                Try
                    DataAccess2.ServerRegistry.Database.GetReader(conn위치, ssql위도경도, dtr위치)

                    While dtr위치.Read
                        s위도 = CStr(dtr위치.Item("위도"))
                        s경도 = CStr(dtr위치.Item("경도"))
                    End While
                    DataAccess2.ServerRegistry.Database.CloseReader(conn위치, dtr위치)
                Catch ex As Exception
                    DataAccess2.ServerRegistry.Database.CloseReader(conn위치, dtr위치)
                End Try

                If iy = 1 Then
                    strPageFunctionPaint기사 = StringTable.StringTable.GetResourceString(1203264)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203308)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203324)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203370)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203388)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203404)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203460) + s기사위도 + StringTable.StringTable.GetResourceString(1203474) + s기사경도 + StringTable.StringTable.GetResourceString(1203500)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203516)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203534)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203550)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 & (StringTable.StringTable.GetResourceString(1203588) & S_기사명 & StringTable.StringTable.GetResourceString(1203604))
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203622) + s기사위도 + StringTable.StringTable.GetResourceString(1203636) + s기사경도 + StringTable.StringTable.GetResourceString(1203662)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203678)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203730)
                End If

                If s위도 <> "" And s경도 <> "" Then
                    If i건수 < 3 Then
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203748)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203764)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203802) + s도로명주소 + StringTable.StringTable.GetResourceString(1203818)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203836) + s위도 + StringTable.StringTable.GetResourceString(1203850) + s경도 + StringTable.StringTable.GetResourceString(1203876)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203892)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203948)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203966)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1203982)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204020) + s기사위도 + StringTable.StringTable.GetResourceString(1204036) + s기사경도 + StringTable.StringTable.GetResourceString(1204066)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204084) + s위도 + StringTable.StringTable.GetResourceString(1204100) + s경도 + StringTable.StringTable.GetResourceString(1204130)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204148)
                        strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204196)
                    End If
                End If

                If s목적지2 <> "" And s목적지3 <> "" Then
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204214)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204230)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204268) + s목적지2 + StringTable.StringTable.GetResourceString(1204282) + s목적지3 + StringTable.StringTable.GetResourceString(1204308)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204324)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204392)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204410)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204426)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204464) + s기사위도 + StringTable.StringTable.GetResourceString(1204480) + s기사경도 + StringTable.StringTable.GetResourceString(1204510)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204528) + s목적지2 + StringTable.StringTable.GetResourceString(1204544) + s목적지3 + StringTable.StringTable.GetResourceString(1204574)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204592)
                    strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204640)
                End If
            End If
        Next

        If iy = 0 Then
            strPageFunctionPaint기사 = StringTable.StringTable.GetResourceString(1204658)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204702)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204718)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204764)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204782)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204798)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204854) + s기사위도 + StringTable.StringTable.GetResourceString(1204868) + s기사경도 + StringTable.StringTable.GetResourceString(1204894)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204910)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204928)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1204944)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 & (StringTable.StringTable.GetResourceString(1204982) & S_기사명 & StringTable.StringTable.GetResourceString(1204998))
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1205016) + s기사위도 + StringTable.StringTable.GetResourceString(1205030) + s기사경도 + StringTable.StringTable.GetResourceString(1205056)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1205072)
            strPageFunctionPaint기사 = strPageFunctionPaint기사 + StringTable.StringTable.GetResourceString(1205124)
        End If
        Call Me.wwwMap.Document.InvokeScript("for_전체", New String() {strPageFunctionPaint기사})
        Application.DoEvents()

    End Sub
End Class
End Namespace
