' Builds one or two SQL statements from string-table fragments and call arguments, and returns
' them through the ByRef parameter ae. The first statement is built in the shared
' AppGlobals.GlobalState.Sql, which is overwritten on each call and still holds that statement
' afterwards. A second statement is built in a local and added only when af is positive. QuoteText
' passes each text argument through one fragment-for-fragment replacement before it is placed in
' the text.
Namespace App.DataAccess
Partial Friend Module ReportBuilder
#Region "Declarations"
    ''' <summary>
    ''' The parameters are used only to build text, and nothing is executed here; af is declared
    ''' ByRef but is only read.
    ''' </summary>
    Public Sub BuildErrorReport(ByVal e As Long, ByVal g As String, ByVal m As Long, ByVal o As String, ByVal z As String, ByVal aa As String, ByVal ab As String, ByVal ac As Long, ByVal ad As Long, ByRef ae As String, ByRef af As Long)
        ' Assigning rather than appending here drops whatever an earlier caller left in the shared
        ' Sql field before the fragments are joined in order.
        AppGlobals.GlobalState.Sql = StringTable.StringTable.GetResourceString(119672)
        AppGlobals.GlobalState.Sql &= StringTable.StringTable.GetResourceString(119702)
        AppGlobals.GlobalState.Sql &= StringTable.StringTable.GetResourceString(119760)
        AppGlobals.GlobalState.Sql &= StringTable.StringTable.GetResourceString(119918)
        ' The fragments between the values are fixed, so the order of these appends sets the order
        ' of the values in the statement text.
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(119958) & QuoteText(aa) & StringTable.StringTable.GetResourceString(119966) & QuoteText(g) & StringTable.StringTable.GetResourceString(119998)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120006) & CStr(e) & StringTable.StringTable.GetResourceString(120012)
        ' Only the first 200 characters of o are kept, so a 250-character o is cut to 200 and a
        ' 50-character o is used whole. The replacement uses the same two fragments as QuoteText.
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120020) & Replace(Left(o, 200), StringTable.StringTable.GetResourceString(120026), StringTable.StringTable.GetResourceString(120032)) & StringTable.StringTable.GetResourceString(120040)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120048) & CStr(m) & StringTable.StringTable.GetResourceString(120054)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120062) & QuoteText(z) & StringTable.StringTable.GetResourceString(120068)
        ' CurrentUser comes from shared global state, not from a parameter, so the text depends on
        ' who is signed in when the call runs.
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120076) & QuoteText(AppGlobals.GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(120082)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120090) & QuoteText(ab) & StringTable.StringTable.GetResourceString(120096)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120108) & CStr(ac) & StringTable.StringTable.GetResourceString(120114)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120122) & CStr(ad) & StringTable.StringTable.GetResourceString(120128)

        ' The tail of the statement depends on g. Both branches place e in the text, with
        ' different surrounding fragments.
        If g = StringTable.StringTable.GetResourceString(120136) Then
            AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120142) & CStr(e) & StringTable.StringTable.GetResourceString(120240)
        Else
            AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120288) & CStr(e) & StringTable.StringTable.GetResourceString(120388)
        End If

        ' aa and z are placed again here after the same replacement, so this part follows the same
        ' values as the earlier parts.
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120436) & QuoteText(aa) & StringTable.StringTable.GetResourceString(120482) & QuoteText(z) & StringTable.StringTable.GetResourceString(120508)
        AppGlobals.GlobalState.Sql = AppGlobals.GlobalState.Sql & StringTable.StringTable.GetResourceString(120618) & QuoteText(aa) & StringTable.StringTable.GetResourceString(120654)
        AppGlobals.GlobalState.Sql &= StringTable.StringTable.GetResourceString(120726)

        ' ae gets a copy of the first statement before the optional second one is built, so the
        ' second never reaches the shared Sql field.
        ae = AppGlobals.GlobalState.Sql
        ' With af equal to 0 or negative, ae holds only the first statement.
        If af > 0 Then
            Dim left_value As String = ""
            Dim right_value As String = ""

            ' g is compared with a different fragment here than in the first statement, so the two
            ' statements can take their branches independently.
            If g = StringTable.StringTable.GetResourceString(120762) Then
                right_value = StringTable.StringTable.GetResourceString(120768)
            Else
                right_value = StringTable.StringTable.GetResourceString(120774)
            End If

            left_value = StringTable.StringTable.GetResourceString(120780)
            left_value &= StringTable.StringTable.GetResourceString(120838)
            left_value &= StringTable.StringTable.GetResourceString(121010)
            ' right_value is chosen above from g and placed between aa and the fixed fragments.
            left_value = left_value & StringTable.StringTable.GetResourceString(121050) & QuoteText(aa) & StringTable.StringTable.GetResourceString(121058) & right_value & StringTable.StringTable.GetResourceString(121090)
            ' The second statement puts af where the first put e. For example, af = 7 is written
            ' as "7".
            left_value = left_value & StringTable.StringTable.GetResourceString(121098) & CStr(af) & StringTable.StringTable.GetResourceString(121104)
            ' This also cuts o to 200 characters, but the replacement uses fragment ids other than
            ' those in QuoteText.
            left_value = left_value & StringTable.StringTable.GetResourceString(121112) & Replace(Left(o, 200), StringTable.StringTable.GetResourceString(121118), StringTable.StringTable.GetResourceString(121124)) & StringTable.StringTable.GetResourceString(121132)
            left_value = left_value & StringTable.StringTable.GetResourceString(121140) & CStr(m) & StringTable.StringTable.GetResourceString(121146)
            left_value = left_value & StringTable.StringTable.GetResourceString(121154) & QuoteText(z) & StringTable.StringTable.GetResourceString(121160)
            left_value = left_value & StringTable.StringTable.GetResourceString(121168) & QuoteText(AppGlobals.GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(121174)
            left_value = left_value & StringTable.StringTable.GetResourceString(121182) & QuoteText(ab) & StringTable.StringTable.GetResourceString(121188)
            left_value &= StringTable.StringTable.GetResourceString(121200)
            left_value = left_value & StringTable.StringTable.GetResourceString(121220) & CStr(ac) & StringTable.StringTable.GetResourceString(121226)
            left_value = left_value & StringTable.StringTable.GetResourceString(121234) & CStr(ad) & StringTable.StringTable.GetResourceString(121240)

            ' As in the first statement, g picks the tail, with af in place of e.
            If g = StringTable.StringTable.GetResourceString(121248) Then
                left_value = left_value & StringTable.StringTable.GetResourceString(121254) & CStr(af) & StringTable.StringTable.GetResourceString(121352)
            Else
                left_value = left_value & StringTable.StringTable.GetResourceString(121400) & CStr(af) & StringTable.StringTable.GetResourceString(121500)
            End If

            left_value = left_value & StringTable.StringTable.GetResourceString(121548) & QuoteText(aa) & StringTable.StringTable.GetResourceString(121594) & QuoteText(z) & StringTable.StringTable.GetResourceString(121620)
            left_value = left_value & StringTable.StringTable.GetResourceString(121730) & QuoteText(aa) & StringTable.StringTable.GetResourceString(121766)

            ' The two statements are joined by a separator fragment, so a caller that runs ae gets
            ' both in one text.
            ae = ae & StringTable.StringTable.GetResourceString(121840) & left_value
        End If
    End Sub

    ''' <summary>
    ''' Each occurrence of one fragment in value is replaced by another. Fragments without a match
    ''' are left as they are.
    ''' </summary>
    Private Function QuoteText(ByVal value As String) As String
        Return Replace(value, StringTable.StringTable.GetResourceString(120026), StringTable.StringTable.GetResourceString(120032))
    End Function

#End Region
End Module
End Namespace
