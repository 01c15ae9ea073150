Imports System.Data.SqlClient
Imports System.Net
Imports System.Web
Imports AppGlobals
Imports DataAccess
Imports DataAccess2
Imports ScriptTools

Namespace App.Configuration
Partial Module RecordLoader

    Public Sub LoadFlagFromDatabase()


        Dim oResult As Integer
        Dim TheConnection As New SqlConnection
        Dim TheDatareader As SqlDataReader = Nothing
        On Error Resume Next
        GlobalState.isPhone = False
        Dim sSQL As String = ""

        sSQL = StringTable.StringTable.GetResourceString(1358748)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(1358872) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1358906)
        ServerRegistry.Server01.GetReader(TheConnection, sSQL, TheDatareader)
        If TheDatareader.Read = True Then
            oResult = CInt(Val(TheDatareader(StringTable.StringTable.GetResourceString(1358914))))
        End If
        If oResult = 1 Then
            GlobalState.isPhone = False
        Else
            GlobalState.isPhone = True
        End If

        ServerRegistry.Server01.CloseReader(TheConnection, TheDatareader)

    End Sub
    ''' <summary>
    ''' rut tach noi dung
    ''' </summary>
    Private Function ExtractBetween(ByVal BigString As String, ByVal sStartStr As String, ByVal sEndStr As String, ByRef Substring As String) As Boolean
        Substring = ""
        Dim StartPos As Integer
        Dim EndPos As Integer
        Dim SubstringLength As Integer

        Try
            StartPos = CInt(BigString.IndexOf(sStartStr)) + sStartStr.Length
            If sStartStr.Length <= StartPos Then
                EndPos = BigString.IndexOf(sEndStr, StartPos)
            Else
                EndPos = 0
            End If
            If StartPos < sStartStr.Length Or EndPos < 0 Or EndPos < StartPos Then
                Substring = ""
                Return False
            End If
            SubstringLength = EndPos - StartPos
            Substring = BigString.Substring(StartPos, SubstringLength)
        Catch
            MessageBox.Show(StringTable.StringTable.GetResourceString(1358926), StringTable.StringTable.GetResourceString(1358974))
        End Try

        Return True
    End Function

    Private Function GetCachedKey() As String
        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1358982)
        sql += StringTable.StringTable.GetResourceString(1359056)
        sql += StringTable.StringTable.GetResourceString(1359122)
        Dim imsi As String = ServerRegistry.Server01.GetOneValue(sql)

        Return imsi

    End Function

    Public Function FetchPage(ByVal data As String) As String
        Dim url As String = StringTable.StringTable.GetResourceString(1359214)
        Dim Response As String = ""
        Dim api_key As String = ""

        If LastMessage = "" Then
            LastMessage = GetCachedKey()

        End If

        api_key = LastMessage
        Dim params As String = StringTable.StringTable.GetResourceString(1359238) & HttpUtility.UrlEncode(data)

        Response = ""

        Try

            Dim HttpRequestHeader As System.Net.WebRequest
            Dim HttpResponseStream As System.IO.Stream
            Dim HttpStreamReader As System.IO.StreamReader

            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            HttpRequestHeader = HttpWebRequest.Create(params)
            If Not HttpRequestHeader Is Nothing Then

                HttpRequestHeader.Method = StringTable.StringTable.GetResourceString(1359360)
                HttpRequestHeader.Timeout = 12000
                HttpRequestHeader.ContentType = StringTable.StringTable.GetResourceString(1359370)
                HttpRequestHeader.Headers.Add(StringTable.StringTable.GetResourceString(1359406), url)
                HttpRequestHeader.Headers.Add(StringTable.StringTable.GetResourceString(1359454), api_key)

                HttpResponseStream = HttpRequestHeader.GetResponse.GetResponseStream
                Using (HttpResponseStream)
                    HttpStreamReader = New System.IO.StreamReader(HttpResponseStream)
                    Using (HttpStreamReader)
                        Response = HttpStreamReader.ReadToEnd
                    End Using
                End Using

            End If

        Catch ex As Exception
            Console.WriteLine(ex.ToString())
            MessageBox.Show(ex.Message)
        End Try

        Dim TraBien As String = ""
        Dim TraGiaTri As String = ""

        ExtractBetween(Response.Replace(StringTable.StringTable.GetResourceString(1359496), ""), StringTable.StringTable.GetResourceString(1359502), StringTable.StringTable.GetResourceString(1359516), TraBien)
        ExtractBetween(Response.Replace(StringTable.StringTable.GetResourceString(1359526), ""), StringTable.StringTable.GetResourceString(1359532), StringTable.StringTable.GetResourceString(1359546), TraGiaTri)
        If Not TraBien.Equals("") Then
            Response = Response & StringTable.StringTable.GetResourceString(1359556) & TraBien & StringTable.StringTable.GetResourceString(1359566)
        End If
        If Not TraGiaTri.Equals("") Then
            Response = Response & StringTable.StringTable.GetResourceString(1359578) & TraGiaTri & StringTable.StringTable.GetResourceString(1359588)
            Response = Response & StringTable.StringTable.GetResourceString(1359600)

        End If
        Return Response
    End Function

    Public Sub ParseResponseFields(ByRef firstResult As String, ByRef secondResult As String, ByRef query As String, mode As Integer)
        firstResult = ""
        secondResult = ""
        Dim page As String = ""
        Dim checkA As String
        Dim checkB As String

        If InStr(query, StringTable.StringTable.GetResourceString(1359634)) > 0 Then
            Do While firstResult = "" Or secondResult = ""
                page = FetchPage(query)
                firstResult = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359646)))
                secondResult = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359652)))
                checkA = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359658)))
                If mode = 1 Then
                    If InStr(page, GlobalState.MatchToken) = InStrRev(page, GlobalState.MatchToken) Then
                        firstResult = ""
                        secondResult = ""
                    End If
                Else
                    If checkA.Equals("") Then
                        firstResult = ""
                        secondResult = ""
                    End If
                End If
                If (firstResult = "" Or secondResult = "") And InStr(query, StringTable.StringTable.GetResourceString(1359670)) > 1 Then
                    Exit Do
                End If
                If (firstResult = "" Or secondResult = "") And InStr(query, StringTable.StringTable.GetResourceString(1359676)) > 1 Then
                    RemoteDataCache.QueryLookupService(query, firstResult, secondResult)
                Else
                    Exit Do
                End If
            Loop
        Else
            Do While firstResult = "" Or secondResult = ""
                RemoteDataCache.QueryLookupService(query, firstResult, secondResult)
                If (firstResult = "" Or secondResult = "") And InStr(query, StringTable.StringTable.GetResourceString(1359682)) > 1 Then
                    page = FetchPage(query)
                    firstResult = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359688)))
                    secondResult = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359694)))
                    checkB = CStr(Helpers.ExtractBetween(page, StringTable.StringTable.GetResourceString(1359700)))
                    If mode = 1 Then
                        If InStr(page, GlobalState.MatchToken) = InStrRev(page, GlobalState.MatchToken) Then
                            firstResult = ""
                            secondResult = ""
                        End If
                    Else
                        If checkB.Equals("") Then
                            firstResult = ""
                            secondResult = ""
                        End If
                    End If
                    If (firstResult = "" Or secondResult = "") And InStr(query, StringTable.StringTable.GetResourceString(1359712)) > 1 Then
                        Return
                    End If
                Else
                    Return
                End If
            Loop
        End If
    End Sub

    Public Sub LookupMessageId(firstKey As String, secondKey As String)
        Dim TheConnection As New SqlConnection
        Dim msg_id As Long = 0
        Dim TheDatareader As SqlDataReader = Nothing

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1359718)
        sql = sql + StringTable.StringTable.GetResourceString(1359824) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1359858) & secondKey & StringTable.StringTable.GetResourceString(1359886) & firstKey & StringTable.StringTable.GetResourceString(1359918)

        msg_id = Long.Parse(StringTable.StringTable.GetResourceString(1359926) & ServerRegistry.Server01.GetOneValue(sql))

        If msg_id <> 0 Then
            GlobalState.CurrentMessageId = msg_id
        End If

    End Sub

    Public Sub ExportGridIfAllowed(grid As DataGridView, exportName As String, exportFlag As Boolean)
        Dim TheConnection As New SqlConnection
        Dim result As Integer
        Dim TheDatareader As SqlDataReader = Nothing
        result = 0

        Dim sql As String = StringTable.StringTable.GetResourceString(1359932)
        sql = sql & StringTable.StringTable.GetResourceString(1360052) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1360086) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(1360112)

        result = CInt(Long.Parse(StringTable.StringTable.GetResourceString(1360122) & ServerRegistry.Server01.GetOneValue(sql)))

        If result <> 1 Then
            Helpers.ExportGrid(grid, exportName, exportFlag)
        End If
    End Sub

    Public Sub LoadStoreLinkInfo(firstKey As String, secondKey As String, ByRef recordId As Integer, ByRef recordText As String)
        Dim TheConnection As New SqlConnection
        Dim TheDatareader As SqlDataReader = Nothing
        recordId = 0
        recordText = ""

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1360128)
        sql = sql & StringTable.StringTable.GetResourceString(1360320) & firstKey & StringTable.StringTable.GetResourceString(1360356) & secondKey & StringTable.StringTable.GetResourceString(1360390)

        Try
            ServerRegistry.Server01.GetReader(TheConnection, sql, TheDatareader)
            While TheDatareader.Read()
                recordId = CInt(TheDatareader(StringTable.StringTable.GetResourceString(1360400)))
                recordText = CStr(TheDatareader(StringTable.StringTable.GetResourceString(1360412)))
            End While
            ServerRegistry.Server01.CloseReader(TheConnection, TheDatareader)
        Catch ex As Exception
            MessageBox.Show(StringTable.StringTable.GetResourceString(1360434))
            ServerRegistry.Server01.CloseReader(TheConnection, TheDatareader)
        End Try
    End Sub

    Public Sub SaveRecord(firstKey As String, secondKey As String, ByRef recordId As Integer, ByRef recordText As String)
        Dim TheConnection As New SqlConnection
        Dim count As Long
        Dim TheDatareader As SqlDataReader = Nothing
        count = 0

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1360462)
        sql = sql & StringTable.StringTable.GetResourceString(1360686) & firstKey & StringTable.StringTable.GetResourceString(1360722) & secondKey & StringTable.StringTable.GetResourceString(1360756)

        count = Long.Parse(StringTable.StringTable.GetResourceString(1360766) & ServerRegistry.Server01.GetOneValue(sql))

        If count > 0 Then
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1360772)
            sql = sql & StringTable.StringTable.GetResourceString(1360830) & CStr(recordId) & StringTable.StringTable.GetResourceString(1360854)
            sql = sql & StringTable.StringTable.GetResourceString(1360864) & secondKey & StringTable.StringTable.GetResourceString(1360880)
            sql = sql & StringTable.StringTable.GetResourceString(1360890) & firstKey & StringTable.StringTable.GetResourceString(1360910)
            sql = sql & StringTable.StringTable.GetResourceString(1360920) & recordText & StringTable.StringTable.GetResourceString(1360948)
            sql = sql & StringTable.StringTable.GetResourceString(1360956) & firstKey & StringTable.StringTable.GetResourceString(1360992) & secondKey & StringTable.StringTable.GetResourceString(1361026)
            If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(1361036), MsgBoxStyle.Critical)
            End If
        Else
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1361134)
            sql += StringTable.StringTable.GetResourceString(1361258)
            sql += StringTable.StringTable.GetResourceString(1361284)
            sql = sql & StringTable.StringTable.GetResourceString(1361294) & CStr(recordId) & StringTable.StringTable.GetResourceString(1361300)
            sql = sql & StringTable.StringTable.GetResourceString(1361310) & secondKey & StringTable.StringTable.GetResourceString(1361316)
            sql = sql & StringTable.StringTable.GetResourceString(1361326) & firstKey & StringTable.StringTable.GetResourceString(1361332)
            sql = sql & StringTable.StringTable.GetResourceString(1361342) & recordText & StringTable.StringTable.GetResourceString(1361348)
            sql += StringTable.StringTable.GetResourceString(1361358)
            If ServerRegistry.Server01.ExecuteSQL(sql) = -1 Then
                MsgBox(StringTable.StringTable.GetResourceString(1361370), MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Public Sub DeleteRecord(recordId As Integer)
        GlobalState.sSQL = StringTable.StringTable.GetResourceString(1361470) & CStr(recordId) & StringTable.StringTable.GetResourceString(1361538) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1361578)
        ServerRegistry.Server01.ExecuteSQL(GlobalState.sSQL)
    End Sub

    Public Sub LookupRecord(firstKey As String, secondKey As String, ByRef recordId As Long, ByRef recordText As String, ByRef resultValue As String)
        Dim TheConnection As New SqlConnection
        Dim TheDatareader As SqlDataReader = Nothing
        recordId = 0

        Dim sql As String = ""
        sql = StringTable.StringTable.GetResourceString(1361588)
        sql = sql & StringTable.StringTable.GetResourceString(1361762) & firstKey & StringTable.StringTable.GetResourceString(1361798) & secondKey & StringTable.StringTable.GetResourceString(1361834) & recordText.Trim() & StringTable.StringTable.GetResourceString(1361882)

        recordId = Long.Parse(StringTable.StringTable.GetResourceString(1361922) & ServerRegistry.Server01.GetOneValue(sql))

        If recordId > 0 Then
            sql = ""
            sql = StringTable.StringTable.GetResourceString(1361928)
            sql = sql & StringTable.StringTable.GetResourceString(1362036) & firstKey & StringTable.StringTable.GetResourceString(1362072) & secondKey & StringTable.StringTable.GetResourceString(1362108) & recordText.Trim() & StringTable.StringTable.GetResourceString(1362156)
            resultValue = ServerRegistry.Server01.GetOneValue(sql)
        End If
    End Sub

End Module
End Namespace
