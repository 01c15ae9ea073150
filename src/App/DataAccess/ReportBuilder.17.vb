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
        AppGlobals.GlobalState.Query = GetResourceString(142918)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(142976)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143148)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143188) & sourceName & GetResourceString(143196) & reportMode & GetResourceString(143228)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143236) & reportId & GetResourceString(143242)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143250) & Replace(Left(title, 200), GetResourceString(143256), GetResourceString(143262)) & GetResourceString(143270)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143278) & groupId & GetResourceString(143284)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143292) & periodKey & GetResourceString(143298)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143306) & AppGlobals.GlobalState.CurrentUser & GetResourceString(143312)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143320) & filterText & GetResourceString(143326)

        If title = GetResourceString(143338) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143354)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143380)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143402) & startValue & GetResourceString(143408)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143416) & endValue & GetResourceString(143422)

        If reportMode = GetResourceString(143430) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143436) & reportId & GetResourceString(143534)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143582) & reportId & GetResourceString(143682)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143730) & sourceName & GetResourceString(143776) & periodKey & GetResourceString(143802)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(143912) & sourceName & GetResourceString(143948)
        resultQuery = GetResourceString(144020) & AppGlobals.GlobalState.Query
    End Sub


    Public Sub BuildDetailedReport(ByVal reportId As Long, ByVal reportMode As String, ByVal groupId As Long, ByVal title As String, ByVal periodKey As String, ByVal sourceName As String, ByVal filterText As String, ByVal extraText As String, ByVal optionText As String, ByVal startValue As Long, ByVal endValue As Long, ByRef resultQuery As String, ByVal levelValue As Long, ByVal spareValue As Long, ByVal firstFilter As String, ByVal secondFilter As String, ByVal fourthFilter As String, ByVal thirdFilter As String)
        resultQuery = String.Empty

        AppGlobals.GlobalState.Query = GetResourceString(144030)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144090)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144236)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144350)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144386) & periodKey & GetResourceString(144392)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144402) & reportMode & GetResourceString(144408)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144418) & reportId & GetResourceString(144424)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144434) & title & GetResourceString(144442)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144456) & groupId & GetResourceString(144462)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144472) & sourceName & GetResourceString(144478)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144488) & secondFilter & GetResourceString(144494)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144504) & firstFilter & GetResourceString(144510)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144520) & thirdFilter & GetResourceString(144526)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144536) & fourthFilter & GetResourceString(144542)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144552) & AppGlobals.GlobalState.CurrentUser & GetResourceString(144558)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144568) & optionText & GetResourceString(144574)
        If title = GetResourceString(144588) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144604)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144630)
        End If

        If reportMode = GetResourceString(144652) Then
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144658) & reportId & GetResourceString(144708)
        Else
            AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144720) & reportId & GetResourceString(144770)
        End If

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144782) & startValue & GetResourceString(144788)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144800) & endValue & GetResourceString(144806)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144818) & levelValue & GetResourceString(144824)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144834)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144864) & periodKey & GetResourceString(144896)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144934)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(144960)

        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(145018) & periodKey & GetResourceString(145094)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(145170)
        AppGlobals.GlobalState.Query = AppGlobals.GlobalState.Query & GetResourceString(145182)

        resultQuery = GetResourceString(145224) & AppGlobals.GlobalState.Query
    End Sub


End Module
End Namespace
