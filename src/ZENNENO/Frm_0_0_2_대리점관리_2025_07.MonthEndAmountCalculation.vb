' Picking a node in a tree of up to four levels fills the selection fields from the node and its
' ancestors, sets the button flags and text boxes, and then reloads data. The other handlers
' compute a remaining month-end amount in hundredths: the combo amount, less a fixed 200 or 220
' chosen by the global selection mode, less the receivables, performance and other inputs. The
' save handler repeats that calculation and, unless the result is negative, copies the inputs into
' shared fields. It then runs a count query on the dealer key and one or two statements built from
' resource strings. SqlText escapes every user or state value that is spliced into that SQL.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class Frm_0_0_2_대리점관리_2025_07
    Inherits Form

    ''' <summary>
    ''' Set only when a level-3 node is picked, and cleared on every selection.
    ''' </summary>
    Private SelectedLeafName As String

    ''' <summary>
    ''' Walks up the Parent chain according to node depth. For a level-2 node, SelectedCode gets the
    ''' grandparent text, SelectedName the parent text and SelectedBranchName the node text, and
    ''' ClassCode and IsBlocked are both 1. Those two flags then drive the matching buttons.
    ''' </summary>
    Private Sub OnTreeNodeSelected(sender As Object, e As TreeViewEventArgs)
        ' Only these are cleared; OwnerName and Address keep their
        ' values from an earlier pick when a shallower node is chosen.
        SelectedCode = ""
        SelectedName = ""
        SelectedBranchName = ""
        SelectedLeafName = ""
        ClassCode = 0
        IsBlocked = 0

        Dim NODE = e.Node
        ' A node deeper than level 3 matches no case, so the fields stay cleared and both flags
        ' stay 0.
        Select Case NODE.Level
            Case 0
                SelectedCode = NODE.Text
                _selectedRoot = SelectedCode
                IsActive = 1
            Case 1
                SelectedCode = NODE.Parent.Text
                SelectedName = NODE.Text

                _selectedRoot = SelectedCode
                IsActive = 1

                OwnerName = SelectedName
                ClassCode = 1
            Case 2
                SelectedCode = NODE.Parent.Parent.Text
                SelectedName = NODE.Parent.Text
                SelectedBranchName = NODE.Text

                _selectedRoot = SelectedCode
                IsActive = 1

                OwnerName = SelectedName
                ClassCode = 1

                Address = SelectedBranchName
                IsBlocked = 1
            Case 3
                SelectedCode = NODE.Parent.Parent.Parent.Text
                SelectedName = NODE.Parent.Parent.Text
                SelectedBranchName = NODE.Parent.Text
                SelectedLeafName = NODE.Text

                _selectedRoot = SelectedCode
                IsActive = 1

                OwnerName = SelectedName
                ClassCode = 1

                Address = SelectedBranchName
                IsBlocked = 1
        End Select

        ' A node with this text is treated as having no name, so the text boxes below show empty
        ' for it.
        If SelectedName = "소계" Then SelectedName = ""
        If SelectedBranchName = "소계" Then SelectedBranchName = ""

        ' This overwrites the root text just assigned, so after this line SelectedCode holds the
        ' mode value. Only _selectedRoot keeps the node's root text.
        SelectedCode = AppGlobals.GlobalState.WER120_SEL_MODE
        해당버턴_설정하기(StringTable.StringTable.GetResourceString(289644), ClassCode)
        해당버턴_설정하기(StringTable.StringTable.GetResourceString(289664), IsBlocked)
        해당버턴_설정하기(StringTable.StringTable.GetResourceString(289688), IsExempt)
        해당버턴_설정하기(StringTable.StringTable.GetResourceString(289710), FourthSaveFlag)

        ' The text boxes are filled before 기본자료읽기 runs, which is the last step of the handler.
        AgencyNameTextBox().Text = SelectedName
        TXT_BP_CODE().Text = SelectedBranchName
        기본자료읽기()
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub OnGridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' After the three deduction inputs are emptied, the recalculation shows the combo amount less
    ''' only the fixed 200 or 220.
    ''' </summary>
    Private Sub OnClearInputsClick(sender As Object, e As EventArgs)
        CType(PerformanceInput(), TextBox).Text = ""
        CType(OtherAmountInput(), TextBox).Text = ""
        CType(GetReceivablesInput(), TextBox).Text = ""

        남은퍼센트_계산()
    End Sub
    ''' <summary>
    ''' Everything is multiplied by 100 and divided back only for the label. With combo 50,
    ''' receivables 10, performance 5 and other 2 in mode "4월": 5000 - 200 - 1000 - 500 - 200 =
    ''' 3100, giving "31". In any other mode the result is 3080, giving "30.8".
    ''' </summary>
    Public Sub 남은퍼센트_계산()
        Dim 정수금액 As Integer = 0
        ' Val reads only the leading number and gives 0 for non-numeric text, and Fix then drops
        ' the fraction, so "12.7" becomes 12.
        Dim 방문전금액 As Integer = CInt(Fix(Val(MonthEndAmountComboBox().Text)))

        Select Case AppGlobals.GlobalState.WER120_SEL_MODE
            Case "4월", "10월", StringTable.StringTable.GetResourceString(289762)
                정수금액 = CInt((Val(방문전금액) * 100) - 200 - Val(GetReceivablesInput().TextNoComma) * 100 - Val(PerformanceInput().TextNoComma) * 100 - Val(OtherAmountInput().TextNoComma) * 100)

                ' ContactStatus records which deduction was used, and btn_BUT_Click writes it into
                ' the saved row.
                ContactStatus = "4월 10월은 -200"
            Case Else
                정수금액 = CInt((Val(방문전금액) * 100) - 220 - Val(GetReceivablesInput().TextNoComma) * 100 - Val(PerformanceInput().TextNoComma) * 100 - Val(OtherAmountInput().TextNoComma) * 100)
                ContactStatus = "4월 10월 아니면 -220"
        End Select

        GetNoteLabel().Text = CStr(정수금액 / 100)

        ' A negative result only warns here; the label already shows it.
        If 정수금액 < 0 Then
            MsgBox("금액이 -  입니다. 한번 더 확인 해 주세요.", vbCritical)
        End If
    End Sub


    ''' <summary>
    ''' Each key-up handler recomputes, so the label follows every keystroke.
    ''' </summary>
    Private Sub OnAmountKeyUp(sender As Object, e As KeyEventArgs)
        남은퍼센트_계산()
    End Sub

    Private Sub OnPanelEnter(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnDiscountKeyUp(sender As Object, e As KeyEventArgs)
        남은퍼센트_계산()
    End Sub

    Private Sub OnTaxTextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnQuantityKeyUp(sender As Object, e As KeyEventArgs)
        남은퍼센트_계산()
    End Sub

    Private Sub OnMemoEnter(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The formula must stay identical to 남은퍼센트_계산, because a negative result here blocks the save.
    ''' The third case label reads a different resource string from the one in that method.
    ''' </summary>
    Private Sub btn_BUT_Click(sender As Object, e As EventArgs)
        Dim 정수금액 As Integer = 0
        Dim 방문전금액 As Integer = CInt(Fix(Val(MonthEndAmountComboBox().Text)))

        Select Case AppGlobals.GlobalState.WER120_SEL_MODE
            Case "4월", "10월", StringTable.StringTable.GetResourceString(289854)
                정수금액 = CInt((Val(방문전금액) * 100) - 200 - Val(GetReceivablesInput().TextNoComma) * 100 - Val(PerformanceInput().TextNoComma) * 100 - Val(OtherAmountInput().TextNoComma) * 100)
                ContactStatus = "4월 10월은 -200"
            Case Else
                정수금액 = CInt((Val(방문전금액) * 100) - 220 - Val(GetReceivablesInput().TextNoComma) * 100 - Val(PerformanceInput().TextNoComma) * 100 - Val(OtherAmountInput().TextNoComma) * 100)
                ContactStatus = "4월 10월 아니면 -220"
        End Select

        If 정수금액 < 0 Then
            MsgBox("금액이 -  입니다. 한번 더 확인 해 주세요.", vbCritical)
        Else
            ' The fields are captured before any SQL is built, and the statements below read these
            ' copies rather than the controls.
            ContactName2 = MonthEndAmountComboBox().Text                 '월마감금액
            ContactPhone = GetReceivablesInput().TextNoComma       '외상매출금
            ExtraOptionOne = GetRegionCombo().Text.Trim()
            ExtraOptionTwo = PerformanceInput().TextNoComma     '실적
            ExtraOptionThree = GetStatusCombo().Text
            ExtraOptionFour = OtherAmountInput().TextNoComma   '기타

            Dim SQL As String = ""
            Dim DR As SqlDataReader = Nothing
            Dim Conn As SqlConnection = New SqlConnection
            Dim CNT_ As Long = 0

            SQL = "SELECT COUNT(*) AS 결과 FROM RALROVIK_Table_32_입출금 "
            ' The same dealer key is matched against both the In and Out period columns.
            SQL = SQL & " WHERE In_Year_Quarter_Month = '" & SqlText(_dealerKey) & "' And Out_Year_Quarter_Month = '" & SqlText(_dealerKey) & "' "

            ' The "0" prefix makes an empty result parse as 0, and "3" becomes "03", which is 3. A
            ' non-numeric result would make Long.Parse throw.
            CNT_ = Long.Parse("0" & DataAccess2.ServerRegistry.Server01.GetOneValue(SQL))
            If CNT_ > 0 Then  '기존자료가 있다....
                Dim SQL_1 As String = StringTable.StringTable.GetResourceString(290100)
                SQL_1 = SQL_1 & StringTable.StringTable.GetResourceString(290146)
                SQL_1 = SQL_1 & StringTable.StringTable.GetResourceString(290176)
                SQL_1 = SQL_1 & StringTable.StringTable.GetResourceString(290220) & SqlText(AppGlobals.GlobalState.UserId) & StringTable.StringTable.GetResourceString(290240) & SqlText(AppGlobals.GlobalState.CurrentUser) & StringTable.StringTable.GetResourceString(290246) & Format(Now, "yyyy-MM-dd") & StringTable.StringTable.GetResourceString(290286)
                ' The row count just read is written into Out_Amount.
                SQL_1 = SQL_1 & ", Out_Amount = '" & CNT_ & "' "
                ' A -1 result is not acted on, and the main statement below runs either way.
                If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL_1) = -1 Then
                End If

            End If

            ' The statement alternates resource fragments with escaped values: the dealer key
            ' twice, then the month-end amount, the deduction status, the receivables and the four
            ' option fields.
            SQL = StringTable.StringTable.GetResourceString(290334)
            SQL = SQL & StringTable.StringTable.GetResourceString(290400)
            SQL = SQL & StringTable.StringTable.GetResourceString(290450)
            SQL = SQL & StringTable.StringTable.GetResourceString(290524)
            SQL = SQL & StringTable.StringTable.GetResourceString(290624)
            SQL = SQL & StringTable.StringTable.GetResourceString(290650)
            SQL = SQL & StringTable.StringTable.GetResourceString(290670)
            SQL = SQL & StringTable.StringTable.GetResourceString(290688) & SqlText(_dealerKey) & StringTable.StringTable.GetResourceString(290694)
            SQL = SQL & StringTable.StringTable.GetResourceString(290708) & SqlText(_dealerKey) & StringTable.StringTable.GetResourceString(290714)
            SQL = SQL & StringTable.StringTable.GetResourceString(290728) & SqlText(ContactName2) & StringTable.StringTable.GetResourceString(290734)
            SQL = SQL & StringTable.StringTable.GetResourceString(290748) & SqlText(ContactStatus) & StringTable.StringTable.GetResourceString(290754)
            SQL = SQL & StringTable.StringTable.GetResourceString(290772) & SqlText(ContactPhone) & StringTable.StringTable.GetResourceString(290778)
            SQL = SQL & StringTable.StringTable.GetResourceString(290792) & SqlText(ExtraOptionOne) & StringTable.StringTable.GetResourceString(290798)
            SQL = SQL & StringTable.StringTable.GetResourceString(290812) & SqlText(ExtraOptionTwo) & StringTable.StringTable.GetResourceString(290818)
            SQL = SQL & StringTable.StringTable.GetResourceString(290832) & SqlText(ExtraOptionThree) & StringTable.StringTable.GetResourceString(290838)
            SQL = SQL & StringTable.StringTable.GetResourceString(290852) & SqlText(ExtraOptionFour) & StringTable.StringTable.GetResourceString(290858)
            SQL = SQL & StringTable.StringTable.GetResourceString(290872)

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(SQL) = -1 Then
            End If
            ' The message box appears after the statement whatever ExecuteSQL returned.
            MsgBox(StringTable.StringTable.GetResourceString(290884), vbCritical)
        End If
    End Sub

    Private Sub OnDetailClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnTreeViewBeforeSelect(sender As Object, e As TreeViewEventArgs)

    End Sub

    ''' <summary>
    ''' Doubling single quotes lets a value sit inside a quoted SQL literal, so it's becomes it''s.
    ''' Every spliced value in this file passes through here.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
End Namespace
