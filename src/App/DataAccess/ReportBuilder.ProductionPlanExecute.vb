Namespace App.DataAccess
Partial Friend Module ReportBuilder

    Sub BuildAndExecuteQuery(ByVal planNo As Long, ByVal planType As String, ByVal partNo As Long, ByVal processCode As String, ByVal equipment As String, ByVal lotNo As String, ByVal recipe As String, ByVal quantity As Long, ByVal turnCount As Long, ByVal reserved As Long, ByRef executedSql As String, ByRef rowCount As Integer)
        processCode = QuoteSqlText(processCode)
        equipment = QuoteSqlText(equipment)
        lotNo = QuoteSqlText(lotNo)
        recipe = QuoteSqlText(recipe)
        AppGlobals.GlobalState.SqlText = StringTable.StringTable.GetResourceString(145230)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145260)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145436)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145492) & QuoteSqlText(planType) & StringTable.StringTable.GetResourceString(145498)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145508) & planNo & StringTable.StringTable.GetResourceString(145516)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145528) & processCode & StringTable.StringTable.GetResourceString(145536)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145548) & partNo & StringTable.StringTable.GetResourceString(145556)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145568) & lotNo & StringTable.StringTable.GetResourceString(145574)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145582) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(145588)

        If planType = StringTable.StringTable.GetResourceString(145596) Then
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145602) & planNo & StringTable.StringTable.GetResourceString(145648)
        Else
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145660) & planNo & StringTable.StringTable.GetResourceString(145706)
        End If
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145718) & recipe & StringTable.StringTable.GetResourceString(145726)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145738)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145760)

        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145806)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145834)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145870) & equipment & StringTable.StringTable.GetResourceString(145892)

        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(145932)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146006) & lotNo & StringTable.StringTable.GetResourceString(146054)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146064)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146104)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146130)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146142)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146200)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146248) & equipment & StringTable.StringTable.GetResourceString(146286)

        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146298) & lotNo & StringTable.StringTable.GetResourceString(146332)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146342)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146418)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146438)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146478)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146522)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146532)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146574)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146670) & equipment & StringTable.StringTable.GetResourceString(146700)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146708) & lotNo & StringTable.StringTable.GetResourceString(146738)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146746) & recipe & StringTable.StringTable.GetResourceString(146776)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146784)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(146870)

        Dim UtimeStr2 As String = ""

        If planType = StringTable.StringTable.GetResourceString(146880) Then

            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(146886) & planNo & StringTable.StringTable.GetResourceString(146958) & planNo & StringTable.StringTable.GetResourceString(147000)

            UtimeStr2 = StringTable.StringTable.GetResourceString(147028)

        Else
            AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(147034) & planNo & StringTable.StringTable.GetResourceString(147106) & planNo & StringTable.StringTable.GetResourceString(147148)
            UtimeStr2 = StringTable.StringTable.GetResourceString(147176)
        End If

        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147182)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147192)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147254)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147466)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147500) & lotNo & StringTable.StringTable.GetResourceString(147510)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147522)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147548)
        AppGlobals.GlobalState.SqlText = AppGlobals.GlobalState.SqlText & StringTable.StringTable.GetResourceString(147582) & UtimeStr2 & StringTable.StringTable.GetResourceString(147590)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147600) & planNo & StringTable.StringTable.GetResourceString(147608)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147620) & processCode & StringTable.StringTable.GetResourceString(147628)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147640) & partNo & StringTable.StringTable.GetResourceString(147648)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147660) & lotNo & StringTable.StringTable.GetResourceString(147666)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147674) & equipment & StringTable.StringTable.GetResourceString(147680)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147688) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(147694)

        If planType = StringTable.StringTable.GetResourceString(147708) Then
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147714) & planNo & StringTable.StringTable.GetResourceString(147760)
        Else
            AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147772) & planNo & StringTable.StringTable.GetResourceString(147818)
        End If
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147830) & turnCount & StringTable.StringTable.GetResourceString(147838)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147850) & quantity & StringTable.StringTable.GetResourceString(147858)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147870) & recipe & StringTable.StringTable.GetResourceString(147878)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147890)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147940)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(147994)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148006)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148026)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148176)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148296)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148434)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148532)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148554)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148572)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148586)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148606)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148618) & lotNo & StringTable.StringTable.GetResourceString(148642)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148666)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148682)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148744)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148792) & lotNo & StringTable.StringTable.GetResourceString(148826)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148838)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148868)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(148880)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149002)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149048) & lotNo & StringTable.StringTable.GetResourceString(149090)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149100) & recipe & StringTable.StringTable.GetResourceString(149134)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149146) & equipment & StringTable.StringTable.GetResourceString(149178)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149190)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149284)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149348)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149370)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149422)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149468)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149512)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149594) & lotNo & StringTable.StringTable.GetResourceString(149626)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149634) & lotNo & StringTable.StringTable.GetResourceString(149664)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149672) & recipe & StringTable.StringTable.GetResourceString(149702)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149714)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149800)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149812)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149874)
        AppGlobals.GlobalState.SqlText &= StringTable.StringTable.GetResourceString(149948)

        executedSql = AppGlobals.GlobalState.SqlText
        rowCount = CInt(DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.SqlText))
    End Sub


End Module
End Namespace
