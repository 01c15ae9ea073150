' Assembles one request text by appending fixed fragments, fetched from the string table by
' numeric id, onto the shared GlobalState.XMLString, and places caller values between matching
' pairs of fragments. Four spots choose between two alternate fragments, depending on whether
' KeyValue equals a given table entry. The finished text stays in GlobalState.XMLString and is
' also copied to the ByRef XMLData, so callers may read either. The shared buffer is reset at the
' start of each call, so it only ever holds the most recent request, and two calls running at once
' would build into the same field.
Imports AppGlobals

Namespace App.DataAccess
Partial Module ReportBuilder
    ''' <summary>
    ''' Values are placed into the text through the &amp; operator without conversion logic of their
    ''' own: strings go in unchanged, and a Long goes in as plain decimal text, so a SchID of 1024
    ''' appears as 1024. A Nothing string argument adds nothing rather than raising an error.
    ''' </summary>
    Public Sub BuildRequest(ByVal SchID As Long, ByVal KeyValue As String, ByVal DeptID As Long, ByVal DeptKey As String, ByVal DeptAddress As String, ByVal SimID As String, ByVal SimName As String, ByVal MatNo As String, ByVal MatName As String, ByVal StartWH As Long, ByVal EndWH As Long, ByRef XMLData As String, ByVal IsPassStation As String, ByVal Barcode2 As String, ByVal ReUse As Long, ByVal SuggestUse As String, ByVal IsUsePM As Long, ByVal PMUseDate As String)
        ' XMLData is cleared before any lookup runs, so it does not keep a caller's earlier value
        ' while the new text is being built.
        XMLData = ""

        ' This line is a plain assignment, not an append, so whatever an earlier call left in the
        ' shared buffer is discarded. Every later line appends, so the order of these statements
        ' is exactly the order of the output.
        GlobalState.XMLString = StringTable.StringTable.GetResourceString(125244)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125306)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125430)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125644)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125730)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125748)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125766)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125784)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125806)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125828)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125850)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125894)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125916)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125938)
        ' KeyValue is compared with VB's = operator, so case handling follows the project's Option
        ' Compare setting, and a Nothing KeyValue compares equal to an empty string. Exactly one
        ' of the two fragments is appended either way, so the output always gains one piece here.
        If KeyValue = StringTable.StringTable.GetResourceString(125964) Then
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(125970)
        Else
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126046)
        End If
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126122)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126144)
        ' This is the same two-way choice, but it tests KeyValue against the entry with its own
        ' id, so each of the four tests can match a different key. A value that matches none of
        ' them takes every Else fragment.
        If KeyValue = StringTable.StringTable.GetResourceString(126170) Then
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126176)
        Else
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126232)
        End If
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126288)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126310)
        ' This third KeyValue choice sits between fixed fragments on both sides. Moving it would
        ' shift where the chosen fragment lands relative to its neighbours.
        If KeyValue = StringTable.StringTable.GetResourceString(126338) Then
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126344)
        Else
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126398)
        End If
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126452)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126466)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126482)
        ' From here on, each value is wrapped by an opening and a closing fragment in the same
        ' statement. PMUseDate goes in as the caller's string, with no date parsing or formatting
        ' here.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126496) & PMUseDate & StringTable.StringTable.GetResourceString(126506)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126514)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126534)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126546)
        ' DeptAddress is inserted here and again a few lines below with different surrounding
        ' fragments, so the same address appears twice in the output.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126576) & DeptAddress & StringTable.StringTable.GetResourceString(126584)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126616) & SimID & StringTable.StringTable.GetResourceString(126624)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126652) & SimName & StringTable.StringTable.GetResourceString(126662)
        ' This fourth KeyValue choice falls between the SimName pair and the SchID pair, so its
        ' fragment always lands between those two values.
        If KeyValue = StringTable.StringTable.GetResourceString(126688) Then
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126694)
        Else
            GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126724)
        End If
        ' SchID is written here and again after MatNo. Both copies come from the same argument, so
        ' they always agree.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126754) & SchID & StringTable.StringTable.GetResourceString(126762)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126784) & DeptKey & StringTable.StringTable.GetResourceString(126794)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126820) & DeptID & StringTable.StringTable.GetResourceString(126830)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126856) & DeptAddress & StringTable.StringTable.GetResourceString(126866)
        ' The user value is not a parameter. It is read from GlobalState.CurrentUser when this
        ' line runs, so whatever that field holds at that moment is what gets written.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126898) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(126908)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126938)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(126978) & MatName & StringTable.StringTable.GetResourceString(126988)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127018) & MatNo & StringTable.StringTable.GetResourceString(127028)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127062) & SchID & StringTable.StringTable.GetResourceString(127072)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127106) & Barcode2 & StringTable.StringTable.GetResourceString(127116)
        ' ReUse, like IsUsePM below, is a Long written as decimal text, so 0 becomes 0 and -1
        ' becomes -1. No mapping to words or booleans happens here.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127144) & ReUse & StringTable.StringTable.GetResourceString(127154)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127186) & SuggestUse & StringTable.StringTable.GetResourceString(127196)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127224) & IsUsePM & StringTable.StringTable.GetResourceString(127234)
        ' The remaining fragments take no caller values, so this tail of the text is identical for
        ' every call.
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127264)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127278)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127308)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127320)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127482)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127498)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127532)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127544)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127594)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127646)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127702)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127774)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127790)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127824)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127836)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127886)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127938)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(127994)
        GlobalState.XMLString = GlobalState.XMLString & StringTable.StringTable.GetResourceString(128066)

        ' The same text ends up in both the shared buffer and XMLData. Reassigning XMLData
        ' afterward leaves GlobalState.XMLString unchanged, because String values are immutable
        ' and assignment only rebinds the variable.
        XMLData = GlobalState.XMLString

    End Sub
End Module
End Namespace
