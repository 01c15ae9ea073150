' Handles driver administration in the agency admin form. It bulk-edits charge settings for the
' drivers selected in the grid, toggles all rows, and publishes a pickup setting over MQTT. It
' also saves the store-charge flag after the user confirms, and points the Server08 connection at
' the agency zone database. Selection state is shared through _hasSelectedDriver and
' _allDriversSelected, and the checkbox column (cell 0) is kept in step with each row's Selected
' flag. While a multi-row edit is active the main panels are disabled, and the bulk update writes
' only rows that are still Selected. 대리점_구역설정이_있는지검사한다 calls DB_대리점_영역_DB열기 first because it reads
' through Server08.
Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge
Imports App.Configuration

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' Publishes a pickup setting on a topic keyed by the company code held in GlobalState.우리회사코드.
    ''' On Error Resume Next means a failing line is skipped and the method carries on.
    ''' </summary>
    Public Sub 기사_픽업강제여부_PUSH(I_설정 As Integer)
        Dim cnnDB As New SqlClient.SqlConnection
        Dim MyReader As SqlClient.SqlDataReader = Nothing
        On Error Resume Next
        Dim S_배달원명 As String = GlobalState.우리회사코드
        Dim S_토픽 As String
        Dim S_종류 As String
        Dim i As Integer
        ' Tries cgCallStatus_Insert at most six times (i = 0 to 5), sleeping one second after each
        ' failure. Publishing goes ahead whether or not any attempt succeeded.
        For i = 0 To 5
            If MqttService.cgCallStatus_Insert() = True Then
                Exit For
            Else
                System.Threading.Thread.Sleep(1000)
            End If
        Next
        Dim S_현재시간 As String
        S_현재시간 = Format(Now, "yyyy-MM-dd HH:mm:ss")
        S_토픽 = ""
        S_종류 = ""
        S_토픽 = "/driver/" & S_배달원명
        ' For code A1 and I_설정 = 1 the payload is "setPickup:A1:<time>:1:". The time itself
        ' contains two colons, so a reader splitting on ':' gets the time as three fields.
        S_종류 = "setPickup:" & S_배달원명 & ":" & S_현재시간 & ":" & CStr(I_설정) & ":"
        MqttService.Publish01(S_토픽, S_종류)
        ServerRegistry.Database.CloseReader(cnnDB, MyReader)

    End Sub

    ''' <summary>
    ''' Writes one UPDATE per Selected row, then reloads driver data through 기사_기본자료읽기. A failed
    ''' statement shows a message and the loop moves on to the next row.
    ''' </summary>
    Public Sub 기사_일괄선택내용변경하기20160530()
        Dim i As Integer
        Dim tel_hap As Integer
        Dim tel_b_fee As Integer
        Dim nSelCount As Integer
        On Error Resume Next
        tel_hap = 0
        tel_b_fee = 0
        nSelCount = 0

        '설정
        nSelCount = GetGridResults.RowCount()
        For i = 0 To nSelCount - 1
            If (GetGridResults.Rows(i).Selected = True) Then
                '선택상태인 경우만 한다
                _selectedDriverId2 = Val(GetGridResults.Rows(i).Cells("일련번호").Value.ToString)
                S_SQL = "update PX배달원마스터 set "

                ' Any YearComboBox text other than exactly "고정" stores '후불금액'.
                If YearComboBox.Text = "고정" Then
                    S_SQL = S_SQL & " 충전방법 = '고정',"
                Else
                    S_SQL = S_SQL & " 충전방법 = '후불금액',"
                End If
                ' CurrentZone is a shared field used here to hold the amount, so its previous
                ' value is overwritten. Val gives 0 for text that is not numeric.
                CurrentZone = Val(AmountInput5.TextNoComma)
                S_SQL = S_SQL & " 충전금액 = " & CStr(CurrentZone) & " "

                S_SQL = S_SQL & " where 일련번호 = " & _selectedDriverId2

                ' Only a return of -1 from ExecuteSQL counts as failure.
                If ServerRegistry.Database.ExecuteSQL(S_SQL) <> -1 Then
                Else
                    MsgBox("배달원수정 - SQL 구문에 오류가 있습니다. 개발자에게 연락하세요", MsgBoxStyle.Critical)
                End If
            End If
        Next

        기사_기본자료읽기()
    End Sub

    ''' <summary>
    ''' Any key except ProcessKey leaves multi-select mode. It sets _allDriversSelected to True so
    ''' that 기사_전체기사선택20160328 takes its clearing branch: both flags go False, every check cell and
    ''' selection is cleared, and the panels are re-enabled. After that the current row is reloaded
    ''' and reselected.
    ''' </summary>
    Private Sub OnDriverGridKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.ProcessKey) Then

        Else
            _hasSelectedDriver = False
            _allDriversSelected = True
            FooterPanel.Enabled = True
            Panel12.Enabled = True
            MainPanel.Enabled = True
            GetSecondPictureBox.Enabled = True
            기사_전체기사선택20160328()
            기사_선택된_배달원자료_읽어오기()
            If GetGridResults.CurrentRow IsNot Nothing Then
                GetGridResults.CurrentRow.Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes row selection mirror the checkbox in cell 0. If any row is checked, the main panels
    ''' are disabled and only the bulk-edit inputs stay enabled. 변경불가 then overrides StoreComboBox,
    ''' and SuspendLayout and ResumeLayout bracket the loop.
    ''' </summary>
    Public Sub 기사_선택수정일경우다른항목지우기()
        Dim i As Integer
        GetGridResults.SuspendLayout()
        _hasSelectedDriver = False

        For i = 0 To GetGridResults.RowCount - 1
            If (GetGridResults.Rows(i).Cells(0).Value = True) Then
                GetGridResults.Rows(i).Selected = True
                _hasSelectedDriver = True
            Else
                GetGridResults.Rows(i).Selected = False
            End If

        Next
        If _hasSelectedDriver = True Then
            FooterPanel.Enabled = False
            Panel12.Enabled = False
            MainPanel.Enabled = False
            GetSecondPictureBox.Enabled = False
            YearComboBox.Enabled = True
            TitleLabel3.Enabled = True
            HintLabel.Enabled = True
            CType(AmountInput5, Control).Enabled = True
            StoreComboBox.Enabled = True
        End If
        If GlobalState.변경불가 = True Then
            StoreComboBox.Enabled = False
        End If
        GetGridResults.ResumeLayout()
    End Sub
    ''' <summary>
    ''' The statement text comes from the string table. This method only splices in the driver name,
    ''' the server time from GetSqlDateTime, the database name and the current user, doubling single
    ''' quotes in the three text values.
    ''' </summary>
    Public Sub 기사_충전금액지우기(S_삭제배달원명 As String)
        Dim S_현재시간 As String
        S_현재시간 = ServerRegistry.Database.GetSqlDateTime()
        S_SQL = ""

        S_SQL = StringTable.StringTable.GetResourceString(605098)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605148)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605240)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605266) & Replace(S_삭제배달원명, "'", "''") & StringTable.StringTable.GetResourceString(605272)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605280) & S_현재시간 & StringTable.StringTable.GetResourceString(605286)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605294)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605306)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605318)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605336)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605348) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(605354)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605362) & Replace(GlobalState.CurrentUser, "'", "''") & StringTable.StringTable.GetResourceString(605368)
        S_SQL = S_SQL & StringTable.StringTable.GetResourceString(605376)

        If ServerRegistry.Database.ExecuteSQL(S_SQL) <> -1 Then
        Else
            MsgBox("새로운 배달원 추가하기 - SQL 구문에 오류가 있습니다. 개발자에게 연락하세요", MsgBoxStyle.Critical)
        End If

    End Sub

    ' Set while a No answer puts CheckBox2 back, so the change that this raises asks nothing.
    Private _isRevertingStoreCharge As Boolean = False

    ''' <summary>
    ''' Asks the user to confirm every change of the checkbox. Yes saves 1 or 0 through
    ''' 기사_상점충전여부_저장하기. No puts the box back, and the guard set around that change makes the
    ''' re-raised event return at once. In all four paths g_상점충전사용 ends up matching the box.
    ''' </summary>
    Private Sub OnStoreChargeCheckChanged(sender As Object, e As System.EventArgs)
        Dim YN As Boolean
        If _isRevertingStoreCharge = True Then Exit Sub
        If (CheckBox2.Checked = True) Then
            YN = MsgBox("상점충전 사용이 체크되었습니다.  이 자료를 저장할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If YN = True Then
                ' The box already holds this value, and assigning a CheckBox its current value
                ' raises no change event, so this causes no second prompt.
                CheckBox2.Checked = True
                g_상점충전사용 = 1
                기사_상점충전여부_저장하기(1)

            Else
                _isRevertingStoreCharge = True
                CheckBox2.Checked = False
                _isRevertingStoreCharge = False
                g_상점충전사용 = 0
            End If
        Else
            YN = MsgBox("상점충전 사용이 체크되지않았습니다.  이 자료를 저장할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            If YN = True Then
                CheckBox2.Checked = False
                g_상점충전사용 = 0
                기사_상점충전여부_저장하기(0)

            Else
                _isRevertingStoreCharge = True
                CheckBox2.Checked = True
                _isRevertingStoreCharge = False
                g_상점충전사용 = 1
            End If

        End If
    End Sub
    ''' <summary>
    ''' Toggles every row between checked-and-selected and cleared, and does nothing on an empty
    ''' grid. StoreComboBox is enabled in both branches unless 변경불가 is set.
    ''' </summary>
    Public Sub 기사_전체기사선택20160328()
        Dim i As Integer
        If GetGridResults.RowCount < 1 Then
            Exit Sub
        End If
        If _allDriversSelected = False Then
            _allDriversSelected = True
            기사_선택수정일경우다른항목지우기()
        Else
            _hasSelectedDriver = False
            _allDriversSelected = False
        End If


        For i = 0 To GetGridResults.RowCount - 1
            GetGridResults.Rows(i).Cells(0).Value = _allDriversSelected
            GetGridResults.Rows(i).Selected = _allDriversSelected
        Next

        If _allDriversSelected = True Then
            FooterPanel.Enabled = False
            Panel12.Enabled = False
            MainPanel.Enabled = False
            GetSecondPictureBox.Enabled = False
            StoreComboBox.Enabled = True
            _hasSelectedDriver = True
        Else
            FooterPanel.Enabled = True
            Panel12.Enabled = True
            MainPanel.Enabled = True
            GetSecondPictureBox.Enabled = True
            StoreComboBox.Enabled = True
            _hasSelectedDriver = False


        End If
        If GlobalState.변경불가 = True Then
            StoreComboBox.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Records the call-delay contents first, then shows the notice.
    ''' </summary>
    Private Sub OnCallDelayAlert(sender As System.Object, e As System.EventArgs)
        기사_콜지연시간_내용기록하기_2023()
        MsgBox("콜지연시간 최적화 되었습니다. 확인하세요. " & vbCrLf & "(영업시간, 배차제외시간, 특정우선배차 등 참조)", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Form defaults are set before the driver form is initialised, and the one-touch call display
    ''' comes last.
    ''' </summary>
    Public Sub 기사_0_관리프로그램시작()
        기사_기본폼을_초기화한다()
        InitializeDriverForm()
        원터치콜_표시하기_20240716()

    End Sub

    ''' <summary>
    ''' The panel is hidden and the box unchecked before the role check, so this happens even when
    ''' the user is refused.
    ''' </summary>
    Private Sub OnChangePasswordClick(sender As System.Object, e As System.EventArgs)
        GetPanelThree.Visible = False
        GetCheckBoxTwo.Checked = False
        On Error Resume Next
        If (GlobalState.관리자정보 = "슈퍼관리자") Then
            frm_대리점암호변경.ShowDialog()
        Else
            MsgBox("슈퍼관리자만 비밀번호를 변경할 수 있습니다.", MsgBoxStyle.Critical)
            Exit Sub

        End If


    End Sub
    Private Sub OnBlankEventOne2(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OnBlankEventTwo2(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Settings are reloaded before the panel is hidden.
    ''' </summary>
    Private Sub OnCloseWindowClick(sender As System.Object, e As System.EventArgs)
        RecordLoader.LoadAllSettings()
        GetPanelThree.Visible = False
    End Sub

    ''' <summary>
    ''' Each tick moves ContentPanel2 one pixel to the right and shows MainTabControl.Top in the
    ''' label.
    ''' </summary>
    Private Sub OnMarqueeTick(sender As System.Object, e As System.EventArgs)
        ContentPanel2.Left = ContentPanel2.Left + 1
        GetAmountLabel6.Text = MainTabControl.Top

    End Sub

    ''' <summary>
    ''' Syncs checkbox twelve from g_로그인암호저장사용여부, and turns any value other than 1 into 0.
    ''' </summary>
    Private Sub OnGroupUsageLoaded(sender As System.Object, e As System.EventArgs)
        ContentPanel2.Visible = False
        If g_로그인암호저장사용여부 = 1 Then
            GetCheckBoxTwelve.Checked = True
            g_로그인암호저장사용여부 = 1
        Else
            GetCheckBoxTwelve.Checked = False
            g_로그인암호저장사용여부 = 0
        End If

    End Sub

    ''' <summary>
    ''' The panel is hidden before 그룹사용여부저장 runs.
    ''' </summary>
    Private Sub OnSaveGroupUsageClick(sender As System.Object, e As System.EventArgs)
        ContentPanel2.Visible = False
        그룹사용여부저장()
    End Sub
    Private Sub OnBlankEventThree2(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OnBlankEventFour(sender As System.Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Fills the g_DB_* globals from string-table pieces. Only the last value assigned to each
    ''' global reaches SetServer.
    ''' </summary>
    Public Sub DB_대리점_영역_DB열기()
        g_DB_포트번호 = 1433
        g_DB_포트번호 = 5606

        g_DB_IP주소 = StringTable.StringTable.GetResourceString(605740)
        Dim r1 As Object
        Dim r2 As Object
        Dim r3 As Object
        Dim r4 As Object
        Dim r5 As Object
        Dim r6 As Object
        Dim r7 As Object
        Dim r8 As Object
        Dim r9 As Object


        r1 = StringTable.StringTable.GetResourceString(605748)
        r2 = StringTable.StringTable.GetResourceString(605776)
        g_DB_PWD = Mid(r1, 5, 4) + Mid(r2, 1, 4)
        g_DB_IP주소 = ""
        r3 = StringTable.StringTable.GetResourceString(605796)
        r4 = StringTable.StringTable.GetResourceString(605804)
        r5 = StringTable.StringTable.GetResourceString(605812)
        g_DB_IP주소 = r3 & r4 & r5
        r6 = StringTable.StringTable.GetResourceString(605822)
        r7 = StringTable.StringTable.GetResourceString(605834)
        r8 = StringTable.StringTable.GetResourceString(605850)
        r9 = StringTable.StringTable.GetResourceString(605864)
        g_DB_PWD = r6 & r7 & r8 & r9
        g_DB_SCHEME = StringTable.StringTable.GetResourceString(605874)

        Dim tmpDB As String
        ' g_DB_CurrentDataBase is swapped for the zone database name only for the SetServer call
        ' and restored right after, so code elsewhere keeps its current database name.
        tmpDB = g_DB_CurrentDataBase
        g_DB_CurrentDataBase = StringTable.StringTable.GetResourceString(605896)
        ServerRegistry.Server08.SetServer(g_DB_IP주소, g_DB_PWD, g_DB_SCHEME, g_DB_CurrentDataBase, g_DB_포트번호)
        g_DB_CurrentDataBase = tmpDB
    End Sub
    ''' <summary>
    ''' Queries PX배달원마스터 through Server08. Super and system admins match any non-blank company key,
    ''' and everyone else matches their own escaped key. String-table clauses add the database name
    ''' and the company code. _zoneCount ends as the 일련번호 of the last row read, or 0 if there are no
    ''' rows. Errors close the reader and write a log entry.
    ''' </summary>
    Public Sub 대리점_구역설정이_있는지검사한다()
        Dim S_조회SQL As String
        Dim cnnDB As SqlClient.SqlConnection
        Dim myReader As SqlClient.SqlDataReader


        Dim S_최종고유번호 As String = ""
        _zoneCount = 0

        DB_대리점_영역_DB열기()
        myReader = Nothing
        cnnDB = New SqlClient.SqlConnection
        S_조회SQL = ""

        S_조회SQL = S_조회SQL + "select 일련번호 from PX배달원마스터 "
        If GlobalState.PX회사_BL_고유번호 = "슈퍼관리자" Or GlobalState.PX회사_BL_고유번호 = "시스템관리자" Then
            S_조회SQL = S_조회SQL + " where rtrim(ltrim(PX회사_BL_고유번호)) <> ''"
        Else
            S_조회SQL = S_조회SQL + " where PX회사_BL_고유번호 = '" & Replace(GlobalState.PX회사_BL_고유번호, "'", "''") & "'"
        End If
        S_조회SQL = S_조회SQL & StringTable.StringTable.GetResourceString(606184) & Replace(GlobalState.DatabaseName, "'", "''") & StringTable.StringTable.GetResourceString(606212)
        S_조회SQL = S_조회SQL & StringTable.StringTable.GetResourceString(606220) & GlobalState.우리회사코드

        Try
            ServerRegistry.Server08.GetReader(cnnDB, S_조회SQL, myReader)

            Do While myReader.Read
                ' Prefixing "" turns a DBNull value into an empty string, which Val reads as 0.
                _zoneCount = Val("" & myReader("일련번호"))
            Loop


            ServerRegistry.Database.CloseReader(cnnDB, myReader)

        Catch ex As Exception
            ServerRegistry.Database.CloseReader(cnnDB, myReader)
            RecordLoader.InsertLogEntry("대리점_구역설정이_있는지검사한다" & " ", "관리자프로그램 에러", GlobalState.DatabaseName, "문자", 0, "문자전송성공")

        End Try

    End Sub

End Class
End Namespace
