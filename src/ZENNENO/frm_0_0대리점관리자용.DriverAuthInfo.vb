Imports System.Data.SqlClient
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2
Imports LinkSharing


Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

#Region "인증정보 읽어오기"

    ''' <summary>
    ''' Loads the authentication and account details of the driver in _driverCode into this form's
    ''' fields. Other methods read those fields, and 기사인증정보_수정하기_입력하기 writes them back. The query
    ''' text is joined from resource-string fragments, with GlobalState.DatabaseName and _driverCode
    ''' spliced between them.
    ''' </summary>
    Public Sub 기사인증정보_읽어오기()

        Dim cn_agency As New Data.SqlClient.SqlConnection
        ' Starts as Nothing and is filled in by GetReader. The same pair of variables goes to
        ' CloseReader on both the normal path and the error path.
        Dim dr_agency As SqlDataReader = Nothing

        Dim query As String = StringTable.StringTable.GetResourceString(774968)
        query = query & StringTable.StringTable.GetResourceString(774988)
        query = query & StringTable.StringTable.GetResourceString(775154)
        query = query & StringTable.StringTable.GetResourceString(775360)
        query = query & StringTable.StringTable.GetResourceString(775502)
        query = query & StringTable.StringTable.GetResourceString(775566) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(775600) & Me._driverCode & StringTable.StringTable.GetResourceString(775628)

        ' Every field is cleared to "" or 0 before reading. If the query returns zero rows, the
        ' loop never runs and the form is left holding these defaults, not the previous driver's
        ' values. RecordTotal is not in this list and is set only inside the loop.
        Me.Address2 = ""
        Me.DriverId = ""
        Me.LicenseType = 0
        Me.DriverAddress = ""
        Me.DriverPhone = ""
        Me.DriverMobile = ""
        Me.CompletedCount = 0
        Me.VehicleType = 0
        Me.CountLeft24 = 0
        Me.ApprovedCount = 0
        Me.CountLeft23 = 0
        Me.LicenseRegion = 0
        Me.Department = ""
        Me.OfficePhone = ""
        Me.BankName = ""
        Me.AreaCode = ""
        Me.Email = ""
        Me.BankAccount = ""
        Me.AccountNumber = ""
        Me.ContactPerson = ""
        Me.AccountHolder = ""
        Me.VehicleNumber = ""
        Me.Category = ""
        Me.Memo = ""
        Me.ChangeLog = ""
        Me.AccountType = 0

        Try

            ' GetReader gets the connection and reader variables, and the loop below reads
            ' dr_agency afterwards. Any exception it raises goes to the Catch block.
            ServerRegistry.Database.GetReader(cn_agency, query, dr_agency)

            ' Reads every returned row in turn. With several rows, the last row's values overwrite
            ' the earlier ones; with none, the defaults set above stay.
            Do Until dr_agency.Read = False
                ' Each column is looked up by a name taken from the resource table. The reader's
                ' Object value is converted implicitly to the type of the field it is stored in.
                Me.RecordTotal = dr_agency.Item(StringTable.StringTable.GetResourceString(775674))

                Me.Address2 = dr_agency.Item(StringTable.StringTable.GetResourceString(775686))
                Me.DriverId = dr_agency.Item(StringTable.StringTable.GetResourceString(775694))

                Me.LicenseType = dr_agency.Item(StringTable.StringTable.GetResourceString(775706)) ' 0 : 본사프로그램, 1:차량운행, 2:차량+주유소운영

                Me.DriverAddress = dr_agency.Item(StringTable.StringTable.GetResourceString(775722))
                DriverPhone = dr_agency.Item(StringTable.StringTable.GetResourceString(775734))

                DriverMobile = dr_agency.Item(StringTable.StringTable.GetResourceString(775746))

                CompletedCount = dr_agency.Item(StringTable.StringTable.GetResourceString(775760))
                VehicleType = dr_agency.Item(StringTable.StringTable.GetResourceString(775780))
                CountLeft24 = dr_agency.Item(StringTable.StringTable.GetResourceString(775800))
                ApprovedCount = dr_agency.Item(StringTable.StringTable.GetResourceString(775822))
                CountLeft23 = dr_agency.Item(StringTable.StringTable.GetResourceString(775848))

                LicenseRegion = dr_agency.Item(StringTable.StringTable.GetResourceString(775868))

                Department = dr_agency.Item(StringTable.StringTable.GetResourceString(775888))

                OfficePhone = dr_agency.Item(StringTable.StringTable.GetResourceString(775904))
                AccountType = dr_agency.Item(StringTable.StringTable.GetResourceString(775916))

                BankName = dr_agency.Item(StringTable.StringTable.GetResourceString(775942))
                AreaCode = dr_agency.Item(StringTable.StringTable.GetResourceString(775968))

                Email = dr_agency.Item(StringTable.StringTable.GetResourceString(775976))
                BankAccount = dr_agency.Item(StringTable.StringTable.GetResourceString(775986))
                AccountNumber = dr_agency.Item(StringTable.StringTable.GetResourceString(775998))

                ContactPerson = dr_agency.Item(StringTable.StringTable.GetResourceString(776008))
                AccountHolder = dr_agency.Item(StringTable.StringTable.GetResourceString(776016))
                VehicleNumber = dr_agency.Item(StringTable.StringTable.GetResourceString(776028))

                Category = dr_agency.Item(StringTable.StringTable.GetResourceString(776038))
                Memo = dr_agency.Item(StringTable.StringTable.GetResourceString(776050))
                ' ChangeLog is not read from the database but reset to empty for each row. Any
                ' change text saved later has to be set on the field after this load.
                ChangeLog = ""
            Loop


            ' Releases the connection and reader after the rows are consumed. The Catch block
            ' makes the same call, so both paths release them.
            ServerRegistry.Database.CloseReader(cn_agency, dr_agency)

        Catch ex As Exception
            ' Shows the exception text to the user, then closes the reader and connection the same
            ' way the normal path does.
            MessageBox.Show(ex.Message)
            ServerRegistry.Database.CloseReader(cn_agency, dr_agency)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current field values for the driver in _driverCode by running two SQL statements
    ''' in sequence. The first is built from the change timestamp, ChangeLog and the driver code.
    ''' The second carries every field loaded by 기사인증정보_읽어오기.
    ''' </summary>
    Public Sub 기사인증정보_수정하기_입력하기()
        Dim sql As String
        Dim 결과

        sql = StringTable.StringTable.GetResourceString(773482)
        sql = sql & StringTable.StringTable.GetResourceString(773526)
        ' The current time is formatted with a resource-table pattern and followed directly by
        ' Me.ChangeLog. The pair is wrapped between GlobalState.SqlKeyword and a closing fragment.
        sql = sql & StringTable.StringTable.GetResourceString(773556) & GlobalState.SqlKeyword & Format(Now, StringTable.StringTable.GetResourceString(773578)) & Me.ChangeLog & StringTable.StringTable.GetResourceString(773616)
        sql = sql & StringTable.StringTable.GetResourceString(773624) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(773656) & Me._driverCode & StringTable.StringTable.GetResourceString(773686)

        결과 = ServerRegistry.Database.ExecuteSQL(sql)

        ' Execution continues to the second statement whatever the first one returned. Neither
        ' branch here takes any action.
        If 결과 <> -1 Then ' DB처리 실패!
        Else ' OK!
        End If

        ' The buffer is cleared so the second statement is built from scratch instead of being
        ' appended to the first.
        sql = ""

        sql = StringTable.StringTable.GetResourceString(773724)
        sql = sql & StringTable.StringTable.GetResourceString(773774)
        sql = sql & StringTable.StringTable.GetResourceString(773940)
        sql = sql & StringTable.StringTable.GetResourceString(774150)
        sql = sql & StringTable.StringTable.GetResourceString(774292)
        sql = sql & StringTable.StringTable.GetResourceString(774318)
        sql = sql & StringTable.StringTable.GetResourceString(774336) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(774344)
        sql = sql & StringTable.StringTable.GetResourceString(774354) & Me._driverCode & StringTable.StringTable.GetResourceString(774362)
        sql = sql & StringTable.StringTable.GetResourceString(774372)
        ' GlobalState.AgentTableUid is inserted followed by GlobalState.SqlKeyword, in the same
        ' way the timestamp is prefixed elsewhere in this method.
        sql = sql & (StringTable.StringTable.GetResourceString(774404) & GlobalState.AgentTableUid & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(774412))
        ' From here on, each field is placed between its own pair of resource fragments, in a
        ' fixed order. Adding, removing or reordering a field means changing the fragments on that
        ' line as well. Values are joined as raw text, so string fields go in exactly as they are
        ' stored on the form.
        sql = sql & StringTable.StringTable.GetResourceString(774422) & Me.Address2 & StringTable.StringTable.GetResourceString(774430)
        sql = sql & StringTable.StringTable.GetResourceString(774440) & Me.DriverId & StringTable.StringTable.GetResourceString(774448)
        sql = sql & StringTable.StringTable.GetResourceString(774458) & Me.LicenseType & StringTable.StringTable.GetResourceString(774466)
        sql = sql & StringTable.StringTable.GetResourceString(774476) & Me.DriverAddress & StringTable.StringTable.GetResourceString(774484)
        sql = sql & StringTable.StringTable.GetResourceString(774494) & Me.DriverPhone & StringTable.StringTable.GetResourceString(774502)
        sql = sql & StringTable.StringTable.GetResourceString(774512) & Me.DriverMobile & StringTable.StringTable.GetResourceString(774520)
        sql = sql & StringTable.StringTable.GetResourceString(774530) & Me.CompletedCount & StringTable.StringTable.GetResourceString(774538)
        sql = sql & StringTable.StringTable.GetResourceString(774548) & Me.VehicleType & StringTable.StringTable.GetResourceString(774556)
        sql = sql & StringTable.StringTable.GetResourceString(774566) & Me.CountLeft24 & StringTable.StringTable.GetResourceString(774574)
        sql = sql & StringTable.StringTable.GetResourceString(774584) & Me.ApprovedCount & StringTable.StringTable.GetResourceString(774592)
        sql = sql & StringTable.StringTable.GetResourceString(774602) & Me.CountLeft23 & StringTable.StringTable.GetResourceString(774610)
        sql = sql & StringTable.StringTable.GetResourceString(774620) & Me.LicenseRegion & StringTable.StringTable.GetResourceString(774628)
        sql = sql & StringTable.StringTable.GetResourceString(774638) & Me.Department & StringTable.StringTable.GetResourceString(774646)
        sql = sql & StringTable.StringTable.GetResourceString(774656) & Me.OfficePhone & StringTable.StringTable.GetResourceString(774664)
        sql = sql & StringTable.StringTable.GetResourceString(774674) & Me.AccountType & StringTable.StringTable.GetResourceString(774682)
        sql = sql & StringTable.StringTable.GetResourceString(774692) & Me.BankName & StringTable.StringTable.GetResourceString(774700)
        sql = sql & StringTable.StringTable.GetResourceString(774710) & Me.AreaCode & StringTable.StringTable.GetResourceString(774718)
        sql = sql & StringTable.StringTable.GetResourceString(774728) & Me.Email & StringTable.StringTable.GetResourceString(774736)
        sql = sql & StringTable.StringTable.GetResourceString(774746) & Me.BankAccount & StringTable.StringTable.GetResourceString(774754)
        sql = sql & StringTable.StringTable.GetResourceString(774764) & Me.AccountNumber & StringTable.StringTable.GetResourceString(774772)
        sql = sql & StringTable.StringTable.GetResourceString(774782) & Me.ContactPerson & StringTable.StringTable.GetResourceString(774790)
        sql = sql & StringTable.StringTable.GetResourceString(774800) & Me.AccountHolder & StringTable.StringTable.GetResourceString(774808)
        sql = sql & StringTable.StringTable.GetResourceString(774818) & Me.VehicleNumber & StringTable.StringTable.GetResourceString(774826)
        sql = sql & StringTable.StringTable.GetResourceString(774836) & Me.Category & StringTable.StringTable.GetResourceString(774844)
        sql = sql & StringTable.StringTable.GetResourceString(774854) & Me.Memo & StringTable.StringTable.GetResourceString(774862)
        ' The same timestamp-plus-ChangeLog pattern as the first statement is repeated near the
        ' end of this statement.
        sql = sql & StringTable.StringTable.GetResourceString(774876) & GlobalState.SqlKeyword & Format(Now, StringTable.StringTable.GetResourceString(774884)) & Me.ChangeLog & StringTable.StringTable.GetResourceString(774922)
        sql = sql & StringTable.StringTable.GetResourceString(774930)

        결과 = ServerRegistry.Database.ExecuteSQL(sql)

        ' Only a non -1 result from this second statement produces the "update failed" message.
        ' The user sees nothing about the outcome of the first statement.
        If 결과 <> -1 Then ' DB처리 실패!
            MsgBox("업데이트가 실패하였습니다.")
        Else ' OK!
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Reads SelectedReportKey at click time and hands it to ShareLinks.OpenShareLinkBuilt. The
    ''' handler itself does nothing else.
    ''' </summary>
    Private Sub OnShareClick(sender As Object, e As EventArgs)
        Dim 전송 As String = ""
        Dim CB_receiverName As String = SelectedReportKey

        Call ShareLinks.OpenShareLinkBuilt(CB_receiverName)

    End Sub
    ''' <summary>
    ''' Same pattern as the share handler, but the current SelectedReportKey goes to
    ''' ShareLinks.OpenShareLinkC.
    ''' </summary>
    Private Sub OnDeleteClick(sender As Object, e As EventArgs)
        Dim 전송 As String = ""
        Dim CB_receiverName As String = SelectedReportKey

        Call ShareLinks.OpenShareLinkC(CB_receiverName)

    End Sub
    ''' <summary>
    ''' Passes the current SelectedReportKey to ShareLinks.OpenShareLinkFormatted.
    ''' </summary>
    Private Sub OnPrintClick(sender As Object, e As EventArgs)
        Dim 전송 As String = ""
        Dim CB_receiverName As String = SelectedReportKey

        Call ShareLinks.OpenShareLinkFormatted(CB_receiverName)

    End Sub
    ''' <summary>
    ''' Passes the current SelectedReportKey to ShareLinks.OpenShareLinkD.
    ''' </summary>
    Private Sub OnExportClick(sender As Object, e As EventArgs)
        Dim 전송 As String = ""
        Dim CB_receiverName As String = SelectedReportKey

        Call ShareLinks.OpenShareLinkD(CB_receiverName)

    End Sub
    ''' <summary>
    ''' Settings are reloaded first, so the dialog opened below starts from current values. Panel
    ''' three is then hidden. ShowDialog blocks this handler until the driver management form
    ''' closes.
    ''' </summary>
    Private Sub OnManageDriversClick(sender As Object, e As EventArgs)
        RecordLoader.LoadAllSettings()

        GetPanelThree().Visible = False

        My.Forms.frm_0_0_기사관리_2025_01.ShowDialog()

    End Sub
    ''' <summary>
    ''' Hides the button panel that OnFormLoad2 makes visible at the end of loading.
    ''' </summary>
    Private Sub OnHideFormClick(sender As Object, e As EventArgs)

        GetButtonPanel4().Visible = False

    End Sub
    ''' <summary>
    ''' Runs form start-up steps in order. It sets the global MDI lock flag, shows the server
    ''' time-difference note when needed and enables the form. It enables CheckBox5 when launching
    ''' is allowed, queries a single value, and finally reveals button panel 4.
    ''' </summary>
    Private Sub OnFormLoad2(sender As Object, e As EventArgs)
        GlobalState.G_MDI_자투입_Lock = True

        ' The note is shown only for a positive time difference. At zero or below, this code
        ' leaves the label's visibility unchanged.
        If GlobalState.G_DB서버_시간차이 > 0 Then
            NoteLabel3().Visible = True
        End If


        Me.Enabled = True

        Dim now_date_time As String = Format(Now, "yyyy-MM-dd")

        If GlobalState.G_LAUNCH_Enable Then
            ' CheckBox5 is only ever enabled here. When G_LAUNCH_Enable is false, its enabled
            ' state is left as it was.
            CheckBox5.Enabled = True
        Else
        End If

        Dim 결과 As String

        결과 = StringTable.StringTable.GetResourceString(776082) & ServerRegistry.Database.GetOneValue(StringTable.StringTable.GetResourceString(776088) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(776184))

        If Val(결과) > 0 Then

        Else

        End If

        ' Done last, after the query above has returned, so the panel appears only once start-up
        ' has finished. OnHideFormClick hides it again.
        GetButtonPanel4().Visible = True

    End Sub

    Private Sub OnPlaceholderClick7(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Delegates entirely to 기사인증_초기화.
    ''' </summary>
    Private Sub OnResetClick(sender As Object, e As EventArgs)
        기사인증_초기화()
    End Sub

    ''' <summary>
    ''' Parses the search date for the slip-based search and passes it to
    ''' RecordLoader.ResolveDatePeriod to set _startDate and _endDate. CDate throws if the picker
    ''' text is not a valid date.
    ''' </summary>
    Public Sub 전표_검색일자_읽어오기_20250329()
        Dim 날짜처리 As Date

        날짜처리 = CDate(dtp_검색일자_시작_GRP_전표별.Text)

        Dim 날짜처리끝날짜 As Date

        날짜처리끝날짜 = CDate(dtp_검색일자_시작_GRP_전표별.Text)

        ' Both stored bounds are preset to the parsed date before ResolveDatePeriod runs. They
        ' keep that value unless the call assigns them.
        _startDate = 날짜처리
        _endDate = 날짜처리
        RecordLoader.ResolveDatePeriod(날짜처리, 날짜처리끝날짜, _startDate, _endDate)

    End Sub
End Class
End Namespace
