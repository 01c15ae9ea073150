Imports System.Data.SqlClient
Imports System.Net
Imports System.IO
Imports Microsoft.Win32
Imports AppGlobals
Imports App.Configuration
Imports App.DataAccess
Imports AppSettings
Imports DataAccess2
Imports ServerLauncher

Namespace ZENNENO
Public Class Frm_0_대리점암호입력

    Dim MyDataAdapter As SqlDataAdapter
    Dim MydataSet As DataTable

    Dim MyDataAdapter_class As SqlDataAdapter
    Dim MydataSet_class As DataTable

    Dim lv_환경설정제어 As Integer

    Dim updating As Boolean = False
    Dim changing As Boolean = False
    Dim mousePos As Point

    Dim My_IP As String = ""

    Sub 서버기본읽기()
        Call 환경설정자료읽기()

        If lv_환경설정제어 = 1 Then
        Else
            If GlobalState.g_administrator_Remember_Option = 1 Then
                RememberCheckBox.Checked = True
            Else
                RememberCheckBox.Checked = False
                PasswordTextBox.Text = ""
            End If
            GlobalState.g_module = 0
        End If
        ServerSetup.Configure()

        PasswordTextBox.Focus()

    End Sub
    Sub 서버접속하기()
        ServerSetup.Configure()

        PasswordTextBox.Focus()

    End Sub

    Sub ShortCutMakeA()
        ' WshShell 개체를 선언합니다.
        Dim mydocumentpath As String
        Dim dlg2 As Object
        Dim myFullPath1 As String
        Dim Wsh As Object = CreateObject("WScript.Shell")
        mydocumentpath = Wsh.SpecialFolders("Desktop")

        myFullPath1 = System.IO.Path.Combine(mydocumentpath, StringTable.StringTable.GetResourceString(814864)) ' 바로가기

        If System.IO.File.Exists(myFullPath1) Then
            Exit Sub
        End If
        ' Shortcut 생성 주체로 "바탕화면" 폴더를 선언합니다.
        dlg2 = Wsh.CreateShortcut(myFullPath1)

        ' Shortcut에 연결될 실제 프로그램 위치를 입력합니다.
        dlg2.TargetPath = CallByName(Wsh, StringTable.StringTable.GetResourceString(814940), CallType.Get, System.Windows.Forms.Application.ExecutablePath)
        dlg2.WorkingDirectory = CallByName(Wsh, StringTable.StringTable.GetResourceString(815028), CallType.Get, System.IO.Path.GetDirectoryName(Application.ExecutablePath))
        dlg2.WindowStyle = 4
        dlg2.Save()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GlobalState.SiteCode = "대리점보유프로그램발송"
        암호검사()
        GlobalState.LoginAttempted = True
    End Sub
    Sub 내용다시저장()
        RecordLoader.ExportFieldFiles()
    End Sub
    Sub 암호저장()
        Dim TextValue, textvalue2, textvalue3 As String

        On Error Resume Next

        GlobalState.SavedPassword = PasswordTextBox.Text
        GlobalState.CurrentUser = IdTextBox.Text

        TextValue = GlobalState.LicenseStatus
        If GlobalState.LicenseStatus = "정상" Or GlobalState.LicenseStatus = "사용불가" Then
            GlobalState.LicenseStatus = "평가용"
        Else
            textvalue2 = GlobalState.LicenseStatus
        End If
        textvalue3 = GlobalState.SavedPassword

        If RememberCheckBox.Checked = True Then
            GlobalState.g_administrator_Remember_Option = 1
        Else
            GlobalState.g_administrator_Remember_Option = 0
            GlobalState.SavedPassword = ""
        End If

        RecordLoader.ExportFieldFiles()
        GlobalState.LicenseStatus = TextValue
        GlobalState.SavedPassword = textvalue3

    End Sub

    Private Sub 암호입력_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NewVersionLabel.Text = "  TALMETRA Remote Control System"

        For Each fileName As String In System.IO.Directory.GetFiles(StringTable.StringTable.GetResourceString(815200), "*.*")
            System.IO.File.Delete(fileName)
        Next
        For Each fileName As String In System.IO.Directory.GetFiles(StringTable.StringTable.GetResourceString(815228), "*.*")
            System.IO.File.Delete(fileName)
        Next

        System.IO.Directory.CreateDirectory(StringTable.StringTable.GetResourceString(815256))

        Try
            For Each fileName As String In System.IO.Directory.GetFiles(StringTable.StringTable.GetResourceString(815268), StringTable.StringTable.GetResourceString(815274))
                System.IO.File.Move(fileName, StringTable.StringTable.GetResourceString(815288) + fileName)
            Next
        Catch ex As Exception
        End Try
        Try
            For Each fileName As String In System.IO.Directory.GetFiles(StringTable.StringTable.GetResourceString(815302), StringTable.StringTable.GetResourceString(815308))
                System.IO.File.Move(fileName, StringTable.StringTable.GetResourceString(815322) + fileName)
            Next
        Catch ex As Exception
        End Try
        Try
            For Each fileName As String In System.IO.Directory.GetFiles(StringTable.StringTable.GetResourceString(815336), StringTable.StringTable.GetResourceString(815342))
                System.IO.File.Move(fileName, StringTable.StringTable.GetResourceString(815356) + fileName)
            Next
        Catch ex As Exception
        End Try

        Dim path As String
        Dim path1 As String
        Dim path2 As String()
        Dim path3 As String

        path = Registry.GetValue("HKEY_CURRENT_USER\Software\" & "galvorix", "Path", Nothing)
        path1 = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft SQL Server\100\Tools\ClientSetup\", "SQLBINNT", Nothing)

        path2 = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft SQL Server\instance Names\SQL\", "shared", Nothing)

        path3 = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft Shared\SQL Server Native Client\", "InstanceName", Nothing)

        Try
            If path2(0).ToLower.IndexOf("fms") >= 0 Then
                GlobalState.g_old_talmetra = True
            End If
        Catch ex As Exception
            GlobalState.g_old_talmetra = False
        End Try

        ChDir(System.IO.Path.GetDirectoryName(Application.ExecutablePath))


        GlobalState.S서버가동제어 = 0
        lv_환경설정제어 = 0

        Dim MyDatetime_a As DateTime
        MyDatetime_a = Now
        GlobalState.CurrentYear = MyDatetime_a.Year

        RecordLoader.CheckForUpgrade("서버가동")
        서버기본읽기()

    End Sub

    Private Sub btn환경설정변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        환경설정_변경하기()
    End Sub

    Sub 환경설정_변경하기()
        GlobalState.S서버가동제어 = 0
        frm_환경설정.ShowDialog()

        서버기본읽기()
        IdTextBox.Text = GlobalState.CurrentUser
        PasswordTextBox.Text = GlobalState.SavedPassword
        PasswordTextBox.Focus()

    End Sub

    Sub 환경설정자료읽기()

        RecordLoader.LoadSettingsFromFile()

        If GlobalState.CompanyTitle = "" Then
            SizeLabel.Text = "TALMETRA Remote Control System"
        Else
            SizeLabel.Text = GlobalState.CompanyTitle
        End If

        On Error Resume Next
        Select Case GlobalState.SiteCode
            Case StringTable.StringTable.GetResourceString(816058)

            Case StringTable.StringTable.GetResourceString(816068)

            Case StringTable.StringTable.GetResourceString(816078)

            Case StringTable.StringTable.GetResourceString(816088)

            Case StringTable.StringTable.GetResourceString(816098)

            Case StringTable.StringTable.GetResourceString(816108)

            Case StringTable.StringTable.GetResourceString(816118)

            Case Else
                내용다시저장()

        End Select


        If GlobalState.SavedPassword = "고객사용" Then
            GlobalState.SavedPassword = ""
        End If

        If GlobalState.LicenseStatus = "정상" Or GlobalState.LicenseStatus = "사용불가" Then
        Else
            If GlobalState.LicenseStatus = "예시상사" Then
            Else
                GlobalState.LicenseStatus = "정상"
            End If
        End If

        IdTextBox.Text = GlobalState.CurrentUser

        If GlobalState.g_administrator_Remember_Option = 1 Then
        Else
            If lv_환경설정제어 = 1 Then
            Else
                GlobalState.SavedPassword = ""
            End If
        End If

        PasswordTextBox.Text = GlobalState.SavedPassword
        PasswordTextBox.Focus()

    End Sub

    Private Sub 암호입력_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseDown
        changing = True
        mousePos = e.Location
    End Sub
    Private Sub 암호입력_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseMove
        If changing Then
            Me.Location += e.Location - mousePos
        End If
    End Sub
    Private Sub 암호입력_MouseUp(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseUp
        changing = False
    End Sub

    Private Sub txt암호_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PasswordTextBox.KeyPress
        If updating Then Return
        If e.KeyChar = vbCr Then
            updating = True
            ConfirmButton.Enabled = False
            Application.DoEvents()
            Frm_0_0대리점관리자용.Enabled = False

            암호검사()

            GlobalState.LoginAttempted = True

            e.Handled = True
        End If
    End Sub

    Private Sub Frm_0_대리점암호입력_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        If updating Then Return


        If e.KeyChar = vbCr Then
            updating = True
            ConfirmButton.Enabled = False
            Application.DoEvents()
            Frm_0_0대리점관리자용.Enabled = False

            암호검사()

            GlobalState.LoginAttempted = True

            e.Handled = True
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If updating Then Return

        If GlobalState.LicenseStatus = "대리점보유프로그램발송" Then
            Exit Sub
        End If


        updating = True
        ConfirmButton.Enabled = False
        Application.DoEvents()
        Frm_0_0대리점관리자용.Enabled = False


        암호검사()

        GlobalState.LoginAttempted = True

    End Sub

    Sub 암호검사()

        Dim a1 As Integer
        Dim Synctime3 As Boolean
        Dim Synctime4 As Boolean
        Dim cnn_1 As New SqlConnection
        Dim LVackers As String
        Dim LV_Door() As String
        Dim dbPassword, inputId As String
        Dim inputPassword As String = ""
        Dim checkSql, detailSql As String
        Dim sharedUse As Boolean
        Dim sharedDealers, sharedDealers2 As String
        Dim ls_ip As String
        Dim idTag As String
        Dim Localstring As String
        Dim serverTime As Object

        inputId = ""
        Synctime3 = False
        Synctime4 = False

        On Error Resume Next

        ShortCutMakeA()

        LVackers = StringTable.StringTable.GetResourceString(816190)

        If GlobalState.LicenseStatus = Nothing Then
            GlobalState.LicenseStatus = "정상"
        End If

        GlobalState.LicenseStatus = "평가용"
        If GlobalState.LicenseStatus = "정상" Then
            If LastLoginForm.SaveLastLoginWhenDiffernt(GlobalState.SiteCode, GlobalState.DatabaseName, GlobalState.SlipDate) = True Then
                RecordLoader.CheckForUpgrade(StringTable.StringTable.GetResourceString(816228))
            End If
        Else
            GlobalState.LicenseStatus = "사용불가"
        End If

        암호저장()

        dbPassword = ""
        inputPassword = ""
        GlobalState.D연결메세지 = False
        GlobalState.D연결접속코드 = ""

        GlobalState.EnteredId = IdTextBox.Text

        Select Case GlobalState.SiteCode

            Case StringTable.StringTable.GetResourceString(816264)

            Case Else
                GlobalState.SiteCode = "O"

        End Select

        ReDim LV_Door(15)
        LV_Door(1) = StringTable.StringTable.GetResourceString(816284)
        LV_Door(2) = StringTable.StringTable.GetResourceString(816294)
        LV_Door(3) = StringTable.StringTable.GetResourceString(816306)
        LV_Door(4) = StringTable.StringTable.GetResourceString(816316)
        LV_Door(5) = StringTable.StringTable.GetResourceString(816326)
        LV_Door(6) = StringTable.StringTable.GetResourceString(816336)
        LV_Door(7) = StringTable.StringTable.GetResourceString(816346)
        LV_Door(8) = StringTable.StringTable.GetResourceString(816356)
        LV_Door(9) = StringTable.StringTable.GetResourceString(816368)
        LV_Door(10) = StringTable.StringTable.GetResourceString(816378)
        LV_Door(11) = StringTable.StringTable.GetResourceString(816388)
        LV_Door(12) = StringTable.StringTable.GetResourceString(816398)
        LV_Door(13) = StringTable.StringTable.GetResourceString(816408)
        LV_Door(14) = StringTable.StringTable.GetResourceString(816418)
        a1 += 1

        Select Case GlobalState.LicenseStatus
            Case StringTable.StringTable.GetResourceString(816428)
                inputPassword = PasswordTextBox.Text
                inputId = IdTextBox.Text
                GlobalState.ConnectionInfo = ""
                If inputPassword.Trim <> "" Then
                    inputPassword = inputPassword.Replace(StringTable.StringTable.GetResourceString(816438), StringTable.StringTable.GetResourceString(816444))
                End If
                If inputId.Trim <> "" Then
                    inputId = inputId.Replace(StringTable.StringTable.GetResourceString(816452), StringTable.StringTable.GetResourceString(816458))
                End If

                If dbPassword <> inputPassword Then
                    checkSql = StringTable.StringTable.GetResourceString(816466) & inputId & StringTable.StringTable.GetResourceString(816496) & inputPassword & StringTable.StringTable.GetResourceString(816522)
                    inputPassword = PasswordTextBox.Text
                    inputId = IdTextBox.Text
                    If inputPassword.Trim <> "" Then
                        inputPassword = inputPassword.Replace(StringTable.StringTable.GetResourceString(816528), StringTable.StringTable.GetResourceString(816534))
                    End If
                    If inputId.Trim <> "" Then
                        inputId = inputId.Replace(StringTable.StringTable.GetResourceString(816542), StringTable.StringTable.GetResourceString(816548))
                    End If

                    Select Case GlobalState.SiteCode
                        Case StringTable.StringTable.GetResourceString(816556)
                            For serverIndex As Integer = 1 To 7
                                ServerSetup.Configure()
                                GlobalState.SiteCode = LV_Door(serverIndex)
                                ServerSetup.Configure()
                                RecordLoader.LoadSettings(dbPassword, inputId, inputPassword, checkSql)
                                If dbPassword = inputPassword Then
                                    Exit For
                                End If
                            Next
                        Case StringTable.StringTable.GetResourceString(816566)
                            For serverIndex As Integer = 2 To 8
                                ServerSetup.Configure()
                                GlobalState.SiteCode = LV_Door(serverIndex)
                                ServerSetup.Configure()
                                RecordLoader.LoadSettings(dbPassword, inputId, inputPassword, checkSql)
                                If dbPassword = inputPassword Then
                                    Exit For
                                End If
                            Next
                        Case StringTable.StringTable.GetResourceString(816576)
                            For serverIndex As Integer = 3 To 9
                                ServerSetup.Configure()
                                GlobalState.SiteCode = LV_Door(serverIndex)
                                ServerSetup.Configure()
                                RecordLoader.LoadSettings(dbPassword, inputId, inputPassword, checkSql)
                                If dbPassword = inputPassword Then
                                    Exit For
                                End If
                            Next
                    End Select

                    GlobalState.ConnectionInfo = StringTable.StringTable.GetResourceString(816586) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(816610)
                End If

                If dbPassword <> inputPassword Then
                    If GlobalState.DatabaseName = "" Then
                        ScriptTools.Helpers.ExitApplication()
                    End If
                    inputPassword = PasswordTextBox.Text
                    inputId = IdTextBox.Text
                    GlobalState.LoginUserId = inputId

                    Select Case GlobalState.SiteCode
                        Case StringTable.StringTable.GetResourceString(816618)
                            For serverIndex As Integer = 1 To 7
                                ServerSetup.Configure()
                                GlobalState.SiteCode = LV_Door(serverIndex)
                                ServerSetup.Configure()
                                RecordLoader.LoadRecordDetails(dbPassword, inputId, inputPassword)
                                If dbPassword = inputPassword Then
                                    Exit For
                                End If
                            Next
                        Case StringTable.StringTable.GetResourceString(816628)
                            For serverIndex As Integer = 2 To 8
                                ServerSetup.Configure()
                                GlobalState.SiteCode = LV_Door(serverIndex)
                                ServerSetup.Configure()
                                RecordLoader.LoadRecordDetails(dbPassword, inputId, inputPassword)
                                If dbPassword = inputPassword Then
                                    Exit For
                                End If
                            Next
                    End Select

                    GlobalState.ConnectionInfo = StringTable.StringTable.GetResourceString(816638) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(816662)
                    If dbPassword <> inputPassword Then
                        MsgBox(StringTable.StringTable.GetResourceString(816670), MsgBoxStyle.Critical)
                        End
                    End If

                    detailSql = StringTable.StringTable.GetResourceString(816756) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(816792)
                    RecordLoader.LoadSettings(dbPassword, inputId, inputPassword, detailSql)
                    If Not GlobalState.IsConnected Then
                        MsgBox(StringTable.StringTable.GetResourceString(816798), MsgBoxStyle.Critical)
                        End
                    Else
                        GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(816884)
                        LVackers = StringTable.StringTable.GetResourceString(816894)
                        GlobalState.D연결메세지 = True

                        sharedUse = False
                        sharedDealers = ""
                        공유사용확인_여부(sharedUse, sharedDealers)
                        If sharedUse Then
                            MsgBox(StringTable.StringTable.GetResourceString(816904) & sharedDealers & StringTable.StringTable.GetResourceString(816978), MsgBoxStyle.Critical)
                            ScriptTools.Helpers.ExitApplication()
                        End If
                        If GlobalState.LicenseMismatch Then
                            MsgBox(StringTable.StringTable.GetResourceString(816992), MsgBoxStyle.Critical)
                            ScriptTools.Helpers.ExitApplication()
                        End If
                    End If
                Else
                    GlobalState.SharedUseFlag = False
                    sharedDealers2 = ""
                    공유사용확인_여부(GlobalState.SharedUseFlag, sharedDealers2)
                    RecordLoader.LoadRangeLimits()
                    Defaults.AutoStart = False
                    Defaults.IsDebugMode = False
                    ReportBuilder.LoadReport(GlobalState.DatabaseName)
                    If ReportBuilder.FailedCount = 1 Then
                        Defaults.AutoStart = True
                    Else
                        Defaults.AutoStart = False
                    End If
                    If ReportBuilder.ItemTotal = 1 Then
                        Defaults.IsDebugMode = True
                    Else
                        Defaults.IsDebugMode = False
                    End If
                End If

            Case StringTable.StringTable.GetResourceString(817038)
                MsgBox(StringTable.StringTable.GetResourceString(817046), MsgBoxStyle.Critical)
                Exit Sub

            Case StringTable.StringTable.GetResourceString(817108)

            Case StringTable.StringTable.GetResourceString(817118)

        End Select


        If inputPassword = dbPassword And Not (inputPassword = "") Then

            Me.Cursor = Cursors.WaitCursor

            GlobalState.접수번호 = inputPassword

            GlobalState.대리점코드_stander = inputId

            serverTime = ServerRegistry.Server01.GetSqlDateTime()
            Today = CDate(serverTime)
            TimeOfDay = CDate(serverTime)

            GlobalState.S서버가동제어 = 1
            암호저장()

            RecordLoader.SendDiagnostics()
            Call IP구하기()

            Localstring = ""
            Localstring = StringTable.StringTable.GetResourceString(817126)
            ls_ip = ServerRegistry.Server01.GetOneValue(Localstring)

            If ls_ip = "" Then
                GlobalState.SqlKeyword = My_IP
                GlobalState.MainPublicIP = GlobalState.SqlKeyword
            Else
                GlobalState.SqlKeyword = ls_ip

                If GlobalState.SqlKeyword.Trim.Trim.Length > 14 Then
                    GlobalState.MainPublicIP = Mid(GlobalState.SqlKeyword.Trim, 9, GlobalState.SqlKeyword.Trim.Length - 8)
                End If

            End If

            Localstring = ""
            Localstring = StringTable.StringTable.GetResourceString(817302)
            Localstring += StringTable.StringTable.GetResourceString(817360)
            Localstring += StringTable.StringTable.GetResourceString(817448)
            idTag = GlobalState.LicenseStatus & StringTable.StringTable.GetResourceString(817474) & inputId
            Localstring = Localstring & StringTable.StringTable.GetResourceString(817480) & idTag & StringTable.StringTable.GetResourceString(817486)
            Localstring = Localstring & StringTable.StringTable.GetResourceString(817496) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(817502)
            Localstring = Localstring & StringTable.StringTable.GetResourceString(817512) & LVackers & StringTable.StringTable.GetResourceString(817528)
            Localstring = Localstring & StringTable.StringTable.GetResourceString(817538) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(817544)

            If ServerRegistry.Server01.ExecuteSQL(Localstring) <> -1 Then
            End If

            GlobalState.g_tempuser = inputPassword

            If GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817556) Or GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817566) Or GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817576) Then
                If GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817586) Or GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817596) Then
                    GlobalState.LicenseStatus = StringTable.StringTable.GetResourceString(817606)
                    GlobalState.PSW_FLAG = 1
                Else
                    GlobalState.PSW_FLAG = 0
                End If

                Localstring = StringTable.StringTable.GetResourceString(817616)
                Localstring = Localstring & StringTable.StringTable.GetResourceString(817660) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(817734) & inputId & StringTable.StringTable.GetResourceString(817762)

                If ServerRegistry.Server01.ExecuteSQL(Localstring) <> -1 Then
                End If

                If Not GlobalState.IsConnected Then
                    MsgBox(StringTable.StringTable.GetResourceString(817770), MsgBoxStyle.Critical)
                    End
                End If

                RecordLoader.LoadDetails()

                Select Case GlobalState.SiteCode
                    Case StringTable.StringTable.GetResourceString(817856)
                        GlobalState.SiteLabel = StringTable.StringTable.GetResourceString(817866)
                    Case StringTable.StringTable.GetResourceString(817874)
                        GlobalState.SiteLabel = StringTable.StringTable.GetResourceString(817884)
                    Case StringTable.StringTable.GetResourceString(817892)
                        GlobalState.SiteLabel = StringTable.StringTable.GetResourceString(817902)
                End Select

                Frm_0_0대리점관리자용.Show()
                Me.Close()
            Else
                dbPassword = ""
                RecordLoader.LoadSettings(GlobalState.DatabaseName, dbPassword)

                If GlobalState.SiteCode = StringTable.StringTable.GetResourceString(817910) Then
                Else
                    If GlobalState.SiteCode <> GlobalState.DefaultSiteCode Then
                        MsgBox(StringTable.StringTable.GetResourceString(817922), MsgBoxStyle.Critical)
                        End
                    End If
                End If

                If Not GlobalState.IsActivated Or GlobalState.SuspendFlag = 1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(818010), MsgBoxStyle.Critical)
                    End
                Else
                    GlobalState.PSW_FLAG = 2
                    If GlobalState.LoginCount > 0 Then
                    Else
                        GlobalState.FirstLoginValue = GlobalState.DefaultLoginValue
                        GlobalState.LoginCount = 1
                        RecordLoader.RecordFirstLogin(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.FirstLoginValue, GlobalState.LoginCount)
                    End If
                End If

                Me.Close()
            End If

            If LastLoginForm.SaveLastLoginWhenDiffernt(GlobalState.SiteCode, GlobalState.DatabaseName, GlobalState.SlipDate) = True Then
                RecordLoader.CheckForUpgrade(StringTable.StringTable.GetResourceString(818098))
            End If

        Else

            PasswordTextBox.Text = ""
            MsgBox("등록되지 않은 코드입니다.", MsgBoxStyle.Critical)

        End If

        Me.Cursor = Cursors.Default

    End Sub

    Sub IP구하기()
        Dim httpRequest As System.Net.HttpWebRequest
        Dim httpResponse As System.Net.HttpWebResponse

        httpRequest = System.Net.WebRequest.Create("http://automation.whatismyip.com/n09230945.asp")

        httpResponse = httpRequest.GetResponse

        Using streamReader As New IO.StreamReader(httpResponse.GetResponseStream)

            Dim strHtml As String
            strHtml = streamReader.ReadToEnd()

            My_IP = strHtml

        End Using

    End Sub

    Sub 공유사용확인_여부(ByRef B_공유사용여부 As Boolean, ByRef S공유사용대리점 As String)

        '구버전의 경우에 해당 대리점서버에 다른대리점의 계정을 사용할수 잇는지에 대한 여부 확인하기.

        GlobalState.strSQLConn = ""

        GlobalState.strSQLConn = "SELECT top 1 user_id  FROM 계정이력_르재 where user_id  = '관리자' "
        GlobalState.strSQLConn = GlobalState.strSQLConn + "union ALL select '관리자' "

        GlobalState.strSQLConn = GlobalState.strSQLConn + "union ALL select top 5 user_id from 계정이력_르재 "
        GlobalState.strSQLConn = GlobalState.strSQLConn & StringTable.StringTable.GetResourceString(818554)
        GlobalState.strSQLConn = GlobalState.strSQLConn + " and user_id <> '" + GlobalState.DatabaseName + "' "

        If GlobalState.환경설정_대리점공유 = 1 And GlobalState.환경설정_대리점DB <> "" Then
            GlobalState.strSQLConn = GlobalState.strSQLConn & StringTable.StringTable.GetResourceString(818656) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(818786) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(818826)
            GlobalState.strSQLConn += StringTable.StringTable.GetResourceString(818834)
        Else
            GlobalState.strSQLConn = GlobalState.strSQLConn & StringTable.StringTable.GetResourceString(818872) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(818994) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(819034)
            GlobalState.strSQLConn += StringTable.StringTable.GetResourceString(819042)
        End If

        If Not ServerRegistry.Server01.GetDatatable(GlobalState.strSQLConn, MyDataAdapter, MydataSet) Then
            RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(819080) + GlobalState.strSQLConn)
        Else
            SharedUsersGrid.DataSource = MydataSet

            Dim RowCount As Integer
            RowCount = SharedUsersGrid.RowCount

            If RowCount < 1 Then
                Exit Sub
            End If

            B_공유사용여부 = True
            S공유사용대리점 = ""
            For i As Integer = 0 To SharedUsersGrid.RowCount - 1
                If S공유사용대리점.Trim <> "" Then
                    S공유사용대리점 = S공유사용대리점 + ", "
                End If
                S공유사용대리점 = S공유사용대리점 + SharedUsersGrid.Rows(i).Cells(0).Value.ToString.Trim
            Next
        End If

    End Sub

    Private Sub Label8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        System.Diagnostics.Process.Start("www.dealer-support.example")

    End Sub

    Private Sub 암호입력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub


    Private Sub Label9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Close()
    End Sub

    Private Sub but_확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        암호검사()
    End Sub

    Private Sub TLabel1_Click(sender As Object, e As EventArgs) Handles CloseLabel.Click
        ScriptTools.Helpers.ExitApplication()
        Me.Close()
    End Sub

    Private Sub 원격선택_Click(sender As Object, e As EventArgs) Handles RemoteSelectLabel.Click
        System.Diagnostics.Process.Start("www.dealer-support.example")
    End Sub

End Class
End Namespace
