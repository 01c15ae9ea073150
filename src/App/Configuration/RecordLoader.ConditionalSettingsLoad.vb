Imports System.Web
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2
Namespace App.Configuration
Partial Module RecordLoader
Public Sub LoadSettings(ByRef resultText As String, ByRef unusedText As String, ByRef successText As String, ByVal condition As String)
        Dim serverTime As String
        Dim connection As SqlConnection
        Dim activeValue As Integer
        Dim reader As SqlDataReader
        Dim query As String
        serverTime = ServerRegistry.Server01.GetSqlDateTime
        reader = Nothing
        connection = New SqlConnection

        GlobalState.settingsLoaded = 0
        GlobalState.loadState = 0
        GlobalState.loadCount = 0
        GlobalState.loadCount = 0
        activeValue = 0
            GlobalState.loadStep = 0
            GlobalState.loadMessage = ""
            resultText = ""
        GlobalState.settingNumber03 = 0
        query = ""
        FillText(query)
        query = query & StringTable.StringTable.GetResourceString(1377820)
        query = query & condition

        On Error Resume Next

        ServerRegistry.Server01.GetReader(connection, query, reader)

        Dim hasRow As Boolean = reader.Read()
        If hasRow Then
            GlobalState.loadStep = 0
            GlobalState.loadCount = 0

            GlobalState.settingsLoaded = 1
            GlobalState.loadMessage = StringTable.StringTable.GetResourceString(1377892)

            GlobalState.DatabaseName = reader(StringTable.StringTable.GetResourceString(1377902))
            GlobalState.settingText01 = reader(StringTable.StringTable.GetResourceString(1377914))
            GlobalState.settingText02 = reader(StringTable.StringTable.GetResourceString(1377928))
            GlobalState.settingText03 = reader(StringTable.StringTable.GetResourceString(1377936))
            GlobalState.settingLong01 = CLng(Val(reader(StringTable.StringTable.GetResourceString(1377946))))
            GlobalState.settingNumber01 = reader(StringTable.StringTable.GetResourceString(1377958))
            GlobalState.settingNumber02 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1377976))))

            GlobalState.settingText04 = reader(StringTable.StringTable.GetResourceString(1377988))
            GlobalState.settingLong02 = CLng(Val(reader(StringTable.StringTable.GetResourceString(1378000))))
            activeValue = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378010))))

            GlobalState.settingNumber03 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378022))))


            GlobalState.settingNumber04 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378040))))
            GlobalState.settingNumber05 = CInt(Val(StringTable.StringTable.GetResourceString(1378052) & reader(StringTable.StringTable.GetResourceString(1378058))))
            GlobalState.settingNumber06 = CInt(Val(StringTable.StringTable.GetResourceString(1378076) & reader(StringTable.StringTable.GetResourceString(1378082))))
            GlobalState.settingNumber07 = CInt(Val(StringTable.StringTable.GetResourceString(1378114) & reader(StringTable.StringTable.GetResourceString(1378120))))


            GlobalState.settingNumber08 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378156))))


            GlobalState.settingText05 = reader(StringTable.StringTable.GetResourceString(1378172))

            If activeValue > 0 Then
                GlobalState.settingFlag01 = True
            Else
                GlobalState.settingFlag01 = False
            End If

            Dim inactiveValue As Integer
            inactiveValue = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378182))))
            If inactiveValue > 0 Then
                GlobalState.settingFlag02 = False
            Else
                GlobalState.settingFlag02 = True
            End If

            GlobalState.settingNumber09 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378194))))


            GlobalState.settingText06 = reader(StringTable.StringTable.GetResourceString(1378212))


            GlobalState.settingText07 = reader(StringTable.StringTable.GetResourceString(1378234))

            Dim flagText As String
            Dim logValue As Integer
            Dim rawValue As Object
            Dim extraText As String
            flagText = ""
            flagText = reader(StringTable.StringTable.GetResourceString(1378244))
            If flagText = StringTable.StringTable.GetResourceString(1378256) Then
                GlobalState.settingFlag03 = True
                If GlobalState.settingText07.Trim = "" Then GlobalState.settingFlag03 = False
            Else
                GlobalState.settingFlag03 = False
            End If

            extraText = ""
            flagText = reader(StringTable.StringTable.GetResourceString(1378262))

            If flagText = StringTable.StringTable.GetResourceString(1378274) Then
                GlobalState.settingFlag04 = True
            Else
                GlobalState.settingFlag04 = False
            End If


            GlobalState.settingText08 = reader(StringTable.StringTable.GetResourceString(1378280))
            GlobalState.settingText09 = reader(StringTable.StringTable.GetResourceString(1378290))
            GlobalState.settingText10 = reader(StringTable.StringTable.GetResourceString(1378300))
            GlobalState.settingNumber10 = CInt(If(IsDBNull(reader(StringTable.StringTable.GetResourceString(1378312))), 0, reader(StringTable.StringTable.GetResourceString(1378312))))

            AppSession.CommissionState.ProcessMode = CInt(If(IsDBNull(reader(StringTable.StringTable.GetResourceString(1378328))), 0, reader(StringTable.StringTable.GetResourceString(1378328))))


            logValue = CInt(If(IsDBNull(reader(StringTable.StringTable.GetResourceString(1378344))), 0, reader(StringTable.StringTable.GetResourceString(1378344))))
            If logValue = 1 Then
                GlobalState.logQueries = True
                If GlobalState.settingText07 = "" Then GlobalState.logQueries = False
            Else
                GlobalState.logQueries = False
            End If


            GlobalState.multiplier = CInt(Val(StringTable.StringTable.GetResourceString(1378362) & reader(StringTable.StringTable.GetResourceString(1378368))))
            GlobalState.settingNumber11 = CInt(Val(StringTable.StringTable.GetResourceString(1378392) & reader(StringTable.StringTable.GetResourceString(1378398))))

            resultText = successText
            GlobalState.settingNumber12 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1378420))))
            GlobalState.settingText11 = reader(StringTable.StringTable.GetResourceString(1378436))
            GlobalState.settingText12 = reader(StringTable.StringTable.GetResourceString(1378454))
            GlobalState.settingNumber13 = CInt(Val(StringTable.StringTable.GetResourceString(1378472) & reader(StringTable.StringTable.GetResourceString(1378478))))
            GlobalState.settingText13 = reader(StringTable.StringTable.GetResourceString(1378506))
            GlobalState.settingNumber14 = CInt(Val(StringTable.StringTable.GetResourceString(1378518) & reader(StringTable.StringTable.GetResourceString(1378524))))
            GlobalState.settingNumber15 = CInt(Val(StringTable.StringTable.GetResourceString(1378542) & reader(StringTable.StringTable.GetResourceString(1378548))))
            GlobalState.settingNumber16 = CInt(Val(StringTable.StringTable.GetResourceString(1378570) & reader(StringTable.StringTable.GetResourceString(1378576))))
            GlobalState.settingNumber17 = CInt(Val(StringTable.StringTable.GetResourceString(1378596) & reader(StringTable.StringTable.GetResourceString(1378602))))
            GlobalState.settingText14 = reader(StringTable.StringTable.GetResourceString(1378622))
            GlobalState.settingNumber18 = CInt(Val(StringTable.StringTable.GetResourceString(1378634) & reader(StringTable.StringTable.GetResourceString(1378640))))
            GlobalState.settingNumber19 = CInt(Val(StringTable.StringTable.GetResourceString(1378660) & reader(StringTable.StringTable.GetResourceString(1378666))))
            GlobalState.settingNumber20 = CInt(Val(StringTable.StringTable.GetResourceString(1378686) & reader(StringTable.StringTable.GetResourceString(1378692))))
            GlobalState.settingNumber21 = CInt(Val(StringTable.StringTable.GetResourceString(1378710) & reader(StringTable.StringTable.GetResourceString(1378716))))
            GlobalState.settingText15 = reader(StringTable.StringTable.GetResourceString(1378736))
            GlobalState.settingNumber22 = CInt(Val(StringTable.StringTable.GetResourceString(1378752) & reader(StringTable.StringTable.GetResourceString(1378758))))
            GlobalState.settingNumber23 = CInt(Val(StringTable.StringTable.GetResourceString(1378778) & reader(StringTable.StringTable.GetResourceString(1378784))))
            GlobalState.settingNumber24 = CInt(Val(StringTable.StringTable.GetResourceString(1378808) & reader(StringTable.StringTable.GetResourceString(1378814))))
            GlobalState.settingNumber25 = CInt(Val(StringTable.StringTable.GetResourceString(1378830) & reader(StringTable.StringTable.GetResourceString(1378836))))
            GlobalState.pastCallsFirst = CInt(Val(StringTable.StringTable.GetResourceString(1378860) & reader(StringTable.StringTable.GetResourceString(1378866))))
            GlobalState.settingText16 = reader(StringTable.StringTable.GetResourceString(1378888))

            GlobalState.settingNumber26 = CInt(Val(StringTable.StringTable.GetResourceString(1378906) & reader(StringTable.StringTable.GetResourceString(1378912))))
            GlobalState.settingNumber27 = CInt(Val(StringTable.StringTable.GetResourceString(1378942) & reader(StringTable.StringTable.GetResourceString(1378948))))
            GlobalState.settingNumber28 = CInt(Val(StringTable.StringTable.GetResourceString(1378972) & reader(StringTable.StringTable.GetResourceString(1378978))))
            GlobalState.settingNumber29 = CInt(Val(StringTable.StringTable.GetResourceString(1379000) & reader(StringTable.StringTable.GetResourceString(1379006))))
            GlobalState.settingNumber30 = CInt(Val(StringTable.StringTable.GetResourceString(1379026) & reader(StringTable.StringTable.GetResourceString(1379032))))
            GlobalState.settingNumber31 = CInt(Val(StringTable.StringTable.GetResourceString(1379056) & reader(StringTable.StringTable.GetResourceString(1379062))))

            AppSettings.Defaults.RetryCount = CInt(Val(StringTable.StringTable.GetResourceString(1379086) & reader(StringTable.StringTable.GetResourceString(1379092))))
            AppSettings.Defaults.TimeoutSeconds = CInt(Val(StringTable.StringTable.GetResourceString(1379120) & reader(StringTable.StringTable.GetResourceString(1379126))))

            GlobalState.ownCallSelected = CInt(Val(StringTable.StringTable.GetResourceString(1379140) & reader(StringTable.StringTable.GetResourceString(1379146))))
            GlobalState.Role = CInt(Val(StringTable.StringTable.GetResourceString(1379174) & reader(StringTable.StringTable.GetResourceString(1379180))))
            GlobalState.settingNumber32 = CInt(Val(StringTable.StringTable.GetResourceString(1379202) & reader(StringTable.StringTable.GetResourceString(1379208))))
            GlobalState.settingText17 = "" & reader(StringTable.StringTable.GetResourceString(1379228))
            GlobalState.settingNumber33 = CInt(Val(StringTable.StringTable.GetResourceString(1379242) & reader(StringTable.StringTable.GetResourceString(1379248))))
            GlobalState.settingNumber34 = CInt(Val(StringTable.StringTable.GetResourceString(1379270) & reader(StringTable.StringTable.GetResourceString(1379276))))
            GlobalState.settingNumber35 = CInt(Val(StringTable.StringTable.GetResourceString(1379298) & reader(StringTable.StringTable.GetResourceString(1379304))))
            GlobalState.settingNumber36 = CInt(Val(StringTable.StringTable.GetResourceString(1379332) & reader(StringTable.StringTable.GetResourceString(1379338))))
            GlobalState.settingNumber37 = CInt(Val(StringTable.StringTable.GetResourceString(1379358) & reader(StringTable.StringTable.GetResourceString(1379364))))
            GlobalState.settingNumber38 = CInt(Val(StringTable.StringTable.GetResourceString(1379398) & reader(StringTable.StringTable.GetResourceString(1379404))))
            GlobalState.settingNumber39 = CInt(Val(StringTable.StringTable.GetResourceString(1379434) & reader(StringTable.StringTable.GetResourceString(1379440))))
            GlobalState.hideBalloons = CInt(Val(StringTable.StringTable.GetResourceString(1379470) & reader(StringTable.StringTable.GetResourceString(1379476))))
            GlobalState.remainingTimeSort = CInt(Val(StringTable.StringTable.GetResourceString(1379498) & reader(StringTable.StringTable.GetResourceString(1379504))))
            GlobalState.settingLong03 = CLng(Val(StringTable.StringTable.GetResourceString(1379528) & reader(StringTable.StringTable.GetResourceString(1379534))))
            GlobalState.settingNumber40 = CInt(Val(StringTable.StringTable.GetResourceString(1379560) & reader(StringTable.StringTable.GetResourceString(1379566))))
            GlobalState.settingNumber41 = CInt(Val(StringTable.StringTable.GetResourceString(1379586) & reader(StringTable.StringTable.GetResourceString(1379592))))
            GlobalState.settingNumber42 = CInt(Val(StringTable.StringTable.GetResourceString(1379616) & reader(StringTable.StringTable.GetResourceString(1379622))))
            GlobalState.settingNumber43 = CInt(Val(StringTable.StringTable.GetResourceString(1379638) & reader(StringTable.StringTable.GetResourceString(1379644))))
            GlobalState.settingNumber44 = CInt(Val(StringTable.StringTable.GetResourceString(1379662) & reader(StringTable.StringTable.GetResourceString(1379668))))
            GlobalState.settingNumber45 = CInt(Val(StringTable.StringTable.GetResourceString(1379688) & reader(StringTable.StringTable.GetResourceString(1379694))))
            GlobalState.settingNumber46 = CInt(Val(StringTable.StringTable.GetResourceString(1379710) & reader(StringTable.StringTable.GetResourceString(1379716))))
            GlobalState.settingNumber47 = CInt(Val(StringTable.StringTable.GetResourceString(1379740) & reader(StringTable.StringTable.GetResourceString(1379746))))
            GlobalState.settingNumber48 = CInt(Val(StringTable.StringTable.GetResourceString(1379774) & reader(StringTable.StringTable.GetResourceString(1379780))))
            GlobalState.settingNumber49 = CInt(Val(StringTable.StringTable.GetResourceString(1379798) & reader(StringTable.StringTable.GetResourceString(1379804))))
            GlobalState.settingNumber50 = CInt(Val(StringTable.StringTable.GetResourceString(1379818) & reader(StringTable.StringTable.GetResourceString(1379824))))
            rawValue = reader(StringTable.StringTable.GetResourceString(1379848))
            GlobalState.settingNumber51 = CInt(Val(StringTable.StringTable.GetResourceString(1379866) & ScriptTools.Helpers.ExtractBetween(CStr(rawValue), StringTable.StringTable.GetResourceString(1379872))))
            GlobalState.settingNumber52 = CInt(Val(StringTable.StringTable.GetResourceString(1379888) & reader(StringTable.StringTable.GetResourceString(1379894))))
            GlobalState.settingNumber53 = CInt(Val(StringTable.StringTable.GetResourceString(1379920) & reader(StringTable.StringTable.GetResourceString(1379926))))
            GlobalState.settingNumber54 = CInt(Val(StringTable.StringTable.GetResourceString(1379956) & reader(StringTable.StringTable.GetResourceString(1379962))))
            GlobalState.settingNumber55 = CInt(Val(StringTable.StringTable.GetResourceString(1379986) & reader(StringTable.StringTable.GetResourceString(1379992))))
            GlobalState.settingNumber56 = CInt(Val(StringTable.StringTable.GetResourceString(1380024) & reader(StringTable.StringTable.GetResourceString(1380030))))

            GlobalState.settingNumber57 = CInt(Val(StringTable.StringTable.GetResourceString(1380058) & reader(StringTable.StringTable.GetResourceString(1380064))))
            GlobalState.settingNumber58 = CInt(Val(reader(StringTable.StringTable.GetResourceString(1380084))))
            GlobalState.settingNumber59 = CInt(Val(StringTable.StringTable.GetResourceString(1380108) & reader(StringTable.StringTable.GetResourceString(1380114))))
            GlobalState.settingNumber60 = CInt(Val(StringTable.StringTable.GetResourceString(1380130) & reader(StringTable.StringTable.GetResourceString(1380136))))

            GlobalState.settingNumber61 = CInt(Val(StringTable.StringTable.GetResourceString(1380164) & reader(StringTable.StringTable.GetResourceString(1380170))))
            GlobalState.settingNumber62 = CInt(Val(StringTable.StringTable.GetResourceString(1380186) & reader(StringTable.StringTable.GetResourceString(1380192))))
            GlobalState.settingNumber63 = CInt(Val(StringTable.StringTable.GetResourceString(1380216) & reader(StringTable.StringTable.GetResourceString(1380222))))

        Else
        End If

        ServerRegistry.Server01.CloseReader(connection, reader)


        SelectDatabase(GlobalState.DatabaseName)

        GlobalState.currentIndex = 0
        GlobalState.currentText = ""


        LoadSettings()

    End Sub
End Module
End Namespace
