Imports System.Data.SqlClient
Imports CefSharp
Imports System.Web
Namespace App.DataAccess
Partial Module ReportBuilder
    Public Sub QueryRecord(ByVal TypeTurb As String, ByRef status As Boolean, ByRef msg As String, ByRef Kod As String, ByVal DT1 As String, ByVal DT2 As String, ByRef SostID As Integer, ByRef Sost As String, ByRef SostKz As String, ByRef KatV As String, ByRef Msr As String, ByRef II As Long, ByRef WwInput As Long, ByRef NerovPars As Long, ByRef FIO As String, ByVal NameAgr As String)
        Dim Cn As New SqlConnection(), rs As SqlDataReader = Nothing, s As Integer
        On Error Resume Next
        Dim CmdText As String = "SELECT TURB_CONTROL.SET_EVENT_TURB("
        CmdText = CmdText & "'', "
        CmdText = CmdText & "'', "
        CmdText = CmdText & "-1) AS SRES"
        Select Case TypeTurb
            Case "0"
                CmdText = CmdText & ",'" & Replace(NameAgr, "'", "''") & "'"
            Case "1"
                CmdText = CmdText & "," & AppGlobals.GlobalState.DatabaseName & ",'" & Replace(DT1, "'", "''") & "'"
            Case "2"
                CmdText = CmdText & "," & AppGlobals.GlobalState.DatabaseName & ",'" & Replace(DT2, "'", "''") & "'"
        End Select
        DataAccess2.ServerRegistry.Server01.GetReader(Cn, CmdText, rs)
        If rs.Read Then
            s = 0
            s = CInt(Val("" & rs.Item("SRES")))
            If (s = 1) Then
                status = True
            Else
                status = False
            End If
            msg = CStr(rs.Item("msg"))
            Kod = CStr(rs.Item("Kod"))
            AppSettings.Defaults.ServerVersion = msg
            AppSettings.Defaults.ServerRegion = Kod
            NerovPars = CLng(Val("" & rs.Item("NP")))
            WwInput = CLng(Val("" & rs.Item("W")))
            FIO = CStr(rs.Item("Fio"))
            AppSettings.Defaults.ServerHost = FIO
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(Cn, rs)
        CmdText = "SELECT TURB_CONTROL.GET_EVENTS("
        CmdText = CmdText & "'', "
        CmdText = CmdText & "'', "
        CmdText = CmdText & "-1) AS SRES"
        Select Case TypeTurb
            Case "0"
                CmdText = CmdText & ",'" & Replace(NameAgr, "'", "''") & "'"
            Case "1"
                CmdText = CmdText & "," & AppGlobals.GlobalState.DatabaseName & ",'" & Replace(DT1, "'", "''") & "'"
            Case "2"
                CmdText = CmdText & "," & AppGlobals.GlobalState.DatabaseName & ",'" & Replace(DT2, "'", "''") & "'"
        End Select
        DataAccess2.ServerRegistry.Server01.GetReader(Cn, CmdText, rs)
        If rs.Read Then
            s = 0
            s = CInt(Val("" & rs.Item("SRES")))
            If (s = 1) Then
                SostID = CInt(Val("" & rs.Item("Sost")))
            Else
                SostID = 0
            End If
            Sost = CStr(rs.Item("Comm"))
            SostKz = CStr(rs.Item("Comm_Kz"))
            KatV = CStr(rs.Item("Msr_Cat"))
            Msr = CStr(rs.Item("Msr"))
            II = CLng(Val("" & rs.Item("I")))
            WwInput = CLng(Val("" & rs.Item("W")))
        End If
        DataAccess2.ServerRegistry.Server01.CloseReader(Cn, rs)
    End Sub

End Module
End Namespace
