Imports System.Data.SqlClient
Imports AppGlobals
Namespace App.Configuration
Partial Module RecordLoader
    Public Sub LoadRecord(ByVal getUser As String, ByVal getYyk As String)
        Dim upid As Integer
        Dim ds As SqlClient.SqlDataReader : Dim Str As String : Dim imciList As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()
        ds = Nothing : Dim con As New SqlClient.SqlConnection
        GlobalState.De92NyCcOin = 0 : GlobalState.swp2Ng4XDBG = 0 : GlobalState.wtV2N3ttbtg = 0 : GlobalState.wtV2N3ttbtg = 0
        upid = 0 : GlobalState.sYO2N8rdISX = 0 : GlobalState.eZ22NsFhiSN = "" : GlobalState.agU23hZ6gAW = 0
        Str = "" : FillText(Str)
        Str = Str & StringTable.StringTable.GetResourceString(&H151CA6)
        Str = Str & StringTable.StringTable.GetResourceString(&H151CD4) & Replace(getUser, "'", "''") & StringTable.StringTable.GetResourceString(&H151CF6) & Replace(getYyk, "'", "''") & StringTable.StringTable.GetResourceString(&H151D12)
        On Error Resume Next
        DataAccess2.ServerRegistry.Server01.GetReader(con, Str, ds)
        Dim hasRow As Boolean = ds.Read()
        If hasRow Then
            GlobalState.sYO2N8rdISX = 0 : GlobalState.wtV2N3ttbtg = 0 : GlobalState.De92NyCcOin = 1
            GlobalState.eZ22NsFhiSN = StringTable.StringTable.GetResourceString(&H151D1A)
            GlobalState.DatabaseName = CStr(ds(StringTable.StringTable.GetResourceString(&H151D24)))
            GlobalState.QZJ23f3vkOe = CStr(ds(StringTable.StringTable.GetResourceString(&H151D30)))
            GlobalState.Fnm2yRp16YG = CStr(ds(StringTable.StringTable.GetResourceString(&H151D3E)))
            GlobalState.pf0236S5yGm = CStr(ds(StringTable.StringTable.GetResourceString(&H151D46)))
            GlobalState.aSm230ij6XT = Val(ds(StringTable.StringTable.GetResourceString(&H151D50)))
            GlobalState.cyi23A4BPvx = CInt(ds(StringTable.StringTable.GetResourceString(&H151D5C)))
            GlobalState.SWo2N76G8y0 = Val(ds(StringTable.StringTable.GetResourceString(&H151D6E)))
            GlobalState.dmR23qNZpqX = CStr(ds(StringTable.StringTable.GetResourceString(&H151D7A)))
            GlobalState.aVU23KNFYAU = Val(ds(StringTable.StringTable.GetResourceString(&H151D86)))
            upid = Val(ds(StringTable.StringTable.GetResourceString(&H151D90)))
            GlobalState.agU23hZ6gAW = Val(ds(StringTable.StringTable.GetResourceString(&H151D9C)))
            GlobalState.xsY2NU9GOT7 = CInt(Val(ds(StringTable.StringTable.GetResourceString(&H151DAE))))
            GlobalState.MbO2hcT7b8j = Val(StringTable.StringTable.GetResourceString(&H151DBA) & ds(StringTable.StringTable.GetResourceString(&H151DC0)))
            GlobalState.KLf2hOBVviI = Val(StringTable.StringTable.GetResourceString(&H151DD2) & ds(StringTable.StringTable.GetResourceString(&H151DD8)))
            GlobalState.mQ22WITLVBO = Val(StringTable.StringTable.GetResourceString(&H151DF8) & ds(StringTable.StringTable.GetResourceString(&H151DFE)))
            GlobalState.XJC2LksvoAn = Val(ds(StringTable.StringTable.GetResourceString(&H151E22)))
            GlobalState.ag92gZVFbvg = CStr(ds(StringTable.StringTable.GetResourceString(&H151E32)))
            If 0 < upid Then GlobalState.Kai238HpAaq = True Else GlobalState.Kai238HpAaq = False
            Dim j As Int32 = CInt(Val(ds(StringTable.StringTable.GetResourceString(&H151E3C))))
            If j > 0 Then
                GlobalState.PID2Np9ZDOQ = False
            Else
                GlobalState.PID2Np9ZDOQ = True
            End If
            GlobalState.rIX2WCYPYHV = Val(ds(StringTable.StringTable.GetResourceString(&H151E48)))
            GlobalState.f5Q2WM0AclL = ds(StringTable.StringTable.GetResourceString(&H151E5A))
            GlobalState.t9R2WPESqhy = ds(StringTable.StringTable.GetResourceString(&H151E70))
            Dim Reg As String = ""
            Reg = ds(StringTable.StringTable.GetResourceString(&H151E7A))
            If Reg = StringTable.StringTable.GetResourceString(&H151E86) Then
                GlobalState.z962W5cJK16 = True
                If GlobalState.t9R2WPESqhy.Trim = "" Then
                    GlobalState.z962W5cJK16 = False
                End If
            Else
                GlobalState.z962W5cJK16 = False
            End If
            Dim sCof As String = ""
            Reg = ds(StringTable.StringTable.GetResourceString(&H151E8C))
            If Reg = StringTable.StringTable.GetResourceString(&H151E98) Then
                GlobalState.UFp2WoF6HTu = True
            Else
                GlobalState.UFp2WoF6HTu = False
            End If
            GlobalState.uUc2LvpcAZL = CStr(ds(StringTable.StringTable.GetResourceString(&H151E9E)))
            GlobalState.MPt2LXwTnI7 = ds(StringTable.StringTable.GetResourceString(&H151EA8))
            GlobalState.NZe2LHs0xZ9 = ds(StringTable.StringTable.GetResourceString(&H151EB2))
            GlobalState.Q4o2L6KadOj = CInt(ds(StringTable.StringTable.GetResourceString(&H151EBE)))
            AppSession.CommissionState.ProcessMode = CInt(ds(StringTable.StringTable.GetResourceString(&H151ECE)))
            GlobalState.multiplier = Val(StringTable.StringTable.GetResourceString(&H151EDE) & ds(StringTable.StringTable.GetResourceString(&H151EE4)))
            GlobalState.iTl2yY1J6Z0 = Val(StringTable.StringTable.GetResourceString(&H151EFC) & ds(StringTable.StringTable.GetResourceString(&H151F02)))
            GlobalState.k702NFZhCc5 = Val(ds(StringTable.StringTable.GetResourceString(&H151F18)))
            GlobalState.ywc2yGRFxte = CStr(ds(StringTable.StringTable.GetResourceString(&H151F28)))
            GlobalState.urY2ytCMewG = CStr(ds(StringTable.StringTable.GetResourceString(&H151F3A)))
            GlobalState.uMe2yLfgGPm = Val(StringTable.StringTable.GetResourceString(&H151F4C) & ds(StringTable.StringTable.GetResourceString(&H151F52)))
            GlobalState.Rxr2gM4EYDN = ds(StringTable.StringTable.GetResourceString(&H151F6E))
            GlobalState.rwk2gsJ1wBD = Val(StringTable.StringTable.GetResourceString(&H151F7A) & ds(StringTable.StringTable.GetResourceString(&H151F80)))
            GlobalState.qU22goH7BCR = Val(StringTable.StringTable.GetResourceString(&H151F92) & ds(StringTable.StringTable.GetResourceString(&H151F98)))
            GlobalState.oEj2giU5CDY = Val(StringTable.StringTable.GetResourceString(&H151FAE) & ds(StringTable.StringTable.GetResourceString(&H151FB4)))
            GlobalState.WcC2gBwnBuI = Val(StringTable.StringTable.GetResourceString(&H151FC8) & ds(StringTable.StringTable.GetResourceString(&H151FCE)))
            GlobalState.Tu62gaZQ9kA = ds(StringTable.StringTable.GetResourceString(&H151FE2))
            GlobalState.n0J2gnMqtKm = Val(StringTable.StringTable.GetResourceString(&H151FEE) & ds(StringTable.StringTable.GetResourceString(&H151FF4)))
            GlobalState.CtC2g0V87jV = Val(StringTable.StringTable.GetResourceString(&H152008) & ds(StringTable.StringTable.GetResourceString(&H15200E)))
            GlobalState.BdY28YrhuAe = Val(StringTable.StringTable.GetResourceString(&H152022) & ds(StringTable.StringTable.GetResourceString(&H152028)))
            GlobalState.ngW2g6yxT9M = Val(StringTable.StringTable.GetResourceString(&H15203A) & ds(StringTable.StringTable.GetResourceString(&H152040)))
            GlobalState.vvU2gkXq7DC = CStr(ds(StringTable.StringTable.GetResourceString(&H152054)))
            GlobalState.oqS2gfAylho = Val(StringTable.StringTable.GetResourceString(&H152064) & ds(StringTable.StringTable.GetResourceString(&H15206A)))
            GlobalState.pg22geVqmKL = Val(StringTable.StringTable.GetResourceString(&H15207E) & ds(StringTable.StringTable.GetResourceString(&H152084)))
            GlobalState.aAY2grc9oZQ = Val(StringTable.StringTable.GetResourceString(&H15209C) & ds(StringTable.StringTable.GetResourceString(&H1520A2)))
            GlobalState.CN42gSrCXoD = Val(StringTable.StringTable.GetResourceString(&H1520B2) & ds(StringTable.StringTable.GetResourceString(&H1520B8)))
            GlobalState.pastCallsFirst = Val(StringTable.StringTable.GetResourceString(&H1520D0) & ds(StringTable.StringTable.GetResourceString(&H1520D6)))
            GlobalState.GrR2dwIIljV = ds(StringTable.StringTable.GetResourceString(&H1520EC))
            GlobalState.wh62dDySW0b = Val(StringTable.StringTable.GetResourceString(&H1520FE) & ds(StringTable.StringTable.GetResourceString(&H152104)))
            GlobalState.zFo2dlHltnN = Val(StringTable.StringTable.GetResourceString(&H152122) & ds(StringTable.StringTable.GetResourceString(&H152128)))
            GlobalState.l8V2dtyhkau = Val(StringTable.StringTable.GetResourceString(&H152140) & ds(StringTable.StringTable.GetResourceString(&H152146)))
            GlobalState.q8U2dU5RJrE = Val(StringTable.StringTable.GetResourceString(&H15215C) & ds(StringTable.StringTable.GetResourceString(&H152162)))
            GlobalState.oV22diIQlMN = Val(StringTable.StringTable.GetResourceString(&H152176) & ds(StringTable.StringTable.GetResourceString(&H15217C)))
            GlobalState.ILG2hpuDnWE = Val(StringTable.StringTable.GetResourceString(&H152194) & ds(StringTable.StringTable.GetResourceString(&H15219A)))
            AppSettings.Defaults.RetryCount = Val(StringTable.StringTable.GetResourceString(&H1521B2) & ds(StringTable.StringTable.GetResourceString(&H1521B8)))
            AppSettings.Defaults.TimeoutSeconds = Val(StringTable.StringTable.GetResourceString(&H1521D4) & ds(StringTable.StringTable.GetResourceString(&H1521DA)))
            GlobalState.ownCallSelected = Val(StringTable.StringTable.GetResourceString(&H1521E8) & ds(StringTable.StringTable.GetResourceString(&H1521EE)))
            GlobalState.Role = Val(StringTable.StringTable.GetResourceString(&H15220A) & ds(StringTable.StringTable.GetResourceString(&H152210)))
            GlobalState.s5g2hW9TCSi = Val(StringTable.StringTable.GetResourceString(&H152226) & ds(StringTable.StringTable.GetResourceString(&H15222C)))
            GlobalState.vgy2h3xE2G1 = "" & ds(StringTable.StringTable.GetResourceString(&H152240))
            GlobalState.aIu2hQ7LX1N = Val(StringTable.StringTable.GetResourceString(&H15224E) & ds(StringTable.StringTable.GetResourceString(&H152254)))
            GlobalState.x0A28wtJrjb = Val(StringTable.StringTable.GetResourceString(&H15226A) & ds(StringTable.StringTable.GetResourceString(&H152270)))
            GlobalState.jaf28lVkLon = Val(StringTable.StringTable.GetResourceString(&H15228C) & ds(StringTable.StringTable.GetResourceString(&H152292)))
            GlobalState.aE028GN7GrR = Val(StringTable.StringTable.GetResourceString(&H1522A8) & ds(StringTable.StringTable.GetResourceString(&H1522AE)))
            GlobalState.qef289V7DEW = Val(StringTable.StringTable.GetResourceString(&H1522C2) & ds(StringTable.StringTable.GetResourceString(&H1522C8)))
            GlobalState.alY28EfBB86 = Val(StringTable.StringTable.GetResourceString(&H1522EA) & ds(StringTable.StringTable.GetResourceString(&H1522F0)))
            GlobalState.hideBalloons = Val(StringTable.StringTable.GetResourceString(&H15230E) & ds(StringTable.StringTable.GetResourceString(&H152314)))
            GlobalState.remainingTimeSort = Val(StringTable.StringTable.GetResourceString(&H15232A) & ds(StringTable.StringTable.GetResourceString(&H152330)))
            GlobalState.Fqr28d8yRfu = Val(StringTable.StringTable.GetResourceString(&H152348) & ds(StringTable.StringTable.GetResourceString(&H15234E)))
            GlobalState.I9f28hKJIdD = Val(StringTable.StringTable.GetResourceString(&H15236C) & ds(StringTable.StringTable.GetResourceString(&H152372)))
            GlobalState.Gis288FyWcj = Val(StringTable.StringTable.GetResourceString(&H15238C) & ds(StringTable.StringTable.GetResourceString(&H152392)))
            GlobalState.Qtp2g1cJ2Mo = Val(StringTable.StringTable.GetResourceString(&H1523A6) & ds(StringTable.StringTable.GetResourceString(&H1523AC)))
            GlobalState.YMR286Td6nP = Val(StringTable.StringTable.GetResourceString(&H1523C4) & ds(StringTable.StringTable.GetResourceString(&H1523CA)))
            GlobalState.m8228bAO09e = Val(StringTable.StringTable.GetResourceString(&H1523DA) & ds(StringTable.StringTable.GetResourceString(&H1523E0)))
            GlobalState.w8928P1ybax = Val(StringTable.StringTable.GetResourceString(&H1523F2) & ds(StringTable.StringTable.GetResourceString(&H1523F8)))
            GlobalState.oSj285UcE0k = Val(StringTable.StringTable.GetResourceString(&H15240C) & ds(StringTable.StringTable.GetResourceString(&H152412)))
            GlobalState.fBT28IZg6De = Val(StringTable.StringTable.GetResourceString(&H152422) & ds(StringTable.StringTable.GetResourceString(&H152428)))
            GlobalState.q5O28CkPdPU = Val(StringTable.StringTable.GetResourceString(&H152442) & ds(StringTable.StringTable.GetResourceString(&H152448)))
            GlobalState.au02szCqNuk = Val(StringTable.StringTable.GetResourceString(&H15245E) & ds(StringTable.StringTable.GetResourceString(&H152464)))
            GlobalState.Eib2qm8rmU9 = Val(StringTable.StringTable.GetResourceString(&H152474) & ds(StringTable.StringTable.GetResourceString(&H15247A)))
            GlobalState.MUH2qpIEig3 = Val(StringTable.StringTable.GetResourceString(&H15248C) & ds(StringTable.StringTable.GetResourceString(&H152492)))
            GlobalState.MNN2q4BO61E = Val(StringTable.StringTable.GetResourceString(&H1524A2) & ds(StringTable.StringTable.GetResourceString(&H1524A8)))
            GlobalState.pry2s4f9OoR = Val(StringTable.StringTable.GetResourceString(&H1524B8) & ds(StringTable.StringTable.GetResourceString(&H1524BE)))
            GlobalState.Xic2spbGLBH = Val(StringTable.StringTable.GetResourceString(&H1524D6) & ds(StringTable.StringTable.GetResourceString(&H1524DC)))
            GlobalState.oJV28M08Cmm = Val(StringTable.StringTable.GetResourceString(&H1524F8) & ds(StringTable.StringTable.GetResourceString(&H1524FE)))
            GlobalState.aL028UeZdTR = Val(StringTable.StringTable.GetResourceString(&H152510) & ds(StringTable.StringTable.GetResourceString(&H152516)))
            GlobalState.o4628iwTiKr = Val(StringTable.StringTable.GetResourceString(&H152524) & ds(StringTable.StringTable.GetResourceString(&H15252A)))
            Dim ea = ds(StringTable.StringTable.GetResourceString(&H152542))
            GlobalState.QLV28Hu22Dx = Val(StringTable.StringTable.GetResourceString(&H152554) & ScriptTools.Helpers.ExtractBetween(CStr(ea), StringTable.StringTable.GetResourceString(&H15255A)))
            GlobalState.sLY28OKH8Ew = Val(StringTable.StringTable.GetResourceString(&H15256A) & ds(StringTable.StringTable.GetResourceString(&H152570)))
            GlobalState.JEe2hLpV41C = Val(StringTable.StringTable.GetResourceString(&H15258A) & ds(StringTable.StringTable.GetResourceString(&H152590)))
            GlobalState.AOW2smDSadY = Val(StringTable.StringTable.GetResourceString(&H1525AE) & ds(StringTable.StringTable.GetResourceString(&H1525B4)))
            GlobalState.SCg2sDka7sX = Val(StringTable.StringTable.GetResourceString(&H1525CC) & ds(StringTable.StringTable.GetResourceString(&H1525D2)))
            GlobalState.r5Y2s2LPvFi = Val(StringTable.StringTable.GetResourceString(&H1525F2) & ds(StringTable.StringTable.GetResourceString(&H1525F8)))
            GlobalState.Eqi2hUjMw4u = Val(StringTable.StringTable.GetResourceString(&H152614) & ds(StringTable.StringTable.GetResourceString(&H15261A)))
            GlobalState.w9c2LjrqEq6 = Val(ds(StringTable.StringTable.GetResourceString(&H15262E)))
            Dim bcH As String = CStr(ds(StringTable.StringTable.GetResourceString(&H152646)))
            If bcH.Trim <> "" Then
                If bcH.IndexOf(StringTable.StringTable.GetResourceString(&H152672)) >= 0 Then
                    GlobalState.vFb2sKqGCLl = StringTable.StringTable.GetResourceString(&H15268A)
                    If bcH.IndexOf(StringTable.StringTable.GetResourceString(&H152694)) >= 0 Then
                        GlobalState.vFb2sKqGCLl = StringTable.StringTable.GetResourceString(&H1526AA)
                    End If
                Else
                    If bcH.IndexOf(StringTable.StringTable.GetResourceString(&H1526C0)) >= 0 Then
                        GlobalState.vFb2sKqGCLl = StringTable.StringTable.GetResourceString(&H1526D6)
                    End If
                End If
            Else
                GlobalState.vFb2sKqGCLl = StringTable.StringTable.GetResourceString(&H1526DE)
            End If
            GlobalState.eZS2gwYyEVA = ds(StringTable.StringTable.GetResourceString(&H1526E8))
        Else
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(con, ds) : pP82Pilqrak(GlobalState.DatabaseName) : GlobalState.NfZ2sWQCRXr = 0 : GlobalState.Txf2s3sJmgB = "" : LoadSettings()
    End Sub
End Module
End Namespace
