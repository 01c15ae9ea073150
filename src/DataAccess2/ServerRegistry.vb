' Keeps twenty-four database endpoints as module-level DBClass instances, each built from a
' resource-table string and port 1433, plus seven routines that repoint one endpoint each. Each
' ConfigureServer routine writes host, database name and port into GlobalState. It then passes
' those values, together with GlobalState's UserName and Password, to SetServer on its target
' endpoint. As a result the globals describe whichever routine ran last. Five read-only properties
' give second names to five endpoints, and the nested Database class forwards every shared call to
' Server01.
Imports System.IO
Imports ZENNENO
Imports AppGlobals

Namespace DataAccess2
''' <summary>
''' As a Module, all members are shared and can be reached unqualified from files importing this
''' namespace; its field initializers run in textual order before first use.
''' </summary>
Module ServerRegistry
    ''' <summary>
    ''' Targets Server15. Resetting the port to 1433 first stops a 5606 left by an earlier routine
    ''' from carrying over; the file check below is the only step that can raise it.
    ''' GlobalState.UserName and Password must already be set, since this routine reads them but
    ''' never writes them.
    ''' </summary>
    Sub ConfigureServerOne()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        ' The host is three resource strings joined end to end and the database name is four, with
        ' no separator added between the pieces.
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334348) & StringTable.StringTable.GetResourceString(1334356) & StringTable.StringTable.GetResourceString(1334364)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334374) & StringTable.StringTable.GetResourceString(1334386) & StringTable.StringTable.GetResourceString(1334402) & StringTable.StringTable.GetResourceString(1334416)
        ' The check runs against the local file system at call time, so the same build connects on
        ' 1433 on one machine and 5606 on another; a path that does not exist simply leaves 1433.
        If File.Exists(StringTable.StringTable.GetResourceString(1334426)) = True Then
            GlobalState.ServerPort = 5606
        End If
        ' The values are read back from GlobalState, not held in locals, so GlobalState keeps them
        ' after return until the next Configure routine overwrites them.
        Server15.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps as ConfigureServerOne with its own resource keys; the result goes to Server16.
    ''' </summary>
    Sub ConfigureServerTwo()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334446) & StringTable.StringTable.GetResourceString(1334454) & StringTable.StringTable.GetResourceString(1334462)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334472) & StringTable.StringTable.GetResourceString(1334484) & StringTable.StringTable.GetResourceString(1334500) & StringTable.StringTable.GetResourceString(1334514)
        If File.Exists(StringTable.StringTable.GetResourceString(1334524)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server16.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps with its own keys; targets Server13.
    ''' </summary>
    Sub ConfigureServerThree()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334544) & StringTable.StringTable.GetResourceString(1334552) & StringTable.StringTable.GetResourceString(1334560)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334570) & StringTable.StringTable.GetResourceString(1334582) & StringTable.StringTable.GetResourceString(1334598) & StringTable.StringTable.GetResourceString(1334612)
        If File.Exists(StringTable.StringTable.GetResourceString(1334622)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server13.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps with its own keys; targets Server12. Routine numbers do not follow endpoint
    ''' numbers: One through Seven set Server15, 16, 13, 12, 14, 17 and 18.
    ''' </summary>
    Sub ConfigureServerFour()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334642) & StringTable.StringTable.GetResourceString(1334650) & StringTable.StringTable.GetResourceString(1334658)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334668) & StringTable.StringTable.GetResourceString(1334680) & StringTable.StringTable.GetResourceString(1334696) & StringTable.StringTable.GetResourceString(1334710)
        If File.Exists(StringTable.StringTable.GetResourceString(1334720)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server12.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps with its own keys; targets Server14.
    ''' </summary>
    Sub ConfigureServerFive()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334740) & StringTable.StringTable.GetResourceString(1334748) & StringTable.StringTable.GetResourceString(1334756)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334766) & StringTable.StringTable.GetResourceString(1334778) & StringTable.StringTable.GetResourceString(1334794) & StringTable.StringTable.GetResourceString(1334808)
        If File.Exists(StringTable.StringTable.GetResourceString(1334818)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server14.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps with its own keys; targets Server17.
    ''' </summary>
    Sub ConfigureServerSix()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334838) & StringTable.StringTable.GetResourceString(1334846) & StringTable.StringTable.GetResourceString(1334854)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334864) & StringTable.StringTable.GetResourceString(1334876) & StringTable.StringTable.GetResourceString(1334892) & StringTable.StringTable.GetResourceString(1334906)
        If File.Exists(StringTable.StringTable.GetResourceString(1334916)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server17.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
    ''' <summary>
    ''' Same steps with its own keys; targets Server18.
    ''' </summary>
    Sub ConfigureServerSeven()
        GlobalState.ServerPort = 1433
        GlobalState.ServerHost = ""
        GlobalState.ServerHost = StringTable.StringTable.GetResourceString(1334936) & StringTable.StringTable.GetResourceString(1334944) & StringTable.StringTable.GetResourceString(1334952)
        GlobalState.DatabaseName = StringTable.StringTable.GetResourceString(1334962) & StringTable.StringTable.GetResourceString(1334974) & StringTable.StringTable.GetResourceString(1334990) & StringTable.StringTable.GetResourceString(1335004)
        If File.Exists(StringTable.StringTable.GetResourceString(1335014)) = True Then
            GlobalState.ServerPort = 5606
        End If
        Server18.SetServer(GlobalState.ServerHost, GlobalState.DatabaseName, GlobalState.UserName, GlobalState.Password, GlobalState.ServerPort)
    End Sub
#Region "Database cau hinh"
    ' Thong tin DB van hanh 
    Public Server01 As New DBClass(StringTable.StringTable.GetResourceString(1333820), 1433)
    ''' <summary>
    ''' Each endpoint is constructed from one resource-table string and port 1433 only; host,
    ''' database and credentials come later through SetServer, as the Configure routines above do.
    ''' </summary>
    Public Server02 As New DBClass(StringTable.StringTable.GetResourceString(1333842), 1433)
    Public Server03 As New DBClass(StringTable.StringTable.GetResourceString(1333864), 1433)
    Public Server04 As New DBClass(StringTable.StringTable.GetResourceString(1333886), 1433)
    Public Server05 As New DBClass(StringTable.StringTable.GetResourceString(1333908), 1433)
    Public Server06 As New DBClass(StringTable.StringTable.GetResourceString(1333930), 1433)
    Public Server07 As New DBClass(StringTable.StringTable.GetResourceString(1333952), 1433)
    Public Server08 As New DBClass(StringTable.StringTable.GetResourceString(1333974), 1433)
    Public Server09 As New DBClass(StringTable.StringTable.GetResourceString(1333996), 1433)
    Public Server10 As New DBClass(StringTable.StringTable.GetResourceString(1334018), 1433)
    Public Server11 As New DBClass(StringTable.StringTable.GetResourceString(1334040), 1433)
    Public Server12 As New DBClass(StringTable.StringTable.GetResourceString(1334062), 1433)

    ''' <summary>
    ''' Within this file, Server12 through Server18 are the endpoints the Configure routines
    ''' repoint; the rest keep their constructed settings here.
    ''' </summary>
    Public Server13 As New DBClass(StringTable.StringTable.GetResourceString(1334084), 1433)
    Public Server14 As New DBClass(StringTable.StringTable.GetResourceString(1334106), 1433)
    Public Server15 As New DBClass(StringTable.StringTable.GetResourceString(1334128), 1433)
    Public Server16 As New DBClass(StringTable.StringTable.GetResourceString(1334150), 1433)
    Public Server17 As New DBClass(StringTable.StringTable.GetResourceString(1334172), 1433)
    Public Server18 As New DBClass(StringTable.StringTable.GetResourceString(1334194), 1433)
    Public Server19 As New DBClass(StringTable.StringTable.GetResourceString(1334216), 1433)

    Public Server20 As New DBClass(StringTable.StringTable.GetResourceString(1334238), 1433)

    Public Server21 As New DBClass(StringTable.StringTable.GetResourceString(1334260), 1433)
    Public Server22 As New DBClass(StringTable.StringTable.GetResourceString(1334282), 1433)
    Public Server23 As New DBClass(StringTable.StringTable.GetResourceString(1334304), 1433)
    Public Server24 As New DBClass(StringTable.StringTable.GetResourceString(1334326), 1433)
#End Region

    ' Other names of the servers above: the database of every screen is Server01, the card
    ' terminals' servers are Server02 (KCP) and Server03 (KICC), the agency database is Server10,
    ' the secondary server of ReportBuilder.ConfigureSecondaryServer is Server11 and the agency
    ' icon server of DBconnection_아이콘대리점 is Server23.
    Public ReadOnly Property CommonDatabase As DBClass = Server02
    ''' <summary>
    ''' These property initializers come after the field block, so they run after it and capture the
    ''' constructed endpoints; moved above the fields they would capture Nothing. Each holds the
    ''' reference taken at that moment and, being ReadOnly, is never re-pointed.
    ''' </summary>
    Public ReadOnly Property SqlExecutor As DBClass = Server03
    Public ReadOnly Property AgencyDatabase As DBClass = Server10
    Public ReadOnly Property DatabaseGateway As DBClass = Server11
    Public ReadOnly Property DatabaseClient As DBClass = Server23

    ''' <summary>
    ''' Server01 under the name the screens use; its members hand on to Server01, so that both
    ''' Database.ExecuteSQL(...) and the bare calls of files that import it reach the one server.
    ''' </summary>
    Public NotInheritable Class Database
        ''' <summary>
        ''' The optional port defaults to 1433, the same port the endpoints are built with;
        ''' repointing here changes Server01 for every caller, including direct users of Server01.
        ''' </summary>
        Public Shared Sub SetServer(ByVal sServerIp As String, ByVal sDBName As String, ByVal sUserID As String, ByVal sPassword As String, Optional ByVal iServerPort As Integer = 1433)
            Server01.SetServer(sServerIp, sDBName, sUserID, sPassword, iServerPort)
        End Sub
        ''' <summary>
        ''' The Long result is passed back exactly as Server01 returns it.
        ''' </summary>
        Public Shared Function ExecuteSQL(ByVal sSQL As String) As Long
            Return Server01.ExecuteSQL(sSQL)
        End Function
        ''' <summary>
        ''' ByRef lets Server01 assign the caller's own connection and reader variables; the same
        ''' pair of ByRef types is filled by GetReader below.
        ''' </summary>
        Public Shared Function CloseReader(ByRef conDB As SqlClient.SqlConnection, ByRef reader As SqlClient.SqlDataReader) As Boolean
            Return Server01.CloseReader(conDB, reader)
        End Function
        Public Shared Function GetOneValue(ByVal sSQL As String) As String
            Return Server01.GetOneValue(sSQL)
        End Function
        ''' <summary>
        ''' The connection and reader come back through the ByRef arguments, and the Boolean is
        ''' Server01's own report of the outcome.
        ''' </summary>
        Public Shared Function GetReader(ByRef conDB As SqlClient.SqlConnection, ByVal sSQL As String, ByRef reader As SqlClient.SqlDataReader) As Boolean
            Return Server01.GetReader(conDB, sSQL, reader)
        End Function
        ''' <summary>
        ''' The adapter and table are handed back through ByRef, so the caller's variables hold
        ''' whatever Server01 assigns, alongside its Boolean result.
        ''' </summary>
        Public Shared Function GetDatatable(ByVal sSQL As String, ByRef adapter As SqlClient.SqlDataAdapter, ByRef dt As DataTable) As Boolean
            Return Server01.GetDatatable(sSQL, adapter, dt)
        End Function
        ''' <summary>
        ''' Both date-time variants are forwarded separately, and each is answered by Server01.
        ''' </summary>
        Public Shared Function GetSqlDateTime() As String
            Return Server01.GetSqlDateTime()
        End Function
        Public Shared Function GetSqlDateTime2() As String
            Return Server01.GetSqlDateTime2()
        End Function
        ''' <summary>
        ''' This reads Server01's stored error, so it reflects the most recent failure on Server01
        ''' by any route, not only calls made through this class.
        ''' </summary>
        Public Shared Function GetLastErrorString() As String
            Return Server01.GetLastErrorString()
        End Function
        ''' <summary>
        ''' The lock key is forwarded unchanged, and the Boolean comes straight from Server01.
        ''' </summary>
        Public Shared Function LockFree(ByVal sLockUserKey As String) As Boolean
            Return Server01.LockFree(sLockUserKey)
        End Function
    End Class

End Module
End Namespace
