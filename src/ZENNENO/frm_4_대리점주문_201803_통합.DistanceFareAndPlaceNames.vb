' Computes a distance-based fare into shared GlobalState fields, resets the order form when it is
' closed or reopened, and fills the customer grid with place names filtered from another grid. The
' fare routine rounds the excess over the base amount up to whole units, adds the start fare and
' any surcharge, and then lets a map-area plan amount or a per-dong database fare replace or
' extend that total. The close handler cancels user closes, clears the search and selection state,
' redraws the default map and hides the form. ResetAndShow does a matching reset and shows the
' form again with the tab control disabled. A grid click enables it once a shop is selected.
Imports System.Data.SqlClient



Imports System.DirectoryServices

Imports AppGlobals


Namespace ZENNENO
Partial Public Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes its result to GlobalState.총금액 and also sets 총거리구간금액 and 기타금액. Callers read those
    ''' fields rather than a return value.
    ''' </summary>
    Public Sub 요금제_거리계산_계산방식인경우_요금제표시_GI_거리요금구간설정0_인경우()


        NameLabel().Text = Format(GlobalState.거리요금, StringTable.StringTable.GetResourceString(1128232))

        ' The total is zeroed first, so every path below either assigns it or adds to the freshly
        ' computed distance total.
        GlobalState.총금액 = 0
        Dim i_요금제구분 As Integer
        Dim l_거리차 As Long = 0
        Dim l_요금제금액 As Long
        Dim i_추가거리금액 As Long = 0
        ' Only the part of 거리요금 above 기본요금 is charged per unit. A difference of zero or less adds
        ' nothing.
        l_거리차 = GlobalState.거리요금 - GlobalState.기본요금
        i_추가거리금액 = 0
        If l_거리차 > 0 Then
            ' Guards against dividing by a zero unit. With no unit set, the extra amount stays 0.
            If GlobalState.단위거리 > 0 Then
                ' Rounds up to whole units. With a difference of 2500 and a unit of 1000,
                ' (2500+999)/1000 is 3.499, Int gives 3, and 3 units are charged. A difference of
                ' exactly 2000 gives 2.999, so 2 units.
                i_추가거리금액 = Int((l_거리차 + GlobalState.단위거리 - 1) / GlobalState.단위거리) * GlobalState.단위거리금액
            End If
        End If

        ' Unlike 기타금액, this stores the raw difference, which can be zero or negative.
        GlobalState.총거리구간금액 = GlobalState.거리요금 - GlobalState.기본요금
        GlobalState.기타금액 = i_추가거리금액
        ' The surcharge is part of the total only when the per-case/per-person flag is set. The
        ' same flag decides it again in the per-dong branch.
        If GlobalState.B_할증식건인원별여부 Then
            GlobalState.총금액 = GlobalState.출발요금 + i_추가거리금액 + GlobalState.할증추가금액
        Else
            GlobalState.총금액 = GlobalState.출발요금 + i_추가거리금액
        End If

        ' Both values are zeroed before the area lookup. If it leaves them unchanged, the test
        ' below falls through to the per-dong path.
        l_요금제금액 = 0
        i_요금제구분 = 0
        지도영역요금제해당사항이있는지검색해서금액을돌려준다없을경우해당동의금액을돌려준다_20160922(l_요금제금액, i_요금제구분)

        ' Plan type 0 with a nonzero amount replaces the whole distance total, including start
        ' fare and surcharge. Any other outcome goes on to the per-dong fare.
        If i_요금제구분 = 0 And l_요금제금액 <> 0 Then
            GlobalState.총금액 = l_요금제금액
        Else
            Dim l_동별요금 As Long = 0
            Dim dr As SqlDataReader = Nothing
            Dim cn = New SqlConnection
            Dim strSql As String = ""
            strSql = StringTable.StringTable.GetResourceString(1128258)
            ' The query is assembled from resource fragments with the database name, agency code
            ' and trimmed dealer combo text. Single quotes in the two values are doubled so they
            ' stay inside SQL string literals.
            strSql = strSql & StringTable.StringTable.GetResourceString(1128372) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1128406) & Replace(_agencyCode, "'", "''") & StringTable.StringTable.GetResourceString(1128434) & Replace(GetDealerComboBox().Text.Trim(), "'", "''") & StringTable.StringTable.GetResourceString(1128466)

            ' A resource prefix is joined to the single value the server returns before parsing.
            ' If the combined text is not an integer, Long.Parse throws.
            l_동별요금 = Long.Parse(StringTable.StringTable.GetResourceString(1128474) & DataAccess2.ServerRegistry.Server01.GetOneValue(strSql))

            Dim l_할증금액 As Long = 0
            If GlobalState.B_할증식건인원별여부 Then
                l_할증금액 = GlobalState.할증추가금액
            Else
                l_할증금액 = 0
            End If

            ' A positive per-dong fare wins. For example, a fare of 10000 with a surcharge of 2000
            ' and a plan amount of 0 gives 12000. Here the plan amount is either 0 or belongs to a
            ' nonzero plan type, and it is added on top.
            If l_동별요금 > 0 Then
                GlobalState.총금액 = l_동별요금 + l_할증금액 + l_요금제금액
            ElseIf l_요금제금액 <> 0 And i_요금제구분 = 1 Then
                GlobalState.총금액 = GlobalState.총금액 + l_요금제금액
            End If
        End If


    End Sub


    ''' <summary>
    ''' Closes caused by application exit or Windows shutdown return early and are allowed. Every
    ''' other close is turned into a reset plus hide.
    ''' </summary>
    Private Sub HideOnClosing(sender As Object, e As FormClosingEventArgs)

        ' Cancelling a user close keeps the form instance for reuse. The state below is reset and
        ' the form is hidden instead of disposed.
        If e.CloseReason = System.Windows.Forms.CloseReason.ApplicationExitCall OrElse e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown Then Return
        e.Cancel = True
        ResultCount = 0
        PreviousDistance = 0
        'cell 선택된거 모두 해제
        GetOrderGrid3().ClearSelection()

        ResultCount = 0 '위의 clear 작업을 진행하더라도 row 번호가 남아 있어서 지도에서 같은번호의 경우 edit모드로 진행함
        '선택되지않은 상점을 다시 선택해도 edit모드가 됨 -> 초기화 처리함

        _agencyCode = ""
        GetSearchBox().Text = ""
        SearchPageIndex = 0
        SelectedOrderNo = 0
        GlobalState.대리점_처리_보낼금액 = ""

        ' Both default coordinates must be non-empty to recentre the map on them. Otherwise the
        ' map is only prepared and the second order grid is shown.
        If GlobalState.기본지도_경도 <> "" And GlobalState.기본지도_위도 <> "" Then

            _mapLatitude = GlobalState.기본지도_위도
            _mapLongitude = GlobalState.기본지도_경도
            초기지도그리기준비()
            ' The shop marker is drawn only when a shop list number above zero is already
            ' selected.
            If GlobalState.상점선택된_목록번호 > 0 Then 대리점_지도_위치표시_프로그램초기_상점이선택되기전()
            IsMapInitialized = True
        Else
            초기지도그리기준비()
            GetOrderGrid2().Visible = True
        End If
        GetIncludeTaxCheckBox().Checked = False
        GetAllowDiscountCheckBox().Checked = False
        ' Clears the call-receive block flag and the confirmation flag, so the next opening starts
        ' unblocked and unconfirmed.
        GlobalState.g_콜수신_처리_금지_시행여부 = 0
        GlobalState.IsConfirmed2 = False

        제일처음_기본화면설정하기20150515()
        GetNoteTextBox().Text = ""
        ' Hiding instead of disposing keeps the instance. ResetAndShow later resets the same
        ' fields and shows it again.
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Copies matching rows from GetDataGridView2 into the customer grid. A row must start with
    ''' s_검색동명 over i_검색길이 characters, and then pass either the option match value or the
    ''' initial-consonant filter.
    ''' </summary>
    Public Sub 동선택후지명을_검색된_해당동의_지명에넣기(s_검색동명 As String, i_검색길이 As Integer, I_동선택후_지명_초성조건 As Integer)
        'I_동선택후_지명_초성조건은 InitialConsonants 배열데이터 참고 한다
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' The target grid is emptied first because rows are appended from index j = 0.
        GetCustomerGrid().Rows.Clear()
        GetCustomerGrid().RowCount = 0


        Dim str_검색조건 As String = ""

        ' In search mode the radio buttons are tested in this order and each later checked one
        ' overwrites the value. An empty value means no option filter is applied. Outside search
        ' mode the value is always empty.
        If IsSearchMode Then
            If RadioOptionE().Checked Then str_검색조건 = "" '전지역목록에 뿌리기 때문에 가나다 조건을 만족하지않는다
            If RadioOptionC().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128480)
            If GetSortByDateRadio().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128490)
            If RadioOptionA().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128498)
            If GetSortByNameRadio().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128506)
            If RadioOptionD().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128518)
            If GetSortByAmountRadio().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128534)
            If RadioOptionB().Checked Then str_검색조건 = StringTable.StringTable.GetResourceString(1128542)
        Else
            str_검색조건 = ""
        End If

        Dim bl자리수오류 As Boolean
        Dim 마지막명 As String                                              '20140724


        ' Reads GridRowCount rows of GetDataGridView2, so that count must not exceed the grid's
        ' row count.
        For i = 0 To GridRowCount - 1 'row if문 제거 20130919
            Dim str검색될동명 As String = ""

            str검색될동명 = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128550)).Value.ToString


            ' The candidate name, with a resource suffix appended, is cut to i_검색길이 characters and
            ' compared with the searched dong name.
            If Mid(str검색될동명 & StringTable.StringTable.GetResourceString(1128558), 1, i_검색길이) = s_검색동명 Then
                bl자리수오류 = False
                ' For a one-character search, a one-character name passes. A two-character name
                ' passes only if its second character is in the listed set. Longer names are
                ' rejected.
                If i_검색길이 = 1 Then
                    If str검색될동명.Length = 2 Then
                        마지막명 = Mid(str검색될동명, 2, 1)
                        Select Case 마지막명
                            Case StringTable.StringTable.GetResourceString(1128582), StringTable.StringTable.GetResourceString(1128588), StringTable.StringTable.GetResourceString(1128594), StringTable.StringTable.GetResourceString(1128600), StringTable.StringTable.GetResourceString(1128606), StringTable.StringTable.GetResourceString(1128612), StringTable.StringTable.GetResourceString(1128618), StringTable.StringTable.GetResourceString(1128624), StringTable.StringTable.GetResourceString(1128630)
                            Case StringTable.StringTable.GetResourceString(1128636), StringTable.StringTable.GetResourceString(1128642), StringTable.StringTable.GetResourceString(1128648), StringTable.StringTable.GetResourceString(1128654), StringTable.StringTable.GetResourceString(1128660), StringTable.StringTable.GetResourceString(1128666), StringTable.StringTable.GetResourceString(1128672), StringTable.StringTable.GetResourceString(1128678), StringTable.StringTable.GetResourceString(1128684)
                            Case Else
                                bl자리수오류 = True
                        End Select
                    ElseIf str검색될동명.Length = 1 Then
                    Else
                        bl자리수오류 = True
                    End If
                Else
                End If

                If Not bl자리수오류 Then

                    ' With an option value, a row is copied only when the compared column equals
                    ' that value exactly.
                    If str_검색조건 <> "" Then

                        If str_검색조건 = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128690)).Value.ToString Then
                            ' RowCount grows by one for each accepted row, and j always points at
                            ' the next empty row.
                            GetCustomerGrid().RowCount = j + 1
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128702)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128710)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128718)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128730)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128742)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128754)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128766)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128788)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128798)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128810)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128822)).Value = ""
                            j = j + 1
                        End If
                    Else

                        ' In mode 1 the first character of the initial field is filtered against
                        ' InitialConsonants. An empty field is replaced by a resource default
                        ' before Substring.
                        If _searchMode = 1 Then
                            Dim s_초성 As String = ""
                            Dim bl_초성포함 As Boolean = False
                            s_초성 = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128840)).Value.ToString
                            If s_초성 = "" Then s_초성 = StringTable.StringTable.GetResourceString(1128848)
                            ' Condition 16 keeps characters outside the range between two resource
                            ' bounds. Any other k keeps characters from InitialConsonants(k) up to
                            ' but not including InitialConsonants(k+1), using string comparison.
                            If I_동선택후_지명_초성조건 = 16 Then
                                If s_초성.Substring(0, 1) > StringTable.StringTable.GetResourceString(1128854) Or s_초성.Substring(0, 1) < StringTable.StringTable.GetResourceString(1128860) Then bl_초성포함 = True
                            Else
                                If s_초성.Substring(0, 1) >= InitialConsonants(I_동선택후_지명_초성조건) And s_초성.Substring(0, 1) < InitialConsonants(I_동선택후_지명_초성조건 + 1) Then bl_초성포함 = True
                            End If
                            If I_동선택후_지명_초성조건 = 0 Then bl_초성포함 = True

                            If bl_초성포함 Then
                                GetCustomerGrid().RowCount = j + 1
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128866)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128874)).Value.ToString
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128882)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128894)).Value.ToString
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128906)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128918)).Value.ToString
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128930)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128952)).Value.ToString
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128962)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1128974)).Value.ToString
                                GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1128986)).Value = ""
                                j = j + 1
                            End If
                        Else
                            GetCustomerGrid().RowCount = j + 1
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129004)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1129012)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129020)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1129032)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129044)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1129056)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129068)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1129090)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129100)).Value = GetDataGridView2().Rows(i).Cells(StringTable.StringTable.GetResourceString(1129112)).Value.ToString
                            GetCustomerGrid().Rows(j).Cells(StringTable.StringTable.GetResourceString(1129124)).Value = ""
                            j = j + 1
                        End If
                    End If
                End If 'bl자리수오류
            End If

        Next
        ' The result is re-sorted ascending by one column, so its order does not follow the source
        ' grid.
        GetCustomerGrid().Sort(GetCustomerGrid().Columns(StringTable.StringTable.GetResourceString(1129142)), ComponentModel.ListSortDirection.Ascending)

        GetCustomerGrid().ClearSelection()

    End Sub

    Private Sub OnGridCellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        ' Header and row-header clicks have a negative index and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then

        Else

            ' The clicked cell is made current before the shop selection routine runs. The tab
            ' control, disabled by ResetAndShow, is enabled only after that.
            GetOrderGrid3().CurrentCell = GetOrderGrid3().Rows(e.RowIndex).Cells(e.ColumnIndex)

            상점마우스선택하기_()

            GetMainTabControl().Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Repeats the close handler's map and search reset, and also clears the amount label. It
    ''' disables the tab control until a shop is clicked, then shows the form.
    ''' </summary>
    Private Sub ResetAndShow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GlobalState.기본지도_경도 <> "" And GlobalState.기본지도_위도 <> "" Then

            _mapLatitude = GlobalState.기본지도_위도
            _mapLongitude = GlobalState.기본지도_경도
            초기지도그리기준비()

            If GlobalState.상점선택된_목록번호 > 0 Then 대리점_지도_위치표시_프로그램초기_상점이선택되기전()

            IsMapInitialized = True

        Else
            초기지도그리기준비()
            GetOrderGrid2().Visible = True
        End If

        GetOrderGrid3().ClearSelection()
        ResultCount = 0
        GetAmountLabel().Text = ""
        _agencyCode = ""
        GetSearchBox().Text = ""
        SearchPageIndex = 0
        SelectedOrderNo = 0
        GlobalState.대리점_처리_보낼금액 = ""

        GetMainTabControl().Enabled = False


        Me.Show()

    End Sub
End Class
End Namespace
