' Runs a balance check before an agency's deduction is added, and keeps the agency and worker
' filters on the admin form in sync with the grids. CheckMain calls HasSufficientBalance, which
' runs two count queries on tTempCom and then compares their sum against GetAgencyBalance. Every
' query is built by joining string-table text with names escaped by Sql_특수문자제거.
' OnSelectionChanged2 rebuilds _agentFilter and _filterCodeB from the checked grid rows, and
' reloads the slips only when either filter has changed. OnAgencyFilterClick sets the dependent
' checkboxes to match DefaultCheckBox2, and 초성_한자_코드검색 maps a key string to a sort position.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so that a name can sit inside a quoted SQL literal; a Nothing
    ''' argument throws, because Replace is called on it.
    ''' </summary>
    Public Function Sql_특수문자제거(ByVal sArg As String) As String

        Return sArg.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Returns False only when the two agency names differ, iAdd1Sub2 is 1 and the balance check
    ''' fails; any other combination returns True without querying, so a subtraction (iAdd1Sub2 = 2)
    ''' always passes.
    ''' </summary>
    Public Function CheckMain(ByVal sStoreAgencyName As String, sWorkerAgencyName As String, ByVal sCallId As String, ByVal l추가차감액합계 As Long, iAdd1Sub2 As Integer) As Boolean
        ' String.Equals is an exact, case-sensitive comparison, so "abc" and "ABC" count as
        ' different agencies and go on to the balance check.
        If sWorkerAgencyName.Equals(sStoreAgencyName) = False Then ' 슈퍼바이저가 입력하는 경우라면

            If iAdd1Sub2 = 1 Then ' 추가시

                If HasSufficientBalance(sCallId, sStoreAgencyName, l추가차감액합계) = False Then Return False
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' Returns True early when the store agency has no com1=1 row, or when the computed need is
    ''' zero or less; otherwise passes only if the agency balance is at least that need.
    ''' </summary>
    Private Function HasSufficientBalance(ByVal sCallId As String, ByVal sStoreAgencyName As String, ByVal l추가차감액합계 As Long) As Boolean

        Dim sSql As String = ""
        Dim nor5 As Long = 0
        Dim nor1 As Long = 0


        ' Counts the rows with com1=1 for this store agency; the balance check applies only when
        ' at least one exists.
        sSql = "Select count(*) from tTempCom where"
        sSql = sSql & " com1=1"
        sSql = sSql & " and stonename1='" & Sql_특수문자제거(sStoreAgencyName) & "'"

        ' Concatenating with "" turns a Nothing result into "", and Val("") gives 0, so a missing
        ' value counts as no rows.
        nor1 = Val("" & DataAccess2.ServerRegistry.Database.GetOneValue(sSql))

        ' A count of 0 skips every later query and allows the addition.
        If nor1 <= 0 Then Return True

        ' The string-table text sits between "where" and the stonename1 test; this count is keyed
        ' by the call id, not by the agency name.
        sSql = "Select count(*) from tTempCom where"
        sSql = sSql & StringTable.StringTable.GetResourceString(629130)
        sSql = sSql & " stonename1='" & Sql_특수문자제거(sCallId) & "'"

        Dim nor3 As Long = 0
        nor3 = Val("" & DataAccess2.ServerRegistry.Database.GetOneValue(sSql))


        ' The required amount is the second count plus the addition total. For example, a count of
        ' 2 and a total of 5000 give 5002.
        nor5 = nor3 + l추가차감액합계

        '대리점의 포인트를 검사 - 할인금액포인트 합계액


        If nor5 <= 0 Then Return True

        ' GetAgencyBalance returns -1 when its query yields an empty string, so any positive nor5
        ' then fails the check.
        Dim l대리점전자상거래포인트 As Long
        l대리점전자상거래포인트 = GetAgencyBalance(sStoreAgencyName)


        ' Continuing the example: a balance of 5001 against a need of 5002 returns False, while a
        ' balance of 5002 returns True.
        If l대리점전자상거래포인트 < nor5 Then
            Return False ' 포인트가 마이너스임
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Builds one SQL statement from string-table fragments, inserting the escaped agency name at
    ''' four points, and returns the single value it yields as a Long.
    ''' </summary>
    Private Function GetAgencyBalance(ByVal sStoreAgencyName As String) As Long

        Dim nor2 As Long
        Dim sSql As String = ""

        sSql = sSql & StringTable.StringTable.GetResourceString(629226)
        sSql = sSql & StringTable.StringTable.GetResourceString(629256)
        sSql = sSql & StringTable.StringTable.GetResourceString(629262)
        sSql = sSql & StringTable.StringTable.GetResourceString(629332)
        sSql = sSql & StringTable.StringTable.GetResourceString(629346)
        sSql = sSql & StringTable.StringTable.GetResourceString(629352)
        sSql = sSql & StringTable.StringTable.GetResourceString(629392)
        sSql = sSql & StringTable.StringTable.GetResourceString(629460) & Sql_특수문자제거(sStoreAgencyName) & StringTable.StringTable.GetResourceString(629494)
        sSql = sSql & StringTable.StringTable.GetResourceString(629502)
        sSql = sSql & StringTable.StringTable.GetResourceString(629544)
        sSql = sSql & StringTable.StringTable.GetResourceString(629558)
        sSql = sSql & StringTable.StringTable.GetResourceString(629586)
        sSql = sSql & StringTable.StringTable.GetResourceString(629592)
        sSql = sSql & StringTable.StringTable.GetResourceString(629636)
        sSql = sSql & StringTable.StringTable.GetResourceString(629704)
        sSql = sSql & StringTable.StringTable.GetResourceString(629754)
        sSql = sSql & StringTable.StringTable.GetResourceString(629792)
        sSql = sSql & StringTable.StringTable.GetResourceString(629832)
        sSql = sSql & StringTable.StringTable.GetResourceString(629846)
        sSql = sSql & StringTable.StringTable.GetResourceString(629852)
        sSql = sSql & StringTable.StringTable.GetResourceString(629858)
        sSql = sSql & StringTable.StringTable.GetResourceString(629864)
        sSql = sSql & StringTable.StringTable.GetResourceString(629934)
        sSql = sSql & StringTable.StringTable.GetResourceString(629948)
        sSql = sSql & StringTable.StringTable.GetResourceString(629954)
        sSql = sSql & StringTable.StringTable.GetResourceString(629994)
        sSql = sSql & StringTable.StringTable.GetResourceString(630062) & Sql_특수문자제거(sStoreAgencyName) & StringTable.StringTable.GetResourceString(630096)
        sSql = sSql & StringTable.StringTable.GetResourceString(630104)
        sSql = sSql & StringTable.StringTable.GetResourceString(630146)
        sSql = sSql & StringTable.StringTable.GetResourceString(630160)
        sSql = sSql & StringTable.StringTable.GetResourceString(630188)
        sSql = sSql & StringTable.StringTable.GetResourceString(630194)
        sSql = sSql & StringTable.StringTable.GetResourceString(630238)
        sSql = sSql & StringTable.StringTable.GetResourceString(630306)
        sSql = sSql & StringTable.StringTable.GetResourceString(630356)
        sSql = sSql & StringTable.StringTable.GetResourceString(630394)
        sSql = sSql & StringTable.StringTable.GetResourceString(630434)
        sSql = sSql & StringTable.StringTable.GetResourceString(630448)
        sSql = sSql & StringTable.StringTable.GetResourceString(630454)
        sSql = sSql & StringTable.StringTable.GetResourceString(630460)
        sSql = sSql & StringTable.StringTable.GetResourceString(630466)
        sSql = sSql & StringTable.StringTable.GetResourceString(630532)
        sSql = sSql & StringTable.StringTable.GetResourceString(630602) & Sql_특수문자제거(sStoreAgencyName) & StringTable.StringTable.GetResourceString(630634)
        sSql = sSql & StringTable.StringTable.GetResourceString(630642)
        sSql = sSql & StringTable.StringTable.GetResourceString(630682)
        sSql = sSql & StringTable.StringTable.GetResourceString(630688)
        sSql = sSql & StringTable.StringTable.GetResourceString(630694)
        sSql = sSql & StringTable.StringTable.GetResourceString(630700)
        sSql = sSql & StringTable.StringTable.GetResourceString(630792)
        sSql = sSql & StringTable.StringTable.GetResourceString(630848) & Sql_특수문자제거(sStoreAgencyName) & StringTable.StringTable.GetResourceString(630880)
        sSql = sSql & StringTable.StringTable.GetResourceString(630886)

        ' An empty result is reported as -1, which keeps it distinct from a real balance of 0.
        Dim sResult As String = DataAccess2.ServerRegistry.Database.GetOneValue(sSql)
        If sResult.Equals("") Then Return -1
        nor2 = Val(sResult)
        Return nor2

    End Function

    Private Sub OnPlaceholder(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Shows side panel 4; OnSelectionChanged2 hides it again.
    ''' </summary>
    Private Sub OnWaitPanelShown(sender As Object, e As EventArgs)
        GetSidePanel4().Visible = True
    End Sub

    ''' <summary>
    ''' Clears both filters and rebuilds them from scratch on each selection change, so rows that
    ''' were unchecked drop out.
    ''' </summary>
    Private Sub OnSelectionChanged2(sender As Object, e As EventArgs)
        GetSidePanel4().Visible = False
        _agentFilter = ""
        _filterCodeB = ""
        Dim bSelected As Boolean = False
        Dim sWorkerSeparator As String
        Dim sStoreSeparator As String = ""
        sWorkerSeparator = ""

        ' Column 0 holds the check state and column 1 the value; each checked value is trimmed and
        ' wrapped in string-table prefix and suffix text.
        If GetItemGrid().RowCount > 0 Then
            For i As Integer = 0 To GetItemGrid().RowCount - 1
                If GetItemGrid().Rows(i).Cells(0).Value = True Then
                    ' The separator starts empty and is set after the first match, so it appears
                    ' only between entries. For example, checked values "A " and "B" give
                    ' prefix+A+suffix+separator+prefix+B+suffix.
                    _agentFilter &= sStoreSeparator & StringTable.StringTable.GetResourceString(630928) & GetItemGrid().Rows(i).Cells(1).Value.ToString().Trim() & StringTable.StringTable.GetResourceString(630934)
                    sStoreSeparator = StringTable.StringTable.GetResourceString(630944)
                    bSelected = True
                End If
            Next
        End If

        If GetWorkerGrid().RowCount > 0 Then
            For j As Integer = 0 To GetWorkerGrid().RowCount - 1
                If GetWorkerGrid().Rows(j).Cells(0).Value = True Then
                    _filterCodeB &= sWorkerSeparator & StringTable.StringTable.GetResourceString(630954) & GetWorkerGrid().Rows(j).Cells(1).Value.ToString().Trim() & StringTable.StringTable.GetResourceString(630960)
                    sWorkerSeparator = StringTable.StringTable.GetResourceString(630970)
                    bSelected = True
                End If
            Next
        End If

        ' When nothing is checked in either grid, the save button keeps its current color; the
        ' light cyan color needs at least one checked store row.
        If bSelected Then
            If _agentFilter <> "" Then
                GetSaveButton7().BackColor = Color.FromArgb(128, 255, 255)
            Else
                GetSaveButton7().BackColor = Color.Gainsboro
            End If
        End If

        ' The slips are reread only when either filter string differs from the last values used,
        ' so re-raising the same selection does no query work.
        _isReadingSlips = False
        If _lastStoreNames <> _agentFilter Or _filterCodeB <> _lastWorkerNames Then
            _lastStoreNames = _agentFilter
            _lastWorkerNames = _filterCodeB
            전표전체다시읽기()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the visibility and check states of the five dependent checkboxes consistent with
    ''' DefaultCheckBox2.
    ''' </summary>
    Private Sub OnAgencyFilterClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)


        ' 수동해제 시에도 자동체크되는 이슈

        Dim tmpFlag As Boolean = False
        Dim tmpAutoSearch As Integer = 0

        ' Turning on the default filter with an empty search box is refused: the dependent boxes
        ' are hidden and unchecked, and the handler exits after the message.
        If GetSearchTextBox2().Text = "" And DefaultCheckBox2().Checked = True Then
            DefaultCheckBox2().Checked = False


            GetFirstCheckBox().Visible = False
            GetFirstCheckBox().Checked = False

            GetSecondCheckBox().Visible = False
            GetSecondCheckBox().Checked = False

            GetEnabledCheckBox().Visible = False
            GetEnabledCheckBox().Checked = False

            GetAutoRefreshCheckBox().Visible = False
            GetAutoRefreshCheckBox().Checked = False

            GetSelectAllCheckBox2().Visible = False
            GetSelectAllCheckBox2().Checked = False

            DefaultCheckBox2().Visible = False

            ' The message asks for a search term; the default box is then shown again unchecked,
            ' and focus moves to the search box.
            MsgBox("검색어를 입력해주세요", MsgBoxStyle.Critical)

            DefaultCheckBox2().Visible = True
            DefaultCheckBox2().Checked = False
            GetSearchTextBox2().Focus()
            Exit Sub
        End If

        ' CurrentRegion records whether the default filter is active, as 1 or 0.
        If DefaultCheckBox2().Checked = True Then
            CurrentRegion = 1
        Else
            CurrentRegion = 0
        End If


        Dim tmpDnsyncFlag As String = ""

        ' When checked, the first two boxes are ticked and the enabled box is cleared; select-all
        ' and auto-refresh become visible with their check states left as they were. When
        ' unchecked, those two are hidden and the other three are shown unchecked.
        If DefaultCheckBox2().Checked = True Then
            GetFirstCheckBox().Visible = True
            GetFirstCheckBox().Checked = True

            GetSecondCheckBox().Visible = True
            GetSecondCheckBox().Checked = True

            GetEnabledCheckBox().Visible = True
            GetEnabledCheckBox().Checked = False '콜ID

            GetSelectAllCheckBox2().Visible = True

            GetAutoRefreshCheckBox().Visible = True
        Else

            GetFirstCheckBox().Visible = True
            GetFirstCheckBox().Checked = False

            GetSecondCheckBox().Visible = True
            GetSecondCheckBox().Checked = False

            GetEnabledCheckBox().Visible = True
            GetEnabledCheckBox().Checked = False

            GetAutoRefreshCheckBox().Visible = False

            GetSelectAllCheckBox2().Visible = False


        End If


        ' Applies the same states again from CurrentRegion and also writes DefaultCheckBox2 back
        ' to match it.
        If CurrentRegion = 1 Then

            DefaultCheckBox2().Checked = True

            GetFirstCheckBox().Visible = True
            GetFirstCheckBox().Checked = True

            GetSecondCheckBox().Visible = True
            GetSecondCheckBox().Checked = True

            GetEnabledCheckBox().Visible = True
            GetEnabledCheckBox().Checked = False

            GetAutoRefreshCheckBox().Visible = True

            GetSelectAllCheckBox2().Visible = True

        Else
            DefaultCheckBox2().Checked = False

            GetFirstCheckBox().Visible = True
            GetFirstCheckBox().Checked = False

            GetSecondCheckBox().Visible = True
            GetSecondCheckBox().Checked = False

            GetEnabledCheckBox().Visible = True
            GetEnabledCheckBox().Checked = False

            GetAutoRefreshCheckBox().Visible = False

            GetSelectAllCheckBox2().Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Sets i_선택순서 from the string-table key that S_초성 matches; with no match the ByRef value is
    ''' left as the caller passed it.
    ''' </summary>
    Public Sub 초성_한자_코드검색(ByVal S_초성 As String, ByRef i_선택순서 As Integer)


        ' 초성의 값에 따라 순서를 달리한다.

        Select Case S_초성

            ' Cases are tested in order and the first match wins, so if two keys held the same
            ' text, only the earlier number could be produced.
            Case StringTable.StringTable.GetResourceString(630980)
                i_선택순서 = 1

            Case StringTable.StringTable.GetResourceString(630986)
                i_선택순서 = 2

            Case StringTable.StringTable.GetResourceString(630992)
                i_선택순서 = 3

            Case StringTable.StringTable.GetResourceString(630998)
                i_선택순서 = 4


            Case StringTable.StringTable.GetResourceString(631004)
                i_선택순서 = 5

            Case StringTable.StringTable.GetResourceString(631010)
                i_선택순서 = 6

            Case StringTable.StringTable.GetResourceString(631016)
                i_선택순서 = 7

            Case StringTable.StringTable.GetResourceString(631022)
                i_선택순서 = 8

            Case StringTable.StringTable.GetResourceString(631028)
                i_선택순서 = 9

            Case StringTable.StringTable.GetResourceString(631034)
                i_선택순서 = 10

            Case StringTable.StringTable.GetResourceString(631040)
                i_선택순서 = 11

            Case StringTable.StringTable.GetResourceString(631046)
                i_선택순서 = 12

            Case StringTable.StringTable.GetResourceString(631052)
                i_선택순서 = 13

            Case StringTable.StringTable.GetResourceString(631058)
                i_선택순서 = 14

            ' No case yields 15; this last key gives 16.
            Case StringTable.StringTable.GetResourceString(631064)
                i_선택순서 = 16
        End Select

    End Sub

End Class
End Namespace
