Imports AppGlobals
Imports DataAccess2.ServerRegistry.Database

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SeqNo of the store row being edited. Both save methods use it in their UPDATE ... WHERE
    ''' SeqNo clause and pass it to the settings push, so it must already point at the intended row
    ''' before either save runs.
    ''' </summary>
    Private _selectedStoreId As Long
    ''' <summary>
    ''' Labels indexed 0 to 16. After a bulk change, OnBulkChangeClick sets all seventeen back to
    ''' white, so the array must hold at least 17 entries.
    ''' </summary>
    Private ColorCells() As Label

    ''' <summary>
    ''' Registers a store and then polls for the outcome. An empty return means success. A return
    ''' starting with the portal prefix means the registration is still processing. Any other return
    ''' is a Korean error message for the caller to show.
    ''' </summary>
    Public Function PayRing상점등록(ByVal s상점ID As String, _
                                 ByVal s상점명 As String, _
                                 ByVal s사업자번호 As String, _
                                 ByVal s대표자명 As String, _
                                 ByVal s업태 As String, _
                                 ByVal s종목 As String, _
                                 ByVal s전화 As String, _
                                 ByVal s휴대폰 As String, _
                                 ByVal s이메일 As String, _
                                 ByVal s우편번호 As String, _
                                 ByVal s주소1 As String, _
                                 ByVal s주소2 As String) As String


        ' These two literals are spliced into both the insert statement and the key lookup below.
        ' They must stay identical in both places, or the lookup will not match the row the insert
        ' wrote.
        Dim S도로명주소 As String = "도로명주소"
        Dim S지번주소 As String = "지번주소"

        Dim sBranchInfo, sSQL, sKey As String
        Dim isSuccess As Long
        Dim iTryCnt As Integer

        sBranchInfo = ""

        ' All three required values are checked against the empty string before any SQL is built.
        ' A missing one returns the message right away and nothing is written.
        If s상점ID = "" Or s상점명 = "" Or s사업자번호 = "" Then
            PayRing상점등록 = "상점ID /상점명 /사업자등록번호는 필수입력항목입니다."
            Exit Function
        End If

        sBranchInfo = ""
        ' Each field is passed through SqlText and wrapped between its own pair of resource
        ' fragments. The whole accumulated string is then embedded as a single piece in the insert
        ' statement.
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(441872) & SqlText(s상점ID) & StringTable.StringTable.GetResourceString(441888)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(441906) & SqlText(s상점명) & StringTable.StringTable.GetResourceString(441920)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(441936) & SqlText(s사업자번호) & StringTable.StringTable.GetResourceString(441954)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(441974) & SqlText(s대표자명) & StringTable.StringTable.GetResourceString(441990)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442008) & SqlText(s업태) & StringTable.StringTable.GetResourceString(442020)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442034) & SqlText(s종목) & StringTable.StringTable.GetResourceString(442046)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442060) & SqlText(s전화) & StringTable.StringTable.GetResourceString(442072)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442086) & SqlText(s휴대폰) & StringTable.StringTable.GetResourceString(442100)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442116) & SqlText(s이메일) & StringTable.StringTable.GetResourceString(442134)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442154) & SqlText(s우편번호) & StringTable.StringTable.GetResourceString(442170)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442188) & SqlText(s주소1) & StringTable.StringTable.GetResourceString(442202)
        sBranchInfo = sBranchInfo & StringTable.StringTable.GetResourceString(442218) & SqlText(s주소2) & StringTable.StringTable.GetResourceString(442232)

        ' The insert is built from resource fragments, with the two address literals, the store ID
        ' and sBranchInfo placed between them in a fixed order. Reordering the lines changes the
        ' statement.
        sSQL = ""
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442248)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442314)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442320)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442370)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442378) & S도로명주소 & StringTable.StringTable.GetResourceString(442398) & S지번주소 & StringTable.StringTable.GetResourceString(442410) & SqlText(s상점ID) & StringTable.StringTable.GetResourceString(442422) & sBranchInfo & StringTable.StringTable.GetResourceString(442434)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442442)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442482)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442488)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442602) & S도로명주소 & StringTable.StringTable.GetResourceString(442634)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442642) & SqlText(s상점ID) & StringTable.StringTable.GetResourceString(442670)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442678) & S지번주소 & StringTable.StringTable.GetResourceString(442706)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442714)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(442810)

        ' A result of zero or less counts as failure. A statement that affects no rows is
        ' therefore reported the same way as an error.
        isSuccess = ExecuteSQL(sSQL)

        If isSuccess <= 0 Then
            PayRing상점등록 = "상점등록중 오류발생"
            Exit Function
        End If

        ' Builds a lookup from the same address literal and store ID used in the insert, so it
        ' finds the key the insert produced. An empty result stops the method before polling
        ' starts.
        sSQL = StringTable.StringTable.GetResourceString(442912)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(443026) & S도로명주소 & StringTable.StringTable.GetResourceString(443058)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(443066) & SqlText(s상점ID) & StringTable.StringTable.GetResourceString(443094)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(443102)
        sSQL = sSQL & StringTable.StringTable.GetResourceString(443196)
        sKey = ""
        sKey = GetOneValue(sSQL)

        If sKey.Equals("") Then
            PayRing상점등록 = "merchant코드 없음"
            Exit Function
        End If

        Dim sResultMsg, sMerchantlink As String
        sResultMsg = ""
        sMerchantlink = ""

        ' Runs 31 passes (0 to 30), each sleeping 1000 ms, so the wait lasts about 31 seconds
        ' before the timeout message. DoEvents lets the form process pending messages between
        ' sleeps.
        For iTryCnt = 0 To 30
            System.Threading.Thread.Sleep(1000)
            Application.DoEvents()

            sSQL = " SELECT mcode "
            sSQL = sSQL & " FROM merchant WHERE code='" & sKey & "'"

            sResultMsg = GetOneValue(sSQL)

            ' "success" returns the empty string. "processing" reads mcode again, takes the part
            ' after the portal prefix and returns the prefix plus that part. Any other value,
            ' including empty, keeps the loop polling.
            If sResultMsg.Equals("success") = True Then
                PayRing상점등록 = ""
                Exit Function
            Else
                If sResultMsg.Equals("processing") = True Then
                    sSQL = " SELECT mcode "
                    sSQL = sSQL & " FROM merchant WHERE code='" & sKey & "'"
                    sResultMsg = GetOneValue(sSQL)
                    sMerchantlink = CStr(ScriptTools.Helpers.ExtractBetween(sResultMsg, "http://merchant-portal.example/w/temp.php?id="))
                    PayRing상점등록 = "http://merchant-portal.example/w/temp.php?id=" & sMerchantlink
                    Exit Function
                End If
            End If
        Next

        ' Reached only when none of the 31 reads returned "success" or "processing".
        Return "상점id 등록중 시스템 오류(30초 이상 경과)"
    End Function

    ''' <summary>
    ''' Applies the change routine to every row whose cSELECT cell is checked. Each call receives
    ''' the store ID, the regular payment amount and a memo that ends in that ID. The inputs and the
    ''' grid are refreshed afterwards.
    ''' </summary>
    Private Sub OnBulkChangeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim nCheckCnt As Integer = 0
        Dim sLog업데이트메모, sTEMP상점ID As String

        Dim i, ii As Integer
        Dim iTEMP금액 As Long

        sTEMP상점ID = ""

        ' With an empty grid, the user gets a message and is sent back to the first tab before
        ' anything else runs.
        If GetStoreGrid().RowCount > 0 Then
        Else
            MsgBox("상점 자료가 없습니다.", MsgBoxStyle.Critical)
            MainTabs.SelectedIndex = 0

            Exit Sub
        End If

        For i = 0 To GetStoreGrid().RowCount - 1
            If GetStoreGrid().Rows(i).Cells(0).Value = True Then
                nCheckCnt = nCheckCnt + 1
            End If

            ' Counting stops once two checked rows are found, because the code below only needs to
            ' know whether the count is zero.
            If nCheckCnt > 1 Then
                Exit For
            End If
        Next


        If nCheckCnt = 0 Then
            MsgBox("선택된 상점이 없습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        sLog업데이트메모 = "상점일괄변경"

        For i = 0 To GetStoreGrid().RowCount - 1

            If GetStoreGrid().Rows(i).Cells("cSELECT").Value = True Then
                sTEMP상점ID = GetStoreGrid().Rows(i).Cells("상점ID").Value.ToString.Trim
                ' Val reads the leading numeric part of the cell text. For example, "12000"
                ' becomes 12000, and text with no leading digits becomes 0.
                iTEMP금액 = Val(GetStoreGrid().Rows(i).Cells("정기결제금액").Value.ToString)

                상점일괄변경_선택상점변경하기(sTEMP상점ID, iTEMP금액, sLog업데이트메모 + sTEMP상점ID)
            End If
        Next

        For ii = 0 To 16
            ColorCells(ii).BackColor = Color.White
        Next

        MsgBox("일괄변경처리 완료", MsgBoxStyle.Critical)
        ' The input fields are cleared and the store list is re-read after all rows are processed,
        ' then the first tab is shown.
        Call 상점_입력항목을clear하기(False)
        Call 상점_기본자료읽기()
        MainTabs.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds an UPDATE in GlobalState.SqlQuery for the current store. When the evidence box is
    ''' checked, it sets the refund flag to 'Y' and the number type to '1', adds a resource
    ''' fragment, and clears the quantity, category, _branchNumber and _contactPhone values. When
    ''' unchecked, it sets only the flag to 'N'.
    ''' </summary>
    Public Sub 상점_지출증빙_저장하기()
        Dim sTEMP금액 As String = ""
        Dim sTitle As String

        GlobalState.SqlQuery = "UPDATE  " & CommonModule.TABLE_CHURCH_STORES & " SET "

        If ExpenseEvidenceCheckBox().Checked = True Then
            sTitle = "[사용]"
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_TaxRefund_YN = 'Y', "
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_NumberGubunCode = '1',"
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(443902)
            ' The log memo is set only in the checked branch. An uncheck is logged with an empty
            ' memo.
            sTEMP금액 = OperatorId & "상점_지출증빙사용"
            CType(QuantityInput, TextBox).Text = ""
            CategoryCombo.Text = ""
            _branchNumber = 0
            _contactPhone = ""
        Else
            sTitle = "[사용해제]"
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_TaxRefund_YN = 'N'"
        End If

        GlobalState.SqlQuery = GlobalState.SqlQuery & " WHERE SeqNo = " & _selectedStoreId

        ' Only -1 is treated as failure here. On failure, neither the settings push nor the log
        ' entry runs.
        If ExecuteSQL(GlobalState.SqlQuery) = -1 Then
            MsgBox("저장중 오류발생", MsgBoxStyle.Critical)
            Exit Sub
        Else
        End If

        ''''설정변동 PUSH
        상점설정_변경_PUSH(_selectedStoreId)
        ' Runs after the settings push. It records sTitle ("[사용]" or "[사용해제]") together with the
        ' memo built above.
        Call App.Configuration.RecordLoader.InsertLogEntryWithPrefix("상점설정변경", "COMM_SETTINGS_UD", sTitle, GlobalState.SlipDate, 0, "", sTEMP금액)
    End Sub

    Private Sub OnQuantityInputKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Fix truncates toward zero, so a value of 0.5 becomes 0 and leaves the box unchanged. Any
        ' value of 1 or more unchecks the evidence box.
        If Fix(QuantityInput.TextNoComma) > 0 Then
            ExpenseEvidenceCheckBox().Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Refuses when more than one row is selected. After the user confirms or declines, the click
    ''' either saves the new checkbox state or restores the previous one, and _evidenceFlag is kept
    ''' at 1 when checked and 0 when not. The store list and the current store are re-read in both
    ''' cases.
    ''' </summary>
    Private Sub OnEvidenceToggleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iTEMP_seq As Long

        If GetStoreGrid().SelectedRows.Count > 1 Then
            MsgBox("상점은 1개씩 변경하세요.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If ExpenseEvidenceCheckBox().Checked = True Then
            If MsgBox("지출증빙사용하시겠습니까? 사용시 현금영수증번호는 저장후 발급됩니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ExpenseEvidenceCheckBox().Checked = True
                _evidenceFlag = 1
                Call 상점_지출증빙_저장하기()
            Else
                ExpenseEvidenceCheckBox().Checked = False
                _evidenceFlag = 0
            End If
        Else
            If MsgBox("지출증빙 사용해제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ExpenseEvidenceCheckBox().Checked = False
                _evidenceFlag = 0
                Call 상점_지출증빙_저장하기()
            Else
                ExpenseEvidenceCheckBox().Checked = True
                _evidenceFlag = 1
            End If
        End If

        ' The store id is copied to a local before the list reload and written back afterwards, so
        ' the re-read below targets the same store.
        iTEMP_seq = _selectedStoreId
        Call 상점_기본자료읽기()
        _selectedStoreId = iTEMP_seq

        Call 저장후_해당상점_다시읽어오기_20210223()
    End Sub

    Private Sub OnEmptyHandlerClick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnEmptyHandlerChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Changes only in-memory state and the evidence box, with no database write; saving is left to
    ''' 상점_부가세_저장하기. When the agreement box is already checked, confirming unchecks evidence, sets
    ''' _evidenceFlag to 0 and _branchNumber to 10. Otherwise, confirming sets _branchNumber to 0
    ''' and clears _contactPhone.
    ''' </summary>
    Private Sub OnVatToggleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetActiveCheckBox().Checked = True Then '부가세사용합의
            If MsgBox("부가세 사용합의를 해지하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ExpenseEvidenceCheckBox().Checked = False
                _evidenceFlag = 0
                _branchNumber = 10
            Else
                '처리없이 취소
            End If
        Else
            If MsgBox("부가세 사용에 합의하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _branchNumber = 0
                _contactPhone = ""
            Else
                '처리없이 취소
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the VAT setting for the current store, using the same UPDATE pattern as the evidence
    ''' save. When checked, it stores the category text as the value and clears the quantity input.
    ''' When unchecked, it sets the flag to 'N' and appends a resource fragment.
    ''' </summary>
    Public Sub 상점_부가세_저장하기()
        Dim sTemp금액, sTemp금액2, sTitle As String

        sTemp금액 = ""
        sTemp금액2 = CategoryCombo.Text

        GlobalState.SqlQuery = "UPDATE  " & CommonModule.TABLE_CHURCH_STORES & " SET "

        If GetActiveCheckBox().Checked = True Then
            sTitle = StringTable.StringTable.GetResourceString(444708)
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_TaxCash_YN = 'Y',  "
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(444760)
            ' Single quotes in the category text are doubled before being placed in the literal.
            ' For example, "A'B" is written as 'A''B'.
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_TaxCash_Val = '" & sTemp금액2.Replace("'", "''") & "' "
            sTemp금액 = GlobalState.SlipDate & "부가세사용해제(사용자전환" & sTemp금액2 & ")"
            CType(QuantityInput, TextBox).Text = ""
            _evidenceFlag = 0
        Else
            sTitle = StringTable.StringTable.GetResourceString(444874)
            GlobalState.SqlQuery = GlobalState.SqlQuery & "     Calc_TaxCash_YN = 'N'"
            GlobalState.SqlQuery = GlobalState.SqlQuery & StringTable.StringTable.GetResourceString(444936)
            sTemp금액 = GlobalState.SlipDate & "부가세사용"
        End If

        ' Any failure to write leaves the push and the log untouched, the same as in the evidence
        ' save.
        GlobalState.SqlQuery = GlobalState.SqlQuery & " WHERE SeqNo = " & _selectedStoreId

        If ExecuteSQL(GlobalState.SqlQuery) = -1 Then
            MsgBox("저장중 오류발생", MsgBoxStyle.Critical)
            Exit Sub
        Else
        End If

        ''''설정변동 PUSH
        상점설정_변경_PUSH(_selectedStoreId)
        Call App.Configuration.RecordLoader.InsertLogEntryWithPrefix("상점설정변경", "COMM_SETTINGS_UD", sTitle, GlobalState.SlipDate, 0, "", sTemp금액)
    End Sub

    ''' <summary>
    ''' This handler and the next make the two boxes mutually exclusive. Checking either box
    ''' unchecks the other. Unchecking does nothing, so both boxes can end up clear.
    ''' </summary>
    Private Sub OnFirstOptionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetVisibleCheckBox().Checked Then
            GetEnabledCheckBox2().Checked = False
        Else

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the handler above, with the two boxes swapped.
    ''' </summary>
    Private Sub OnSecondOptionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetEnabledCheckBox2().Checked Then
            GetVisibleCheckBox().Checked = False
        Else

        End If
    End Sub
End Class
End Namespace
