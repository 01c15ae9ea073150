' Builds one long notification text from resource fragments and values passed in by the caller. It
' picks one of two templates depending on whether a received value matches the expected one. Each
' fragment is appended one at a time to the shared field GlobalState.cp_Msgx22, and the finished
' text is then copied into the caller's ByRef argument. Each branch overwrites the field before
' appending, so only the latest call's text remains there, and any other code reading the field
' sees that text. The resource table supplies all the fixed wording; this method decides only the
' order, the branching and where caller values are inserted.
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO.Ports
Imports AppGlobals
Namespace App.DataAccess
Partial Module ReportBuilder
    ''' <summary>
    ''' Returns the text through MsgToDisplay rather than as a function value. The text draws on
    ''' mode, number, title, expectedValue, actualValue, detail, user_name and pwd_str, plus the
    ''' global GlobalState.CurrentUser.
    ''' </summary>
    Public Sub BuildMessage(ByVal requestId As Long,
                            ByVal mode As String,
                            ByVal number As Long,
                            ByVal title As String,
                            ByVal expectedValue As String,
                            ByVal actualValue As String,
                            ByVal text1 As String,
                            ByVal text2 As String,
                            ByVal detail As String,
                            ByVal value1 As Long,
                            ByVal value2 As Long,
                            ByRef MsgToDisplay As String,
                            ByVal ownerId As Long,
                            user_name As String,
                            pwd_str As String)
        ' Starts False, but the If below assigns it on both paths, so this initial value never
        ' decides which template is used.
        Dim bolGO As Boolean = False
        ' Both sides are trimmed first, so leading and trailing spaces are ignored: expected "OK "
        ' and actual " OK" match and take the first template, while "OK" and "O K" do not. Letter
        ' case follows the project's Option Compare setting and matters under the default Binary
        ' mode. If either argument is Nothing, calling Trim raises a NullReferenceException before
        ' any text is built.
        If actualValue.Trim = expectedValue.Trim Then
            bolGO = True
        Else
            bolGO = False
        End If
        ' Matching values take this shorter template, which never inserts actualValue, since after
        ' trimming it equals expectedValue.
        If bolGO Then
            ' Plain assignment rather than &= resets the shared field and discards any text an
            ' earlier call left there; every later line in this branch appends to it. Changing
            ' this to &= would make messages pile up across calls.
            GlobalState.cp_Msgx22 = StringTable.StringTable.GetResourceString(105246)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(105306)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(105508)
            ' Each inserted value sits between a pair of fragments, here 105566 and 105572, so
            ' template edits must keep both neighbours in place. Values go in exactly as passed,
            ' and an empty or Nothing mode adds no characters because & treats Nothing as an empty
            ' string.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(105566) & mode & StringTable.StringTable.GetResourceString(105572)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(105582)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(105806)
            ' title appears once in this template, and detail once, two appends later.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106110) & title & StringTable.StringTable.GetResourceString(106124)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106134)
            ' The user name comes from GlobalState.CurrentUser, not from a parameter, so the text
            ' depends on that global being set before this call.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106172) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(106178)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106186) & detail & StringTable.StringTable.GetResourceString(106192)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106202)
            ' mode is compared with resource string 106260 under the same comparison rules as
            ' above. Exactly one of the two following fragments is appended, never both and never
            ' neither.
            If mode = StringTable.StringTable.GetResourceString(106260) Then
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106266)
            Else
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106276)
            End If
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106286)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106570)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(106816)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107100)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107134)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107342)
            ' user_name and pwd_str are placed between three fragments in a single append and
            ' appear once in this template.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107398) & user_name & StringTable.StringTable.GetResourceString(107412) & pwd_str & StringTable.StringTable.GetResourceString(107430)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107440)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107476)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107508)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107522)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107780)
            ' expectedValue is inserted three times in this template: here, and in the appends
            ' that start with 108020 and 108416. Each use has its own surrounding fragments.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107850) & expectedValue & StringTable.StringTable.GetResourceString(107886)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107896)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107914)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(107974)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108004)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108020) & expectedValue & StringTable.StringTable.GetResourceString(108282)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108290)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108312)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108372)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108400)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108416) & expectedValue & StringTable.StringTable.GetResourceString(108564)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108650)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108670)
            ' number is a Long, so & turns it into plain digits with no padding or grouping: 2048
            ' becomes "2048", and a negative value keeps its minus sign. This is the last append
            ' of the matching template.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108726) & number & StringTable.StringTable.GetResourceString(108764)
        Else
            ' Mismatching values take this longer template, which also resets the shared field
            ' before appending. It goes through the same sequence of inserted values twice; the
            ' second pass starts at the append with 114550. So mode, title, CurrentUser, detail,
            ' user_name, pwd_str and number each appear twice, and expectedValue appears eight
            ' times.
            GlobalState.cp_Msgx22 = StringTable.StringTable.GetResourceString(108774)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(108834)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109038)
            ' The first of two mode insertions in this template; the second uses fragments 114550
            ' and 114556.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109096) & mode & StringTable.StringTable.GetResourceString(109102)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109112)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109336)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109384)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(109662)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110018) & title & StringTable.StringTable.GetResourceString(110032)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110042)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110080) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(110086)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110094) & detail & StringTable.StringTable.GetResourceString(110100)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110110)
            ' The same two-way choice as in the matching template, but tested against resource
            ' 110168 and with different fragments. The test is repeated later against resource
            ' 115660.
            If mode = StringTable.StringTable.GetResourceString(110168) Then
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110174)
            Else
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110184)
            End If
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110194)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110456)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110470)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(110748)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(111104)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(111374)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(111388)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(111674)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112038)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112246)
            ' The credentials are inserted here and again between fragments 117610 and 117642, so
            ' changing how they appear means editing both passes.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112302) & user_name & StringTable.StringTable.GetResourceString(112316) & pwd_str & StringTable.StringTable.GetResourceString(112334)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112344)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112380)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112412)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112426)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112684)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112754) & expectedValue & StringTable.StringTable.GetResourceString(112790)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112800)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112818)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112878)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112908)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(112924) & expectedValue & StringTable.StringTable.GetResourceString(113186)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113194)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113216)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113276)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113304)
            ' The third expectedValue insertion in this pass, between fragments 113320 and 113468;
            ' the next one is paired with actualValue further down.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113320) & expectedValue & StringTable.StringTable.GetResourceString(113468)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113544)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113564)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113620)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113650)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113660)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113874)
            ' Only this template shows both values: actualValue here and expectedValue in the next
            ' append, so the received value appears next to the expected one. Spaces are kept as
            ' passed, because the trimmed copies were used only for the comparison.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113914) & actualValue & StringTable.StringTable.GetResourceString(113962)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(113972) & expectedValue & StringTable.StringTable.GetResourceString(114016)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114026)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114042)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114106)
            ' Ends the first pass; number is rendered the same way as in the matching template.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114170) & number & StringTable.StringTable.GetResourceString(114208)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114218)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114228)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114288)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114490)
            ' The second pass starts here without resetting the field, so its text is added after
            ' everything above instead of replacing it.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114550) & mode & StringTable.StringTable.GetResourceString(114556)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114566)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114784)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(114874)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115152)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115508) & title & StringTable.StringTable.GetResourceString(115522)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115532)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115572) & GlobalState.CurrentUser & StringTable.StringTable.GetResourceString(115578)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115586) & detail & StringTable.StringTable.GetResourceString(115592)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115602)
            ' The second mode test, against resource 115660. It gives the same result as the first
            ' test only when resources 110168 and 115660 hold the same text, and nothing here
            ' checks that.
            If mode = StringTable.StringTable.GetResourceString(115660) Then
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115666)
            Else
                GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115676)
            End If
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115686)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115980)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(115992)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(116270)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(116626)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(116892)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(116902)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117180)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117536)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117554)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117610) & user_name & StringTable.StringTable.GetResourceString(117624) & pwd_str & StringTable.StringTable.GetResourceString(117642)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117652)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117688)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117720)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117734)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(117992)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118062) & expectedValue & StringTable.StringTable.GetResourceString(118098)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118108)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118126)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118186)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118216)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118232) & expectedValue & StringTable.StringTable.GetResourceString(118494)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118502)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118524)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118584)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118612)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118628) & expectedValue & StringTable.StringTable.GetResourceString(118776)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118852)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118872)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118930)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118960)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(118970)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119184)
            ' The second pairing of the received and expected values, mirroring the first pass.
            ' Changes to the first pair are not carried over here automatically.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119224) & actualValue & StringTable.StringTable.GetResourceString(119272)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119282) & expectedValue & StringTable.StringTable.GetResourceString(119326)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119336)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119352)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119416)
            ' number appears for the second time, and the following append closes the mismatching
            ' template.
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119480) & number & StringTable.StringTable.GetResourceString(119518)
            GlobalState.cp_Msgx22 &= StringTable.StringTable.GetResourceString(119528)
        End If
        ' Copies the finished text out through the ByRef parameter. The shared field keeps the
        ' same text afterwards, so the next call to this method replaces what other readers of
        ' GlobalState.cp_Msgx22 see.
        MsgToDisplay = GlobalState.cp_Msgx22

    End Sub

End Module
End Namespace
