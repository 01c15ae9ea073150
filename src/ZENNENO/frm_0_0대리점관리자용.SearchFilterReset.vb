' Builds a row filter for the dealer grid from search text boxes, two status check boxes and rows
' ticked in ShopGrid, and applies it to the shared _bindingSource. Reset handlers clear the inputs
' and grid ticks for the driver, shop and dealer searches, then rerun the matching search so each
' grid reflects the cleared state. A separate routine checks two masked date boxes and runs a
' grouped SQL statistics query per registering admin through Server01.GetDatatable. It then binds
' that result to GetHistoryGrid2.
Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the statistics query result together with _dataAdapter4 and then becomes the data
    ''' source of GetHistoryGrid2.
    ''' </summary>
    Dim _resultTable As DataTable
    Dim _dataAdapter4 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Assembles the filter clause by clause: msg2 stays empty until the first clause is added and
    ''' then becomes " And ", so clauses join without a leading connector.
    ''' </summary>
    Sub 대리점충전_검색내역_옮기기()

        ' Shown before the work and given a DoEvents pass so the panel paints before the grid is
        ' refiltered; it is hidden again at the end.
        FilterPanel2.Visible = True
        Application.DoEvents()

        DealerGrid.SuspendLayout()

        Dim msg As String = ""
        Dim msg2 As String = ""

        ' With every box empty, both check boxes clear and the flag off, the filter is set to an
        ' empty string, which shows all rows.
        If (MemberIdTextBox.Text.Trim = "" And MemberPhoneTextBox.Text.Trim = "" And PhoneTextBox.Text.Trim = "" And BusinessNameTextBox.Text.Trim = "") And (ActiveCheckBox2.Checked = False And DefaultCheckBox.Checked = False) And _dealerAllChecked = False Then
            msg = ""
        Else
            If MemberIdTextBox.Text.Trim <> "" Then
                msg = msg + msg2 + "DW_M_ID Like '%" + MemberIdTextBox.Text.Trim + "%'"
                msg2 = " And "
            Else
            End If


            If MemberPhoneTextBox.Text.Trim <> "" Then
                msg = msg + msg2 + "DW_M_Tel Like '%" + MemberPhoneTextBox.Text.Trim + "%'"
                msg2 = " And "
            Else
            End If


            If PhoneTextBox.Text.Trim <> "" Then
                ' One search box matches either the concatenation of four memo and registration
                ' columns or DW_M_Comment, so a term found in any of them qualifies the row.
                msg = msg + msg2 + "((DW_M_Memo + DW_M_Memo2 + DW_D_Memo + DW_M_Reg_Com) Like '%" + PhoneTextBox.Text.Trim + "%' Or DW_M_Comment Like '%" + PhoneTextBox.Text.Trim + "%')"
                msg2 = " And "
            Else
            End If


            If BusinessNameTextBox.Text.Trim <> "" Then
                msg = msg + msg2 + "DW_M_Business_NM Like '%" + BusinessNameTextBox.Text.Trim + "%'"
                msg2 = " And "
            Else
            End If


            ' Both boxes ticked or both clear add no status clause. ActiveCheckBox2 alone keeps
            ' DW_M_Ok '0' plus rows with DW_M_Ok '1' whose OK date falls within the last 24 hours.
            ' DefaultCheckBox alone keeps only DW_M_Ok '0'.
            If ActiveCheckBox2.Checked And DefaultCheckBox.Checked Or ActiveCheckBox2.Checked = False And DefaultCheckBox.Checked = False Then

            ElseIf ActiveCheckBox2.Checked Then
                ' The cutoff is written as a #...# date literal in invariant MM/dd/yyyy form, so
                ' the filter parser reads it the same under any user culture. E.g. run at 2 PM,
                ' rows confirmed since 2 PM the previous day still show.
                msg = msg + msg2 + "((DW_M_Ok = " + Chr(39) + "0" + Chr(39) + " OR (DW_M_Ok = '1' AND DW_M_OK_Date >= #" + Now.AddDays(-1).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "#)))"
                msg2 = " And "
            Else
                msg = msg + msg2 + "(DW_M_Ok = " + Chr(39) + "0" + Chr(39) + ")"
                msg2 = " And "
            End If


            If _dealerAllChecked Then
                Dim ph_msg As String = ""
                Dim ph_msg2 As String = ""

                ' Column 0 of ShopGrid is the tick box and column 1 the member ID, and ticked IDs
                ' are ORed as exact matches. If none are ticked, no clause is added, so the flag
                ' alone filters nothing out.
                For inni As Integer = 0 To ShopGrid.RowCount - 1
                    If ShopGrid.Rows(inni).Cells(0).Value = True Then
                        ph_msg = ph_msg + ph_msg2 + "DW_M_ID = '" + ShopGrid.Rows(inni).Cells(1).Value.ToString.Trim + "'"
                        ph_msg2 = " Or "
                    End If
                Next

                If ph_msg <> "" Then
                    msg = msg + msg2 + "(" + ph_msg + ")"
                    msg2 = " And "
                End If
            End If

        End If

        ' If the assembled text isn't a valid filter expression, the exception is caught and the
        ' filter text is shown in a message box instead of propagating.
        Try
            _bindingSource.Filter = msg
            DealerGrid.DataSource = _bindingSource
        Catch ex As Exception
            MsgBox("필터 구문 오류 : " + msg, MsgBoxStyle.Critical)
        End Try

        DealerGrid.ResumeLayout()

        FilterPanel2.Visible = False
    End Sub

    ''' <summary>
    ''' Clears the driver search inputs, the all-selected flag and every tick in column 0 of
    ''' AccountGrid, then reruns the driver search so the grid matches the emptied criteria.
    ''' </summary>
    Private Sub ResetDriverSearch(sender As Object, e As EventArgs)
        NameTextBox5.Text = "" : FilterTextBox.Text = ""
        _driverAllChecked = False

        If AccountGrid.RowCount > 0 Then
            For ph_int As Integer = 0 To AccountGrid.RowCount - 1
                AccountGrid.Rows(ph_int).Cells(0).Value = False
            Next
        End If

        기사충전_검색내역_옮기기()

    End Sub

    ''' <summary>
    ''' Same reset pattern for the shop search, clearing the ticks in column 0 of DealerGrid2 before
    ''' rerunning it.
    ''' </summary>
    Private Sub ResetShopSearch(sender As Object, e As EventArgs)
        CodeTextBox2.Text = "" : NameTextBox.Text = ""
        _isShopSelectionActive = False

        If DealerGrid2.RowCount > 0 Then
            For ph_int As Integer = 0 To DealerGrid2.RowCount - 1
                DealerGrid2.Rows(ph_int).Cells(0).Value = False
            Next
        End If

        상점충전_검색내역_옮기기()
    End Sub

    ''' <summary>
    ''' Clearing all these inputs and every ShopGrid tick makes the next call take the all-empty
    ''' branch, which sets an empty filter.
    ''' </summary>
    Private Sub ResetDealerSearch(sender As Object, e As EventArgs)
        MemberIdTextBox.Text = "" : MemberPhoneTextBox.Text = "" : PhoneTextBox.Text = "" : BusinessNameTextBox.Text = ""
        ActiveCheckBox2.Checked = False : DefaultCheckBox.Checked = False

        _dealerAllChecked = False

        If ShopGrid.RowCount > 0 Then
            For ph_int As Integer = 0 To ShopGrid.RowCount - 1
                ShopGrid.Rows(ph_int).Cells(0).Value = False
            Next
        End If


        대리점충전_검색내역_옮기기()
    End Sub

    Private Sub RefreshDealerSearch(sender As Object, e As EventArgs)

        대리점충전_검색내역_옮기기()

    End Sub

    Private Sub ApplyDealerFilter(sender As Object, e As EventArgs)
        대리점충전_검색내역_옮기기()
    End Sub

    ''' <summary>
    ''' Flips the statistics group box between shown and hidden on each call.
    ''' </summary>
    Private Sub ToggleFilterPanel(sender As Object, e As EventArgs)
        If gb_대리점관리_통계정보.Visible = True Then
            gb_대리점관리_통계정보.Visible = False
        Else
            gb_대리점관리_통계정보.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stops with an error message unless both masked boxes parse as dates. Later statements run
    ''' under On Error Resume Next, so a failing step is skipped rather than raised.
    ''' </summary>
    Sub 기사통계_20160426()


        If Not IsDate(FirstMaskedTextBox.Text) Or Not IsDate(SecondMaskedTextBox.Text) Then
            MsgBox("날짜 형식 오류", MsgBoxStyle.Critical)
            Exit Sub
        End If

        On Error Resume Next

        Dim startDate As Date
        startDate = FirstMaskedTextBox.Text
        Dim endDate As Date
        endDate = SecondMaskedTextBox.Text

        Dim sDate As Object
        Dim eDate As Object

        sDate = startDate
        eDate = startDate

        ' sDate and eDate are passed in alongside the parsed dates, and the trimmed values read
        ' from them afterwards become the range boundaries in the SQL.
        Call App.Configuration.RecordLoader.BuildSuffixedPair(startDate, endDate, sDate, eDate)

        Dim from_ As String
        Dim to_ As String

        from_ = Trim(sDate)
        to_ = Trim(eDate)

        If _agentFilterName.Trim <> "" Then
            sDate = _agentFilterName
            eDate = _agentFilterCode
        End If


        Dim addQu2 As String = ""
        ' With commission mode on, only change rows whose processed-commission column equals the
        ' current branch code are counted.
        If AppGlobals.GlobalState.gv_bUseCommission Then
            addQu2 = " and DW_M_Commission_Processed = '" + AppGlobals.GlobalState.gv_sBranchCode + "' "
        End If
        Dim Qu As String = ""
        ' The outer level sums per registering admin and derives WonJ = Won + Jasa, TerWon = Won -
        ' Com - Jasa and ProfitWon = TerWon - BenefitWon. E.g. one row with dw_m_won2 10000 and
        ' dw_m_won 9000 gives Won 10000, Com 1000, Jasa 1000 (10%), WonJ 11000 and TerWon 8000.
        Qu = Qu + "select rReg_Admin, sum(rCnt) CNT, sum(rWon) Won, sum(rWon2) Won2, sum(rContractor_Com_Price) Com, sum(rJasa) Jasa, sum(rPartnerCom) PartnerCom, "
        Qu = Qu + "sum(rWon) + sum(rJasa) WonJ, sum(rWon) - sum(rContractor_Com_Price) - sum(rJasa) TerWon, sum(rWon-rSupply_Price - rContractor_Com_Price-rJasa-rPartnerCom+ isnull(rSum_Commission,0)) BenefitWon, "
        Qu = Qu + "sum(rWon) - sum(rContractor_Com_Price) - sum(rJasa)-sum(rWon-rSupply_Price - rContractor_Com_Price-rJasa-rPartnerCom+ isnull(rSum_Commission,0)) ProfitWon From ( "
        Qu = Qu + "select rReg_Admin, rCnt, rWon, rWon2, rContractor_Com_Price, rJasa, isnull(rPartnerCom,0) rPartnerCom, rSupply_Price, rSum_Commission from "
        Qu = Qu + "( "
        ' Inner level AAA groups confirmed type '4', 'G' change rows of valid members by the
        ' registering admin looked up in t_Member.
        Qu = Qu + "Select (select M_Admin_ID from t_Member where M_m_id = dw_m_id) rReg_Admin, isnull(count(*),0) rCnt, isnull(sum(dw_m_won2),0) rWon, "
        Qu = Qu + "isnull(sum(dw_m_won2add),0) rWon2, isnull(sum(dw_m_won2-dw_m_won),0) rContractor_Com_Price, "
        Qu = Qu + "isnull(sum(dw_m_won2*0.1),0) rJasa, sum(dw_m_comm) rSupply_Price from t_delivery_WON_Change "
        Qu = Qu + "Where DW_M_Ok = '1' and DW_M_Ok_Date between '" + AppGlobals.GlobalState.DatabaseName + from_ + AppGlobals.GlobalState.DatabaseName + " 23:59:59' "
        Qu = Qu + "and DW_M_Which in (select M_Admin_ID from t_Member where invalid = '0') and dw_m_type = '4' " + addQu2 + " and DW_M_DP_Which='G' Group by "
        Qu = Qu + "(select M_Admin_ID from t_Member where M_m_id = dw_m_id) "
        Qu = Qu + ") AAA "
        ' BBB totals processed partner points per valid dealer. The left join keeps admins with no
        ' points, and isnull turns their missing rPartnerCom into 0 so the per-row BenefitWon
        ' arithmetic doesn't become NULL.
        Qu = Qu + "left outer join (select S_Dealer_ID, sum(Point_Processed) rPartnerCom from t_Shop_Dealer_Point Where Point_ProcessDate between '" + AppGlobals.GlobalState.DatabaseName + to_ + AppGlobals.GlobalState.DatabaseName + " 23:59:59' "
        Qu = Qu + "and (select invalid From t_Member where M_Admin_ID = S_Dealer_ID) = '0' and Point_ProcessedYN = '1' Group By S_Dealer_ID "
        Qu = Qu + ") BBB "
        Qu = Qu + "On AAA.rReg_Admin = BBB.S_Dealer_ID "
        Qu = Qu + ") D1 Group by rReg_Admin"

        ' On a failed load the routine returns before touching GetHistoryGrid2, so the grid keeps
        ' its previous data.
        If Not DataAccess2.ServerRegistry.Server01.GetDatatable(Qu, _dataAdapter4, _resultTable) Then
            Exit Sub
        End If

        GetHistoryGrid2.DataSource = _resultTable

        기사_통계보기_선택_20241114()


    End Sub


End Class
End Namespace
