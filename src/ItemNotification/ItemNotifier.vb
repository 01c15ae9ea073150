Imports AppGlobals
Imports DataAccess2
Imports Mqtt.Bridge

Namespace ItemNotification
''' <summary>
''' Keeps a module-level table of item names and paired values, loaded from the database by
''' RefreshItems, and turns it into topics and payloads published through MqttService. Most notify
''' routines scan entries 1 to ItemCount and compare each name with GlobalState.originalSlipNo or
''' GlobalState.currentSlipNo. For a match they may add a number taken from PendingOverride or read
''' by LoadPrimaryValue or LoadSecondaryValue. RefreshItems must run first: with ItemCount at zero,
''' every routine except SendValueList returns without publishing. Publishes are paired with a wait
''' that polls IsPublishComplete up to six times, one second apart, and errors are suppressed with
''' On Error Resume Next throughout.
''' </summary>
Module ItemNotifier

    Public EmptyText As String = ""
    ''' <summary>
    ''' When greater than zero, the routines that match originalSlipNo publish this in place of a
    ''' database lookup and then reset it to zero, so it applies to one notification only.
    ''' NotifyMatchingItemSecondary clears it without reading it.
    ''' </summary>
    Public PendingOverride As Int64 = 0
    ''' <summary>
    ''' Slots 0 to 100 at first. RefreshItems fills from index 1 and leaves index 0 blank. It grows
    ''' this array and ItemValues together with ReDim Preserve, so ItemNames(i) and ItemValues(i)
    ''' always form one pair.
    ''' </summary>
    Public ItemNames(100) As String
    ''' <summary>
    ''' Values are kept as text. RefreshItems resets unused slots to "0", which SendValueList relies
    ''' on to skip them.
    ''' </summary>
    Public ItemValues(100) As String
    ''' <summary>
    ''' Index of the last filled pair. Loops run from 1 to this value, and zero means nothing is
    ''' loaded.
    ''' </summary>
    Public ItemCount As Integer = 0
    ''' <summary>
    ''' Written by LoadSecondaryValue: 0 before its query runs, -1 for blank input, no row or any
    ''' error. The named-item notifiers read it as it stands and never reload it.
    ''' </summary>
    Public SecondaryValue As Int64 = 0

    ''' <summary>
    ''' Reads one numeric column for a slip number and date and stores it in
    ''' GlobalState.PrimaryValue. -1 signals blank input, no matching row or any runtime error;
    ''' otherwise the value is Val of the column text.
    ''' </summary>
    Public Sub LoadPrimaryValue(ByVal slipNo As String, ByVal slipDate As String)

        Dim MyConn3 As SqlClient.SqlConnection
        Dim MyReader3 As SqlClient.SqlDataReader = Nothing
        MyConn3 = New SqlClient.SqlConnection
        GlobalState.PrimaryValue = 0

        ' A blank slip number or date gives -1 without touching the database.
        If slipNo = "" Or slipDate = "" Then
            GlobalState.PrimaryValue = -1
            Exit Sub
        End If

        ' From here on a failing statement is skipped. The Err test below turns any such failure
        ' into -1.
        On Error Resume Next

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1335034)
        Dim t_value As String
        ' Single quotes are doubled before the text is embedded as an SQL literal. For example,
        ' O'Neil becomes O''Neil.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1335084) & slipNo.Replace("'", "''") & StringTable.StringTable.GetResourceString(1335118) & slipDate.Replace("'", "''") & StringTable.StringTable.GetResourceString(1335148)
        Call ServerRegistry.Server01.GetReader(MyConn3, GlobalState.SqlText, MyReader3)
        If MyReader3.Read Then
            ' Only the first row is used. A column value of 42 becomes " 42" through Str, then
            ' "42" after Trim, then 42 through Val.
            t_value = Trim(Str("" & MyReader3.Item(StringTable.StringTable.GetResourceString(1335156))))
            GlobalState.PrimaryValue = Val(t_value)
        Else
            GlobalState.PrimaryValue = -1
        End If
        ' This check comes after the If, so an error raised anywhere in the query or the read
        ' overrides whatever value was assigned.
        If Err.Number <> 0 Then GlobalState.PrimaryValue = -1
        ' Reached on every path except the early blank-input exit, so the reader and connection
        ' are handed back even after an error.
        Call ServerRegistry.Server01.CloseReader(MyConn3, MyReader3)

    End Sub

    ''' <summary>
    ''' Follows the same steps as LoadPrimaryValue, with its own query text and column. It writes
    ''' the module field SecondaryValue instead of GlobalState.PrimaryValue, and -1 again means
    ''' blank input, no row or an error.
    ''' </summary>
    Public Sub LoadSecondaryValue(ByVal slipNo As String, ByVal slipDate As String)

        Dim MyConn3 As SqlClient.SqlConnection
        Dim MyReader3 As SqlClient.SqlDataReader = Nothing
        MyConn3 = New SqlClient.SqlConnection
        SecondaryValue = 0

        If slipNo = "" Or slipDate = "" Then
            SecondaryValue = -1
            Exit Sub
        End If

        On Error Resume Next

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1335166)
        Dim t_value As String
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1335218) & slipNo.Replace("'", "''") & StringTable.StringTable.GetResourceString(1335252) & slipDate.Replace("'", "''") & StringTable.StringTable.GetResourceString(1335280)
        Call ServerRegistry.Server01.GetReader(MyConn3, GlobalState.SqlText, MyReader3)
        If MyReader3.Read Then
            t_value = Trim(Str("" & MyReader3.Item(StringTable.StringTable.GetResourceString(1335288))))
            SecondaryValue = Val(t_value)
        Else
            SecondaryValue = -1
        End If
        If Err.Number <> 0 Then SecondaryValue = -1
        Call ServerRegistry.Server01.CloseReader(MyConn3, MyReader3)

    End Sub

    ''' <summary>
    ''' Publishes the message once per loaded item. The item whose name equals originalSlipNo gets a
    ''' payload that also carries PrimaryValue, and every other item gets one with only its value
    ''' and the message.
    ''' </summary>
    Public Sub NotifyItems(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.originalSlipNo = ItemNames(i) Then

                    ' An override above zero wins. Otherwise the value is read from the database,
                    ' and a failed lookup publishes -1 as it stands.
                    If PendingOverride > 0 Then
                        GlobalState.PrimaryValue = PendingOverride
                    Else
                        LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.SlipDate)
                    End If
                    ' Cleared right after use, so if a second entry has the same name it gets a
                    ' fresh database lookup.
                    PendingOverride = 0

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1335298) & ItemValues(i)

                    Dim payload As String
                    payload = ""
                    payload = StringTable.StringTable.GetResourceString(1335320) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335346) & GlobalState.PrimaryValue & StringTable.StringTable.GetResourceString(1335372) & message & StringTable.StringTable.GetResourceString(1335386)

                    MqttService.Publish(topic, payload)

                Else

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1335398) & ItemValues(i)

                    Dim payload As String
                    payload = ""
                    payload = StringTable.StringTable.GetResourceString(1335420) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335446) & message & StringTable.StringTable.GetResourceString(1335474)

                    MqttService.Publish(topic, payload)
                End If
                ' Runs inside the item loop, so each item may wait up to about six seconds. Ten
                ' slow items could hold the caller for about a minute.
                For waitCount As Integer = 0 To 5
                    If MqttService.IsPublishComplete() = True Then Exit For
                    Threading.Thread.Sleep(1000)
                Next
            Next
        Else
            ' With no items loaded, nothing is published.
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Works like NotifyItems, but a nonzero refValue is added to every payload. Passing zero
    ''' selects the payload forms without it, so zero can never be sent as a reference value.
    ''' </summary>
    Public Sub NotifyItemsWithValue(ByVal message As String, ByVal refValue As Int64)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.originalSlipNo = ItemNames(i) Then

                    If PendingOverride > 0 Then
                        GlobalState.PrimaryValue = PendingOverride
                    Else
                        LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.SlipDate)
                    End If
                    PendingOverride = 0

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1335486) & ItemValues(i)
                    Dim payload As String
                    payload = ""

                    ' Nonzero refValue: the matched item's payload carries refValue, PrimaryValue
                    ' and the message. Zero: it carries PrimaryValue and the message only.
                    If refValue <> 0 Then
                        payload = StringTable.StringTable.GetResourceString(1335508) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335534) & refValue & StringTable.StringTable.GetResourceString(1335546) & GlobalState.PrimaryValue & StringTable.StringTable.GetResourceString(1335558) & message & StringTable.StringTable.GetResourceString(1335572)
                    Else
                        payload = StringTable.StringTable.GetResourceString(1335584) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335610) & GlobalState.PrimaryValue & StringTable.StringTable.GetResourceString(1335636) & message & StringTable.StringTable.GetResourceString(1335650)
                    End If
                    MqttService.Publish(topic, payload)

                Else

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1335662) & ItemValues(i)
                    Dim payload As String
                    payload = ""

                    ' Same choice for items that don't match, which never carry PrimaryValue.
                    If refValue <> 0 Then
                        payload = StringTable.StringTable.GetResourceString(1335684) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335710) & refValue & StringTable.StringTable.GetResourceString(1335722) & message & StringTable.StringTable.GetResourceString(1335736)
                    Else
                        payload = StringTable.StringTable.GetResourceString(1335748) & ItemValues(i) & StringTable.StringTable.GetResourceString(1335774) & message & StringTable.StringTable.GetResourceString(1335802)
                    End If
                    MqttService.Publish(topic, payload)

                End If

                ' The wait runs once per item, as in NotifyItems.
                For waitCount As Integer = 0 To 5
                    If MqttService.IsPublishComplete() = True Then Exit For
                    Threading.Thread.Sleep(1000)
                Next
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Joins the nonzero item values into one separated list and publishes it with the message on a
    ''' single topic. With no items loaded, it instead publishes the message on a topic built from
    ''' GlobalState.GroupId. IsBusy is cleared on both paths.
    ''' </summary>
    Public Sub SendValueList(ByVal message As String)

        On Error Resume Next

        Dim valueList As String = ""
        Dim itemText As String
        Dim i As Integer
        Dim topic As String
        Dim payload As String
        Dim body As String

        If ItemCount > 0 Then
            ' Index 0 is included, but RefreshItems leaves it at "0", so the zero test below drops
            ' it.
            For i = 0 To ItemCount
                itemText = Trim(Str("" & ItemValues(i)))
                ' The text is compared with the number 0. "0" is skipped and "15" is kept.
                If itemText = 0 Then
                    Continue For
                End If
                ' The separator goes only between entries, so the list has no leading separator.
                ' Values 15 and 27 become 15, separator, 27.
                If Not valueList.Equals("") Then
                    valueList &= StringTable.StringTable.GetResourceString(1335814)
                End If
                ' A fixed substring from the string table is removed from each value before it is
                ' appended.
                valueList &= itemText.Replace(StringTable.StringTable.GetResourceString(1335820), "")
            Next
            ' Here the wait comes before the publish, giving any earlier message up to about six
            ' seconds to finish.
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

            topic = StringTable.StringTable.GetResourceString(1335826)
            payload = ""
            body = StringTable.StringTable.GetResourceString(1335850) & message & StringTable.StringTable.GetResourceString(1335892)
            payload = StringTable.StringTable.GetResourceString(1335904) & body & StringTable.StringTable.GetResourceString(1335954) & valueList & StringTable.StringTable.GetResourceString(1335982)

            MqttService.Publish(topic, payload)

        Else
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
            topic = StringTable.StringTable.GetResourceString(1336000) & GlobalState.GroupId
            payload = ""
            payload = StringTable.StringTable.GetResourceString(1336022) & GlobalState.GroupId & StringTable.StringTable.GetResourceString(1336048) & message & StringTable.StringTable.GetResourceString(1336062)

            MqttService.Publish(topic, payload)
        End If

        ' Reached on both branches, and errors don't stop it, so the busy flag is always released.
        GlobalState.IsBusy = False
    End Sub

    ''' <summary>
    ''' Publishes only to the first item whose name equals originalSlipNo, with PrimaryValue in the
    ''' payload, and then stops scanning. The wait still runs once even when nothing matched.
    ''' </summary>
    Public Sub NotifyMatchingItem(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.originalSlipNo = ItemNames(i) Then

                    ' Same override-or-lookup rule as NotifyItems, and the override is consumed
                    ' after use.
                    If PendingOverride > 0 Then
                        GlobalState.PrimaryValue = PendingOverride
                    Else
                        LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.SlipDate)
                    End If
                    PendingOverride = 0

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1336074) & ItemValues(i)
                    Dim payload As String
                    payload = StringTable.StringTable.GetResourceString(1336096) & ItemValues(i) & StringTable.StringTable.GetResourceString(1336122) & GlobalState.PrimaryValue & StringTable.StringTable.GetResourceString(1336152) & message & StringTable.StringTable.GetResourceString(1336166)
                    MqttService.Publish(topic, payload)
                    Exit For
                End If
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Like NotifyMatchingItem, but PrimaryValue is always reloaded from the database and
    ''' PendingOverride is cleared unread. The payload also carries SecondaryValue as currently
    ''' stored, so LoadSecondaryValue has to have run beforehand for it to be current.
    ''' </summary>
    Public Sub NotifyMatchingItemSecondary(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.originalSlipNo = ItemNames(i) Then

                    LoadPrimaryValue(GlobalState.originalSlipNo, GlobalState.SlipDate)
                    PendingOverride = 0

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1336178) & ItemValues(i)
                    Dim payload As String
                    payload = StringTable.StringTable.GetResourceString(1336200) & ItemValues(i) & StringTable.StringTable.GetResourceString(1336226) & SecondaryValue & StringTable.StringTable.GetResourceString(1336238) & GlobalState.PrimaryValue & StringTable.StringTable.GetResourceString(1336250) & message & StringTable.StringTable.GetResourceString(1336264)
                    MqttService.Publish(topic, payload)
                    Exit For
                End If
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Matches on currentSlipNo instead of originalSlipNo and does no database lookup. The first
    ''' matching item gets a payload with SecondaryValue and the message.
    ''' </summary>
    Public Sub NotifyNamedItem(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.currentSlipNo = ItemNames(i) Then

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1336276) & ItemValues(i)
                    Dim payload As String
                    payload = StringTable.StringTable.GetResourceString(1336298) & ItemValues(i) & StringTable.StringTable.GetResourceString(1336324) & SecondaryValue & StringTable.StringTable.GetResourceString(1336336) & message & StringTable.StringTable.GetResourceString(1336350)
                    MqttService.Publish(topic, payload)
                    Exit For
                End If
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same matching and payload fields as NotifyNamedItem, built from different string-table
    ''' entries.
    ''' </summary>
    Public Sub NotifyNamedItemSecondary(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.currentSlipNo = ItemNames(i) Then

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1336362) & ItemValues(i)
                    Dim payload As String
                    payload = StringTable.StringTable.GetResourceString(1336384) & ItemValues(i) & StringTable.StringTable.GetResourceString(1336410) & SecondaryValue & StringTable.StringTable.GetResourceString(1336422) & message & StringTable.StringTable.GetResourceString(1336436)
                    MqttService.Publish(topic, payload)
                    Exit For
                End If
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Matches on currentSlipNo and puts refValue in the payload even when it is zero, unlike
    ''' NotifyItemsWithValue.
    ''' </summary>
    Public Sub NotifyNamedItemWithValue(ByVal message As String, ByVal refValue As Int64)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                If GlobalState.currentSlipNo = ItemNames(i) Then

                    Dim topic As String
                    topic = StringTable.StringTable.GetResourceString(1336448) & ItemValues(i)
                    Dim payload As String
                    payload = StringTable.StringTable.GetResourceString(1336470) & ItemValues(i) & StringTable.StringTable.GetResourceString(1336496) & refValue & StringTable.StringTable.GetResourceString(1336508) & message & StringTable.StringTable.GetResourceString(1336522)
                    MqttService.Publish(topic, payload)
                    Exit For
                End If
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the name and value table from a query filtered by GroupId and FilterText, with
    ''' DatabaseName inserted into the query text. Afterwards it clears IsBusy.
    ''' </summary>
    Public Sub RefreshItems()

        Dim MyConn5 As SqlClient.SqlConnection
        Dim i As Integer
        Dim MyReader5 As SqlClient.SqlDataReader = Nothing
        MyConn5 = New SqlClient.SqlConnection
        On Error Resume Next

        GlobalState.SqlText = StringTable.StringTable.GetResourceString(1336534)
        ' Prefixing "" turns a Nothing value into empty text before quotes are doubled.
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1336642) & ("" & GlobalState.GroupId).Replace("'", "''") & StringTable.StringTable.GetResourceString(1336672) & ("" & GlobalState.FilterText).Replace("'", "''") & StringTable.StringTable.GetResourceString(1336702)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1336738)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1336760)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1336876)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1336916)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1336972) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1337018)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337028)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337070)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337090)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337176)
        GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(1337204) & ("" & GlobalState.GroupId).Replace("'", "''") & StringTable.StringTable.GetResourceString(1337312)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337320)
        GlobalState.SqlText &= StringTable.StringTable.GetResourceString(1337346)

        ' The query runs before the table is cleared. If it fails, the Nothing test in the loop
        ' ends with ItemCount at zero and the table blank.
        Call ServerRegistry.Server01.GetReader(MyConn5, GlobalState.SqlText, MyReader5)

        i = 0
        ' Only slots 0 to 100 are reset. Larger slots left from an earlier grow keep old text, but
        ' no loop reads past ItemCount.
        For i = 0 To 100
            ItemNames(i) = ""
            ItemValues(i) = CStr(0)
        Next
        ItemCount = 0
        Do While MyReader5 IsNot Nothing AndAlso MyReader5.Read
            ItemCount = ItemCount + 1
            ' Grows both arrays by one slot per extra row. The 101st row resizes them to upper
            ' bound 101.
            If ItemCount > UBound(ItemNames) Then
                ReDim Preserve ItemNames(ItemCount)
                ReDim Preserve ItemValues(ItemCount)
            End If
            ' Values go through Str and Trim and names through CStr and Trim, so later name
            ' comparisons see no surrounding spaces.
            ItemValues(ItemCount) = Trim(Str("" & MyReader5.Item(StringTable.StringTable.GetResourceString(1337378))))
            ItemNames(ItemCount) = Trim(CStr(MyReader5.Item(StringTable.StringTable.GetResourceString(1337388))))
        Loop

        Call ServerRegistry.Server01.CloseReader(MyConn5, MyReader5)

        GlobalState.IsBusy = False
    End Sub

    ''' <summary>
    ''' Looks up the values paired with two names. If SenderName and ReceiverName match after
    ''' trimming, it sends one message to the first value carrying both data items. Otherwise it
    ''' sends two messages, one per value, each with its own data.
    ''' </summary>
    Public Sub SendObjectReport(ByVal firstName As Object, ByVal firstData As Object, ByVal secondName As Object, ByVal secondData As Object, ByVal remark As Object)

        On Error Resume Next

        ' An empty table sends nothing.
        If ItemCount > 0 Then
        Else
            Exit Sub
        End If

        Dim firstValue As String = ""
        Dim secondValue As String = ""

        Dim i As Integer
        ' The scan does not stop early, so with duplicate names the last match wins. An unmatched
        ' name leaves its value empty, and the topic is then just the prefix.
        For i = 1 To ItemCount
            If firstName = ItemNames(i) Then
                firstValue = ItemValues(i)
            End If
            If secondName = ItemNames(i) Then
                secondValue = ItemValues(i)
            End If
        Next

        Dim topic As String
        Dim payload As String

        ' This decision uses the GlobalState names, not the two name arguments.
        If GlobalState.SenderName.Trim = GlobalState.ReceiverName.Trim Then

            topic = StringTable.StringTable.GetResourceString(1337400) & firstValue
            payload = StringTable.StringTable.GetResourceString(1337422) & firstValue & StringTable.StringTable.GetResourceString(1337448) & StringTable.StringTable.GetResourceString(1337454) & firstData & StringTable.StringTable.GetResourceString(1337464) & StringTable.StringTable.GetResourceString(1337470) & secondData & StringTable.StringTable.GetResourceString(1337480) & StringTable.StringTable.GetResourceString(1337486) & remark & StringTable.StringTable.GetResourceString(1337516)
            MqttService.Publish(topic, payload)

            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

        Else

            ' Each of the two messages is followed by its own wait, so the second publish starts
            ' only after the first is reported complete or about six seconds pass.
            topic = StringTable.StringTable.GetResourceString(1337528) & firstValue
            payload = StringTable.StringTable.GetResourceString(1337550) & firstValue & StringTable.StringTable.GetResourceString(1337576) & StringTable.StringTable.GetResourceString(1337582) & firstData & StringTable.StringTable.GetResourceString(1337592) & StringTable.StringTable.GetResourceString(1337598) & remark & StringTable.StringTable.GetResourceString(1337628)
            MqttService.Publish(topic, payload)

            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

            topic = StringTable.StringTable.GetResourceString(1337640) & secondValue
            payload = StringTable.StringTable.GetResourceString(1337662) & secondValue & StringTable.StringTable.GetResourceString(1337688) & StringTable.StringTable.GetResourceString(1337694) & secondData & StringTable.StringTable.GetResourceString(1337704) & StringTable.StringTable.GetResourceString(1337710) & remark & StringTable.StringTable.GetResourceString(1337740)
            MqttService.Publish(topic, payload)

            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

        End If
    End Sub

    ''' <summary>
    ''' String version of SendObjectReport. The decision compares firstName with secondName
    ''' themselves, and the differing case sends only one message, to the second value.
    ''' </summary>
    Public Sub SendStringReport(ByVal firstName As String, ByVal secondName As String, ByVal detail As String, ByVal valueText As String, ByVal remark As String)

        On Error Resume Next

        If ItemCount > 0 Then
        Else
            Exit Sub
        End If

        Dim firstValue As String = ""
        Dim secondValue As String = ""

        Dim i As Integer
        For i = 1 To ItemCount
            If firstName = ItemNames(i) Then
                firstValue = ItemValues(i)
            End If
            If secondName = ItemNames(i) Then
                secondValue = ItemValues(i)
            End If
        Next

        Dim topic As String
        Dim payload As String

        ' Equal names: one message to the first value, carrying valueText, detail and remark.
        If firstName.Trim = secondName.Trim Then

            topic = StringTable.StringTable.GetResourceString(1337752) & firstValue
            payload = StringTable.StringTable.GetResourceString(1337774) & firstValue & StringTable.StringTable.GetResourceString(1337800) & valueText & StringTable.StringTable.GetResourceString(1337812) & detail & StringTable.StringTable.GetResourceString(1337824) & remark & StringTable.StringTable.GetResourceString(1337838)
            MqttService.Publish(topic, payload)

            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

        Else

            ' Different names: the message is dropped when Val gives zero. "0" or "abc" sends
            ' nothing, while "12.5" is sent.
            If Val(valueText) = 0 Then Exit Sub

            topic = StringTable.StringTable.GetResourceString(1337850) & secondValue
            payload = StringTable.StringTable.GetResourceString(1337872) & secondValue & StringTable.StringTable.GetResourceString(1337898) & valueText & StringTable.StringTable.GetResourceString(1337910) & remark & StringTable.StringTable.GetResourceString(1337942)
            MqttService.Publish(topic, payload)

            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Sends the same message to every loaded item without any name matching. The wait runs once
    ''' after all publishes rather than per item.
    ''' </summary>
    Public Sub NotifyAllItems(ByVal message As String)

        Dim i As Integer

        On Error Resume Next

        If ItemCount > 0 Then
            For i = 1 To ItemCount
                Dim topic As String
                topic = StringTable.StringTable.GetResourceString(1337954) & ItemValues(i)
                Dim payload As String
                payload = StringTable.StringTable.GetResourceString(1337976) & ItemValues(i) & StringTable.StringTable.GetResourceString(1338002) & message & StringTable.StringTable.GetResourceString(1338016)
                MqttService.Publish(topic, payload)
            Next
            For waitCount As Integer = 0 To 5
                If MqttService.IsPublishComplete() = True Then Exit For
                Threading.Thread.Sleep(1000)
            Next
        Else
            Exit Sub
        End If
    End Sub

End Module
End Namespace
