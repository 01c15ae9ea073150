Imports AppGlobals

Namespace App.DataAccess
Partial Module ReportBuilder

    ''' <summary>
    ''' Builds one or two statements by joining fixed text from StringTable with the argument
    ''' values, in a set order, and returns them through af. GlobalState.SqlText also holds the
    ''' first statement when this returns. The second statement is added only when ah is above zero.
    ''' </summary>
    Public Sub BuildReport(ByVal e As Long, ByVal g As String, ByVal m As Long, ByVal o As String,
                           ByVal z As String, ByVal aa As String, ByVal ab As String, ByVal ac As Long,
                           ByVal ad As Long, ByVal ae As String, ByRef af As String, ByVal ag As String, ByVal ah As Long)

        ' GlobalState.SqlText is shared state, so it is cleared before use. Text left over from an
        ' earlier call, including one to BuildSummary, cannot leak into this statement.
        GlobalState.SqlText = ""
        ' The first three fixed pieces are joined with no argument values between them. Their
        ' order matters because the text is built by plain joining.
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(121850)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(121908)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(122090)
        ' Each line from here follows the same pattern: a fixed piece, then one argument, then a
        ' closing piece. Long values such as e are joined as their decimal digits, so an e of 42
        ' becomes "42". String values are inserted exactly as passed.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122134) & z & StringTable.StringTable.GetResourceString(122142)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122174) & g & StringTable.StringTable.GetResourceString(122182)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122192) & e & StringTable.StringTable.GetResourceString(122198)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122206) & o & StringTable.StringTable.GetResourceString(122212)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122220) & m & StringTable.StringTable.GetResourceString(122226)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122234) & aa & StringTable.StringTable.GetResourceString(122240)
        ' The value comes from GlobalState.CurrentUser, not from an argument. It must be set
        ' before this is called, or whatever it holds then is used.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122248) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(122254)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122262) & ab & StringTable.StringTable.GetResourceString(122268)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122280) & ag & StringTable.StringTable.GetResourceString(122286)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122298) & ac & StringTable.StringTable.GetResourceString(122304)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122312) & ad & StringTable.StringTable.GetResourceString(122318)
        ' Chooses between two fixed pieces around e by comparing g with a fixed string from the
        ' table. This is the only branch in the first statement.
        If g = StringTable.StringTable.GetResourceString(122326) Then
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122332) & e & StringTable.StringTable.GetResourceString(122430)
        Else
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122478) & e & StringTable.StringTable.GetResourceString(122576)
        End If
        ' z appears three times and aa twice in the first statement. Any change to their format
        ' therefore affects several places.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122624) & z & StringTable.StringTable.GetResourceString(122670) & aa & StringTable.StringTable.GetResourceString(122696)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(122806) & z & StringTable.StringTable.GetResourceString(122842)
        ' af takes a copy of the finished first statement. Later joining onto af leaves
        ' GlobalState.SqlText unchanged.
        af = GlobalState.SqlText
        ' A zero or negative ah gives af just the first statement. A positive ah, say 7, adds a
        ' second statement built the same way, with 7 used where the first statement used e.
        If ah > 0 Then
            ' The second statement is built in a local variable, so GlobalState.SqlText keeps only
            ' the first statement.
            Dim sSql2 As String = ""
            sSql2 = StringTable.StringTable.GetResourceString(122916)
            sSql2 += StringTable.StringTable.GetResourceString(122974)
            sSql2 += StringTable.StringTable.GetResourceString(123168)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123212) & z & StringTable.StringTable.GetResourceString(123220)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123252) & g & StringTable.StringTable.GetResourceString(123260)
            ' ah takes the place e held in the first statement. e is not used in the second
            ' statement.
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123270) & ah & StringTable.StringTable.GetResourceString(123276)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123284) & o & StringTable.StringTable.GetResourceString(123300)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123308) & m & StringTable.StringTable.GetResourceString(123314)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123322) & aa & StringTable.StringTable.GetResourceString(123328)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123336) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(123342)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123350) & ab & StringTable.StringTable.GetResourceString(123356)
            ' This fixed piece, like the one at the start of the next line, has no counterpart in
            ' the first statement. It is joined between the ab piece and the _lastReportTick
            ' piece.
            sSql2 += StringTable.StringTable.GetResourceString(123368)
            ' Includes the module field _lastReportTick together with o. The value used is
            ' whatever the field holds at the time of the call.
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123390) & _lastReportTick & StringTable.StringTable.GetResourceString(123442) & o & StringTable.StringTable.GetResourceString(123464)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123498) & ac & StringTable.StringTable.GetResourceString(123504)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123512) & ad & StringTable.StringTable.GetResourceString(123518)
            ' The same comparison of g as in the first statement, but the chosen piece wraps ah
            ' instead of e.
            If g = StringTable.StringTable.GetResourceString(123526) Then
                sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123532) & ah & StringTable.StringTable.GetResourceString(123630)
            Else
                sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123678) & ah & StringTable.StringTable.GetResourceString(123776)
            End If
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(123824) & z & StringTable.StringTable.GetResourceString(123870) & aa & StringTable.StringTable.GetResourceString(123896)
            sSql2 = sSql2 & StringTable.StringTable.GetResourceString(124006) & z & StringTable.StringTable.GetResourceString(124042)
            ' The two statements are joined with a fixed separator from the table. af ends as the
            ' first statement, then the separator, then the second statement.
            af = af & StringTable.StringTable.GetResourceString(124118) & sSql2
        End If
    End Sub

    ''' <summary>
    ''' Builds a single statement with the same arguments and the same join pattern as BuildReport.
    ''' It adds a fixed piece after ag and returns the result in af with a fixed prefix. ah is not
    ''' used here.
    ''' </summary>
    Public Sub BuildSummary(ByVal e As Long, ByVal g As String, ByVal m As Long, ByVal o As String,
                            ByVal z As String, ByVal aa As String, ByVal ab As String, ByVal ac As Long,
                            ByVal ad As Long, ByVal ae As String, ByRef af As String, ByVal ag As String, ByVal ah As Long)

        ' af is cleared first, unlike in BuildReport. Whatever the caller passed in is discarded,
        ' even though af is only assigned again at the end.
        af = ""
        ' GlobalState.SqlText is cleared here as well. Afterwards it holds only this statement,
        ' overwriting any statement left by BuildReport.
        GlobalState.SqlText = ""
        GlobalState.SqlText = StringTable.StringTable.GetResourceString(124128)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(124186)
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(124384)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124428) & z & StringTable.StringTable.GetResourceString(124436)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124468) & g & StringTable.StringTable.GetResourceString(124476)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124486) & e & StringTable.StringTable.GetResourceString(124492)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124500) & o & StringTable.StringTable.GetResourceString(124506)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124514) & m & StringTable.StringTable.GetResourceString(124520)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124528) & aa & StringTable.StringTable.GetResourceString(124534)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124542) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(124548)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124556) & ab & StringTable.StringTable.GetResourceString(124562)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124574) & ag & StringTable.StringTable.GetResourceString(124580)
        ' This fixed piece has no counterpart in BuildReport's first statement. It sits between
        ' the ag piece and the ac piece.
        GlobalState.SqlText += StringTable.StringTable.GetResourceString(124592)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124614) & ac & StringTable.StringTable.GetResourceString(124620)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124628) & ad & StringTable.StringTable.GetResourceString(124634)
        ' Picks one of two fixed pieces around e by comparing g with a fixed string, in the same
        ' way as BuildReport.
        If g = StringTable.StringTable.GetResourceString(124642) Then
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124648) & e & StringTable.StringTable.GetResourceString(124746)
        Else
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124794) & e & StringTable.StringTable.GetResourceString(124892)
        End If
        ' z and aa are used again near the end, just as in BuildReport. Both must keep the same
        ' form wherever they appear.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(124940) & z & StringTable.StringTable.GetResourceString(124986) & aa & StringTable.StringTable.GetResourceString(125012)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(125122) & z & StringTable.StringTable.GetResourceString(125158)
        ' af gets a fixed prefix followed by the statement. GlobalState.SqlText keeps the
        ' statement without the prefix, so the two differ by exactly that piece.
        af = StringTable.StringTable.GetResourceString(125234) & GlobalState.SqlText
    End Sub

End Module
End Namespace
