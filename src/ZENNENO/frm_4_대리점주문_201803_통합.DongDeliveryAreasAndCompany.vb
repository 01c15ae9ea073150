' Handles an order form's address search and company list. The first routine reads the text typed
' into the dealer combo box and sets `_searchMode` from it. It strips a trailing floor marker "F"
' and one trailing digit or hyphen, and stores the trimmed text in `_lastSearchText` and
' `_lastSearchLength`. It then runs the place-name lookup, and the apartment check unless
' `_isClosing` is set, and sizes the customer grid. The second routine turns the comma-separated
' `SelectedSpecs` into `동 LIKE` filter fragments for the rate-table reader. The third builds a
' company query, fills `_areaTable` and binds it to the order grid.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits Form


    Sub 동선택_후_배달가능지역선택표시하기2015()
        '▶ 상위에 이미 정확한 동을 클릭하였고, 하위주소에서 다시검색할 경우 여기 로직에 들어 온다.

        GetHeaderPanel().Visible = False
        AppGlobals.GlobalState.IsFloorSearch = False

        _searchMode = 0

        Dim bSpaceYn As Boolean
        Dim iLenBunji As Integer
        Dim iStoredLenBunjiBunHo As Integer

        Dim cWork As String

        iStoredLenBunjiBunHo = 0

        ' From here on, a statement that raises an error is skipped and execution continues with
        ' the next line, so later steps still run after a failure.
        On Error Resume Next
        RemarkTextBox().Text = "" '번지입력Textbox
        PhoneInput().Text = ""
        bSpaceYn = False
        ' Blank text and the single value "2" leave `bSpaceYn` False, so the routine only moves
        ' focus to the note box at the end.
        If Trim(GetDealerComboBox().Text) <> "" And Trim(GetDealerComboBox().Text) <> "2" Then '번지
            bSpaceYn = True
            cWork = Trim(GetDealerComboBox().Text)
            iLenBunji = Len(Trim(GetDealerComboBox().Text))
        End If
        If GetDealerComboBox().Text = StringTable.StringTable.GetResourceString(1122296) Then
            Exit Sub
        End If

        '2019-04-24
        Dim sChange1 As String
        sChange1 = Replace(GetDealerComboBox().Text, StringTable.StringTable.GetResourceString(1122308), "")
        ' Search mode 1 needs the original text to start with "A" and the text left after the
        ' replacement to end with "F"; any other input resets mode 0 and hides the button and
        ' order panels.
        If Len(sChange1) > 0 AndAlso Mid(GetDealerComboBox().Text, 1, 1) = "A" AndAlso Mid(sChange1, Len(sChange1), 1) = "F" Then
            _searchMode = 1
            GetFooterPanel().Visible = False
            GetToolbarPanel().Visible = False

            If Not OrderPanel().Visible Then
                GetButtonPanel().Visible = True
                OrderPanel().Visible = True
                OrderPanel().BringToFront()
            Else
                GetButtonPanel().Visible = True
            End If
        Else
            _searchMode = 0
            GetButtonPanel().Visible = False
            If GetContentPanel().Visible Then GetContentPanel().Visible = False
            OrderPanel().Visible = False
        End If

        If bSpaceYn = True Then
            ' Single-character input skips the trimming and keeps its length of 1 as the stored
            ' length.
            If iLenBunji > 1 Then
                AppGlobals.GlobalState.IsFloorSearch = False
                If iLenBunji > 0 Then
                    ' Worked trace for "12-3F": `iLenBunji` is 5, the last character is F, so
                    ' floor search is set and `iLenBunji` becomes 4. Character 4 is "3", so the
                    ' stored length is 3 and `cWork` becomes "12-".
                    If Mid(cWork, iLenBunji, 1) = "F" Then
                        AppGlobals.GlobalState.IsFloorSearch = True
                        App.Configuration.RecordLoader.sSearchKindStr(cWork, _agencyCode)
                        iLenBunji = iLenBunji - 1
                    End If
                End If
                Dim cEndYn As String = Mid(cWork, iLenBunji, 1)

                If Mid(cWork, iLenBunji, 1) = "1" Or Mid(cWork, iLenBunji, 1) = "2" Or Mid(cWork, iLenBunji, 1) = "3" Or Mid(cWork, iLenBunji, 1) = "4" Or Mid(cWork, iLenBunji, 1) = "5" Or Mid(cWork, iLenBunji, 1) = "6" Or Mid(cWork, iLenBunji, 1) = "7" Or Mid(cWork, iLenBunji, 1) = "8" Or Mid(cWork, iLenBunji, 1) = "9" Or Mid(cWork, iLenBunji, 1) = "0" Or Mid(cWork, iLenBunji, 1) = "-" Then
                    iStoredLenBunjiBunHo = iLenBunji - 1
                    cWork = Mid(cWork, 1, iStoredLenBunjiBunHo)
                End If
            Else
                iStoredLenBunjiBunHo = iLenBunji
            End If
            GetNoteTextBox().Enabled = True
            '번지입력칸 에 입력한 것을 텔미텍스트박스에 복사
            '앞으로 이것을 텔미텍스트박스로 사용함을 체크
            _lastSearchText = cWork

            ' When the last character was not a digit or hyphen, the stored length is still 0. The
            ' whole remaining text length is then used instead, so "AB" gives 2.
            If iStoredLenBunjiBunHo = 0 And Len(cWork) <> 0 Then
                iStoredLenBunjiBunHo = Len(cWork)
            End If
            _lastSearchLength = iStoredLenBunjiBunHo
            동선택후지명을_검색된_해당동의_지명에넣기(cWork, iStoredLenBunjiBunHo, 0)

            '엔터후1 ---------------------------------------------------------
            If _isClosing = True Then
                ' Jumping here skips the apartment-category check, so `IsSearchMode` keeps
                ' whatever value it had before this call.
                GoTo 라벨1
            Else
                IsSearchMode = False
                아파트카테고리있는지없는지검사(cWork, iStoredLenBunjiBunHo)
            End If
            '----------------------------------------------------------------
라벨1:          '아파트
            SummaryPanel().Visible = False
            If _searchMode = 1 Then
                IsSearchMode = False
            Else
                GetFooterPanel().Visible = True
            End If
            GetPreviewBrowser2().Visible = False
            If IsSearchMode = True Then
                ' Grid layout depends on mode. In search mode, Top is footer height + 97 and
                ' Height is tab height − 218. In mode 1, Top is footer height + 72 and Height is
                ' tab height − 193. Otherwise, Top is 129 and Height is tab height − 159.
                GetCustomerGrid().Top = GetFooterPanel().Height + 75 + 20 + 2
                GetCustomerGrid().Height = GetMainTabControl().Height - 206 + 48 - 60
                GetToolbarPanel().Visible = True
                GetPreviewBrowser2().Visible = False
            Else
                If _searchMode = 1 Then
                    GetToolbarPanel().Visible = False
                    GetCustomerGrid().Top = GetFooterPanel().Height + 70 + 2
                    GetCustomerGrid().Height = GetMainTabControl().Height - 206 + 53 - 40
                Else
                    GetToolbarPanel().Visible = False
                    GetCustomerGrid().Top = 129
                    GetCustomerGrid().Height = GetMainTabControl().Height - 160 + 1
                End If
            End If
            GetCustomerGrid().Visible = True
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1122392)).Width = 400
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1122400)).Visible = False
            GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1122412)).Visible = False

            GetNoteTextBox().Focus()
        Else
            GetNoteTextBox().Focus()
        End If
    End Sub

    Sub 배달가능지역넣기2015_20220411_XX()
        Dim sSelectedGuige As String
        Dim sWorkSangpumGubun As String
        Dim sSangpumGubun As String
        Dim sChangeWord As String
        Dim sReplacedGuige As String
        Dim sTargetGuige As String
        Dim iLenBunji As Integer

        sSelectedGuige = Trim(AppGlobals.GlobalState.SelectedSpecs)

        sSangpumGubun = ""
        sWorkSangpumGubun = ""

        Dim iLenGuige, iIndex As Integer
        sChangeWord = ""
        ' Each comma-separated spec produces one fragment. Splitting an empty string still yields
        ' one empty piece, which adds no fragment but still counts.
        For Each cResult As String In sSelectedGuige.Split(New Char() {","c})
            sChangeWord = cResult
            ' Worked trace for "12A(PLUS)": removing "(PLUS)" leaves "12A". Its last character is
            ' A, one of A–D, so it is cut to "12". A trailing ")" is skipped over before this
            ' letter test.
            sReplacedGuige = Replace(sChangeWord, "(PLUS)", "", 1, -1, CompareMethod.Binary)
            iLenGuige = 0
            sTargetGuige = ""
            iLenBunji = 0
            iLenGuige = Len(Trim(sReplacedGuige))
            If iLenGuige > 0 Then
                If Mid(sReplacedGuige, iLenGuige, 1) = ")" Then
                    iLenGuige = iLenGuige - 1
                End If
            End If
            If iLenGuige > 1 Then
                sTargetGuige = Mid(sReplacedGuige, iLenGuige, 1)
                If Mid(sReplacedGuige, iLenGuige, 1) = "A" Or Mid(sReplacedGuige, iLenGuige, 1) = "B" Or Mid(sReplacedGuige, iLenGuige, 1) = "C" Or Mid(sReplacedGuige, iLenGuige, 1) = "D" Then
                    iLenBunji = iLenGuige - 1
                    sReplacedGuige = Mid(sReplacedGuige, 1, iLenBunji)
                End If
            Else
                iLenBunji = iLenGuige
            End If
            ' `iIndex` starts at the Integer default 0, so only the first spec gets the 1122460
            ' connector; every later spec gets 1122478.
            If iIndex = 0 Then
                sWorkSangpumGubun = StringTable.StringTable.GetResourceString(1122460)
            Else
                sWorkSangpumGubun = StringTable.StringTable.GetResourceString(1122478)
            End If

            ' Single quotes are doubled so the value stays inside the SQL string literal of the
            ' prefix `LIKE` match.
            If sReplacedGuige <> "" Then
                sSangpumGubun = sSangpumGubun & _
                                sWorkSangpumGubun & _
                                " AND 동 LIKE '" & Replace(sReplacedGuige, "'", "''") & "%'"
            End If

            iIndex = iIndex + 1
        Next cResult

        sSangpumGubun = sSangpumGubun & StringTable.StringTable.GetResourceString(1122526)

        ' `iIndex` now equals the number of split pieces, including empty ones, and is passed
        ' along with the finished filter.
        If sSangpumGubun <> "" Then 거리요금제테이블읽어오기2005(sSangpumGubun, iIndex)
    End Sub

    Sub 업체읽어오기()
        Dim sSql As String
        sSql = StringTable.StringTable.GetResourceString(1122536)
        sSql = sSql & StringTable.StringTable.GetResourceString(1122672)
        sSql = sSql & StringTable.StringTable.GetResourceString(1122782)
        sSql = sSql & StringTable.StringTable.GetResourceString(1122856)
        sSql = sSql & StringTable.StringTable.GetResourceString(1122932)
        sSql = sSql & StringTable.StringTable.GetResourceString(1123008)
        sSql = sSql & StringTable.StringTable.GetResourceString(1123042)

        sSql = sSql & _
                  StringTable.StringTable.GetResourceString(1123076) & AppGlobals.GlobalState.DatabaseName & "'"

        If GetSearchBox().Text <> "" Then
            sSql = sSql & _
                   "    OR 업체명 like '%" & Replace(GetSearchBox().Text, "'", "''") & "%'"
        End If

        sSql = sSql & _
                  " ))" & _
                  " AS '자료수정일시'" & _
                  " FROM N_업체"

        ' The branch-type filter is the only `WHERE` clause. Without it, every row of `N_업체` is
        ' returned, sorted by name.
        If AppGlobals.GlobalState.FilterByBranchType = True Then
            sSql = sSql & _
                   " WHERE 본점지사대리점구분 = '" & AppGlobals.GlobalState.BranchType & "'"
        End If

        sSql = sSql & _
               " ORDER BY 업체명"

        ' On a failed read the routine returns before binding, so the grid keeps its previous data
        ' source and column settings.
        If DataAccess2.ServerRegistry.Database.GetDatatable(sSql, _dataAdapter, _areaTable) = False Then
            Exit Sub
        End If

        ' Column widths and hidden columns are set after binding because the columns exist only
        ' once `_areaTable` is the data source. `ClearSelection` leaves no row preselected.
        GetOrderGrid3().DataSource = _areaTable
        GetOrderGrid3().Columns(0).Width = 350
        GetOrderGrid3().Columns(1).Width = 80
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123286)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123298)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123310)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123328)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123340)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123348)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123358)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123376)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123396)).Visible = False
        GetOrderGrid3().Columns(StringTable.StringTable.GetResourceString(1123416)).Visible = False
        GetOrderGrid3().ClearSelection()
    End Sub
End Class
End Namespace
