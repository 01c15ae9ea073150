' Loads one engineer's certification record from the database into form-level fields, and copies
' the form's edited controls back into those same fields. It also prepares the form on load and
' routes button clicks to other routines. The read resets every field and then fills it from the
' query result. The copy method overwrites most of the fields from text boxes, combo boxes,
' numeric controls and check boxes. The two directions share these fields, so whichever of them
' ran last decides what later code sees. The load handler sets the code that the read query
' filters on, and only then starts the management routine.
Imports CefSharp
Imports System.Windows.Forms
Imports System.Web.HttpUtility
Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values loaded by the read and later overwritten from controls by the copy method. IsFlagged
    ''' is written only from GetCheckBox12 in the copy method, and the read never resets it.
    ''' </summary>
    Private IssueTime As String
    Private GradeName As String
    Private ManagementNo As String
    Private BirthDate As String
    Private RegionName As String
    Private IsFlagged As Integer

    Public Sub 기사인증정보_읽어오기()
        Dim DR As SqlClient.SqlDataReader = Nothing
        Dim conn As New SqlClient.SqlConnection
        ' The query is joined from resource fragments. Both code values have each single quote
        ' doubled, so a quote inside a code stays part of the SQL string literal instead of ending
        ' it.
        Dim SQL문 As String = StringTable.StringTable.GetResourceString(371108)
        SQL문 = SQL문 + StringTable.StringTable.GetResourceString(371128)
        SQL문 = SQL문 + StringTable.StringTable.GetResourceString(371294)
        SQL문 = SQL문 + StringTable.StringTable.GetResourceString(371500)
        SQL문 = SQL문 + StringTable.StringTable.GetResourceString(371642)
        SQL문 = SQL문 + StringTable.StringTable.GetResourceString(371706) + Replace(_driverCode, "'", "''") _
                + StringTable.StringTable.GetResourceString(371740) + Replace(DriverCode, "'", "''") _
                + StringTable.StringTable.GetResourceString(371768)

        ' Fields are reset before the query so a code with no matching row leaves empty values
        ' instead of the previous engineer's data.
        Age = 0
        DriverId2 = ""
        Phone = ""
        Grade = 0
        IssueTime = ""
        IssueDate = ""
        Memo = ""
        HasLicense = 0
        HasRenewal = 0
        IsRetired = 0
        IsSuspended = 0
        IsVerified = 0
        IsSuspended2 = 0
        DriverName = ""
        MobileNumber = ""
        BirthDate = ""
        Address = ""
        Affiliation = ""
        Department = ""
        GradeName = ""
        RegionName = ""
        ManagementNo = ""
        Rating = ""
        AccountNo = ""
        Guarantor = ""
        CertificationInput = ""
        CertificationStep = 0
        Try
            ' GetReader opens the connection and hands back the reader through DR.
            DataAccess2.ServerRegistry.Database.GetReader(conn, SQL문, DR)
            ' Each row overwrites every field, so with several matching rows the last row wins.
            ' With zero rows the loop body never runs and the reset values stay in place.
            Do While DR.Read
                ' CInt and CStr throw on a DBNull column. The Catch then shows the message. Fields
                ' assigned before the failing column keep the new row's values, and the rest keep
                ' their reset values.
                Age = CInt(DR(StringTable.StringTable.GetResourceString(371814)))
                DriverId2 = CStr(DR(StringTable.StringTable.GetResourceString(371826)))
                Phone = CStr(DR(StringTable.StringTable.GetResourceString(371834)))
                Grade = CInt(DR(StringTable.StringTable.GetResourceString(371846)))
                IssueTime = CStr(DR(StringTable.StringTable.GetResourceString(371862)))
                IssueDate = CStr(DR(StringTable.StringTable.GetResourceString(371874)))
                Memo = CStr(DR(StringTable.StringTable.GetResourceString(371886)))
                HasLicense = CInt(DR(StringTable.StringTable.GetResourceString(371900)))
                HasRenewal = CInt(DR(StringTable.StringTable.GetResourceString(371920)))
                IsRetired = CInt(DR(StringTable.StringTable.GetResourceString(371940)))
                IsSuspended = CInt(DR(StringTable.StringTable.GetResourceString(371962)))
                IsVerified = CInt(DR(StringTable.StringTable.GetResourceString(371988)))
                IsSuspended2 = CInt(DR(StringTable.StringTable.GetResourceString(372008)))
                DriverName = CStr(DR(StringTable.StringTable.GetResourceString(372028)))
                MobileNumber = CStr(DR(StringTable.StringTable.GetResourceString(372044)))
                CertificationStep = CInt(DR(StringTable.StringTable.GetResourceString(372056)))
                BirthDate = CStr(DR(StringTable.StringTable.GetResourceString(372082)))
                Address = CStr(DR(StringTable.StringTable.GetResourceString(372108)))
                Affiliation = CStr(DR(StringTable.StringTable.GetResourceString(372116)))
                Department = CStr(DR(StringTable.StringTable.GetResourceString(372126)))
                GradeName = CStr(DR(StringTable.StringTable.GetResourceString(372138)))
                RegionName = CStr(DR(StringTable.StringTable.GetResourceString(372148)))
                ManagementNo = CStr(DR(StringTable.StringTable.GetResourceString(372156)))
                Rating = CStr(DR(StringTable.StringTable.GetResourceString(372168)))
                AccountNo = CStr(DR(StringTable.StringTable.GetResourceString(372178)))
                Guarantor = CStr(DR(StringTable.StringTable.GetResourceString(372190)))
                ' CertificationInput is not read from the row. It is forced empty for every row,
                ' just as the reset does.
                CertificationInput = ""
            Loop
            ' The reader is closed on both the success path and the error path, so the connection
            ' is released either way.
            DataAccess2.ServerRegistry.Database.CloseReader(conn, DR)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Database.CloseReader(conn, DR)
        End Try
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        GetPanel22.Visible = False
        InitializeComboBoxes()
        GetFilterComboBox.Items.Clear()
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372198))
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372218))
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372230))
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372242))
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372254))
        GetFilterComboBox.Items.Add(StringTable.StringTable.GetResourceString(372266))
        ' VB gives And higher precedence than Or, so this reads as (branch admin with a non-empty
        ' region query) Or super admin. For example, with IsSuperAdmin = 1 and an empty
        ' RegionQuery, the panel is still shown and the region combo is filled from the empty
        ' query. Neither operator short-circuits.
        If AppGlobals.GlobalState.IsBranchAdmin = 1 And AppGlobals.GlobalState.RegionQuery <> "" Or
                AppGlobals.GlobalState.IsSuperAdmin = 1 Then
            DetailPanel.Visible = True
            RegionComboBox.Items.Clear()
            App.Configuration.RecordLoader.FillComboFromQuery(RegionComboBox, AppGlobals.GlobalState.RegionQuery)
        Else
            DetailPanel.Visible = False
        End If
        DealerName = AppGlobals.GlobalState.DatabaseName
        If App.DataAccess.ReportBuilder.FailedCount = 1 Or AppGlobals.GlobalState.IsBranchAdmin = 1 Then
            ' Reading My.Forms.frm_0_0대리점관리자용 uses that form's default instance, creating it if
            ' none exists, so its DealerGrid supplies the combo items.
            App.Configuration.RecordLoader.FillComboFromGrid(GetTechnicianComboBox, My.Forms.frm_0_0대리점관리자용.DealerGrid)
            GetTechnicianComboBox.Text = DealerName
            GetContentPanel.Visible = True
        Else
            GetContentPanel.Visible = False
        End If
        ' The same database name is used as the original id, the driver code and the login id. The
        ' read method's query filters on _driverCode, so it must be set before any certification
        ' read.
        OriginalId = AppGlobals.GlobalState.DatabaseName
        _driverCode = AppGlobals.GlobalState.DatabaseName
        LoginId = _driverCode
        ServiceCode = App.DataAccess.ReportBuilder.ItemName
        ServiceGroup = App.DataAccess.ReportBuilder.Category
        ' The nine status labels are kept in this fixed order. A label's position in the array is
        ' determined by this line alone.
        StatusLabels = New Label() {SearchLabel, HintLabel, NoteLabel, SubtitleLabel, CaptionLabel, GetEighteenthLabel, GetSeventeenthLabel, TotalLabel, SortLabel}
        ' Only a RetryCount of exactly 1 gets the first caption. Any other value, including 0,
        ' gets the second.
        If AppSettings.Defaults.RetryCount = 1 Then
            GetCloseButton4.Text = StringTable.StringTable.GetResourceString(372280)
        Else
            GetCloseButton4.Text = StringTable.StringTable.GetResourceString(372292)
        End If
        ' With AutoStart on, the work inputs are refilled from the values last stored in
        ' GlobalState.
        If AppSettings.Defaults.AutoStart Then
            WorkPanel.Visible = True
            CType(GetDiscountInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastDiscount)
            CType(GetTaxInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastTax)
            CType(GetHoursInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastHours)
            CType(GetRateInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastRate)
            ' LastTechnicianIndex must lie within GetTechnicianCombo's current items, or
            ' Items.Item throws an ArgumentOutOfRangeException and the rest of the load handler
            ' does not run.
            GetTechnicianCombo.Text = CStr(GetTechnicianCombo.Items.Item(AppGlobals.GlobalState.LastTechnicianIndex))
            CType(GetCountInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastCount)
            CType(GetEighthNumberInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastExtraValue1)
            CType(GetSeventhNumberInput, TextBox).Text = CStr(AppGlobals.GlobalState.LastExtraValue2)
            GetFirstCheckBox.Visible = True
        Else
            WorkPanel.Visible = False
            GetFirstCheckBox.Visible = False
        End If
        If AppSettings.Defaults.IsDebugMode Then
            GetFirstCheckBox.Visible = True
        Else
            GetFirstCheckBox.Visible = False
        End If

        AuxiliaryControl.Visible = False
        GetCheckBox03.Visible = False
        LicenseCheckBox.Visible = False
        GetFirstCheckBox.Visible = False
        GetAvailableCheckBox.Visible = False
        InsuredCheckBox.Visible = False

        ' The start code is shown in the input and stored in CurrentCode before the management
        ' routine starts, so that routine sees both already set.
        CType(GetNumberInput, TextBox).Text = CStr(AppGlobals.GlobalState.StartCode)
        CurrentCode = AppGlobals.GlobalState.StartCode
        기사_0_관리프로그램시작()

    End Sub

    ''' <summary>
    ''' The four share-link handlers have the same shape. Each passes OwnerName to a different
    ''' ShareLinks method and does nothing else itself.
    ''' </summary>
    Private Sub OpenSelectedFile(sender As Object, e As EventArgs)
        Dim cs As String = ""
        Dim target = OwnerName
        LinkSharing.ShareLinks.OpenShareLinkBuilt(target)
    End Sub

    Private Sub SendSelectedFile(sender As Object, e As EventArgs)
        Dim cs As String = ""
        Dim target = OwnerName
        LinkSharing.ShareLinks.OpenShareLinkC(target)
    End Sub

    Private Sub DeleteSelectedFile(sender As Object, e As EventArgs)
        Dim cs As String = ""
        Dim target = OwnerName
        LinkSharing.ShareLinks.OpenShareLinkFormatted(target)
    End Sub

    Private Sub ViewSelectedFile(sender As Object, e As EventArgs)
        Dim cs As String = ""
        Dim target = OwnerName
        LinkSharing.ShareLinks.OpenShareLinkD(target)

    End Sub

    ''' <summary>
    ''' AllSelected is set first, so it is already True while the select-all routine and the
    ''' input-clearing routine run.
    ''' </summary>
    Private Sub SelectAllAndClearInputs(sender As Object, e As EventArgs)
        AllSelected = True
        기사_전체기사선택20160328()
        기사_입력항목을clear하기()
    End Sub

    Private Sub SaveEngineerData(sender As Object, e As EventArgs)
        기사_자료저장하기_2017()
    End Sub

    Private Sub OpenDocumentFolder(sender As Object, e As EventArgs)
        ' Despite the handler's name, this exports ResultsGrid to a file whose name is built from
        ' the application directory plus a resource suffix.
        App.Configuration.RecordLoader.ExportGridToFile(ResultsGrid, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(372304), True)
    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub ResetCertification(sender As Object, e As EventArgs)
        기사인증_초기화()
    End Sub

    ''' <summary>
    ''' Three status texts each map to a fixed pair of check box states. Any other text, including
    ''' an empty one, leaves both boxes unchanged. The copy method repeats the same mapping and also
    ''' sets the license and renewal flags.
    ''' </summary>
    Private Sub SyncCheckBoxesWithSelection(sender As Object, e As EventArgs)
        Dim str1 As String = GetStatusComboBox.Text
        If str1 = StringTable.StringTable.GetResourceString(372328) Then
            GetCheckBox92.Checked = True
            GetCheckBox8.Checked = True
        ElseIf str1 = StringTable.StringTable.GetResourceString(372348) Then
            GetCheckBox92.Checked = False
            GetCheckBox8.Checked = False
        ElseIf str1 = StringTable.StringTable.GetResourceString(372368) Then
            GetCheckBox92.Checked = False
            GetCheckBox8.Checked = True
        End If


    End Sub

    Public Sub 기사인증_기사_text자료를변수로옮기기()
        DriverId2 = GetTextBox06.Text
        AreaCodePart = GetTextBox08.Text
        Email = GetTextBox07.Text
        ' Phone is the plain concatenation of the two text boxes, with no separator.
        Phone = AreaCodePart + Email

        '20160718//////////////////////////////////////////////////////////////
        If GetCheckBox102.Checked = False Then
            ' When the box is unchecked, only CombinedDate and the two combo texts are cleared.
            ' IssueTime, IssueDate and Memo keep whatever values they already held.
            CombinedDate = ""
            GetComboBox1.Text = ""
            GetComboBox2.Text = ""
        Else
            ' The date text is padded with a resource suffix and cut to ten characters, then the
            ' time text is appended. A ten-character date keeps none of the suffix, and an
            ' eight-character date keeps the suffix's first two characters.
            CombinedDate = Mid(GetComboBox1.Text + StringTable.StringTable.GetResourceString(372392), 1, 10) + GetComboBox2.Text
            IssueTime = GetComboBox2.Text
            IssueDate = GetComboBox1.Text
            Memo = GetTextBox1.Text
        End If
        '20160718/////////////////////////////////////////////////////////////
        Affiliation = JoinDateMaskedTextBox.Text

        ' Each numeric value becomes two digits. Str(100 + n) gives a leading space, Trim removes
        ' it, and Mid takes characters 2–3. For example, 7 → " 107" → "107" → "07", and 23 → "123"
        ' → "23". The four parts join into eight characters. A value of 100 or more keeps only its
        ' last two digits (123 → "223" → "23").
        Department = Mid(Str(100 + QuantityNumeric.Value).Trim, 2, 2) + Mid(Str(100 + ExperienceNumeric.Value).Trim, 2, 2) + Mid(Str(100 + RateNumeric.Value).Trim, 2, 2) _
                      + Mid(Str(100 + AgeNumeric.Value).Trim, 2, 2)

        Address = GetTextBox05.Text
        GradeName = GradeComboBox.Text
        RegionName = RegionComboBox.Text
        ManagementNo = GetTextBox04.Text
        AccountNo = GetTextBox02.Text
        Rating = NotesTextBox.Text
        Guarantor = GetTextBox03.Text
        DriverName = GetSearchTextBox.Text.Trim
        BirthDate = GetBirthDateBox.Text

        '20160718//////////////////////////////////////////////////////////////
        If GetRetiredCheckBox.Checked = True Then
            CertificationStep = 1
        Else
            CertificationStep = 0
        End If
        Category = GetTextBox1.Text
        '20160718/////////////////////////////////////////////////////////////
        If GetTextBox2.Text.Trim <> "" Then MobileNumber = GetTextBox2.Text.Trim.Replace(StringTable.StringTable.GetResourceString(372426), "")
        ' A status text outside the three cases leaves HasLicense, HasRenewal and both check boxes
        ' untouched.
        Select Case GetStatusComboBox.Text
            Case StringTable.StringTable.GetResourceString(372432)
                GetCheckBox92.Checked = True
                GetCheckBox8.Checked = True
                HasLicense = 1
                HasRenewal = 1
            Case StringTable.StringTable.GetResourceString(372452)
                GetCheckBox92.Checked = False
                GetCheckBox8.Checked = False
                HasLicense = 0
                HasRenewal = 0
            Case StringTable.StringTable.GetResourceString(372472)
                GetCheckBox92.Checked = False
                GetCheckBox8.Checked = True
                HasLicense = 0
                HasRenewal = 1
        End Select
        ' Each of these check boxes becomes a 1/0 integer flag, regardless of the flag's previous
        ' value.
        If GetCheckBox12.Checked = True Then
            IsFlagged = 1
        Else
            IsFlagged = 0
        End If
        If GetCheckBox5.Checked = True Then
            IsRetired = 1
        Else
            IsRetired = 0
        End If
        If GetCheckBox7.Checked = True Then
            IsSuspended = 1
        Else
            IsSuspended = 0
        End If
        If GetCheckBox6.Checked = True Then
            IsVerified = 1
        Else
            IsVerified = 0
        End If
    End Sub

End Class
End Namespace
