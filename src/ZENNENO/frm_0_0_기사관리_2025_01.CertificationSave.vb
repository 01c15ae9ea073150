Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    Dim JoinDate As String
    Dim VehicleNo As String
    Dim HipassId As String

    ''' <summary>
    ''' Runs two statements in a fixed order: first a statement keyed by _driverCode and DriverCode,
    ''' then a second one whose values come from this form's fields. Every field used in the second
    ''' statement must be set before this call, because each value is pasted straight into the SQL
    ''' text.
    ''' </summary>
    Public Sub 기사인증정보_수정하기_입력하기()
        ' The first statement is built from resource fragments plus the SqlKeyword, the current
        ' time formatted by a resource format string, and CertificationInput.
        Dim SQL As String = StringTable.StringTable.GetResourceString(381210)
        SQL += StringTable.StringTable.GetResourceString(381254)
        SQL = SQL & StringTable.StringTable.GetResourceString(381284) & AppGlobals.GlobalState.SqlKeyword & Format(Now(), StringTable.StringTable.GetResourceString(381306)) & CertificationInput & StringTable.StringTable.GetResourceString(381344)
        ' Both _driverCode and DriverCode are embedded, so the statement depends on both being
        ' set.
        SQL = SQL & StringTable.StringTable.GetResourceString(381352) & _driverCode & StringTable.StringTable.GetResourceString(381384) & DriverCode & StringTable.StringTable.GetResourceString(381414)

        ' The return value of this first execution is ignored, so the second statement runs
        ' whatever it returns.
        DataAccess2.ServerRegistry.Database.ExecuteSQL(SQL)

        ' Grade is reduced to two values from the checkbox, for example checked gives 1 and
        ' unchecked gives 9; that number is then embedded in the second statement.
        If GetCheckBox10().Checked Then
            Grade = 1
        Else
            Grade = 9
        End If


        SQL = ""

        ' Each value below sits between two resource fragments, and the fragments come in the
        ' order of their ids, so moving or dropping one line changes the whole statement.
        SQL = StringTable.StringTable.GetResourceString(381452)
        SQL += StringTable.StringTable.GetResourceString(381502)
        SQL += StringTable.StringTable.GetResourceString(381668)
        SQL += StringTable.StringTable.GetResourceString(381878)
        SQL += StringTable.StringTable.GetResourceString(382020)
        SQL += StringTable.StringTable.GetResourceString(382046)
        SQL += StringTable.StringTable.GetResourceString(382064) & _driverCode & StringTable.StringTable.GetResourceString(382072)
        SQL += StringTable.StringTable.GetResourceString(382082) & DriverCode & StringTable.StringTable.GetResourceString(382090)
        SQL += StringTable.StringTable.GetResourceString(382100)
        ' The current user value and the SqlKeyword are joined with no separator besides what the
        ' resource fragments supply.
        SQL += StringTable.StringTable.GetResourceString(382132) & AppGlobals.GlobalState.CurrentUserValue & AppGlobals.GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(382140)
        SQL += StringTable.StringTable.GetResourceString(382150) & DriverId2 & StringTable.StringTable.GetResourceString(382158)
        SQL += StringTable.StringTable.GetResourceString(382168) & Phone & StringTable.StringTable.GetResourceString(382176)
        SQL += StringTable.StringTable.GetResourceString(382186) & Grade & StringTable.StringTable.GetResourceString(382194)
        SQL += StringTable.StringTable.GetResourceString(382204) & JoinDate & StringTable.StringTable.GetResourceString(382212)
        SQL += StringTable.StringTable.GetResourceString(382222) & IssueDate & StringTable.StringTable.GetResourceString(382230)
        SQL += StringTable.StringTable.GetResourceString(382240) & Memo & StringTable.StringTable.GetResourceString(382248)
        SQL += StringTable.StringTable.GetResourceString(382258) & HasLicense & StringTable.StringTable.GetResourceString(382266)
        SQL += StringTable.StringTable.GetResourceString(382276) & HasRenewal & StringTable.StringTable.GetResourceString(382284)
        SQL += StringTable.StringTable.GetResourceString(382294) & IsRetired & StringTable.StringTable.GetResourceString(382302)
        SQL += StringTable.StringTable.GetResourceString(382312) & IsSuspended & StringTable.StringTable.GetResourceString(382320)
        SQL += StringTable.StringTable.GetResourceString(382330) & IsVerified & StringTable.StringTable.GetResourceString(382338)
        SQL += StringTable.StringTable.GetResourceString(382348) & IsSuspended2 & StringTable.StringTable.GetResourceString(382356)
        SQL += StringTable.StringTable.GetResourceString(382366) & DriverName & StringTable.StringTable.GetResourceString(382374)
        SQL += StringTable.StringTable.GetResourceString(382384) & MobileNumber & StringTable.StringTable.GetResourceString(382392)
        SQL += StringTable.StringTable.GetResourceString(382402) & CertificationStep & StringTable.StringTable.GetResourceString(382410)
        SQL += StringTable.StringTable.GetResourceString(382420) & VehicleNo & StringTable.StringTable.GetResourceString(382428)
        SQL += StringTable.StringTable.GetResourceString(382438) & Address & StringTable.StringTable.GetResourceString(382446)
        SQL += StringTable.StringTable.GetResourceString(382456) & Affiliation & StringTable.StringTable.GetResourceString(382464)
        SQL += StringTable.StringTable.GetResourceString(382474) & Department & StringTable.StringTable.GetResourceString(382482)
        SQL += StringTable.StringTable.GetResourceString(382492) & BankName & StringTable.StringTable.GetResourceString(382500)
        SQL += StringTable.StringTable.GetResourceString(382510) & HipassId & StringTable.StringTable.GetResourceString(382518)
        SQL += StringTable.StringTable.GetResourceString(382528) & AccountHolder & StringTable.StringTable.GetResourceString(382536)
        SQL += StringTable.StringTable.GetResourceString(382546) & Rating & StringTable.StringTable.GetResourceString(382554)
        SQL += StringTable.StringTable.GetResourceString(382564) & AccountNo & StringTable.StringTable.GetResourceString(382572)
        SQL += StringTable.StringTable.GetResourceString(382582) & Guarantor & StringTable.StringTable.GetResourceString(382590)
        ' The same SqlKeyword, timestamp and CertificationInput pattern as the first statement
        ' closes the value list.
        SQL = SQL & StringTable.StringTable.GetResourceString(382604) & AppGlobals.GlobalState.SqlKeyword & Format(Now(), StringTable.StringTable.GetResourceString(382612)) & CertificationInput & StringTable.StringTable.GetResourceString(382650)
        SQL += StringTable.StringTable.GetResourceString(382658)

        ' A result of -1 counts as failure: the method then ends with no message. Any other
        ' result, for example 0 or 1, shows the confirmation message.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(SQL) <> -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(382666))
        Else
            Exit Sub
        End If


    End Sub


    ''' <summary>
    ''' Returns at once while _flag32 is set, so text written through SetTextSilently does not
    ''' reload the technician list.
    ''' </summary>
    Private Sub OnInputChanged(sender As Object, e As EventArgs)
        If _flag32 Then Exit Sub
        ' DealerName takes the region combo's current text before the branch, so both branches
        ' leave it updated.
        DealerName = RegionComboBox().Text

        ' With Or, both conditions are always evaluated. For example, FailedCount 1 with AdminFlag
        ' 0 shows the panel, and FailedCount 2 with AdminFlag 0 hides it.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Or AppGlobals.GlobalState.AdminFlag = 1 Then
            ' The technician combo is refilled from a query filtered by DealerName, and its text
            ' is then set to that same name.
            App.Configuration.RecordLoader.FillComboFromSecondaryQuery(GetTechnicianComboBox(), DealerName)
            GetTechnicianComboBox().Text = DealerName
            GetContentPanel().Visible = True
        Else
            GetContentPanel().Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Sets the region combo text while _flag32 is raised, so OnInputChanged does nothing during
    ''' the write.
    ''' </summary>
    Private Sub SetTextSilently(문자열 As String)
        Try
            _flag32 = True
            RegionComboBox().Text = 문자열
        Finally
            _flag32 = False
        End Try
    End Sub
End Class
End Namespace
