' Recolours and relabels one row of the account grid according to a numeric status cell, measuring
' the row's timestamps against a reference time passed in by the caller. The row's status, base
' timestamp and minute offset are read first. Those values set text fields and per-cell colours
' for statuses 1 through 5; any other status gets only the common steps. The form field
' _firstEntryDate is shared across calls: row 0 refreshes it, and each call compares a departure
' cell against the value held before that refresh to decide whether to play an alert. Errors are
' suppressed throughout, so a missing column or an unconvertible value skips only the failing
' statement.
Option Strict Off
Option Explicit On
Imports App.Configuration
Imports AppGlobals
Imports MediaPlayback

Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    ''' <summary>
    ''' L전표라인번호 indexes GetAccountGrid().Rows, and 기준시간 is the moment that the row's stored
    ''' timestamps are measured against with DateDiff.
    ''' </summary>
    Public Sub 전표표시_선별색칠하기_2014_1128(ByVal L전표라인번호 As Long, ByVal 기준시간 As Date)
        Dim 해당전표_셀카운터 As Integer = 0
        Dim 일치 As Boolean = False
        Dim NEXT순번 As Integer = 0
        ' i receives the row's minute offset further down. It is added to timestamps as minutes,
        ' compared with elapsed values, and scaled by 60 in the status 1 code.
        Dim i As Integer = 0

        ' Every runtime error from here on, such as a missing column name, ToString on Nothing or
        ' a failed conversion, is skipped. Execution continues with the next statement, so a bad
        ' cell leaves that one assignment undone instead of aborting the row.
        On Error Resume Next

        ' Status code that selects the Select Case branch below; a value of 1 also gates the alert
        ' sound. If the cell can't be converted to Integer, it stays 0, no branch runs, and only
        ' the common colouring is applied.
        Dim 제주외상출고전일재고 As Integer
        ' Snapshot taken before row 0 can overwrite _firstEntryDate below, so the alert check
        ' compares against the value from the previous refresh, not the one this call writes.
        Dim KBDT1 As Date = _firstEntryDate

        ' Resets the grid-wide defaults on every call. The per-cell Style.BackColor values set
        ' below override these defaults for the cells they touch.
        GetAccountGrid().DefaultCellStyle.BackColor = Color.SkyBlue
        GetAccountGrid().AlternatingRowsDefaultCellStyle.BackColor = Color.SkyBlue

        제주외상출고전일재고 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709838)).Value
        ' Base timestamp of the row; both elapsed values are measured from it to 기준시간.
        Dim DateWK1 As Date : DateWK1 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709852)).Value

        ' Positive when 기준시간 is later than DateWK1. Statuses 2 and 3 overwrite it with a value
        ' measured from a different timestamp, while status 1 keeps this one.
        Dim 운행시간 As Integer = DateDiff(StringTable.StringTable.GetResourceString(709866), DateWK1, 기준시간)
        ' Used only to build the 7-character codes, and never recomputed, even when 운행시간 is.
        Dim 운행일수 As Integer = DateDiff(StringTable.StringTable.GetResourceString(709872), DateWK1, 기준시간)

        ' Only the first row refreshes the shared first-entry date, so later rows in the same pass
        ' compare against the date row 0 stored.
        If L전표라인번호 = 0 Then
            _firstEntryDate = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709878)).Value
        End If

        ' And does not short-circuit in VB, so both sides are evaluated. The sound is considered
        ' only for status 1 rows while the global flag equals 1.
        If GlobalState.AlertSoundEnabled = 1 And 제주외상출고전일재고 = 1 Then
            Dim 전표출발시 As Date : 전표출발시 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709892)).Value

            ' Plays only when the row's departure is strictly later than the snapshot taken at
            ' entry. An equal time stays silent.
            If 전표출발시 > KBDT1 Then
                Call MciPlayer.DownloadAndPlay(GlobalState.SoundBaseUrl & StringTable.StringTable.GetResourceString(709906), StringTable.StringTable.GetResourceString(709920))
            End If
        End If

        ' Every row receives an explicit fore colour, so a row that once held a negative value
        ' turns black again when redrawn.
        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709944)).Value < 0 Then
            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709964)).Style.ForeColor = Color.Red
        Else
            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709974)).Style.ForeColor = Color.Black
        End If

        ' Minute offset for the row, shared by every status branch.
        i = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(709984)).Value
        ' Last column index; with zero columns it is -1, and the whole-row paint loops do nothing.
        Dim 열마지막번호 As Integer = GetAccountGrid().ColumnCount - 1

        ' DateWK3 is the branch's start timestamp and DateWK5 is that timestamp plus i minutes.
        ' Both are assigned separately in each branch that uses them.
        Dim DateWK3 As Date
        Dim DateWK5 As Date

        ' Each branch first paints the entire row with one background and then overrides single
        ' cells, so the order of the assignments decides the final colours.
        Select Case 제주외상출고전일재고
            Case 1
                ' White base for status 1 rows, replacing any colour left from an earlier status.
                For NEXT순번 = 0 To 열마지막번호 : GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.White : Next

                ' The Nothing test must come first, because calling ToString on Nothing would
                ' raise an error and that assignment would be skipped.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710006)).Value Is Nothing Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710022)).Value = StringTable.StringTable.GetResourceString(710032)
                ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710040)).Value.ToString <> "" Then

                    ' The equality test between two cells runs only when the first cell's text is
                    ' exactly 7 characters. Any other non-empty length goes to the fixed text in
                    ' the Else branch.
                    If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710056)).Value.ToString.Length = 7 Then
                        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710072)).Value.ToString = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710088)).Value.ToString Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710102)).Value = StringTable.StringTable.GetResourceString(710112)

                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710124)).Value = StringTable.StringTable.GetResourceString(710134) & GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710146)).Value.ToString & StringTable.StringTable.GetResourceString(710162)
                        ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710168)).Value = 100001 Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710190)).Value = StringTable.StringTable.GetResourceString(710204)

                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710220)).Value = StringTable.StringTable.GetResourceString(710230) & GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710242)).Value.ToString & StringTable.StringTable.GetResourceString(710258)
                        Else
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710264)).Value = StringTable.StringTable.GetResourceString(710274)
                        End If
                    Else
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710282)).Value = StringTable.StringTable.GetResourceString(710292)
                    End If

                Else
                    ' Reached when the cell text is empty. Here the two numeric values each pick a
                    ' label, and only the 100000 case gets the light green background.
                    If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710300)).Value = 100000 Then
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710322)).Value = StringTable.StringTable.GetResourceString(710332)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710342)).Style.BackColor = Color.FromArgb(&HC0, &HFF, &HC0)
                    Else
                        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710352)).Value = 100001 Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710374)).Value = StringTable.StringTable.GetResourceString(710388)

                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710404)).Value = StringTable.StringTable.GetResourceString(710414) & GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710426)).Value.ToString & StringTable.StringTable.GetResourceString(710442)
                        Else
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710448)).Value = StringTable.StringTable.GetResourceString(710458)
                        End If
                        ' Resets the colour that the 100000 path paints, so rows that change value
                        ' don't keep the green background.
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710466)).Style.BackColor = Color.White
                    End If
                End If

                Dim 체류일수 As Integer = 0
                체류일수 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710476)).Value
                ' A flag value of 1 marks the target cell pink. Any other value, including a
                ' failed read, resets it to white.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710490)).Value = 1 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710504)).Style.BackColor = Color.LightPink
                Else
                    Dim 장기체류값 As Integer
                    장기체류값 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710518)).Value
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710540)).Style.BackColor = Color.White
                End If

                ' Str puts a leading space before non-negative numbers, and Trim removes it.
                ' Example: i = 5 and 운행일수 = 2 give 300 + 9000000 - 2 = 9000298, shown as
                ' "9000298". With i = 20000 the sum is 10200000, and Mid keeps only "1020000".
                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710554)).Value = Mid(Str(i * 60 + 9000000 - 운행일수).Trim, 1, 7)
                DateWK3 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710568)).Value
                ' Example: DateWK3 at 10:00 with i = 45 gives DateWK5 = 10:45.
                DateWK5 = DateAdd(DateInterval.Minute, i, DateWK3)

                ' Above 300, a fixed text replaces the formatted time entirely. Otherwise
                ' ItemLimit = 1 shows i minus elapsed, and any other value shows the elapsed value
                ' itself.
                If 운행시간 > 300 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710582)).Value = StringTable.StringTable.GetResourceString(710596)
                ElseIf RecordLoader.ItemLimit = 1 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710610)).Value = Format(i - 운행시간, StringTable.StringTable.GetResourceString(710624)) & StringTable.StringTable.GetResourceString(710638) & Format(i, StringTable.StringTable.GetResourceString(710646)) & StringTable.StringTable.GetResourceString(710662) & Format(DateWK5, StringTable.StringTable.GetResourceString(710672)) & StringTable.StringTable.GetResourceString(710686)
                    ' Example: i = 60 and 운행시간 = 75 give -15, so the cell turns yellow. In the
                    ' other format branch no yellow is applied.
                    If (i - 운행시간) < 0 Then
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710692)).Style.BackColor = Color.Yellow
                    End If
                Else
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710706)).Value = Format(운행시간, StringTable.StringTable.GetResourceString(710720)) & StringTable.StringTable.GetResourceString(710734) & Format(i, StringTable.StringTable.GetResourceString(710742)) & StringTable.StringTable.GetResourceString(710758) & Format(DateWK5, StringTable.StringTable.GetResourceString(710768)) & StringTable.StringTable.GetResourceString(710782)
                End If
            ' Status 2 paints the whole row light green or light yellow, depending on whether a
            ' cell equals a fixed text.
            Case 2
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710788)).Value.ToString = StringTable.StringTable.GetResourceString(710802) Then
                    For NEXT순번 = 0 To 열마지막번호
                        GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.FromArgb(&HC0, &HFF, &HC0)
                    Next NEXT순번
                Else
                    For NEXT순번 = 0 To 열마지막번호
                        GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.LightYellow
                    Next
                End If
                ' From here on, 운행시간 is measured from this branch's start timestamp instead of
                ' DateWK1, and the tests below use that new value. 운행일수 still comes from DateWK1.
                DateWK3 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710816)).Value
                DateWK5 = DateAdd(DateInterval.Minute, i, DateWK3)

                운행시간 = DateDiff(StringTable.StringTable.GetResourceString(710830), DateWK3, 기준시간)

                ' Example: 운행일수 = 3 gives "1000003". A negative count such as -1 gives 999999,
                ' which is only six characters.
                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710836)).Value = Mid(Str(1000000 + 운행일수).Trim, 1, 7)

                ' The cell value is compared with three fixed texts. Each match sets a label and a
                ' cyan, red or green cell, and anything else falls to Case Else.
                Select Case GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710850)).Value
                    Case StringTable.StringTable.GetResourceString(710864)
                        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710870)).Value.ToString = StringTable.StringTable.GetResourceString(710884) Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710892)).Value = StringTable.StringTable.GetResourceString(710902)
                        Else
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710914)).Value = StringTable.StringTable.GetResourceString(710924)
                        End If

                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710944)).Style.BackColor = Color.Cyan

                    Case StringTable.StringTable.GetResourceString(710954)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710960)).Value = StringTable.StringTable.GetResourceString(710970)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(710986)).Style.BackColor = Color.FromArgb(&HFF, &H32, &H32)

                    Case StringTable.StringTable.GetResourceString(710996)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711002)).Value = StringTable.StringTable.GetResourceString(711012)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711024)).Style.BackColor = Color.FromArgb(&H32, &HFC, &H32)

                    Case Else
                        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711034)).Value Is Nothing Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711050)).Value = StringTable.StringTable.GetResourceString(711060)
                        ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711072)).Value.ToString <> "" Then
                            If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711088)).Value.ToString.Length = 7 Then
                                ' Unlike status 1, a label built from the cell value is written
                                ' when the two cells differ, and the fixed text when they are
                                ' equal.
                                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711104)).Value.ToString <> GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711120)).Value.ToString Then
                                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711134)).Value = StringTable.StringTable.GetResourceString(711144) & GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711154)).Value & StringTable.StringTable.GetResourceString(711170)
                                Else
                                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711176)).Value = StringTable.StringTable.GetResourceString(711186)
                                End If
                            Else
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711198)).Value = StringTable.StringTable.GetResourceString(711208)
                            End If
                        Else
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711220)).Value = StringTable.StringTable.GetResourceString(711230)
                        End If
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711242)).Style.BackColor = Color.LightYellow
                        ' Example: i = 30 and 운행시간 = 35 meet the threshold, and the cell turns
                        ' yellow. At 34 it stays light yellow.
                        If 운행시간 >= i + 5 Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711252)).Style.BackColor = Color.Yellow
                        End If
                End Select

                ' Checked in priority order: flag 1 gives pink, two equal cells give light yellow,
                ' and a value equal to GlobalState.DatabaseName gives grey. When none match, the
                ' earlier colour stays.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711266)).Value = 1 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711280)).Style.BackColor = Color.LightPink
                ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711294)).Value.ToString = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711310)).Value.ToString Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711326)).Style.BackColor = Color.LightYellow
                ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711340)).Value.ToString = GlobalState.DatabaseName Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711356)).Style.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
                Else
                End If

                ' Same three-way text choice as status 1, but it uses the 운행시간 recomputed from
                ' DateWK3.
                If 운행시간 > 300 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711370)).Value = StringTable.StringTable.GetResourceString(711384)
                ElseIf RecordLoader.ItemLimit = 1 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711398)).Value = Format(i - 운행시간, StringTable.StringTable.GetResourceString(711412)) & StringTable.StringTable.GetResourceString(711426) & Format(i, StringTable.StringTable.GetResourceString(711434)) & StringTable.StringTable.GetResourceString(711450) & Format(DateWK5, StringTable.StringTable.GetResourceString(711460)) & StringTable.StringTable.GetResourceString(711474)
                    If i - 운행시간 < 0 Then
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711480)).Style.BackColor = Color.Yellow
                    End If
                Else
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711494)).Value = Format(운행시간, StringTable.StringTable.GetResourceString(711508)) & StringTable.StringTable.GetResourceString(711522) & Format(i, StringTable.StringTable.GetResourceString(711530)) & StringTable.StringTable.GetResourceString(711546) & Format(DateWK5, StringTable.StringTable.GetResourceString(711556)) & StringTable.StringTable.GetResourceString(711570)
                End If
            ' Status 3 paints the whole row orange before the per-cell overrides.
            Case 3
                For NEXT순번 = 0 To 열마지막번호
                    GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.FromArgb(&HFF, &HC0, &H80)
                Next NEXT순번

                ' Same three fixed-text matches as status 2, but Case Else only writes a fixed
                ' text and keeps the orange colour.
                Select Case GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711576)).Value
                    Case StringTable.StringTable.GetResourceString(711590)
                        If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711596)).Value.ToString = StringTable.StringTable.GetResourceString(711610) Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711618)).Value = StringTable.StringTable.GetResourceString(711628)
                        Else
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711640)).Value = StringTable.StringTable.GetResourceString(711650)
                        End If
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711670)).Style.BackColor = Color.Cyan

                    Case StringTable.StringTable.GetResourceString(711680)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711686)).Value = StringTable.StringTable.GetResourceString(711696)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711712)).Style.BackColor = Color.FromArgb(&HFF, &H32, &H32)

                    Case StringTable.StringTable.GetResourceString(711722)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711728)).Value = StringTable.StringTable.GetResourceString(711738)
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711750)).Style.BackColor = Color.FromArgb(&H32, &HFC, &H32)
                    Case Else
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711760)).Value = StringTable.StringTable.GetResourceString(711770)

                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711780)).Style.BackColor = Color.FromArgb(&HFF, &HC0, &H80)
                End Select

                ' Same priority chain as status 2: pink first, then light yellow, then grey for
                ' the database-name match.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711790)).Value = 1 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711804)).Style.BackColor = Color.LightPink
                ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711818)).Value.ToString = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711834)).Value.ToString Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711850)).Style.BackColor = Color.LightYellow
                ElseIf GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711864)).Value.ToString = GlobalState.DatabaseName Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711880)).Style.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
                Else
                End If

                ' The start timestamp and elapsed value are recomputed after the colouring,
                ' because only the code and time text below depend on them.
                DateWK3 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711894)).Value
                DateWK5 = DateAdd(DateInterval.Minute, i, DateWK3)
                운행시간 = DateDiff(StringTable.StringTable.GetResourceString(711908), DateWK3, 기준시간)

                ' Same 1000000-based code as status 2, taken from the unchanged 운행일수.
                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711914)).Value = Mid(Str(1000000 + 운행일수).Trim, 1, 7)

                ' Above 300 the fixed text is shown. Otherwise ItemLimit picks between remaining
                ' time, which turns yellow when negative, and elapsed time.
                If 운행시간 > 300 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711928)).Value = StringTable.StringTable.GetResourceString(711942)
                Else

                    If RecordLoader.ItemLimit = 1 Then
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(711956)).Value = Format(i - 운행시간, StringTable.StringTable.GetResourceString(711970)) & StringTable.StringTable.GetResourceString(711984) & Format(i, StringTable.StringTable.GetResourceString(711992)) & StringTable.StringTable.GetResourceString(712008) & Format(DateWK5, StringTable.StringTable.GetResourceString(712018)) & StringTable.StringTable.GetResourceString(712032)

                        If i - 운행시간 < 0 Then
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712038)).Style.BackColor = Color.Yellow
                        End If
                    Else
                        GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712052)).Value = Format(운행시간, StringTable.StringTable.GetResourceString(712066)) & StringTable.StringTable.GetResourceString(712080) & Format(i, StringTable.StringTable.GetResourceString(712088)) & StringTable.StringTable.GetResourceString(712104) & Format(DateWK5, StringTable.StringTable.GetResourceString(712114)) & StringTable.StringTable.GetResourceString(712128)
                    End If
                End If
            ' Status 4 measures elapsed time between two text cells instead of against 기준시간.
            Case 4
                Dim 시작문자 As String = ""
                Dim 종료문자 As String = ""
                Dim 경과값 As Integer = 0
                시작문자 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712134)).Value
                종료문자 = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712148)).Value
                ' If a text is not a date, CDate raises an error that is skipped, and the variable
                ' keeps its default. The IsDate test below then stops that default from being used
                ' in the difference.
                Dim 시작일시 As Date = CDate(시작문자)
                Dim 종료일시 As Date = CDate(종료문자)
                If IsDate(시작문자) And IsDate(종료문자) Then
                    경과값 = DateDiff(StringTable.StringTable.GetResourceString(712162), 시작일시, 종료일시)
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712168)).Value = Format(경과값, StringTable.StringTable.GetResourceString(712182)) & StringTable.StringTable.GetResourceString(712194)
                End If

                ' Code built the same way as for statuses 2 and 3.
                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712206)).Value = Mid(Str(1000000 + 운행일수).Trim, 1, 7)

                ' The row counts as complete when the cell is not Nothing and its text contains
                ' the fixed marker substring. A Nothing cell leaves the flag False.
                Dim 완료여부 As Boolean = False
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712220)).Value Is Nothing Then
                Else
                    If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712230)).Value.ToString.IndexOf(StringTable.StringTable.GetResourceString(712240)) >= 0 Then
                        완료여부 = True
                    End If
                End If

                ' Complete rows turn grey and others turn sky blue. This happens before the label
                ' logic, so the cell colours set there override the row fill.
                If 완료여부 Then
                    For NEXT순번 = 0 To 열마지막번호
                        GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.FromArgb(&HD2, &HD2, &HD2)
                    Next NEXT순번
                Else
                    For NEXT순번 = 0 To 열마지막번호
                        GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.SkyBlue
                    Next NEXT순번
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712254)).Style.BackColor = Color.SkyBlue
                End If

                ' Complete rows get one fixed label, and the status-text switch below runs only
                ' for rows that are not complete.
                If 완료여부 Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712268)).Value = StringTable.StringTable.GetResourceString(712278)
                Else
                    Select Case GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712290)).Value
                        Case StringTable.StringTable.GetResourceString(712304)
                            If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712310)).Value.ToString = StringTable.StringTable.GetResourceString(712324) Then
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712332)).Value = StringTable.StringTable.GetResourceString(712342)
                            Else
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712354)).Value = StringTable.StringTable.GetResourceString(712364)
                            End If
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712384)).Style.BackColor = Color.Cyan

                        Case StringTable.StringTable.GetResourceString(712394)
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712400)).Value = StringTable.StringTable.GetResourceString(712410)
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712426)).Style.BackColor = Color.FromArgb(&HFF, &H32, &H32)

                        Case StringTable.StringTable.GetResourceString(712436)
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712442)).Value = StringTable.StringTable.GetResourceString(712452)
                            GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712464)).Style.BackColor = Color.FromArgb(&H32, &HFC, &H32)

                        Case Else
                            ' In Case Else, an exact match with the fixed text gives a red cell;
                            ' any other text gives sky blue.
                            If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712474)).Value.ToString = StringTable.StringTable.GetResourceString(712488) Then
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712496)).Value = StringTable.StringTable.GetResourceString(712506)
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712518)).Style.BackColor = Color.FromArgb(&HFF, &H32, &H32)
                            Else
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712528)).Value = StringTable.StringTable.GetResourceString(712538)
                                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712550)).Style.BackColor = Color.SkyBlue
                            End If
                    End Select
                End If

                ' When the two cells match, the database-name grey marking is skipped. If either
                ' cell is Nothing, the failing condition resumes at the next statement, which is
                ' this Exit Sub.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712560)).Value.ToString = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712576)).Value.ToString Then
                    Exit Sub
                End If

                ' Grey marks rows whose cell equals GlobalState.DatabaseName, and an empty Else
                ' leaves other rows unchanged.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712592)).Value.ToString = GlobalState.DatabaseName Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712608)).Style.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
                Else
                End If
            ' Status 5 paints the row light red, writes a fixed label, and then applies the same
            ' exit and grey rule as status 4.
            Case 5
                For NEXT순번 = 0 To 열마지막번호
                    GetAccountGrid().Rows(L전표라인번호).Cells(NEXT순번).Style.BackColor = Color.FromArgb(&HFF, &HC0, &HC0)
                Next NEXT순번
                GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712622)).Value = StringTable.StringTable.GetResourceString(712632)

                ' An equal pair ends the method before the grey marking. It is the last step, so
                ' nothing else is skipped.
                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712640)).Value.ToString = GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712656)).Value.ToString Then
                    Exit Sub
                End If

                If GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712672)).Value.ToString = GlobalState.DatabaseName Then
                    GetAccountGrid().Rows(L전표라인번호).Cells(StringTable.StringTable.GetResourceString(712688)).Style.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
                Else
                End If
        End Select

    End Sub

End Class
End Namespace
