Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Web
Imports AppGlobals
Imports DataAccess2
Imports ScriptTools
Imports App.Configuration

Namespace DataAccess
Module RemoteDataCache
    Dim randomGenerator As New Random(Date.Now.Second)
    Public CachedValues(10) As String
    Public IsLoaded As Boolean = False
    Public Cursor As Integer = 0
    Public ValueCount As Integer = 0

    Public ActiveToken As String = ""

    ''' <summary>
    ''' Burns between 0 and 9 draws, depending on the current second, before the value that is
    ''' returned. Next excludes its upper bound, so maxValue + 1 makes maxValue reachable.
    ''' </summary>
    Private Function RandomBetween(ByVal minValue As Integer, ByVal maxValue As Integer) As Integer
        For i As Integer = 0 To (Date.Now.Second Mod 10) - 1
            randomGenerator.Next(minValue, maxValue + 1)
        Next
        Return randomGenerator.Next(minValue, maxValue + 1)
    End Function

    ''' <summary>
    ''' Slot 0 holds a single override token. Slots 1..ValueCount hold the rotation pool. A
    ''' non-empty slot 0 is always returned and the pool is never used.
    ''' </summary>
    Public Function NextValue() As String
        If IsLoaded = False Then
            ' The array has 11 slots (0 to 10). All are cleared so that rows missing from either
            ' query read as "".
            For i = 0 To 10
                CachedValues(i) = ""
            Next
            Dim reader As SqlDataReader = Nothing
            Dim connection As New SqlConnection()
            Dim sql As String

            Dim rowIndex As Integer

            sql = StringTable.StringTable.GetResourceString(10920)
            sql = sql & StringTable.StringTable.GetResourceString(10984)
            sql = sql & StringTable.StringTable.GetResourceString(11022)

            ActiveToken = ServerRegistry.Server01.GetOneValue(sql)

            sql = ""
            sql = StringTable.StringTable.GetResourceString(11106)
            sql = sql & StringTable.StringTable.GetResourceString(11170)
            sql = sql & StringTable.StringTable.GetResourceString(11208) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(11242)

            Try
                ServerRegistry.Server01.GetReader(connection, sql, reader)
                ' Only the last row read is kept in slot 0.
                While (reader.Read())
                    CachedValues(0) = reader.Item(StringTable.StringTable.GetResourceString(11316))
                End While
                ServerRegistry.Server01.CloseReader(connection, reader)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(connection, reader)
            End Try

            sql = StringTable.StringTable.GetResourceString(11324)
            sql = sql + StringTable.StringTable.GetResourceString(11388)
            sql = sql + StringTable.StringTable.GetResourceString(11426)
            sql = sql + StringTable.StringTable.GetResourceString(11532)


            rowIndex = 0

            Try
                ServerRegistry.Server01.GetReader(connection, sql, reader)
                ' The pool fills slots 1 to 10 and stops after the tenth row, so ValueCount never
                ' exceeds 10 and stays 0 when no rows come back.
                While (reader.Read())
                    rowIndex = rowIndex + 1
                    CachedValues(rowIndex) = reader.Item(StringTable.StringTable.GetResourceString(11564))
                    ValueCount = rowIndex
                    If rowIndex > 9 Then
                        Exit While
                    End If
                End While
                ServerRegistry.Server01.CloseReader(connection, reader)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(connection, reader)
                Return CachedValues(0)
            End Try

            ' This sets a random start inside the pool. With ValueCount 0 this gives Cursor 1, and
            ' the rotation below then returns slot 1, which is "".
            Cursor = RandomBetween(1, ValueCount)
            IsLoaded = True
        End If

        If CachedValues(0) <> "" Then
            Return CachedValues(0)
        Else
            ' Wrap-around: with ValueCount 3 and Cursor 3, Cursor resets to 0 and then becomes 1,
            ' so slot 1 is returned. Every call advances the cursor by one.
            If Cursor >= ValueCount Then
                Cursor = 0
            End If
            Cursor = Cursor + 1
            Return CachedValues(Cursor)
        End If


    End Function

    Public Function QueryLookupService(ByVal query As String, ByRef firstResult As String, ByRef secondResult As String) As String
        ' The counter is incremented before the check, so calls 1 to 500 go through and call 501
        ' takes the exit path.
        GlobalState.LookupCount += 1
        If GlobalState.LookupCount > 500 Then
            GlobalState.SqlText = ""
            GlobalState.SqlText = StringTable.StringTable.GetResourceString(11572)
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(11680)
            GlobalState.SqlText = GlobalState.SqlText + StringTable.StringTable.GetResourceString(11726)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11758) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(11766)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11776) & GlobalState.SlipDate & StringTable.StringTable.GetResourceString(11784)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11794) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(11802)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11812) & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(11820)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11830) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(11838)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(11846) & GlobalState.UserCode & StringTable.StringTable.GetResourceString(11854)
            ' When ExecuteSQL returns -1 the user is warned, but the file is still written and the
            ' application still exits.
            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
            Else
                MsgBox(StringTable.StringTable.GetResourceString(11862), MsgBoxStyle.Critical)
            End If

            ' OpenMode.Output replaces any existing file. Write emits each value as a quoted,
            ' comma-delimited field.
            FileOpen(1, My.Application.Info.DirectoryPath & StringTable.StringTable.GetResourceString(11916), OpenMode.Output)
            Write(1, GlobalState.CurrentUser)
            Write(1, "")
            Write(1, StringTable.StringTable.GetResourceString(11948))
            Write(1, GlobalState.UsageField1)
            Write(1, GlobalState.UsageField2)
            Write(1, GlobalState.UsageField3)
            Write(1, GlobalState.UsageField4)
            Write(1, GlobalState.UsageField5)
            Write(1, GlobalState.UsageField6)
            Write(1, GlobalState.UsageField7)
            Write(1, GlobalState.UsageField8)
            Write(1, GlobalState.UsageField9)
            Write(1, GlobalState.UsageField10)
            FileClose(1)

            Helpers.ExitApplication()
        End If

        Dim pseudoAPIReturn As String = ""
        ' This call loads the pool on first use. In rotation mode it also moves the cursor, so the
        ' header below gets the following token.
        NextValue()

        Dim secondValue As String = StringTable.StringTable.GetResourceString(11960)
        Dim result As String = ""
        Dim requestUrl As String = StringTable.StringTable.GetResourceString(11968) & HttpUtility.UrlEncode(query)

        Try
            Dim request As WebRequest = WebRequest.Create(requestUrl)

            If request IsNot Nothing Then
                request.Method = StringTable.StringTable.GetResourceString(12084)
                ' 12000 ms is a 12-second timeout. Any network or HTTP error is swallowed, leaving
                ' result as "", which sends the flow to the fallback page fetch.
                request.Timeout = 12000

                request.Headers.Add(StringTable.StringTable.GetResourceString(12094), StringTable.StringTable.GetResourceString(12124) & NextValue())
                Using stream As Stream = request.GetResponse().GetResponseStream()
                    Using reader As New StreamReader(stream)
                        result = reader.ReadToEnd()
                    End Using
                End Using
            End If
        Catch ex As Exception
        End Try

        ' These outputs are overwritten below whenever the primary extraction finds a value.
        SplitPair(result, firstResult, secondResult)

        pseudoAPIReturn = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(12144))
        secondValue = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(12150))
        ' Three distinct status strings are returned: values from the service, values from the
        ' fallback page, or none found.
        If pseudoAPIReturn <> "" Then
            firstResult = pseudoAPIReturn
            secondResult = secondValue
            Return StringTable.StringTable.GetResourceString(12156)
        Else
            result = RecordLoader.FetchPage(query)
            pseudoAPIReturn = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(12164))
            secondValue = Helpers.ExtractBetween(result, StringTable.StringTable.GetResourceString(12170))
            If pseudoAPIReturn <> "" Then
                firstResult = pseudoAPIReturn
                secondResult = secondValue
                Return StringTable.StringTable.GetResourceString(12176)
            Else
                Return StringTable.StringTable.GetResourceString(12184)
            End If

        End If

    End Function

    ''' <summary>
    ''' If the status tag is absent, both values come from the whole response. Otherwise the search
    ''' starts at the marker when it is present, so earlier matches are skipped.
    ''' </summary>
    Public Sub SplitPair(ByVal response As String, ByRef firstValue As String, ByRef secondValue As String)
        Dim statusText As String = Helpers.ExtractBetween(response, StringTable.StringTable.GetResourceString(12192))
        If statusText.Equals("") Then
            firstValue = Helpers.ExtractBetween(response, StringTable.StringTable.GetResourceString(12220))
            secondValue = Helpers.ExtractBetween(response, StringTable.StringTable.GetResourceString(12226))
        Else
            firstValue = ""
            secondValue = ""
            Dim section As String = response
            Dim position As Integer = section.IndexOf(StringTable.StringTable.GetResourceString(12232))
            If position < 0 Then
                firstValue = Helpers.ExtractBetween(response, StringTable.StringTable.GetResourceString(12264))
                secondValue = Helpers.ExtractBetween(response, StringTable.StringTable.GetResourceString(12270))
            Else
                section = section.Substring(position)
                firstValue = Helpers.ExtractBetween(section, StringTable.StringTable.GetResourceString(12276))
                secondValue = Helpers.ExtractBetween(section, StringTable.StringTable.GetResourceString(12282))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first separator splits the value, so later separators stay in the suffix. The
    ''' prefix is cut to 5 characters and the suffix to 20. Each part is then padded to that fixed
    ''' width, so UnpackPair can split the result by position alone.
    ''' </summary>
    Private Function PackPair(ByVal value As Object) As Object
        If "" & value = "" Then Return ""
        Dim separatorPos As Integer = InStr(value, StringTable.StringTable.GetResourceString(12288))
        If separatorPos < 1 Then Return value
        Dim prefixPart As String = Mid(value, 1, separatorPos - 1)
        Dim suffixPart As String = Mid(value, separatorPos + 1)
        If Len(prefixPart) > 5 Then prefixPart = Mid(prefixPart, 1, 5)
        If Len(suffixPart) > 20 Then suffixPart = Mid(suffixPart, 1, 20)

        Dim padded As String = StringTable.StringTable.GetResourceString(12294) & prefixPart
        ' Mid from Length - 4 keeps the last five characters of the padded prefix.
        prefixPart = Mid(padded, padded.Length - 4)
        padded = suffixPart & StringTable.StringTable.GetResourceString(12308)
        suffixPart = Mid(padded, 1, 20)
        Return prefixPart & suffixPart

    End Function

    Private Function UnpackPair(ByVal value As Object) As Object
        ' Only a 25-character value is treated as packed. Anything else, including Nothing, is
        ' returned as plain text.
        If Len("" & value) <> 25 Then
            Return "" & value
        Else
            Dim prefixPart As Object = Mid(value, 1, 5)
            Dim suffixPart As Object = Mid(value, 6, 20)
            Do While Mid(prefixPart, 1, 1) = StringTable.StringTable.GetResourceString(12352)
                prefixPart = Mid(prefixPart, 2)
            Loop
            ' A prefix made entirely of padding becomes the default string rather than "".
            If prefixPart = "" Then prefixPart = StringTable.StringTable.GetResourceString(12358)
            ' Trailing padding is removed, but at least one character is always kept.
            Do While Len(suffixPart) > 1 And Mid(suffixPart, Len(suffixPart), 1) = StringTable.StringTable.GetResourceString(12364)
                suffixPart = Mid(suffixPart, 1, Len(suffixPart) - 1)
            Loop
            Return prefixPart & StringTable.StringTable.GetResourceString(12370) & suffixPart
        End If
    End Function

    Public Function SearchNearbyPlaces(ByVal query As String, ByVal firstPoint As String, ByVal secondPoint As String, ByVal limit As Integer) As String

        Dim formatted As String = ""
        Dim mode As String = ""
        Dim limitText As String = ""

        ' The limit is capped at 200000. A zero or negative limit, or either point empty, sends an
        ' empty limit text and its own mode.
        If 200000 < limit Then limit = 200000
        limitText = limit.ToString()
        mode = StringTable.StringTable.GetResourceString(12376)
        If (firstPoint.Equals("") Or secondPoint.Equals("") Or limit <= 0) Then
            limitText = ""
            mode = StringTable.StringTable.GetResourceString(12396)
        Else
            mode = StringTable.StringTable.GetResourceString(12416)
        End If

        ' Packed 25-character points are expanded before they go into the URL. Other values pass
        ' through as they are.
        firstPoint = UnpackPair(firstPoint)
        secondPoint = UnpackPair(secondPoint)
        Dim requestUrl As String = StringTable.StringTable.GetResourceString(12436) & firstPoint & StringTable.StringTable.GetResourceString(12544) & secondPoint & StringTable.StringTable.GetResourceString(12554) & limitText & StringTable.StringTable.GetResourceString(12574) & mode & StringTable.StringTable.GetResourceString(12590) & HttpUtility.UrlEncode(query)

        Dim response As String = ""
        Try
            Dim request As WebRequest = WebRequest.Create(requestUrl)
            If request IsNot Nothing Then
                request.Method = StringTable.StringTable.GetResourceString(12608)
                request.Timeout = 12000
                request.Headers.Add(StringTable.StringTable.GetResourceString(12618), StringTable.StringTable.GetResourceString(12648) & NextValue())
                Using stream = request.GetResponse().GetResponseStream()
                    Using reader As New StreamReader(stream)
                        response = reader.ReadToEnd()
                    End Using
                End Using
            End If
        Catch ex As Exception
            Return ""
        End Try
        formatted = FormatResults(response)
        Return formatted

    End Function

    Private Function FormatResults(ByVal response As String) As String
        Dim output As String = ""

        Dim remaining As String = response
        Dim block As String = ""
        Dim fieldValue As String = ""
        Dim itemCount As Integer = 0

        ' At most 101 blocks are read per response.
        For pass = 0 To 100
            If (ExtractSection(remaining, StringTable.StringTable.GetResourceString(12668), StringTable.StringTable.GetResourceString(12694), block)) Then
                ' Replace removes every identical copy of the block, so duplicate blocks are
                ' counted once.
                remaining = remaining.Replace(StringTable.StringTable.GetResourceString(12722) & block & StringTable.StringTable.GetResourceString(12748), "")
                block = block.Trim()

                ' Empty blocks are skipped and do not take an item number.
                If block.Equals("") Then
                Else
                    itemCount = itemCount + 1
                    ' A missing tag leaves fieldValue as "", because ExtractSection clears it
                    ' first, so the item still gets that field with an empty value.
                    ExtractSection(block, StringTable.StringTable.GetResourceString(12776), StringTable.StringTable.GetResourceString(12804), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(12834) & itemCount & StringTable.StringTable.GetResourceString(12846) & fieldValue & StringTable.StringTable.GetResourceString(12852) & itemCount & StringTable.StringTable.GetResourceString(12866)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(12872), StringTable.StringTable.GetResourceString(12904), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(12938) & itemCount & StringTable.StringTable.GetResourceString(12952) & fieldValue & StringTable.StringTable.GetResourceString(12958) & itemCount & StringTable.StringTable.GetResourceString(12974)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(12980), StringTable.StringTable.GetResourceString(13022), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13066) & itemCount & StringTable.StringTable.GetResourceString(13082) & fieldValue & StringTable.StringTable.GetResourceString(13088) & itemCount & StringTable.StringTable.GetResourceString(13106)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(13112), StringTable.StringTable.GetResourceString(13122), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13134) & itemCount & StringTable.StringTable.GetResourceString(13144) & fieldValue & StringTable.StringTable.GetResourceString(13150) & itemCount & StringTable.StringTable.GetResourceString(13162)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(13168), StringTable.StringTable.GetResourceString(13178), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13190) & itemCount & StringTable.StringTable.GetResourceString(13200) & fieldValue & StringTable.StringTable.GetResourceString(13206) & itemCount & StringTable.StringTable.GetResourceString(13218)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(13224), StringTable.StringTable.GetResourceString(13248), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13274) & itemCount & StringTable.StringTable.GetResourceString(13284) & fieldValue & StringTable.StringTable.GetResourceString(13290) & itemCount & StringTable.StringTable.GetResourceString(13302)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(13308), StringTable.StringTable.GetResourceString(13326), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13346) & itemCount & StringTable.StringTable.GetResourceString(13356) & fieldValue & StringTable.StringTable.GetResourceString(13362) & itemCount & StringTable.StringTable.GetResourceString(13374)
                    ExtractSection(block, StringTable.StringTable.GetResourceString(13380), StringTable.StringTable.GetResourceString(13406), fieldValue)
                    output = output & StringTable.StringTable.GetResourceString(13434) & itemCount & StringTable.StringTable.GetResourceString(13444) & fieldValue & StringTable.StringTable.GetResourceString(13450) & itemCount & StringTable.StringTable.GetResourceString(13462)
                End If
            Else
                Exit For
            End If
        Next

        ' The item count is appended even when it is 0.
        Return output & StringTable.StringTable.GetResourceString(13468) & itemCount & StringTable.StringTable.GetResourceString(13484)

    End Function

    ''' <summary>
    ''' Returns the text between the first startTag and the next endTag after it. For text
    ''' "&lt;a&gt;x&lt;/a&gt;" with tags "&lt;a&gt;" and "&lt;/a&gt;", the start is 3, the end is 4
    ''' and the section is "x".
    ''' </summary>
    Private Function ExtractSection(ByVal text As String, ByVal startTag As String, ByVal endTag As String, ByRef section As String) As Boolean
        section = ""

        Try
            Dim baslangic As Integer = text.IndexOf(startTag) + startTag.Length
            Dim endIndex As Integer
            ' A missing startTag makes IndexOf return -1, so the start falls below startTag.Length
            ' and the search for endTag is skipped.
            If (startTag.Length <= baslangic) Then
                endIndex = text.IndexOf(endTag, baslangic)
            Else
                endIndex = 0
            End If

            If (baslangic < startTag.Length Or endIndex < 0 Or endIndex < baslangic) Then
                section = ""
                Return False
            End If

            Dim boyut As Integer = endIndex - baslangic
            section = text.Substring(baslangic, boyut)

        Catch
        End Try
        Return True
    End Function

End Module
End Namespace
