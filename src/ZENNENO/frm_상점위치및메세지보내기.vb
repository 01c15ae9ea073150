' Shows one shop's location on an embedded map and sends a typed notice about that shop. On load,
' the shop name and its company come from global state. The shop's coordinates and phone numbers
' are then queried, the first number is formatted for display, and the browser opens a map page
' built from the coordinates. The query must finish before the map is drawn, and the load handler
' keeps that order. Sending stamps a server time, inserts the notice into SENDBOX, passes the same
' time to ExportCurrentItem and closes the form.
Namespace ZENNENO
Public Class frm_상점위치및메세지보내기
    Dim 소속업체 As String
    Dim 상점 As String
    Dim 상점위도 As String
    Dim 상점경도 As String
    Dim 첫번째전화번호 As String
    Dim 두번째전화번호 As String
    Dim new_child_write_time As String
    ''' <summary>
    ''' These two fields carry the shop's longitude and latitude into the map URL, not phone
    ''' numbers.
    ''' </summary>
    Dim 첫번째전송전화번호 As String = ""
    Dim 두번째전송전화번호 As String = ""
    Dim 지도회사 As String = ""
    Dim 수신기사 As String = ""
    Dim Map_latlngNew As String = ""

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    Private Sub 상점위치및메세지보내기_Load(sender As Object, e As EventArgs) Handles Me.Load
        SendButton.Text = "전송하기"
        상점 = AppGlobals.GlobalState.gs_MainOrderNo
        소속업체 = AppGlobals.GlobalState.gs_MainOrderIndex
        상점위도경도읽어오기()

        ShopNameLabel.Text = 상점

        Dim 전화번호1 As String
        Dim 전화번호2 As String

        전화번호1 = ""
        전화번호2 = ""

        ' Numbers not starting with 02 are split by length, for example 0311234567 (length 10, so
        ' Case 3) becomes 031-123-4567 and 051234567 (length 9, so Case 2) becomes 05-123-4567.
        If Mid(첫번째전화번호, 1, 2) <> "02" Then
            Select Case Len(첫번째전화번호) - 7
                Case 0
                    전화번호1 = Mid(첫번째전화번호, 1, 3) + "-" + Mid(첫번째전화번호, 4, 4)
                Case 1
                    전화번호1 = Mid(첫번째전화번호, 1, 4) + "-" + Mid(첫번째전화번호, 5, 4)
                Case 2
                    전화번호1 = Mid(첫번째전화번호, 1, 2) + "-" + Mid(첫번째전화번호, 3, 3) + "-" + Mid(첫번째전화번호, 6, 4)
                Case 3
                    If Mid(첫번째전화번호, 1, 2) <> "02" Then
                        전화번호1 = Mid(첫번째전화번호, 1, 3) + "-" + Mid(첫번째전화번호, 4, 3) + "-" + Mid(첫번째전화번호, 7, 4)
                    Else
                        전화번호1 = Mid(첫번째전화번호, 1, 2) + "-" + Mid(첫번째전화번호, 3, 4) + "-" + Mid(첫번째전화번호, 7, 4)
                    End If
                Case Else
                    전화번호1 = 첫번째전화번호
            End Select
        Else
            ' For 02 numbers, 0212345678 gives 02-1234-5678, while 021234567 gives 02-123-4567.
            If Len(첫번째전화번호) = 10 Then
                전화번호1 = Mid(첫번째전화번호, 1, 2) + "-" + Mid(첫번째전화번호, 3, 4) + "-" + Mid(첫번째전화번호, 7, 4)
            ElseIf Len(첫번째전화번호) < 12 Then
                전화번호1 = Mid(첫번째전화번호, 1, 2) + "-" + Mid(첫번째전화번호, 3, 3) + "-" + Mid(첫번째전화번호, 6, 4)
            Else
                전화번호1 = 첫번째전화번호
            End If
        End If

        ' 전화번호2 is never set past "", so the label shows only the formatted first number.
        If 전화번호1 = "" Then
            PhoneLabel.Text = Trim(전화번호2)
        Else
            PhoneLabel.Text = Trim(전화번호1) + "   " + Trim(전화번호2)
        End If

        지도표시()
        NoticeTextBox.Focus()
    End Sub
#Region "Map viewer event"
    ''' <summary>
    ''' Map company, driver and latlng are cleared, so the page gets only the shop's own point.
    ''' </summary>
    Private Sub 지도표시()
        첫번째전송전화번호 = 상점경도
        두번째전송전화번호 = 상점위도
        수신기사 = ""
        지도회사 = ""
        Map_latlngNew = ""
        MapView()
    End Sub
    Private Sub MapView()
        ' Each text value passes through ParseCoordinateText before being placed in the query
        ' string, while Map_latlngNew is appended as is. The page size is the browser size minus
        ' 20 and 25 pixels.
        MapBrowser.Navigate("http://map.example/shopmap.html?x=" & ScriptTools.Helpers.ParseCoordinateText(Trim(첫번째전송전화번호)) & "&y=" & ScriptTools.Helpers.ParseCoordinateText(Trim(두번째전송전화번호)) & "&map=" & ScriptTools.Helpers.ParseCoordinateText(Trim(지도회사)) & "&driver=" & ScriptTools.Helpers.ParseCoordinateText(Trim(수신기사)) & "&latlng=" & Map_latlngNew & "&width=" & (MapBrowser.Width - 20) & "&height=" & (MapBrowser.Height - 25))
    End Sub
#End Region

    Public Sub 상점위도경도읽어오기()
        Dim cnt As SqlClient.SqlConnection
        Dim drd As SqlClient.SqlDataReader = Nothing
        cnt = New SqlClient.SqlConnection
        ' From here on any runtime error is ignored and execution moves to the next statement, so
        ' a failed query leaves the shop fields unassigned rather than raising.
        On Error Resume Next
        Dim selectSql As String = ""
        selectSql = "SELECT A.SALES_LOCATION_LAT,A.SALES_LOCATION_LNG,A.SALES_TEL,A.SALES_TEL2, "
        selectSql = selectSql & "A.SALES_COMPANY ,A.JUSO2"
        selectSql = selectSql & " FROM SALES_SJ A"
        ' Company and shop are matched as prefixes with LIKE, with single quotes doubled inside
        ' the literals.
        selectSql = selectSql & " where A.SALES_COMPANY LIKE '" + Replace(Trim(Me.소속업체), "'", "''") + "%'"
        selectSql = selectSql & " AND A.JUSO2 LIKE '" + Replace(Trim(Me.상점), "'", "''") + "%'"
        Call DataAccess2.ServerRegistry.Database.GetReader(cnt, selectSql, drd)
        ' Only the first matching row is read. With no row the fields stay Nothing, and the
        ' formatting above then falls to Case Else and yields an empty label.
        If drd.Read Then
            상점위도 = "" & drd.Item("SALES_LOCATION_LAT")
            상점경도 = "" & drd.Item("SALES_LOCATION_LNG")
            첫번째전화번호 = "" & drd.Item("SALES_TEL")
            두번째전화번호 = "" & drd.Item("SALES_TEL2")
        End If
        Call DataAccess2.ServerRegistry.Database.CloseReader(cnt, drd)
    End Sub

    Private Sub btn전송하기_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Dim s상점 As String
        ' An empty notice is refused and the form stays open for editing.
        If NoticeTextBox.Text = "" Then
            MsgBox("공지내용을 입력하여 주십시요", MsgBoxStyle.Critical)
        Else
            ' The flag is cleared before the insert, which makes 공지신규전송 take its first branch;
            ' both branches build the same statement.
            AppGlobals.GlobalState.g콜센타통화중 = 0
            s상점 = 상점
            ' This one server time becomes SB_LOCATION1 and is also handed to ExportCurrentItem,
            ' linking the stored row to the export.
            new_child_write_time = DataAccess2.ServerRegistry.Database.GetSqlDateTime()     '공지를 위한 시간체크
            ' A blank shop name skips only the insert; the export and Close still run.
            If Trim(s상점) <> "" Then
                공지신규전송(상점, new_child_write_time)
            End If
            App.Configuration.RecordLoader.ExportCurrentItem(new_child_write_time)
            NoticeTextBox.Text = ""
            Close()
        End If
    End Sub
    Public Sub 공지신규전송(ByVal s상점명 As String, ByVal s현재시간 As String)
        Dim insertSql As String = ""
        insertSql = insertSql & "INSERT INTO SENDBOX " & vbCrLf
        insertSql = insertSql & "(SB_TYPE, SB_LOCATION1,SB_LOCATION2,SB_IJOB,SB_CONSIGNCODE, SB_ANSCODE,SB_MSG,SB_STATUS,SB_LDATE,SB_ANSMSG) " & vbCrLf
        insertSql = insertSql & "VALUES " & vbCrLf
        If AppGlobals.GlobalState.g콜센타통화중 = 0 Then
            ' Values map in order: type '11', the time, database name, shop name, two empty codes,
            ' the notice text, status '0', the server's GETDATE() and the database name again.
            insertSql = insertSql & "('11', '" & s현재시간 & "', "
            insertSql = insertSql & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "', "
            insertSql = insertSql & "'" & Replace(Trim(s상점명), "'", "''") & "', "
            insertSql = insertSql & "'', '', '" & Replace(NoticeTextBox.Text, "'", "''") & "', "
            insertSql = insertSql & "'0', "
            insertSql = insertSql & "GETDATE(), "
            insertSql = insertSql & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
            insertSql = insertSql & ") "
        Else
            insertSql = insertSql & "('11', '" & s현재시간 & "', "
            insertSql = insertSql & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "', "
            insertSql = insertSql & "'" & Replace(Trim(s상점명), "'", "''") & "', "
            insertSql = insertSql & "'', '', '" & Replace(NoticeTextBox.Text, "'", "''") & "', "
            insertSql = insertSql & "'0', "
            insertSql = insertSql & "GETDATE(), "
            insertSql = insertSql & "'" & Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") & "'"
            insertSql = insertSql & ") "
        End If

        If Not DataAccess2.ServerRegistry.Database.ExecuteSQL(insertSql) = -1 Then
            Exit Sub
        End If
    End Sub
End Class
End Namespace
