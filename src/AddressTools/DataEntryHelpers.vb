' Provides small data-entry helpers: fetching the server's time text, stamping the local time,
' checking an identifier's length by its prefix, mapping a district string to a community value
' for the active database, and finding a value in a grid by a key column. The routines are
' independent of each other: none calls another, and the module keeps no state of its own.
' ResolveCodeDescription is the only one that reads outside state, the global database name.
' Results go back through ByRef parameters, except for IsValidCode, which returns a Boolean.
Namespace AddressTools
Module DataEntryHelpers
    ''' <summary>
    ''' The caller's variable is overwritten with whatever string GetSqlDateTime returns. Nothing is
    ''' parsed or reformatted here, so the caller receives the database call's text exactly as
    ''' produced.
    ''' </summary>
    Public Sub ReadServerTime(ByRef serverTime As String)
        serverTime = DataAccess2.ServerRegistry.Database.GetSqlDateTime()
    End Sub

    ''' <summary>
    ''' Both outputs come from a single read of the local clock, so the date text always agrees with
    ''' the Date value even around midnight. dateText is a four-digit year, two-digit month and
    ''' two-digit day joined by hyphens, with the time of day dropped.
    ''' </summary>
    Public Sub GetCurrentTimestamp(ByRef currentTime As Date, ByRef dateText As String)
        currentTime = Now
        dateText = Format(currentTime, "yyyy-MM-dd")
    End Sub
    ''' <summary>
    ''' Only the length is checked, chosen by the leading characters, and the content is not
    ''' examined. A value starting with "86" needs more than 10 characters after trimming, "810"
    ''' needs at least 13 after trimming, "852" at least 13 untrimmed, and anything else at least 12
    ''' untrimmed. An empty string matches no prefix, and its length of 0 is under 12, so it returns
    ''' False.
    ''' </summary>
    Public Function IsValidCode(ByVal 身分证 As String) As Boolean
        ' No input can start with more than one of "86", "810" and "852", so the order of these
        ' tests does not change the result. Mid returns whatever characters exist, so a
        ' one-character input compares as that single character and falls to the final Else.
        If Mid(身分证, 1, 2) = "86" Then
            ' The Then branch is empty, so a value that is long enough simply reaches Return True.
            ' For example, "86" followed by nine digits is 11 characters and passes, while "86"
            ' followed by eight digits is 10 characters and returns False.
            If Len(身分证.Trim) > 10 Then
            Else
                Return False
            End If
        ElseIf Mid(身分证, 1, 3) = "810" Then
            If Len(身分证.Trim) < 13 Then
                Return False
            End If
        ElseIf Mid(身分证, 1, 3) = "852" Then
            ' Here and in the Else branch the length is taken without trimming, so surrounding
            ' spaces count. A twelve-character value starting with "852" plus one trailing space
            ' measures 13 and passes.
            If Len(身分证) < 13 Then
                Return False
            End If
        Else
            If Len(身分证) < 12 Then
                Return False
            End If
        End If
        Return True
    End Function

#Region "身分证转社区"

    ''' <summary>
    ''' The outer Select chooses a group by the global database name, and the inner Select maps the
    ''' cleaned s行政区 to a string-table entry for s社区. s社区 is written only where a branch assigns it,
    ''' so in groups without a Case Else an unmatched district leaves the caller's value unchanged.
    ''' 报错 is cleared on entry, and only the first two database groups set it again.
    ''' </summary>
    Public Sub ResolveCodeDescription(ByVal 身分证 As String, ByVal s行政区 As String, ByRef s社区 As String, ByRef 报错 As String)
        ' s行政区 is ByVal, so removing every occurrence of "街道" changes only the local copy. The
        ' comparisons below then match a district written either with or without that substring.
        s行政区 = Replace(s行政区, "街道", "")
        报错 = ""
        ' Select Case compares the name against each listed resource string in turn and stops at
        ' the first equal one, so GetResourceString runs once per comparison until a match. A
        ' database name equal to none of the listed strings leaves s社区 as it was passed in and 报错
        ' empty.
        Select Case AppGlobals.GlobalState.DatabaseName
            Case StringTable.StringTable.GetResourceString(1387608), StringTable.StringTable.GetResourceString(1387628),
                 StringTable.StringTable.GetResourceString(1387648), StringTable.StringTable.GetResourceString(1387668),
                 StringTable.StringTable.GetResourceString(1387684), StringTable.StringTable.GetResourceString(1387708)
                ' This inner Select has no Case Else, so an unmatched s行政区 keeps the caller's s社区.
                ' The 报错 assignment after End Select still runs whichever branch was taken,
                ' including no branch at all.
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1387728), StringTable.StringTable.GetResourceString(1387738),
                         StringTable.StringTable.GetResourceString(1387748), StringTable.StringTable.GetResourceString(1387758),
                         StringTable.StringTable.GetResourceString(1387768), StringTable.StringTable.GetResourceString(1387778),
                         StringTable.StringTable.GetResourceString(1387788), StringTable.StringTable.GetResourceString(1387798),
                         StringTable.StringTable.GetResourceString(1387808), StringTable.StringTable.GetResourceString(1387818),
                         StringTable.StringTable.GetResourceString(1387826)
                        s社区 = StringTable.StringTable.GetResourceString(1387836)
                    Case StringTable.StringTable.GetResourceString(1387850), StringTable.StringTable.GetResourceString(1387860),
                         StringTable.StringTable.GetResourceString(1387872), StringTable.StringTable.GetResourceString(1387882),
                         StringTable.StringTable.GetResourceString(1387892), StringTable.StringTable.GetResourceString(1387900),
                         StringTable.StringTable.GetResourceString(1387910), StringTable.StringTable.GetResourceString(1387920),
                         StringTable.StringTable.GetResourceString(1387930), StringTable.StringTable.GetResourceString(1387940),
                         StringTable.StringTable.GetResourceString(1387952), StringTable.StringTable.GetResourceString(1387962),
                         StringTable.StringTable.GetResourceString(1387972), StringTable.StringTable.GetResourceString(1387982),
                         StringTable.StringTable.GetResourceString(1387992), StringTable.StringTable.GetResourceString(1388002),
                         StringTable.StringTable.GetResourceString(1388010), StringTable.StringTable.GetResourceString(1388020),
                         StringTable.StringTable.GetResourceString(1388030), StringTable.StringTable.GetResourceString(1388040)
                        s社区 = StringTable.StringTable.GetResourceString(1388052)
                    Case StringTable.StringTable.GetResourceString(1388070), StringTable.StringTable.GetResourceString(1388080),
                         StringTable.StringTable.GetResourceString(1388090), StringTable.StringTable.GetResourceString(1388100),
                         StringTable.StringTable.GetResourceString(1388110), StringTable.StringTable.GetResourceString(1388120),
                         StringTable.StringTable.GetResourceString(1388130), StringTable.StringTable.GetResourceString(1388140),
                         StringTable.StringTable.GetResourceString(1388150), StringTable.StringTable.GetResourceString(1388160),
                         StringTable.StringTable.GetResourceString(1388170), StringTable.StringTable.GetResourceString(1388180),
                         StringTable.StringTable.GetResourceString(1388190), StringTable.StringTable.GetResourceString(1388200),
                         StringTable.StringTable.GetResourceString(1388208), StringTable.StringTable.GetResourceString(1388218),
                         StringTable.StringTable.GetResourceString(1388228), StringTable.StringTable.GetResourceString(1388238),
                         StringTable.StringTable.GetResourceString(1388246), StringTable.StringTable.GetResourceString(1388254),
                         StringTable.StringTable.GetResourceString(1388264), StringTable.StringTable.GetResourceString(1388272)
                        s社区 = StringTable.StringTable.GetResourceString(1388282)
                End Select
                报错 = StringTable.StringTable.GetResourceString(1388300)
            ' The Case Else below gives this group a fallback resource string, so s社区 is always
            ' assigned here. 报错 is again set unconditionally once the inner Select finishes.
            Case StringTable.StringTable.GetResourceString(1388312), StringTable.StringTable.GetResourceString(1388328),
                 StringTable.StringTable.GetResourceString(1388340), StringTable.StringTable.GetResourceString(1388354)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1388374), StringTable.StringTable.GetResourceString(1388384),
                         StringTable.StringTable.GetResourceString(1388394), StringTable.StringTable.GetResourceString(1388404),
                         StringTable.StringTable.GetResourceString(1388414), StringTable.StringTable.GetResourceString(1388424),
                         StringTable.StringTable.GetResourceString(1388434), StringTable.StringTable.GetResourceString(1388444),
                         StringTable.StringTable.GetResourceString(1388454), StringTable.StringTable.GetResourceString(1388464)
                        s社区 = StringTable.StringTable.GetResourceString(1388472)
                    Case StringTable.StringTable.GetResourceString(1388486), StringTable.StringTable.GetResourceString(1388496),
                         StringTable.StringTable.GetResourceString(1388506), StringTable.StringTable.GetResourceString(1388516),
                         StringTable.StringTable.GetResourceString(1388526), StringTable.StringTable.GetResourceString(1388536),
                         StringTable.StringTable.GetResourceString(1388546), StringTable.StringTable.GetResourceString(1388556),
                         StringTable.StringTable.GetResourceString(1388566), StringTable.StringTable.GetResourceString(1388576),
                         StringTable.StringTable.GetResourceString(1388586), StringTable.StringTable.GetResourceString(1388596),
                         StringTable.StringTable.GetResourceString(1388606), StringTable.StringTable.GetResourceString(1388614),
                         StringTable.StringTable.GetResourceString(1388624), StringTable.StringTable.GetResourceString(1388634),
                         StringTable.StringTable.GetResourceString(1388644), StringTable.StringTable.GetResourceString(1388652)
                        s社区 = StringTable.StringTable.GetResourceString(1388660)
                    Case StringTable.StringTable.GetResourceString(1388678), StringTable.StringTable.GetResourceString(1388688),
                         StringTable.StringTable.GetResourceString(1388698)
                        s社区 = StringTable.StringTable.GetResourceString(1388708)
                    Case Else
                        s社区 = StringTable.StringTable.GetResourceString(1388722)
                End Select
                报错 = StringTable.StringTable.GetResourceString(1388736)
            ' An unmatched district clears s社区 to an empty string instead of keeping the caller's
            ' value. 报错 stays empty for this group.
            Case StringTable.StringTable.GetResourceString(1388748)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1388770), StringTable.StringTable.GetResourceString(1388780),
                         StringTable.StringTable.GetResourceString(1388790), StringTable.StringTable.GetResourceString(1388798),
                         StringTable.StringTable.GetResourceString(1388808)
                        s社区 = StringTable.StringTable.GetResourceString(1388818)
                    Case StringTable.StringTable.GetResourceString(1388838), StringTable.StringTable.GetResourceString(1388848),
                         StringTable.StringTable.GetResourceString(1388858)
                        s社区 = StringTable.StringTable.GetResourceString(1388868)
                    Case StringTable.StringTable.GetResourceString(1388880), StringTable.StringTable.GetResourceString(1388890),
                         StringTable.StringTable.GetResourceString(1388898)
                        s社区 = StringTable.StringTable.GetResourceString(1388908)
                    Case StringTable.StringTable.GetResourceString(1388928), StringTable.StringTable.GetResourceString(1388938),
                         StringTable.StringTable.GetResourceString(1388948), StringTable.StringTable.GetResourceString(1388958),
                         StringTable.StringTable.GetResourceString(1388968)
                        s社区 = StringTable.StringTable.GetResourceString(1388978)
                    Case Else
                        s社区 = ""
                End Select
            ' s行政区 is not consulted in this group; s社区 gets the same resource string for every
            ' district.
            Case StringTable.StringTable.GetResourceString(1388996)
                s社区 = StringTable.StringTable.GetResourceString(1389018)
            ' The only listed district assigns an empty string, and any other district leaves s社区
            ' untouched. This group can therefore clear the value or keep it, but never supply
            ' one.
            Case StringTable.StringTable.GetResourceString(1389028)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389056)
                        s社区 = ""
                End Select
            ' In this group and the single-district groups that follow, only a listed district
            ' assigns s社区; every other district keeps the caller's value.
            Case StringTable.StringTable.GetResourceString(1389072), StringTable.StringTable.GetResourceString(1389084),
                 StringTable.StringTable.GetResourceString(1389096), StringTable.StringTable.GetResourceString(1389106),
                 StringTable.StringTable.GetResourceString(1389116)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389126), StringTable.StringTable.GetResourceString(1389136),
                         StringTable.StringTable.GetResourceString(1389146), StringTable.StringTable.GetResourceString(1389156),
                         StringTable.StringTable.GetResourceString(1389164), StringTable.StringTable.GetResourceString(1389174),
                         StringTable.StringTable.GetResourceString(1389186), StringTable.StringTable.GetResourceString(1389198),
                         StringTable.StringTable.GetResourceString(1389208), StringTable.StringTable.GetResourceString(1389218),
                         StringTable.StringTable.GetResourceString(1389228), StringTable.StringTable.GetResourceString(1389238)
                        s社区 = StringTable.StringTable.GetResourceString(1389248)
                End Select
            Case StringTable.StringTable.GetResourceString(1389258)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389276)
                        s社区 = StringTable.StringTable.GetResourceString(1389286)
                End Select
            Case StringTable.StringTable.GetResourceString(1389298)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389318)
                        s社区 = StringTable.StringTable.GetResourceString(1389328)
                End Select
            Case StringTable.StringTable.GetResourceString(1389344), StringTable.StringTable.GetResourceString(1389356),
                 StringTable.StringTable.GetResourceString(1389370), StringTable.StringTable.GetResourceString(1389384)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389398)
                        s社区 = StringTable.StringTable.GetResourceString(1389408)
                End Select
            ' A district that matches the first case is cleared, the two long lists each assign
            ' their own resource string, and Case Else clears. s社区 is therefore always written in
            ' this group.
            Case StringTable.StringTable.GetResourceString(1389420), StringTable.StringTable.GetResourceString(1389440),
                 StringTable.StringTable.GetResourceString(1389464), StringTable.StringTable.GetResourceString(1389488),
                 StringTable.StringTable.GetResourceString(1389512)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1389530)
                        s社区 = ""
                    Case StringTable.StringTable.GetResourceString(1389548), StringTable.StringTable.GetResourceString(1389558),
                         StringTable.StringTable.GetResourceString(1389568), StringTable.StringTable.GetResourceString(1389578),
                         StringTable.StringTable.GetResourceString(1389588), StringTable.StringTable.GetResourceString(1389598),
                         StringTable.StringTable.GetResourceString(1389608), StringTable.StringTable.GetResourceString(1389618),
                         StringTable.StringTable.GetResourceString(1389628), StringTable.StringTable.GetResourceString(1389638),
                         StringTable.StringTable.GetResourceString(1389648), StringTable.StringTable.GetResourceString(1389658),
                         StringTable.StringTable.GetResourceString(1389668), StringTable.StringTable.GetResourceString(1389678),
                         StringTable.StringTable.GetResourceString(1389686), StringTable.StringTable.GetResourceString(1389696),
                         StringTable.StringTable.GetResourceString(1389704), StringTable.StringTable.GetResourceString(1389714),
                         StringTable.StringTable.GetResourceString(1389724), StringTable.StringTable.GetResourceString(1389734),
                         StringTable.StringTable.GetResourceString(1389744), StringTable.StringTable.GetResourceString(1389754),
                         StringTable.StringTable.GetResourceString(1389764), StringTable.StringTable.GetResourceString(1389774),
                         StringTable.StringTable.GetResourceString(1389784), StringTable.StringTable.GetResourceString(1389794),
                         StringTable.StringTable.GetResourceString(1389804), StringTable.StringTable.GetResourceString(1389814),
                         StringTable.StringTable.GetResourceString(1389824), StringTable.StringTable.GetResourceString(1389834)
                        s社区 = StringTable.StringTable.GetResourceString(1389844)
                    Case StringTable.StringTable.GetResourceString(1389856), StringTable.StringTable.GetResourceString(1389866),
                         StringTable.StringTable.GetResourceString(1389876), StringTable.StringTable.GetResourceString(1389886),
                         StringTable.StringTable.GetResourceString(1389896), StringTable.StringTable.GetResourceString(1389906),
                         StringTable.StringTable.GetResourceString(1389916), StringTable.StringTable.GetResourceString(1389924),
                         StringTable.StringTable.GetResourceString(1389934), StringTable.StringTable.GetResourceString(1389944),
                         StringTable.StringTable.GetResourceString(1389954), StringTable.StringTable.GetResourceString(1389962),
                         StringTable.StringTable.GetResourceString(1389972), StringTable.StringTable.GetResourceString(1389982),
                         StringTable.StringTable.GetResourceString(1389992), StringTable.StringTable.GetResourceString(1390002),
                         StringTable.StringTable.GetResourceString(1390012), StringTable.StringTable.GetResourceString(1390022),
                         StringTable.StringTable.GetResourceString(1390032), StringTable.StringTable.GetResourceString(1390042),
                         StringTable.StringTable.GetResourceString(1390052), StringTable.StringTable.GetResourceString(1390062),
                         StringTable.StringTable.GetResourceString(1390072), StringTable.StringTable.GetResourceString(1390082),
                         StringTable.StringTable.GetResourceString(1390092), StringTable.StringTable.GetResourceString(1390102),
                         StringTable.StringTable.GetResourceString(1390112), StringTable.StringTable.GetResourceString(1390122),
                         StringTable.StringTable.GetResourceString(1390132), StringTable.StringTable.GetResourceString(1390142),
                         StringTable.StringTable.GetResourceString(1390152), StringTable.StringTable.GetResourceString(1390162),
                         StringTable.StringTable.GetResourceString(1390172), StringTable.StringTable.GetResourceString(1390182),
                         StringTable.StringTable.GetResourceString(1390192), StringTable.StringTable.GetResourceString(1390202),
                         StringTable.StringTable.GetResourceString(1390212), StringTable.StringTable.GetResourceString(1390222),
                         StringTable.StringTable.GetResourceString(1390232), StringTable.StringTable.GetResourceString(1390242),
                         StringTable.StringTable.GetResourceString(1390252), StringTable.StringTable.GetResourceString(1390262),
                         StringTable.StringTable.GetResourceString(1390272), StringTable.StringTable.GetResourceString(1390282)
                        s社区 = StringTable.StringTable.GetResourceString(1390294)
                    Case Else
                        s社区 = ""
                End Select
            ' Two named districts get their own strings, and Case Else supplies a default resource
            ' string, so every district in this group receives a string-table value.
            Case StringTable.StringTable.GetResourceString(1390306), StringTable.StringTable.GetResourceString(1390326)
                Select Case s行政区
                    Case StringTable.StringTable.GetResourceString(1390350)
                        s社区 = StringTable.StringTable.GetResourceString(1390360)
                    Case StringTable.StringTable.GetResourceString(1390372)
                        s社区 = StringTable.StringTable.GetResourceString(1390382)
                    Case Else
                        s社区 = StringTable.StringTable.GetResourceString(1390394)
                End Select
        End Select
    End Sub
#End Region
#Region "地址栏位置"
    ''' <summary>
    ''' Scans the grid row by row for the first row whose "x2" text, with underscores removed and
    ''' trimmed, equals ss3 normalized the same way. That row's trimmed "x11" text is copied to
    ''' sValue. When no row matches, sValue is left as the caller set it, so callers should preset
    ''' it.
    ''' </summary>
    Public Sub FindRowValue(ByVal dgv1 As System.Windows.Forms.DataGridView, ByVal ss3 As String, ByRef sValue As String)
        If dgv1.RowCount > -1 Then Else Exit Sub
        Dim s22, s11 As String, i2 As Integer
        s22 = ss3.Trim
        ' Prefixing "_" and then removing every underscore strips all underscores anywhere in the
        ' key, and the final Trim removes spaces this can expose. For example, " 12_3 " trims to
        ' "12_3", becomes "_12_3", and ends as "123"; "_ a" becomes " a" and then "a".
        s22 = ("_" + s22).Replace("_", "").Trim
        ' The loop exits at the first match, so when several rows share the same normalized "x2"
        ' text, the earliest row supplies the value.
        For i2 = 0 To dgv1.RowCount - 1
            ' ToString is called directly on the cell value, so every row scanned before a match
            ' needs a non-Nothing value in "x2". The grid must also have columns named "x2" and
            ' "x11" for the Cells lookups to succeed.
            s11 = dgv1.Rows(i2).Cells("x2").Value.ToString
            s11 = ("_" + s11).Replace("_", "").Trim
            If s11 = s22 Then
                ' Only trimming is applied to the returned text; underscores in "x11" are kept,
                ' unlike the keys compared above.
                sValue = dgv1.Rows(i2).Cells("x11").Value.ToString.Trim
                Exit Sub
            End If
        Next
    End Sub
#End Region


End Module
End Namespace
