' Backs a store-settings form that loads values from a settings file and the BasicSettings and
' Clients tables into controls, and writes them back on save. Loading runs in order: 접속상태점검 and
' 배달시간설정 set control visibility, then G_대리점_환경설정불러오기 copies GlobalState into the controls and,
' when delivery time is enabled, reads the delivery-hour row (creating one if none exists). Saving
' goes through G_대리점_환경설정저장, which pushes control values into GlobalState, exports them, updates
' Clients and BasicSettings, and then SaveButton_Click publishes an MQTT notice. The G_ fields
' hold the delivery hours shared between the read, insert and update methods.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ZENNENO
Public Partial Class frm_환경설정
    ''' <summary>
    ''' Delivery-time flag, 1 when the delivery-hours checkbox is on and 0 otherwise; it is loaded
    ''' from DeliveryTimeAvailable and written back by the insert and update methods.
    ''' </summary>
    Dim G_배달시간설정 As Integer = 0
    ''' <summary>
    ''' The four hour and minute fields are the delivery window; when all four are 0, the insert and
    ''' update methods replace them with 7:00 to 5:59 before writing.
    ''' </summary>
    Dim G_배달시간시작시 As Integer = 0
    Dim G_배달시간시작분 As Integer = 0
    Dim G_배달시간종료시 As Integer = 0
    Dim G_배달시간종료분 As Integer = 0
    ''' <summary>
    ''' Holds Delivery_OperationTime as read; the update writes it back unchanged, and a 0 here
    ''' makes the loader read the row a second time.
    ''' </summary>
    Dim G_시작시간 As Long = 0

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' With Resume Next, a failing statement is skipped, so Close still runs even if saving or
        ' publishing throws.
        On Error Resume Next
        ' An empty default phone number stops the save before any setting is stored.
        If DefaultPhoneNumberTextBox.Text = "" Then
            MsgBox("기본 전화번호를 입력하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        G_대리점_환경설정저장()
        Dim WStoreId As String
        Dim WTime As String = ServerRegistry.Database.GetSqlDateTime()
        ' Str puts a leading space before positive numbers, so Trim is needed; StoreId 12 gives
        ' "12", not " 12".
        WStoreId = Trim(Str(GlobalState.StoreId))
        ' Only stores with a positive id are notified. For id 12 and server time t, the topic is
        ' "settings/12" and the payload is "SETTINGS|12|t|".
        If GlobalState.StoreId > 0 Then
            Dim WMessage As String
            Dim WTopic As String = "settings/" & WStoreId
            WMessage = "SETTINGS|" & WStoreId & "|" & WTime & "|"
            MqttService.Publish(WTopic, WMessage)
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Called when no BasicSettings row exists for this client. It first inserts a bare row with
    ''' DeliveryTimeAvailable 0, then inserts a full row through 배달운영시간신규입력.
    ''' </summary>
    Public Sub 배달운영시간설정하기()
        On Error Resume Next
        GlobalState.SqlText = ""
        Dim WStr As String = "insert into BasicSettings"
        GlobalState.SqlText = WStr & "(ClientCode,DeliveryTimeAvailable) Values('" & SqlEscape(GlobalState.DatabaseName) & "',0)"

        ' ExecuteSQL returning -1 is treated as failure; any other result counts as success.
        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

        Else
            MsgBox("환경정보가 변경되지 않았습니다.", MsgBoxStyle.Critical)

        End If
        ' Both branches call the same insert; the else branch only forces the flag to 0 first.
        If G_배달시간설정 = 1 Then
            배달운영시간신규입력()
        Else
            G_배달시간설정 = 0
            배달운영시간신규입력()
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the existing row for this ClientCode with the current G_ fields. It is the only
    ''' writer of Delivery_OperationTime, which it sends unquoted as a number.
    ''' </summary>
    Public Sub 배달운영시간변경하기_202006()
        Dim WStr As String

        ' All-zero hours mean "never set"; defaults become start 7:00 and end 5:59, so the window
        ' crosses midnight.
        If G_배달시간시작시 = 0 And G_배달시간시작분 = 0 And G_배달시간종료시 = 0 And G_배달시간종료분 = 0 Then
            G_배달시간시작시 = 7
            G_배달시간시작분 = 0
            G_배달시간종료시 = 5
            G_배달시간종료분 = 59
        End If

        GlobalState.SqlText = ""
        WStr = "update BasicSettings"

        GlobalState.SqlText = ""
        GlobalState.SqlText &= "update BasicSettings"
        GlobalState.SqlText = GlobalState.SqlText & " SET DeliveryTimeAvailable ='" & G_배달시간설정 & "'"
        GlobalState.SqlText = GlobalState.SqlText & ", DeliveryTimeFrom_Hour ='" & G_배달시간시작시 & "'"
        GlobalState.SqlText = GlobalState.SqlText & ", DeliveryTimeFrom_Min ='" & G_배달시간시작분 & "'"
        GlobalState.SqlText = GlobalState.SqlText & ", DeliveryTimeTo_Hour ='" & G_배달시간종료시 & "'"
        GlobalState.SqlText = GlobalState.SqlText & ", DeliveryTimeTo_Min ='" & G_배달시간종료분 & "'"
        GlobalState.SqlText = GlobalState.SqlText & ", Delivery_OperationTime =" & G_시작시간
        GlobalState.SqlText = GlobalState.SqlText & " where ClientCode ='" & SqlEscape(GlobalState.DatabaseName) & "'"

        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then


        Else
            MsgBox("대리점 환경정보가 변경되지 않았습니다.", MsgBoxStyle.Critical)

        End If


    End Sub

    ''' <summary>
    ''' Inserts a complete delivery-hours row from the G_ fields, applying the same 7:00 to 5:59
    ''' default when all four are zero. Delivery_OperationTime is not in the column list.
    ''' </summary>
    Public Sub 배달운영시간신규입력()
        Dim WTime As String
        Dim WStr As String
        Dim T2 As String

        If G_배달시간시작시 = 0 And G_배달시간시작분 = 0 And G_배달시간종료시 = 0 And G_배달시간종료분 = 0 Then
            G_배달시간시작시 = 7
            G_배달시간시작분 = 0
            G_배달시간종료시 = 5
            G_배달시간종료분 = 59
        End If

        WTime = ServerRegistry.Database.GetSqlDateTime()

        GlobalState.SqlText = ""


        WStr = "INSERT INTO BasicSettings"
        WStr = WStr & " (DeliveryTimeAvailable, DeliveryTimeFrom_Hour, DeliveryTimeFrom_Min, DeliveryTimeTo_Hour, DeliveryTimeTo_Min, ClientCode)"
        ' Every value is quoted as a string literal, including the numeric hours, leaving the
        ' conversion to the database.
        T2 = " VALUES ('" & G_배달시간설정 & "'"
        T2 = T2 & ", '" & G_배달시간시작시 & "'"
        T2 = T2 & ", '" & G_배달시간시작분 & "'"
        T2 = T2 & ", '" & G_배달시간종료시 & "'"
        T2 = T2 & ", '" & G_배달시간종료분 & "'"
        T2 = T2 & ", '" & SqlEscape(GlobalState.DatabaseName) & "')"

        GlobalState.SqlText = WStr & T2

        If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then


        Else
            MsgBox("환경정보가 변경되지 않았습니다.", MsgBoxStyle.Critical)

        End If


    End Sub

    ''' <summary>
    ''' Loads the settings file into GlobalState and mirrors it onto the controls; Resume Next lets
    ''' one failing control assignment leave the rest of the load running.
    ''' </summary>
    Public Sub G_대리점_환경설정불러오기()
        On Error Resume Next
        RecordLoader.LoadSettingsFromFile()
        ' The literal "(null)" from the settings file is shown as an empty phone number.
        If GlobalState.DefaultPhoneNumber = "(null)" Then
            GlobalState.DefaultPhoneNumber = ""
        End If

        ' Store types "0", "1" and "2" are kept as read; any other value is replaced with "홀콜".
        Select Case GlobalState.StoreType
            Case "2"
            Case "1"
            Case "0"
            Case Else : GlobalState.StoreType = "홀콜"
        End Select

        If GlobalState.CallerIdEnabled = 1 Then
            RememberPasswordCheckBox.Checked = True
        Else
            RememberPasswordCheckBox.Checked = False
        End If

        If GlobalState.SoundOption = 1 Then
            SoundAlertCheckBox.CheckState = CheckState.Checked
            SilentCheckBox.CheckState = CheckState.Unchecked
        Else
            SilentCheckBox.CheckState = CheckState.Checked
            SoundAlertCheckBox.CheckState = CheckState.Unchecked
        End If

        ' Share-area is represented by the checkbox's Enabled state, not its Checked state; the
        ' save reads Enabled back the same way.
        If GlobalState.ShareDeliveryArea = 1 Then
            ShareAreaCheckBox.Enabled = True
        Else
            ShareAreaCheckBox.Enabled = False
        End If

        If GlobalState.CallTimeSync = 0 Then
            CallTimeSyncCheckBox.Checked = False
        Else
            CallTimeSyncCheckBox.Checked = True
        End If

        UserNameTextBox.Text = GlobalState.CurrentUser
        DbNameTextBox.Text = GlobalState.BrandName
        ServerIpComboBox.Text = GlobalState.InstallLocation
        TypeComboBox.Text = GlobalState.StoreType

        ' A blank business number is stored and shown as "알수없음".
        If Trim(GlobalState.BusinessNumber) = "" Then : GlobalState.BusinessNumber = "알수없음"
        End If

        ServerTypeComboBox.Text = GlobalState.BusinessNumber

        ' Delivery hours and bank details are only loaded when the delivery-time feature is on.
        If GlobalState.DeliveryTimeEnabled = 1 Then
            배달시간불러오기()
            ' If the first read found no row, it inserted one and left G_시작시간 at 0, so this second
            ' read picks up the new row. A stored Delivery_OperationTime of 0 also triggers the
            ' reread.
            If G_시작시간 = 0 Then
                배달시간불러오기()
            End If

            은행정보표시하기()
        End If

    End Sub

    ''' <summary>
    ''' Reads this client's BasicSettings row into the G_ fields and the numeric controls, then
    ''' refreshes enablement. With no row it resets the flag and inserts defaults, leaving the
    ''' controls as they were.
    ''' </summary>
    Public Sub 배달시간불러오기()

        Dim G_기존시간 As String
        G_기존시간 = ServerRegistry.Database.GetSqlDateTime()

        Dim WStr As String
        Dim SRs0 As SqlDataReader = Nothing '읽기
        Dim SCn0 As New SqlConnection

        WStr = ""
        WStr = "Select * from BasicSettings "
        WStr = WStr & " where ClientCode ='" & SqlEscape(GlobalState.DatabaseName) & "'"

        Try
            ' GetReader fills both the connection and the reader; both are handed to CloseReader
            ' on the success path and in the Catch.
            ServerRegistry.Database.GetReader(SCn0, WStr, SRs0)

            If SRs0.Read = True Then
                ' Val turns each column into a number; text that does not start with digits yields
                ' 0.
                G_배달시간설정 = Val(SRs0("DeliveryTimeAvailable"))
                G_배달시간시작시 = Val(SRs0("DeliveryTimeFrom_Hour"))
                G_배달시간시작분 = Val(SRs0("DeliveryTimeFrom_Min"))
                G_배달시간종료시 = Val(SRs0("DeliveryTimeTo_Hour"))
                G_배달시간종료분 = Val(SRs0("DeliveryTimeTo_Min"))
                G_시작시간 = Val(SRs0("Delivery_OperationTime"))

                If G_배달시간설정 = 1 Then
                    DeliveryTimeCheckBox.Checked = True
                Else
                    DeliveryTimeCheckBox.Checked = False
                End If
                StartHourNumeric.Value = G_배달시간시작시
                StartMinuteNumeric.Value = G_배달시간시작분
                EndHourNumeric.Value = G_배달시간종료시
                EndMinuteNumeric.Value = G_배달시간종료분

                배달시간설정()
            Else
                G_배달시간설정 = 0
                G_시작시간 = 0
                배달운영시간설정하기()
            End If

            ServerRegistry.Database.CloseReader(SCn0, SRs0)

        Catch ex As Exception
            ServerRegistry.Database.CloseReader(SCn0, SRs0)

            ' A failed query is only logged, and the form keeps whatever values the G_ fields and
            ' controls already held.
            RecordLoader.InsertLogEntry("frm_환경설정", "배달시간불러오기", GlobalState.DatabaseName, "SELECT", 0, "조회실패")
        End Try

    End Sub

    ''' <summary>
    ''' Form setup order matters: layout first, then visibility checks, then G_대리점_환경설정불러오기, which
    ''' overwrites the combo box and checkboxes with stored values.
    ''' </summary>
    Private Sub frm_환경설정_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' RetryCount 1 selects the virtual-account layout with the agency-contact box; any other
        ' value shows the bank panel at a fixed position instead.
        If Defaults.RetryCount = 1 Then
            BankSettingsPanel.Visible = False
            VirtualAccountPanel.Visible = True
            AgencyContactLabel.Visible = True
            AgencyContactTextBox.Visible = True
            If Defaults.RetryCount > 0 Then
                VirtualBankNameLabel.Text = Defaults.VirtualBankName
                VirtualAccountUsageLabel.Text = Defaults.VirtualAccountUsage
                WithdrawBankLabel.Text = Defaults.WithdrawBank
                WithdrawAccountLabel.Text = Defaults.WithdrawAccountNumber
                VirtualAccountNumberLabel.Text = Defaults.VirtualAccountNumber
            End If
        Else
            BankSettingsPanel.Top = 159
            BankSettingsPanel.Left = 8
            BankSettingsPanel.Visible = True
            VirtualAccountPanel.Visible = False
            AgencyContactLabel.Visible = False
            AgencyContactTextBox.Visible = False
        End If

        If TypeComboBox.Text = "" Then
            TypeComboBox.Text = "외식"
        End If
        TypeComboBox.Text = "외식"

        ' The user-path label and the two server fields are shown only when CurrentUser equals
        ' this exact string.
        If GlobalState.CurrentUser = "CT_CENTER_KOREAN_CIRCUIT_CONCERT_BELL_04.WAV" Then
            UserPathLabel.Visible = True
            DbNameTextBox.Visible = True
            ServerIpComboBox.Visible = True
        End If

        접속상태점검()
        배달시간설정()
        G_대리점_환경설정불러오기()

    End Sub

    Private Sub ReloadButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReloadButton.Click
        G_대리점_환경설정불러오기()
    End Sub

    ''' <summary>
    ''' The two sound checkboxes are kept as opposites. Setting Checked to its current value raises
    ''' no CheckedChanged, so the handlers stop after one round: checking sound unchecks silent,
    ''' whose handler sets sound to True again without a further event.
    ''' </summary>
    Private Sub SoundAlertCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SoundAlertCheckBox.CheckedChanged
        If SoundAlertCheckBox.Checked Then
            SilentCheckBox.Checked = False
        Else
            SilentCheckBox.Checked = True
        End If
    End Sub

    Private Sub SilentCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SilentCheckBox.CheckedChanged
        If SilentCheckBox.Checked Then
            SoundAlertCheckBox.Checked = False
        Else
            SoundAlertCheckBox.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the delivery-hours checkbox only for type "음식점" with the feature on. The hour and
    ''' minute editors and their labels are enabled only when that checkbox is also checked. The
    ''' else branch disables the checkbox but leaves the group's visibility alone.
    ''' </summary>
    Public Sub 배달시간설정()
        If TypeComboBox.Text = "음식점" And GlobalState.DeliveryTimeEnabled = 1 Then
            DeliveryOperationGroupBox.Visible = True
            DeliveryTimeCheckBox.Enabled = True

        Else
            DeliveryTimeCheckBox.Enabled = False
        End If

        If DeliveryTimeCheckBox.Checked And TypeComboBox.Text = "음식점" Then
            StartMinuteNumeric.Enabled = True
            StartHourNumeric.Enabled = True
            EndMinuteNumeric.Enabled = True
            EndHourNumeric.Enabled = True
            Minute1Label.Enabled = True
            Minute2Label.Enabled = True
            Hour1Label.Enabled = True
            Hour2Label.Enabled = True
        Else
            StartMinuteNumeric.Enabled = False
            StartHourNumeric.Enabled = False
            EndMinuteNumeric.Enabled = False
            EndHourNumeric.Enabled = False
            Minute1Label.Enabled = False
            Minute2Label.Enabled = False
            Hour1Label.Enabled = False
            Hour2Label.Enabled = False
        End If
    End Sub

    Private Sub DeliveryTimeCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DeliveryTimeCheckBox.CheckedChanged
        배달시간설정()
    End Sub

    ''' <summary>
    ''' Changing either combo re-runs the enablement check, so switching away from "음식점" greys out
    ''' the hour editors.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TypeComboBox.SelectedIndexChanged, ServerTypeComboBox.SelectedIndexChanged
        배달시간설정()
    End Sub

    Public Sub 접속상태점검()

        ' The delivery group is shown when the feature is on and the stored type is empty or
        ' "학내홀".
        If GlobalState.DeliveryTimeEnabled = 1 And (GlobalState.StoreType = "" Or GlobalState.StoreType = "학내홀") Then

            DeliveryOperationGroupBox.Visible = True
        Else
            DeliveryOperationGroupBox.Visible = False
        End If

    End Sub

    Private Sub SoundGroupBox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles SoundGroupBox.Enter

    End Sub

    Private Sub ShowAccountCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAccountCheckBox.CheckedChanged

    End Sub

    ''' <summary>
    ''' Click, not CheckedChanged, updates the global flag, so the programmatic Checked changes in
    ''' 은행정보표시하기 do not feed back here.
    ''' </summary>
    Private Sub ShowAccountCheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAccountCheckBox.Click
        If ShowAccountCheckBox.Checked Then
            GlobalState.VirtualAccountEnabled = 1
        Else
            GlobalState.VirtualAccountEnabled = 0
        End If
        은행정보표시하기()
    End Sub


    ''' <summary>
    ''' Only type "외식" changes anything. When virtual accounts are on, it enables the bank fields
    ''' and fills them from GlobalState. Otherwise it disables them and puts the agency phone into
    ''' whichever contact box the RetryCount layout shows. Either way it sets ShowAccountCheckBox to
    ''' match the flag.
    ''' </summary>
    Public Sub 은행정보표시하기()
        If GlobalState.StoreType = "외식" Then
            BankSettingsPanel.Visible = True
            If GlobalState.VirtualAccountEnabled = 1 Then
                BankSettingsPanel.Visible = True
                AgencyPhoneLabel.Enabled = True
                BankNameLabel.Enabled = True
                DepositHolderLabel.Enabled = True
                AccountNumberTextBox.Enabled = True
                DepositHolderTextBox.Enabled = True
                BankNameTextBox.Enabled = True
                BankLabel1.Enabled = True
                AgencyPhoneTextBox.Enabled = True
                AccountNumberTextBox.Text = GlobalState.AccountNumber

                BankNameTextBox.Text = GlobalState.BankName

                DepositHolderTextBox.Text = GlobalState.AccountHolder

                ShowAccountCheckBox.Checked = True
            Else
                AgencyPhoneLabel.Enabled = False
                BankNameLabel.Enabled = False
                DepositHolderLabel.Enabled = False
                AccountNumberTextBox.Enabled = False
                DepositHolderTextBox.Enabled = False
                BankNameTextBox.Enabled = False
                BankLabel1.Enabled = False
                If Defaults.RetryCount = 1 Then
                    AgencyContactTextBox.Text = GlobalState.AgencyPhone
                Else
                    AgencyPhoneTextBox.Text = GlobalState.AgencyPhone
                End If
                ShowAccountCheckBox.Checked = False
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Copies control values into GlobalState, writes them out with ExportFieldFiles, then updates
    ''' the database. The Clients update runs only for "외식", and the BasicSettings update runs only
    ''' when delivery time is enabled.
    ''' </summary>
    Public Sub G_대리점_환경설정저장()
        On Error Resume Next

        GlobalState.CurrentUser = UserNameTextBox.Text
        GlobalState.StoreType = TypeComboBox.Text
        GlobalState.DefaultPhoneNumber = DefaultPhoneNumberTextBox.Text

        If RememberPasswordCheckBox.Checked Then
            GlobalState.CallerIdEnabled = 1
        Else
            GlobalState.CallerIdEnabled = 0
            ' With the checkbox off, the typed phone number is replaced by "개별설정" before export.
            GlobalState.DefaultPhoneNumber = "개별설정"
        End If

        If SoundAlertCheckBox.CheckState = CheckState.Checked Then
            GlobalState.SoundOption = 1
        Else
            GlobalState.SoundOption = 0
        End If

        If ShareAreaCheckBox.Enabled Then
            GlobalState.ShareDeliveryArea = 1
        Else
            GlobalState.ShareDeliveryArea = 0
        End If

        GlobalState.BusinessNumber = ServerTypeComboBox.Text

        If CallTimeSyncCheckBox.Checked Then
            GlobalState.CallTimeSync = 1
        Else
            GlobalState.CallTimeSync = 0
        End If

        ' Export runs after all GlobalState fields above are set, so the file reflects this save.
        RecordLoader.ExportFieldFiles()

        If GlobalState.StoreType = "외식" Then

            If ShowAccountCheckBox.Checked Then
                GlobalState.VirtualAccountEnabled = 1
                GlobalState.BankName = BankNameTextBox.Text
                GlobalState.AccountHolder = DepositHolderTextBox.Text
                GlobalState.AccountNumber = AccountNumberTextBox.Text
                If Defaults.RetryCount = 1 Then
                    GlobalState.AgencyPhone = AgencyContactTextBox.Text
                Else
                    GlobalState.AgencyPhone = AgencyPhoneTextBox.Text
                End If
            Else
                GlobalState.VirtualAccountEnabled = 0
                ' The agency phone is read from the same layout-dependent box in both branches;
                ' bank name, holder and number keep their previous GlobalState values when virtual
                ' accounts are off.
                If Defaults.RetryCount = 1 Then
                    GlobalState.AgencyPhone = AgencyContactTextBox.Text
                Else
                    GlobalState.AgencyPhone = AgencyPhoneTextBox.Text
                End If
            End If

            GlobalState.SqlText = ""
            GlobalState.SqlText = GlobalState.SqlText & "update Clients set"
            GlobalState.SqlText = GlobalState.SqlText & " OR_은행명 =" & "'" & SqlEscape(GlobalState.BankName) & "'"
            GlobalState.SqlText = GlobalState.SqlText & ",OR_예금주 =" & "'" & SqlEscape(GlobalState.AccountHolder) & "'"
            GlobalState.SqlText = GlobalState.SqlText & ",OR_계좌번호 =" & "'" & SqlEscape(GlobalState.AccountNumber) & "'"
            GlobalState.SqlText = GlobalState.SqlText & ",OR_대리점연락처 =" & "'" & SqlEscape(GlobalState.AgencyPhone) & "'"
            ' The flag columns are appended as bare numbers, while the text columns go through
            ' SqlEscape inside quotes.
            GlobalState.SqlText = GlobalState.SqlText & ",OR_가상계좌사용 = " & GlobalState.VirtualAccountEnabled
            GlobalState.SqlText = GlobalState.SqlText & ",OR_호출시간동기화 = " & GlobalState.CallTimeSync
            GlobalState.SqlText = GlobalState.SqlText & ",OR_오더톡사용 = " & GlobalState.OrderTalkEnabled
            GlobalState.SqlText = GlobalState.SqlText & " where ClientCode='" & SqlEscape(GlobalState.DatabaseName) & "'"

            ' A failed update shows a message.
            If ServerRegistry.Database.ExecuteSQL(GlobalState.SqlText) <> -1 Then

            Else
                MsgBox("대리점 환경정보가 변경되지 않았습니다.", MsgBoxStyle.Critical)
            End If
        End If

        ' Delivery hours are written only when delivery time is enabled and the store type is
        ' "외식" or "음식점".
        If GlobalState.DeliveryTimeEnabled = 1 And (GlobalState.StoreType = "외식" Or GlobalState.StoreType = "음식점") Then

            If DeliveryTimeCheckBox.Checked Then
                G_배달시간설정 = 1
            Else
                G_배달시간설정 = 0
            End If
            ' NumericUpDown values are Decimal; Convert.ToInt32 rounds them to the integer fields
            ' written by the update below.
            G_배달시간시작시 = Convert.ToInt32(StartHourNumeric.Value)
            G_배달시간시작분 = Convert.ToInt32(StartMinuteNumeric.Value)
            G_배달시간종료시 = Convert.ToInt32(EndHourNumeric.Value)
            G_배달시간종료분 = Convert.ToInt32(EndMinuteNumeric.Value)

            배달운영시간변경하기_202006()
            은행정보표시하기()

        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes for use inside a quoted SQL literal, so "O'Neil" becomes "O''Neil".
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function


End Class
End Namespace
