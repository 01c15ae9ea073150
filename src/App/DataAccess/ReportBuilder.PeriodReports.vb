Imports System.Net.Mail
Imports System.Math
Imports StringTable.StringTable
Imports Microsoft.Office.Interop
Imports MqttLib

Namespace App.DataAccess
Partial Module ReportBuilder

    Public Sub BuildReport(ByVal reportId As Long, ByVal reportMode As String, ByVal groupId As Long, ByVal title As String, ByVal periodKey As String, ByVal sourceName As String, ByVal filterText As String, ByVal startValue As Long, ByVal endValue As Long, ByRef resultQuery As String, ByRef resultCount As Long)
        resultQuery = String.Empty

        AppGlobals.GlobalState.Query = String.Empty
        AppGlobals.GlobalState.Query = StringTable.StringTable.GetResourceString(142918)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(142976)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143148)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143188) & sourceName & StringTable.StringTable.GetResourceString(143196) & reportMode & StringTable.StringTable.GetResourceString(143228)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143236) & reportId & StringTable.StringTable.GetResourceString(143242)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143250) & Replace(Left(title, 200), StringTable.StringTable.GetResourceString(143256), StringTable.StringTable.GetResourceString(143262)) & StringTable.StringTable.GetResourceString(143270)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143278) & groupId & StringTable.StringTable.GetResourceString(143284)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143292) & periodKey & StringTable.StringTable.GetResourceString(143298)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143306) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(143312)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143320) & filterText & StringTable.StringTable.GetResourceString(143326)

        If title = StringTable.StringTable.GetResourceString(143338) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143354)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143380)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143402) & startValue & StringTable.StringTable.GetResourceString(143408)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143416) & endValue & StringTable.StringTable.GetResourceString(143422)

        If reportMode = StringTable.StringTable.GetResourceString(143430) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143436) & reportId & StringTable.StringTable.GetResourceString(143534)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143582) & reportId & StringTable.StringTable.GetResourceString(143682)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143730) & sourceName & StringTable.StringTable.GetResourceString(143776) & periodKey & StringTable.StringTable.GetResourceString(143802)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(143912) & sourceName & StringTable.StringTable.GetResourceString(143948)
        resultQuery = StringTable.StringTable.GetResourceString(144020) & AppGlobals.GlobalState.Query
    End Sub


    Public Sub BuildDetailedReport(ByVal reportId As Long, ByVal reportMode As String, ByVal groupId As Long, ByVal title As String, ByVal periodKey As String, ByVal sourceName As String, ByVal filterText As String, ByVal extraText As String, ByVal optionText As String, ByVal startValue As Long, ByVal endValue As Long, ByRef resultQuery As String, ByVal levelValue As Long, ByVal spareValue As Long, ByVal firstFilter As String, ByVal secondFilter As String, ByVal fourthFilter As String, ByVal thirdFilter As String)
        resultQuery = String.Empty

        AppGlobals.GlobalState.Query = StringTable.StringTable.GetResourceString(144030)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144090)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144236)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144350)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144386) & periodKey & StringTable.StringTable.GetResourceString(144392)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144402) & reportMode & StringTable.StringTable.GetResourceString(144408)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144418) & reportId & StringTable.StringTable.GetResourceString(144424)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144434) & title & StringTable.StringTable.GetResourceString(144442)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144456) & groupId & StringTable.StringTable.GetResourceString(144462)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144472) & sourceName & StringTable.StringTable.GetResourceString(144478)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144488) & secondFilter & StringTable.StringTable.GetResourceString(144494)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144504) & firstFilter & StringTable.StringTable.GetResourceString(144510)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144520) & thirdFilter & StringTable.StringTable.GetResourceString(144526)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144536) & fourthFilter & StringTable.StringTable.GetResourceString(144542)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144552) & AppGlobals.GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(144558)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144568) & optionText & StringTable.StringTable.GetResourceString(144574)
        If title = StringTable.StringTable.GetResourceString(144588) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144604)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144630)
        End If

        If reportMode = StringTable.StringTable.GetResourceString(144652) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144658) & reportId & StringTable.StringTable.GetResourceString(144708)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144720) & reportId & StringTable.StringTable.GetResourceString(144770)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144782) & startValue & StringTable.StringTable.GetResourceString(144788)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144800) & endValue & StringTable.StringTable.GetResourceString(144806)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144818) & levelValue & StringTable.StringTable.GetResourceString(144824)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144834)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144864) & periodKey & StringTable.StringTable.GetResourceString(144896)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144934)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(144960)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(145018) & periodKey & StringTable.StringTable.GetResourceString(145094)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(145170)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & StringTable.StringTable.GetResourceString(145182)

        resultQuery = StringTable.StringTable.GetResourceString(145224) & AppGlobals.GlobalState.Query
    End Sub


End Module
End Namespace
