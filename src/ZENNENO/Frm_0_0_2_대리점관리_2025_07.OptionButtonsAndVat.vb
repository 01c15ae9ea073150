' Keeps the dealer form's option toggles in step with their stored state, and saves dealer
' settings and then selects the saved dealer again. 해당버턴_설정하기 takes an option name and repaints
' that option's panel by copying the background image of a reference panel, then rewrites its
' label. The on or off state mostly comes from form or global fields rather than its integer
' argument. RestoreDealerSelection saves, optionally reloads branches, reloads base data and then
' searches the grid for SelectedDealerId, which the save step sets. VAT accrual can either be
' deferred through the VatAccrualPending flag or applied at once.
Imports System.Data.SqlClient
Imports System.Web.Caching
Imports Microsoft.Office.Interop.Excel
Imports System.DirectoryServices
Imports System.Threading.Thread

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RestoreDealerSelection reads this flag and clears it after the optional branch reload, so
    ''' one pending request gives at most one reload per call.
    ''' </summary>
    Private BranchReloadPending As Boolean

    ''' <summary>
    ''' Repaints one option panel and its label. GetPanelSection3's image marks the option as on and
    ''' GetPanelSection4's as off, except in the later cases, which use their own reference panels.
    ''' Callers must set the matching state field before calling, because most cases never read
    ''' I_설정.
    ''' </summary>
    Public Sub 해당버턴_설정하기(ByVal S_버턴 As String, ByVal I_설정 As Integer)
        ' Case expressions are tested in order and the first match wins. Resource-string cases are
        ' looked up at run time each time they are tested. An unmatched name changes nothing.
        Select Case S_버턴

            Case "확정발행분매입"
                ' Here I_설정 = 0 means selected; any other value, negative ones included, shows the
                ' excluded image and text.
                If I_설정 = 0 Then
                    GetPanelSection2().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel9().Text = "확정발행분매입[선택]"
                Else
                    GetPanelSection2().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel9().Text = "확정발행분매입[제외]"
                End If

            Case "확정발행분매출"
                ' This case ignores I_설정 and reads ButtonMode, so only ButtonMode = 1 shows it as
                ' selected.
                If ButtonMode = 1 Then
                    GetContentPanel22().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel2().Text = "확정발행분매출[선택]"
                Else
                    GetContentPanel22().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel2().Text = "확정발행분매출[제외]"
                End If

            Case "관세율"
                ' The sense is reversed here: I_설정 = 1 turns the option off, and any other value,
                ' 0 included, shows it in use.
                If I_설정 = 1 Then
                    GetContentPanel14().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel15().Text = "관세율[적용 사용안함]"
                Else
                    GetContentPanel14().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel15().Text = "관세율[적용 사용]"
                End If

            Case "부가세사용"
                ' For these yes/no options the "[v]" suffix on the label repeats the on state
                ' shown by the image.
                If Area = 1 Then
                    GetContentPanel5().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel5().Text = "부가세사용[v]"
                Else
                    GetContentPanel5().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel5().Text = "부가세사용"
                End If

            Case "보훈할인적용"
                If DefaultButtonKind = 1 Then
                    GetPanelSection7().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetLabelText26().Text = "보훈할인적용[v]"
                Else
                    GetPanelSection7().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetLabelText26().Text = "보훈할인적용"
                End If

            Case "부가세적용"
                If Channel = 1 Then
                    GetContentPanel7().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel7().Text = "부가세적용[v]"
                Else
                    GetContentPanel7().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel7().Text = "부가세적용"
                End If

            Case "제품매입견적서작성"
                If SecondButtonState = 1 Then
                    GetPanelSection8().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetLabelText27().Text = "제품매입견적서작성[v]"
                Else
                    GetPanelSection8().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetLabelText27().Text = "제품매입견적서작성"
                End If

            Case "판매계약서확인"
                If FirstButtonState = 1 Then
                    GetContentPanel3().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel3().Text = "판매계약서확인[v]"
                Else
                    GetContentPanel3().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel3().Text = "판매계약서확인"
                End If

            Case "매입승인처"
                If EighthToggleState = 1 Then
                    GetPanelSection5().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetLabelText24().Text = "매입승인처[v]"
                Else
                    GetPanelSection5().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetLabelText24().Text = "매입승인처"
                End If

            Case StringTable.StringTable.GetResourceString(303140)

            Case "퇴직연금사용"
                ' The label text is the same in both branches, so only the image shows the state.
                ' The value comes from AppGlobals.GlobalState, which is shared across the program
                ' rather than held by this form.
                If AppGlobals.GlobalState.remainingTimeSort = 1 Then
                    GetPanelSection9().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel1().Text = "퇴직연금사용"
                Else
                    GetPanelSection9().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel1().Text = "퇴직연금사용"
                End If

            Case "정부와관련"
                If AppGlobals.GlobalState.pastCallsFirst = 1 Then
                    GetContentPanel4().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel4().Text = "정부와관련"
                Else
                    GetContentPanel4().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel4().Text = "정부와관련"
                End If

            Case "본부구매상품매출입금액"
                If EleventhToggleState = 1 Then
                    GetPanelSection6().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetLabelText25().Text = "본부구매상품매출입금액"
                Else
                    GetPanelSection6().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetLabelText25().Text = "본부구매상품매출입금액"
                End If

            Case "카드입금소득공제"
                If Quota = 1 Then
                    GetQuotaPanel().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetQuotaLabel().Text = "카드입금소득공제"
                Else
                    GetQuotaPanel().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetQuotaLabel().Text = "카드입금소득공제"
                End If

            Case StringTable.StringTable.GetResourceString(303340), StringTable.StringTable.GetResourceString(303360)
                ' The two panels are driven by one value, and values ten apart act alike. For
                ' example, 11 lights only 주취급, 12 lights only 세본, and 10 lights neither. No value
                ' lights both.
                Select Case ChoicePanelState
                    Case 0, 10
                        GetContentPanel9().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel9().Text = "주취급"
                        GetContentPanel11().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel11().Text = "세본"
                    Case 1, 11
                        GetContentPanel9().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetContentPanel9().Text = "주취급"
                        GetContentPanel11().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel11().Text = "세본"
                    Case 2, 12
                        GetContentPanel9().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel9().Text = "주취급"
                        GetContentPanel11().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetContentPanel11().Text = "세본"
                    ' Any other value, such as 3 or 13, is written back as 0. The state field
                    ' changes as well as the display.
                    Case Else
                        ChoicePanelState = 0
                        GetContentPanel9().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel9().Text = "주취급"
                        GetContentPanel11().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetContentPanel11().Text = "세본"
                End Select

            Case StringTable.StringTable.GetResourceString(303444), StringTable.StringTable.GetResourceString(303466)
                ' This acts like two bits: 1 lights 주취급, 2 lights 세본, and 3 lights both. Other
                ' values are reset to 0.
                Select Case AltChoicePanelState
                    Case 0
                        GetContentPanel10().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel11().Text = "주취급"
                        GetContentPanel12().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel13().Text = "세본"
                    Case 1
                        GetContentPanel10().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetInfoLabel11().Text = "주취급"
                        GetContentPanel12().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel13().Text = "세본"
                    Case 2
                        GetContentPanel10().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel11().Text = "주취급"
                        GetContentPanel12().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetInfoLabel13().Text = "세본"
                    Case 3
                        GetContentPanel10().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetInfoLabel11().Text = "주취급"
                        GetContentPanel12().BackgroundImage = GetPanelSection3().BackgroundImage
                        GetInfoLabel13().Text = "세본"
                    Case Else
                        ' The reset changes the stored AltChoicePanelState, not just the panels.
                        AltChoicePanelState = 0
                        GetContentPanel10().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel11().Text = "주취급"
                        GetContentPanel12().BackgroundImage = GetPanelSection4().BackgroundImage
                        GetInfoLabel13().Text = "세본"
                End Select

            Case StringTable.StringTable.GetResourceString(303568)
                If ActiveFlag = 1 Then
                    GetContentPanel15().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetInfoLabel17().Text = StringTable.StringTable.GetResourceString(303594)
                Else
                    GetContentPanel15().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetInfoLabel17().Text = StringTable.StringTable.GetResourceString(303602)
                End If

            Case StringTable.StringTable.GetResourceString(303610)
                If EighthPanelState = 1 Then
                    GetListPanel().BackgroundImage = GetPanelSection3().BackgroundImage
                    GetDateLabel().Text = StringTable.StringTable.GetResourceString(303636)
                Else
                    GetListPanel().BackgroundImage = GetPanelSection4().BackgroundImage
                    GetDateLabel().Text = StringTable.StringTable.GetResourceString(303644)
                End If

            Case StringTable.StringTable.GetResourceString(303652)
                ' From here the on image is taken from GetBottomPanel2 and the off image from
                ' GetButtonPanel instead of the two section panels.
                If ClassCode = 1 Then
                    GetGridPanel().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetInfoLabel14().Text = StringTable.StringTable.GetResourceString(303672)
                Else
                    GetGridPanel().BackgroundImage = GetButtonPanel().BackgroundImage
                    GetInfoLabel14().Text = StringTable.StringTable.GetResourceString(303686)
                End If

            Case StringTable.StringTable.GetResourceString(303700)
                If IsExempt = 1 Then
                    GetExemptPanel().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetTitleLabel4().Text = StringTable.StringTable.GetResourceString(303722)
                Else
                    GetExemptPanel().BackgroundImage = GetButtonPanel().BackgroundImage
                    GetTitleLabel4().Text = StringTable.StringTable.GetResourceString(303732)
                End If

            Case StringTable.StringTable.GetResourceString(303740)
                If IsBlocked = 1 Then
                    GetContentPanel2().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetBlockedLabel().Text = StringTable.StringTable.GetResourceString(303764)
                Else
                    GetContentPanel2().BackgroundImage = GetButtonPanel().BackgroundImage
                    GetBlockedLabel().Text = StringTable.StringTable.GetResourceString(303782)
                End If

            Case StringTable.StringTable.GetResourceString(303796)
                If FourthSaveFlag = 1 Then
                    GetRightPanel().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetCodeLabel2().Text = StringTable.StringTable.GetResourceString(303822)
                Else
                    GetRightPanel().BackgroundImage = GetButtonPanel().BackgroundImage
                    GetCodeLabel2().Text = StringTable.StringTable.GetResourceString(303832)
                End If

            Case StringTable.StringTable.GetResourceString(303840)
                ' Here 0 is the off case, shown with GetTopPanel's image. Only this branch also
                ' overwrites SixthNumberInput's text; a nonzero state leaves the input as the user
                ' typed it.
                If FourthButtonState = 0 Then
                    SixthNumberInput().Text = StringTable.StringTable.GetResourceString(303868)
                    GetFooterPanel2().BackgroundImage = GetTopPanel().BackgroundImage
                    GetFooterLabel2().Text = StringTable.StringTable.GetResourceString(303874)
                Else
                    GetFooterPanel2().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetFooterLabel2().Text = StringTable.StringTable.GetResourceString(303896)
                End If

            Case StringTable.StringTable.GetResourceString(303922)
                ' A limit of 0 puts a fixed resource text in the input. Any other value is shown
                ' as its number; for example, AmountLimit = 5000 puts "5000" in the input and uses
                ' the on image.
                If AmountLimit = 0 Then
                    GetAmountInput().Text = StringTable.StringTable.GetResourceString(303950)
                    GetDetailPanel2().BackgroundImage = GetTopPanel().BackgroundImage
                    GetValueLabel().Text = StringTable.StringTable.GetResourceString(303956)
                Else
                    GetAmountInput().Text = CStr(AmountLimit)
                    GetDetailPanel2().BackgroundImage = GetBottomPanel2().BackgroundImage
                    GetValueLabel().Text = StringTable.StringTable.GetResourceString(303986)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Event handler that saves the current dealer, refreshes data and then selects the saved
    ''' dealer again. The steps must stay in this order: the save sets SelectedDealerId, and the
    ''' grid search runs after 기본자료읽기 so that it scans the rows as that call leaves them.
    ''' </summary>
    Private Sub RestoreDealerSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        대리점_설정변경_저장하기()
        ' If the reload throws, the next line is not reached and the flag stays True, so a later
        ' call tries the reload again.
        If BranchReloadPending = True Then 총판지사_읽어오기20250209()
        BranchReloadPending = False
        기본자료읽기()
        ' -1 means not found. It keeps the code below from using a SelectedRowIndex left over from
        ' an earlier selection.
        Dim I_찾은줄 As Integer = -1
        If SelectedDealerId <> 0 Then
            For i = 0 To GetDealerGrid().RowCount - 1
                ' Val parses the leading number of the F0 text, so "00125" and "125" both match id
                ' 125. The first matching row wins.
                If SelectedDealerId = Val(GetDealerGrid().Rows(i).Cells("F0").Value.ToString) Then
                    GetDealerGrid().Rows(i).Selected = True
                    SelectedRowIndex = i
                    I_찾은줄 = i
                    Exit For
                End If
            Next
        End If
        ' Both checks are needed because a nonzero id may not be in the reloaded grid. In that
        ' case nothing is selected and the dealer's details are not reloaded.
        If SelectedDealerId <> 0 AndAlso I_찾은줄 >= 0 Then
            ' Moving the current cell to column 2 of the found row makes it the grid's active row.
            ' The grid needs at least three columns for this.
            GetDealerGrid().CurrentCell = GetDealerGrid().Rows(SelectedRowIndex).Cells(2)
            개인대리점자료읽어오기()
        End If
        ' This message is shown whether or not a dealer was found and selected again.
        MsgBox("설정 변경", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Runs 대리점내용변경저장 and leaves in SelectedDealerId the id to select again, or 0.
    ''' RestoreDealerSelection relies on this to decide whether to search the grid.
    ''' </summary>
    Public Sub 대리점_설정변경_저장하기()
        Dim I_줄번호 As Integer = 0
        ' Any runtime error of the save is passed on to the caller. A new dealer can be saved with
        ' no current row, as when the list is empty.
        On Error GoTo 0
        ' This is cleared before anything can fail, so an error or a no-change save leaves 0.
        SelectedDealerId = 0
        If GetDealerGrid().CurrentRow IsNot Nothing Then I_줄번호 = GetDealerGrid().CurrentRow.Index
        ' Resetting the flag first means only a change recorded by 대리점내용변경저장 during this call
        ' counts, not one left from earlier.
        HasUnsavedChanges = False
        대리점내용변경저장()
        ' With no change recorded, SelectedDealerId stays 0 and RestoreDealerSelection skips the
        ' row search.
        If HasUnsavedChanges = False Then Exit Sub
        ' The id to select again is whatever BaseAmount holds after the save.
        SelectedDealerId = BaseAmount
    End Sub

    ''' <summary>
    ''' Only records that VAT accrual is due. The work waits until ApplyPendingVatAccrual runs, so
    ''' many triggers before then lead to one application.
    ''' </summary>
    Private Sub MarkVatAccrualPending(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VatAccrualPending = True
    End Sub

    Private Sub ApplyPendingVatAccrual(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Without a pending request this handler does nothing, so repeated events apply the
        ' accrual at most once per request.
        If VatAccrualPending = False Then Exit Sub
        ' The flag is cleared before applying. If 부가세적립_적용하기 throws, the request is dropped rather
        ' than retried on the next event.
        VatAccrualPending = False
        부가세적립_적용하기()
    End Sub

    ''' <summary>
    ''' Applies the accrual at once without checking or clearing VatAccrualPending. A request still
    ''' pending is applied again by a later ApplyPendingVatAccrual.
    ''' </summary>
    Private Sub OnVatAccrualRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        부가세적립_적용하기()
    End Sub


End Class
End Namespace
