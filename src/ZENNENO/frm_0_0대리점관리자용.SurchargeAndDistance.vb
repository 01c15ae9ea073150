Imports App.Configuration
Imports App.DataAccess
Imports AppGlobals
Imports DataAccess2
Imports ItemNotification

Namespace ZENNENO
    Partial Public Class frm_0_0대리점관리자용
        Inherits System.Windows.Forms.Form

        Public Sub 배달요금_대리점추가할증()
            On Error Resume Next
            _previousSubsidy = 0
            _isMonitoring = True
            감시상태변경()

            Dim CNT As Long = 0
            Dim temp_qty As Integer = 0

            _selectedRowIndex4 = _currentRow
            GlobalState.SubsidyAmount = 0
            GlobalState.SubsidyAmount = Val(StringTable.StringTable.GetResourceString(666656) & ServerRegistry.Server01.GetOneValue(StringTable.StringTable.GetResourceString(666662) & _slipNumber & StringTable.StringTable.GetResourceString(666796)))
            temp_qty = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666806)).Value
            GlobalState.SelectedRowText1 = Trim(Replace(GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666820)).Value.ToString, StringTable.StringTable.GetResourceString(666834), ""))
            GlobalState.SelectedRowText2 = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666844)).Value.ToString
            GlobalState.SelectedOwnerBranch = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666858)).Value.ToString
            GlobalState.SelectedRowText3 = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666872)).Value.ToString
            GlobalState.SelectedRegisterBranch = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666888)).Value.ToString
            RowLongValue = CLng(GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666904)).Value)
            _rowSubsidy = CLng(GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666920)).Value) '금액
            Dim temp_memo As String = GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(666932)).Value.ToString
            GlobalState.SelectedMemo = Trim(Replace(temp_memo, StringTable.StringTable.GetResourceString(666944), ""))
            _previousSubsidy = GlobalState.SubsidyAmount
            If Err.Number <> 0 Then GoTo ResetMonitoring

            My.Forms.frm_D_대리점_지원금설정_2023.Close()
            My.Forms.frm_D_대리점_지원금설정_2023.ShowDialog()

            If GlobalState.SubsidyDialogConfirmed = False Then GoTo ResetMonitoring
            If _previousSubsidy = 0 And GlobalState.SubsidyAmount = 0 Then
                If GlobalState.SubsidyAmount = 0 Then
                    GoTo ResetMonitoring
                End If
            End If

            If temp_qty > 3 Then
                MsgBox(StringTable.StringTable.GetResourceString(666954), 16)
                GoTo ResetMonitoring
            End If

            Dim 변경금액 As Long = GlobalState.SubsidyAmount - _previousSubsidy
            Dim L_Memo1 As String = ""
            Dim L_Memo234 As Integer = 0 '지원금
            Dim L_Memo5 As String = StringTable.StringTable.GetResourceString(667016) & _previousSubsidy & StringTable.StringTable.GetResourceString(667030) & GlobalState.SubsidyAmount & StringTable.StringTable.GetResourceString(667038) & _slipNumber
            Dim L_123 As String = StringTable.StringTable.GetResourceString(667050)
            Dim l_ass As String = ""
            Dim l_date As String = Format(Now, StringTable.StringTable.GetResourceString(667064)) & StringTable.StringTable.GetResourceString(667114) & _slipNumber
            Dim L_recnum As Long = 0
            Dim L_worker_return_memo6 As Long = 0
            Dim L_worker_return_DT As Long = 0
            Dim l_errchk As Integer = 0
            Dim add_memo_str As String = ""

            If 변경금액 < 0 Then
                L_Memo1 = StringTable.StringTable.GetResourceString(667122)
                L_Memo234 = 변경금액 * -1
            Else
                L_Memo1 = StringTable.StringTable.GetResourceString(667128)
                L_Memo234 = 변경금액
            End If
            Call ReportBuilder.SaveRecordWithResult(L_Memo234, L_Memo1, _slipNumber, L_Memo5, GlobalState.DatabaseName, L_123, l_ass, l_date, L_recnum, L_worker_return_DT, add_memo_str, L_worker_return_memo6, l_errchk)
            If l_errchk <= 0 Then
                MsgBox(StringTable.StringTable.GetResourceString(667134), 16)
                GoTo ResetMonitoring
            End If

            If 전표내용변경_20230125_지원금_변경() = True Then
                ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(667198))
                Dim l_todaydt As String = Format(Now, StringTable.StringTable.GetResourceString(667360))
                ItemNotifier.NotifyAllItems(l_todaydt)
                Dim l_old194 As String = ""
                Dim l_copy194 As String = ""
                Dim l_daynum As String = ""

                If Val(DriverCount) > 1 Then
                    GlobalState.SqlText = ""
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667402)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667452)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667538)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667564) & _currentDateTime & StringTable.StringTable.GetResourceString(667570)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667578) & GlobalState.SelectedRegisterBranch & StringTable.StringTable.GetResourceString(667584)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667592) & Trim(GlobalState.SelectedOwnerBranch) & StringTable.StringTable.GetResourceString(667598)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667606) & _previousSubsidy & StringTable.StringTable.GetResourceString(667628) & GlobalState.SubsidyAmount & StringTable.StringTable.GetResourceString(667640)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667678)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667690)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667704)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667718) & GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(667724)
                    GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667730)
                    If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) <> -1 Then
                        해당기사_REC_읽어오기_20191010(GlobalState.branchName, GlobalState.currentSlipNo, ItemNotifier.SecondaryValue)
                        l_old194 = Str(ItemNotifier.SecondaryValue).Trim

                        ItemNotifier.NotifyNamedItemSecondary(l_todaydt)
                    Else
                        l_old194 = StringTable.StringTable.GetResourceString(667736)

                    End If

                End If
                GetAccountGrid().Rows(_selectedRowIndex4).Cells(StringTable.StringTable.GetResourceString(667748)).Value = GlobalState.SubsidyAmount
            Else
                MsgBox(StringTable.StringTable.GetResourceString(667770), 16)
            End If

            부분전표가들어왔을경우처리()

ResetMonitoring:
            _isMonitoring = False
            감시상태변경()
        End Sub

        Public Function 전표내용변경_20230125_지원금_변경() As Boolean
            Dim time_YYMMDD As String
            time_YYMMDD = ServerRegistry.Server01.GetSqlDateTime2()
            _currentDateTime = time_YYMMDD

            GlobalState.SqlText = ""

            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667804)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667842) & time_YYMMDD & StringTable.StringTable.GetResourceString(667868)

            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667878) & GlobalState.SubsidyAmount & StringTable.StringTable.GetResourceString(667906)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(667914) & _previousSubsidy & StringTable.StringTable.GetResourceString(668010) & GlobalState.SubsidyAmount & StringTable.StringTable.GetResourceString(668018)
            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(668028) & _previousSubsidy & StringTable.StringTable.GetResourceString(668120) & GlobalState.SubsidyAmount & StringTable.StringTable.GetResourceString(668128) & GlobalState.CurrentUser & GlobalState.SqlKeyword & StringTable.StringTable.GetResourceString(668146)

            GlobalState.SqlText = GlobalState.SqlText & StringTable.StringTable.GetResourceString(668156) + CStr(_slipNumber)

            If ServerRegistry.Server01.ExecuteSQL(GlobalState.SqlText) > 0 Then
                전표내용변경_20230125_지원금_변경 = True
                ServerRegistry.Server01.ExecuteSQL(StringTable.StringTable.GetResourceString(668188))
            Else
                MsgBox(StringTable.StringTable.GetResourceString(668350), MsgBoxStyle.Critical)
                RecordLoader.InsertLogEntry(GlobalState.DatabaseName, GlobalState.SlipDate, GlobalState.branchName, StringTable.StringTable.GetResourceString(668418) & GlobalState.SqlText)
                전표내용변경_20230125_지원금_변경 = False
            End If
        End Function

        Private Sub ToggleDistanceInputVisibility(sender As Object, e As EventArgs)
            If ClosedCheckBox().Checked = True Then
                GetNumberInput1().Visible = True
            Else
                GetNumberInput1().Visible = False
                GlobalState.DriverDistanceSetting = 0
            End If
        End Sub

        Private Sub OnDistanceCheckChanged(sender As Object, e As EventArgs)
            If ClosedCheckBox().Checked = True Then
                If Val(GetNumberInput1().TextNoComma) > 99998 Then
                    GetNumberInput1().Text = StringTable.StringTable.GetResourceString(668426)
                    MsgBox(StringTable.StringTable.GetResourceString(668432), 16)
                    Exit Sub
                End If
                If MsgBox(StringTable.StringTable.GetResourceString(668492), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    ClosedCheckBox().Checked = True
                    GlobalState.DriverDistanceSetting = Val(StringTable.StringTable.GetResourceString(668600) & GetNumberInput1().TextNoComma)

                    기사_거리설정_가능여부_저장하기(GlobalState.DriverDistanceSetting)
                Else
                    ClosedCheckBox().Checked = False
                    GlobalState.DriverDistanceSetting = 0
                End If

            Else
                If MsgBox(StringTable.StringTable.GetResourceString(668606), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ClosedCheckBox().Checked = False
                    GlobalState.DriverDistanceSetting = 0
                    기사_거리설정_가능여부_저장하기(0)
                Else
                    ClosedCheckBox().Checked = True
                End If
            End If

        End Sub

        Public Sub 센터장_설정여부_표시하기()

            If GlobalState.IsCenterManager = True Then
                GetActiveCheckBox3().Enabled = True
                ClosedCheckBox().Enabled = True
                GetNumberInput1().Visible = True
            Else

                If GlobalState.ownCallSelected > 9 Then
                    GetActiveCheckBox3().Enabled = False

                Else
                    GetActiveCheckBox3().Enabled = True
                End If
            End If

            If GlobalState.ownCallSelected = 1 Or GlobalState.ownCallSelected = 11 Then
                GetActiveCheckBox3().Checked = True
            Else
                GetActiveCheckBox3().Checked = False
            End If

            If GlobalState.AutoSaveSetting = 1 Then
                GetAutoSaveCheckBox2().Checked = True
            Else
                GetAutoSaveCheckBox2().Checked = False
            End If

            기사거리설정_표시하기_일괄()


        End Sub

        Public Sub 기사거리설정_표시하기_일괄()
            Dim temp1 As Integer = 0

            If GlobalState.DriverDistanceSetting > 99999 Then
                GetPanel15().Enabled = False
                temp1 = GlobalState.DriverDistanceSetting - 100000
            Else
                temp1 = GlobalState.DriverDistanceSetting
                If temp1 = 0 Or temp1 = 10000 Then
                    temp1 = 0
                    GetPanel15().Enabled = True
                Else
                    temp1 = GlobalState.DriverDistanceSetting
                    GetPanel15().Enabled = True
                End If
            End If

            GetNumberInput1().Text = temp1
            GetRateInput().Text = temp1
            If temp1 = 0 Then
                ClosedCheckBox().Checked = False
                GetStatusComboBox3().Text = StringTable.StringTable.GetResourceString(668720)
            Else
                ClosedCheckBox().Checked = True
                GetStatusComboBox3().Text = StringTable.StringTable.GetResourceString(668732)
            End If
        End Sub

    End Class
End Namespace
