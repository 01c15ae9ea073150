' Builds the map text for the waiting call picked in the waiting-call grid and hands it back
' through SXML. The method reads the key and two route values from the selected grid row. It
' queries receipts matching that key and binds the result to the call grid, then reads every bound
' row back through that grid. When nothing matches, it appends one fallback block to whatever SXML
' already held. Otherwise it clears SXML and builds one set of blocks per qualifying row, choosing
' the fragments by the row's vehicle value and by the form flags ShowOnMap, _useGroupNumber and
' _receiptRowLimit.
Imports DataAccess2

Namespace ZENNENO
Partial Public Class Frm_0_0_설정_관제묶음콜_대기콜_설정하기
    Inherits Form


    ''' <summary>
    ''' I_선택Index must be a valid row index of the waiting-call grid, or the row lookups below
    ''' throw. SXML is ByRef, so the caller receives the text built here. Only the first-row header
    ''' uses s갯수. An i_자사0타사1 value of 1 selects the agency-text fragments, and any other value, not
    ''' just 0, selects the icon-name fragments.
    ''' </summary>
    Public Sub 전표에서_선택기사_배정_픽업_위치표시하기(I_선택Index As Integer, ByRef SXML As String, s갯수 As String, i_자사0타사1 As Integer)

        ' Holds the number that picks the Sno fragment. It is reset to 0 for the query branch and
        ' set again for each qualifying row.
        Dim DNO As Integer
        Dim S0_찾음 As String : Dim S90_회차_출발지명 As String
        ' The selected row's key cell drives the whole method. It filters the SQL, appears in the
        ' fallback and header blocks, and is also kept in _searchText so other members of the form
        ' can read it after this call.
        S0_찾음 = get_WaitingCallGrid().Rows(I_선택Index).Cells(StringTable.StringTable.GetResourceString(473014)).Value.ToString : _searchText = S0_찾음
        ' S10_t_SGO and S90_회차_출발지명 come from the same selected row. They are repeated in almost
        ' every block below, so each block carries the selected call's route values whatever
        ' receipt row it describes.
        Dim S10_t_SGO As String : S10_t_SGO = get_WaitingCallGrid().Rows(I_선택Index).Cells(StringTable.StringTable.GetResourceString(473022)).Value.ToString
        S90_회차_출발지명 = get_WaitingCallGrid().Rows(I_선택Index).Cells(StringTable.StringTable.GetResourceString(473034)).Value.ToString

        ' The query text is assembled from fixed resource fragments. Only the search key is
        ' spliced in from outside.
        Dim SQL As String : SQL = ""
        SQL = SQL & StringTable.StringTable.GetResourceString(473046)
        SQL = SQL & StringTable.StringTable.GetResourceString(473156)
        SQL = SQL & StringTable.StringTable.GetResourceString(473236)
        SQL = SQL & StringTable.StringTable.GetResourceString(473332)
        SQL = SQL & StringTable.StringTable.GetResourceString(473360)
        ' Single quotes in the key are doubled before splicing, so a key such as O'K becomes O''K
        ' and stays inside the SQL string literal instead of ending it.
        SQL = SQL & StringTable.StringTable.GetResourceString(473434) & S0_찾음.Replace("'", "''") & StringTable.StringTable.GetResourceString(473470)

        ' This runs before the query, so the adapter and table fields used by GetDatatable are
        ' touched only after it.
        DBconnection_기사_접수()

        ' On a False result the method leaves at once, and SXML keeps exactly what the caller
        ' passed in.
        If ServerRegistry.Server21.GetDatatable(SQL, _receiptAdapter, _receiptTable) = False Then Exit Sub

        ' The receipt table is bound to the call grid. The loop below reads values by grid row and
        ' column name, so this binding has to come before any row is read.
        Me.GetCallGrid().DataSource = _receiptTable

        ' When no receipt matches, SXML is appended to rather than replaced, so the caller's
        ' existing text survives and one fallback block for the selected call is added after it.
        If Me.GetCallGrid().RowCount < 1 Then

            SXML &= StringTable.StringTable.GetResourceString(473514)
            SXML &= StringTable.StringTable.GetResourceString(473530)
            SXML &= StringTable.StringTable.GetResourceString(473568) & S0_찾음 & StringTable.StringTable.GetResourceString(473790)
            ' This embeds the zero-based grid index of the selected row, not a receipt row number.
            SXML &= StringTable.StringTable.GetResourceString(473874) & I_선택Index & StringTable.StringTable.GetResourceString(474102)
            SXML &= StringTable.StringTable.GetResourceString(474160) & S10_t_SGO & StringTable.StringTable.GetResourceString(474174) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(474200)

            ' Only the value 1 picks _agencyRegionText; every other value falls to WaitIconName.
            If i_자사0타사1 = 1 Then
                SXML &= StringTable.StringTable.GetResourceString(474216) & _agencyRegionText & StringTable.StringTable.GetResourceString(474232)
            Else
                SXML &= StringTable.StringTable.GetResourceString(474250) & WaitIconName & StringTable.StringTable.GetResourceString(474266)
            End If

            SXML &= StringTable.StringTable.GetResourceString(474284)

        Else


            ' In this branch the caller's SXML is discarded, so the result holds only blocks built
            ' from the returned rows.
            SXML = ""
            DNO = 0
            ' Rows are visited in grid order. The loop index i feeds the row labels (i + 1) and
            ' decides which row gets the one-time header blocks.
            For i = 0 To Me.GetCallGrid().RowCount - 1
                Dim S_차량번호 As String
                Dim S_출발지관리번호 As String
                Dim S_도착지관리번호 As String
                Dim S_출발지위경도 As String
                Dim S_도착지위경도 As String
                Dim S_출발예정시간 As String
                Dim S_grp_ok As String

                ' Every value is trimmed. A DBNull cell from the bound table converts to an empty
                ' string through ToString, so missing database values count as empty in the check
                ' below.
                S_차량번호 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474302)).Value.ToString.Trim
                S_출발지관리번호 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474310)).Value.ToString.Trim
                S_출발지위경도 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474322)).Value.ToString.Trim
                S_출발예정시간 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474334)).Value.ToString.Trim
                S_도착지관리번호 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474348)).Value.ToString.Trim
                S_도착지위경도 = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474362)).Value.ToString.Trim
                S_grp_ok = Me.GetCallGrid().Rows(i).Cells(StringTable.StringTable.GetResourceString(474374)).Value.ToString.Trim

                ' A row produces map blocks only when its start number, start coordinates,
                ' departure time and destination number are all non-empty. The destination
                ' coordinates are not checked, so a row with an empty S_도착지위경도 still produces
                ' blocks with that slot blank. With three rows where row index 1 has no departure
                ' time, rows 0 and 2 produce blocks labelled 1 and 3, and row 1 is skipped.
                If S_출발지관리번호.Trim <> "" And S_출발지위경도.Trim <> "" And S_출발예정시간.Trim <> "" And S_도착지관리번호.Trim <> "" Then
                    ' DNO is assigned 8 just before the Select, so Sno takes the case-8 resource
                    ' string for every qualifying row.
                    DNO = 8
                    Dim Sno As String = ""
                    Select Case DNO
                        Case 1
                            Sno = StringTable.StringTable.GetResourceString(474384)
                        Case 2
                            Sno = StringTable.StringTable.GetResourceString(474402)
                        Case 3
                            Sno = StringTable.StringTable.GetResourceString(474420)
                        Case 4
                            Sno = StringTable.StringTable.GetResourceString(474438)
                        Case 5
                            Sno = StringTable.StringTable.GetResourceString(474456)
                        Case 6
                            Sno = StringTable.StringTable.GetResourceString(474474)
                        Case 7
                            Sno = StringTable.StringTable.GetResourceString(474492)
                        Case 8
                            Sno = StringTable.StringTable.GetResourceString(474510)
                        Case Else
                            Sno = StringTable.StringTable.GetResourceString(474528)
                    End Select

                    ' The vehicle value is compared against two resource strings. A row matching
                    ' neither takes the Case Else layout, the only one that embeds Sno.
                    Select Case S_차량번호
                        Case StringTable.StringTable.GetResourceString(474546)
                            ' While ShowOnMap is False, each qualifying row gets an extra leading
                            ' block built from the selected call's route values and this row's
                            ' start point.
                            If ShowOnMap = False Then
                                SXML &= StringTable.StringTable.GetResourceString(474552)
                                SXML &= StringTable.StringTable.GetResourceString(474568)
                                SXML &= StringTable.StringTable.GetResourceString(474606) & S10_t_SGO & StringTable.StringTable.GetResourceString(474622) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(474652)
                                SXML &= StringTable.StringTable.GetResourceString(474670) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(474686) & S_출발지위경도 & StringTable.StringTable.GetResourceString(474716)
                                SXML &= StringTable.StringTable.GetResourceString(474734)
                                SXML &= StringTable.StringTable.GetResourceString(474782)
                                SXML &= StringTable.StringTable.GetResourceString(474834)
                            End If

                            ' This block pairs the row's start number and coordinates with its
                            ' departure time and destination number.
                            SXML &= StringTable.StringTable.GetResourceString(474852)
                            SXML &= StringTable.StringTable.GetResourceString(474868)
                            SXML &= StringTable.StringTable.GetResourceString(474906) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(474922) & S_출발지위경도 & StringTable.StringTable.GetResourceString(474952)
                            SXML &= StringTable.StringTable.GetResourceString(474970) & S_출발예정시간 & StringTable.StringTable.GetResourceString(474986) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(475016)
                            SXML &= StringTable.StringTable.GetResourceString(475034)
                            SXML &= StringTable.StringTable.GetResourceString(475082)
                            SXML &= StringTable.StringTable.GetResourceString(475134)

                            SXML &= StringTable.StringTable.GetResourceString(475152)
                            SXML &= StringTable.StringTable.GetResourceString(475168)
                            SXML &= StringTable.StringTable.GetResourceString(475206) & S_도착지위경도 & StringTable.StringTable.GetResourceString(475430)
                            ' Row labels are one-based. Grid index 0 is written as 1, index 4 as
                            ' 5.
                            SXML &= StringTable.StringTable.GetResourceString(475506) & i + 1 & StringTable.StringTable.GetResourceString(475734)
                            SXML &= StringTable.StringTable.GetResourceString(475792) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(475806) & S_출발지위경도 & StringTable.StringTable.GetResourceString(475832)
                            SXML &= StringTable.StringTable.GetResourceString(475848)
                            SXML &= StringTable.StringTable.GetResourceString(475904)

                            SXML &= StringTable.StringTable.GetResourceString(475922)
                            SXML &= StringTable.StringTable.GetResourceString(475938)
                            SXML &= StringTable.StringTable.GetResourceString(475976) & S_출발예정시간 & StringTable.StringTable.GetResourceString(475990) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(476016)
                            SXML &= StringTable.StringTable.GetResourceString(476032)

                            ' When _useGroupNumber is True, the label in this block is the row's
                            ' group value S_grp_ok. Otherwise it is the one-based row position.
                            If _useGroupNumber = True Then
                                SXML &= StringTable.StringTable.GetResourceString(476100) & S_grp_ok & StringTable.StringTable.GetResourceString(476332)
                            Else
                                SXML &= StringTable.StringTable.GetResourceString(476398) & i + 1 & StringTable.StringTable.GetResourceString(476624)
                            End If
                            SXML &= StringTable.StringTable.GetResourceString(476682)

                            ' The header block is written only for grid row 0 and only if that row
                            ' passed the emptiness check. If row 0 is skipped, no header is
                            ' written, even when later rows qualify.
                            If i = 0 Then
                                SXML &= StringTable.StringTable.GetResourceString(476700)
                                SXML &= StringTable.StringTable.GetResourceString(476716)
                                SXML &= StringTable.StringTable.GetResourceString(476754) & S0_찾음 & StringTable.StringTable.GetResourceString(476976)
                                ' The caller's count text appears only in this first-row header.
                                SXML &= StringTable.StringTable.GetResourceString(477060) & s갯수 & StringTable.StringTable.GetResourceString(477278)
                                SXML &= StringTable.StringTable.GetResourceString(477312) & S10_t_SGO & StringTable.StringTable.GetResourceString(477326) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(477352)

                                ' The header repeats the same agency-or-icon choice as the
                                ' fallback block, but uses _agencyCodeText and ProgressIconName
                                ' instead.
                                If i_자사0타사1 = 1 Then
                                    SXML &= StringTable.StringTable.GetResourceString(477368) & _agencyCodeText & StringTable.StringTable.GetResourceString(477384)
                                Else
                                    SXML &= StringTable.StringTable.GetResourceString(477402) & ProgressIconName & StringTable.StringTable.GetResourceString(477418)
                                End If

                                SXML &= StringTable.StringTable.GetResourceString(477436)
                            End If

                        ' This layout matches the first case block for block, except that it has
                        ' no _useGroupNumber choice: its label is always the one-based row
                        ' position.
                        Case StringTable.StringTable.GetResourceString(477454)
                            If ShowOnMap = False Then
                                SXML &= StringTable.StringTable.GetResourceString(477460)
                                SXML &= StringTable.StringTable.GetResourceString(477476)
                                SXML &= StringTable.StringTable.GetResourceString(477514) & S10_t_SGO & StringTable.StringTable.GetResourceString(477530) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(477560)
                                SXML &= StringTable.StringTable.GetResourceString(477578) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(477594) & S_출발지위경도 & StringTable.StringTable.GetResourceString(477624)
                                SXML &= StringTable.StringTable.GetResourceString(477642)
                                SXML &= StringTable.StringTable.GetResourceString(477690)
                                SXML &= StringTable.StringTable.GetResourceString(477742)
                            End If

                            SXML &= StringTable.StringTable.GetResourceString(477760)
                            SXML &= StringTable.StringTable.GetResourceString(477776)
                            SXML &= StringTable.StringTable.GetResourceString(477814) & S10_t_SGO & StringTable.StringTable.GetResourceString(477830) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(477860)
                            SXML &= StringTable.StringTable.GetResourceString(477878) & S_출발예정시간 & StringTable.StringTable.GetResourceString(477894) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(477924)
                            SXML &= StringTable.StringTable.GetResourceString(477942)
                            SXML &= StringTable.StringTable.GetResourceString(477990)
                            SXML &= StringTable.StringTable.GetResourceString(478042)

                            SXML &= StringTable.StringTable.GetResourceString(478060)
                            SXML &= StringTable.StringTable.GetResourceString(478076)
                            SXML &= StringTable.StringTable.GetResourceString(478114) & S_도착지위경도 & StringTable.StringTable.GetResourceString(478334)
                            SXML &= StringTable.StringTable.GetResourceString(478410) & i + 1 & StringTable.StringTable.GetResourceString(478632)
                            SXML &= StringTable.StringTable.GetResourceString(478666) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(478680) & S_출발지위경도 & StringTable.StringTable.GetResourceString(478706)
                            SXML &= StringTable.StringTable.GetResourceString(478722)
                            SXML &= StringTable.StringTable.GetResourceString(478778)

                            SXML &= StringTable.StringTable.GetResourceString(478796)
                            SXML &= StringTable.StringTable.GetResourceString(478812)
                            SXML &= StringTable.StringTable.GetResourceString(478850) & S_출발예정시간 & StringTable.StringTable.GetResourceString(478864) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(478890)
                            SXML &= StringTable.StringTable.GetResourceString(478906)
                            ' In this second layout, the row label written here is always i + 1,
                            ' whatever _useGroupNumber holds.
                            SXML &= StringTable.StringTable.GetResourceString(478974) & i + 1 & StringTable.StringTable.GetResourceString(479196)
                            SXML &= StringTable.StringTable.GetResourceString(479230)

                            If i = 0 Then
                                SXML &= StringTable.StringTable.GetResourceString(479248)
                                SXML &= StringTable.StringTable.GetResourceString(479264)
                                SXML &= StringTable.StringTable.GetResourceString(479302) & S0_찾음 & StringTable.StringTable.GetResourceString(479524)
                                SXML &= StringTable.StringTable.GetResourceString(479608) & s갯수 & StringTable.StringTable.GetResourceString(479826)
                                SXML &= StringTable.StringTable.GetResourceString(479860) & S10_t_SGO & StringTable.StringTable.GetResourceString(479874) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(479900)

                                If i_자사0타사1 = 1 Then
                                    SXML &= StringTable.StringTable.GetResourceString(479916) & _agencyCodeText & StringTable.StringTable.GetResourceString(479932)
                                Else
                                    SXML &= StringTable.StringTable.GetResourceString(479950) & ProgressIconName & StringTable.StringTable.GetResourceString(479966)
                                End If

                                SXML &= StringTable.StringTable.GetResourceString(479984)
                            End If

                        ' This is the layout for any vehicle value other than the two listed. It
                        ' adds Sno to both the optional ShowOnMap block and the main block.
                        Case Else
                            If ShowOnMap = False Then
                                SXML &= StringTable.StringTable.GetResourceString(480002)
                                SXML &= StringTable.StringTable.GetResourceString(480018)
                                SXML &= StringTable.StringTable.GetResourceString(480056) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(480072) & S_출발지위경도 & StringTable.StringTable.GetResourceString(480102)
                                SXML &= StringTable.StringTable.GetResourceString(480120) & S10_t_SGO & StringTable.StringTable.GetResourceString(480136) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(480166)
                                ' Sno is placed here, and again in the main block below, alongside
                                ' the start point and the route values.
                                SXML &= StringTable.StringTable.GetResourceString(480184) & Sno & StringTable.StringTable.GetResourceString(480202)
                                SXML &= StringTable.StringTable.GetResourceString(480222)
                            End If

                            SXML &= StringTable.StringTable.GetResourceString(480240)
                            SXML &= StringTable.StringTable.GetResourceString(480256)
                            SXML &= StringTable.StringTable.GetResourceString(480294) & S10_t_SGO & StringTable.StringTable.GetResourceString(480310) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(480340)
                            SXML &= StringTable.StringTable.GetResourceString(480358) & S_출발예정시간 & StringTable.StringTable.GetResourceString(480374) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(480404)
                            SXML &= StringTable.StringTable.GetResourceString(480422) & Sno & StringTable.StringTable.GetResourceString(480440)
                            SXML &= StringTable.StringTable.GetResourceString(480460)
                            SXML &= StringTable.StringTable.GetResourceString(480512)

                            If i = 0 Then
                                SXML &= StringTable.StringTable.GetResourceString(480530)
                                SXML &= StringTable.StringTable.GetResourceString(480546)
                                SXML &= StringTable.StringTable.GetResourceString(480584) & S0_찾음 & StringTable.StringTable.GetResourceString(480806)
                                ' In this layout the header embeds i itself, which is always 0
                                ' here because the block runs only for row 0. It does not embed
                                ' s갯수.
                                SXML &= StringTable.StringTable.GetResourceString(480890) & i & StringTable.StringTable.GetResourceString(480908)
                                SXML &= StringTable.StringTable.GetResourceString(480928) & S10_t_SGO & StringTable.StringTable.GetResourceString(480942) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(480968)

                                If i_자사0타사1 = 1 Then
                                    SXML &= StringTable.StringTable.GetResourceString(480984) & _agencyCodeText & StringTable.StringTable.GetResourceString(481000)
                                Else
                                    SXML &= StringTable.StringTable.GetResourceString(481018) & ProgressIconName & StringTable.StringTable.GetResourceString(481034)
                                End If

                                SXML &= StringTable.StringTable.GetResourceString(481052)
                            End If

                            ' In this layout the destination-coordinate block follows the header,
                            ' so for row 0 the header sits between the route block and the
                            ' destination block.
                            SXML &= StringTable.StringTable.GetResourceString(481070)
                            SXML &= StringTable.StringTable.GetResourceString(481086)
                            SXML &= StringTable.StringTable.GetResourceString(481124) & S_도착지위경도 & StringTable.StringTable.GetResourceString(481140)
                            ' This layout's destination block embeds the zero-based index i, not i
                            ' + 1.
                            SXML &= StringTable.StringTable.GetResourceString(481178) & i & StringTable.StringTable.GetResourceString(481196)
                            SXML &= StringTable.StringTable.GetResourceString(481216) & S_출발지관리번호 & StringTable.StringTable.GetResourceString(481230) & S_출발지위경도 & StringTable.StringTable.GetResourceString(481256)
                            SXML &= StringTable.StringTable.GetResourceString(481272)
                            SXML &= StringTable.StringTable.GetResourceString(481328)

                            SXML &= StringTable.StringTable.GetResourceString(481346)
                            SXML &= StringTable.StringTable.GetResourceString(481362)
                            SXML &= StringTable.StringTable.GetResourceString(481400) & S_출발예정시간 & StringTable.StringTable.GetResourceString(481414) & S_도착지관리번호 & StringTable.StringTable.GetResourceString(481440)
                            SXML &= StringTable.StringTable.GetResourceString(481456)
                            SXML &= StringTable.StringTable.GetResourceString(481524)

                    End Select

                End If

                ' When _receiptRowLimit is 1, a closing block for the selected call is added after
                ' row 0. This happens outside the emptiness check, so it is written even if row 0
                ' produced no other blocks. Both sides of And are always evaluated, which is
                ' harmless here because each side is a plain comparison.
                If i = 0 And _receiptRowLimit = 1 Then
                    SXML &= StringTable.StringTable.GetResourceString(481542)
                    SXML &= StringTable.StringTable.GetResourceString(481558)
                    SXML &= StringTable.StringTable.GetResourceString(481614) & S10_t_SGO & StringTable.StringTable.GetResourceString(481628) & S90_회차_출발지명 & StringTable.StringTable.GetResourceString(481654)
                    SXML &= StringTable.StringTable.GetResourceString(481670)
                End If

            Next

        End If

    End Sub

End Class

End Namespace
