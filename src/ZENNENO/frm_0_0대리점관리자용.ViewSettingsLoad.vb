Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits Form

    Public Sub 대리점_보기설정_읽기_20220614()
        Try
            FileOpen(1, My.Application.Info.DirectoryPath & "대리점_보기설정.dat", OpenMode.Input)
            Dim ReadString As String = ""
            _selectedCodes = ""
            _selectedCount = 0
            _selectedNames = ""
            _branchCode2 = ""

            Do While EOF(1) = False
                Input(1, ReadString)
                If ReadString.Trim <> "" Then
                    For i As Integer = 0 To GetCustomerGrid().RowCount - 1
                        If GetCustomerGrid().Rows(i).Cells(0).Value.ToString.Trim = ReadString Then
                            GetCustomerGrid().Rows(i).Cells(1).Value = True
                            _selectedNames = _selectedNames & ReadString & Space(1)
                            _selectedCount = _selectedCount + 1
                            If _selectedCodes <> "" Then
                                _selectedCodes = _selectedCodes & ","
                                _branchCode2 = _branchCode2 & ","
                            End If
                            _selectedCodes = _selectedCodes & "  WHEN '" & ReadString.Trim & "'"
                            _branchCode2 = _branchCode2 & "  T.상위거래처ID like '%" & ReadString.Trim & "%'"
                        End If
                    Next
                End If
            Loop

            If _selectedCodes <> "" Then
                If GetFilterCombo().Text = "거래처정보" And _
                        _selectedCodes.Replace("WHEN", "").Trim = "" Then
                    _extraCondition = "  AND T.거래처ID LIKE '%" & AppGlobals.GlobalState.DealerId & "%'"
                Else
                    If GetFilterCombo().Text = "거래처정보" Then
                        _extraCondition = StringTable.StringTable.GetResourceString(694154) & _selectedCodes & _
                            StringTable.StringTable.GetResourceString(694190) & _selectedCodes & _
                            StringTable.StringTable.GetResourceString(694232)
                        AppGlobals.GlobalState.FilterCondition = StringTable.StringTable.GetResourceString(694250) & _selectedCodes & _
                            StringTable.StringTable.GetResourceString(694288)
                    Else
                        _extraCondition = StringTable.StringTable.GetResourceString(694300) & GetFilterCombo().Text & _
                            StringTable.StringTable.GetResourceString(694332) & GetFilterCombo().Text & _
                            StringTable.StringTable.GetResourceString(694370)
                        AppGlobals.GlobalState.FilterCondition = StringTable.StringTable.GetResourceString(694382) & GetFilterCombo().Text & _
                            StringTable.StringTable.GetResourceString(694414)
                    End If
                End If
                AppGlobals.GlobalState.SelectedCodes = _selectedCodes
            End If

            If App.DataAccess.ReportBuilder.ItemTotal = 1 Then
                AppGlobals.GlobalState.SelectedCodes = _callGroupName
            End If
            Dim codeText As String = _selectedCodes.Replace("총판,", "")
            _codeList = codeText.Split(","c)
            Dim i1 As Integer
            If _codeList.Length > 0 Then
                For i1 = 0 To _codeList.Length - 1
                    _codeList(i1) = _codeList(i1).Trim
                Next
            End If
        Catch ex As Exception
        End Try

        If GetCustomerGrid().RowCount > 0 Then
            If GetFilterCombo().Text = "거래처정보" Then
                Dim sql As String
                sql = ""
                sql = " SELECT ISNULL((SELECT rank() over(order by T.리턴기간 asc) as 순서    FROM 직영점_관리점설정 as TM  WITH(NOLOCK)  LEFT JOIN "
                sql = sql & " 직영점_직영점설정 as T WITH(NOLOCK) ON TM.총판코드 = T.거래처ID   WHERE T.거래처ID = '" & AppGlobals.GlobalState.DealerId & "'),0) as 순서 "
                If DataAccess2.ServerRegistry.Database.GetDatatable(sql, _dataAdapter, _dataTable) = False Then
                    MessageBox.Show("데이터 조회중 오류가 발생했습니다.")
                    FileClose(1)
                    Exit Sub
                End If
                GetDataGrid1().DataSource = _dataTable
                If GetDataGrid1().RowCount < 1 Then
                    FileClose(1)
                    Exit Sub
                End If

                Dim key As String
                Dim 수량 As Integer
                Dim 환불 As Integer
                Dim 세금 As Integer
                key = ""
                수량 = 0
                환불 = 0
                세금 = 0
                For i = 0 To GetDataGrid1().RowCount - 1
                    수량 = 0
                    key = GetDataGrid1().Rows(i).Cells(0).Value.ToString
                    For o = 0 To GetCustomerGrid().RowCount - 1
                        If key.Trim = GetCustomerGrid().Rows(o).Cells("순번kj").Value.ToString.Trim Then
                            수량 = GetDataGrid1().Rows(i).Cells("순서").Value
                            If 수량 = 0 Then
                                GetCustomerGrid().Rows(o).Cells("주문").Value = False
                            Else
                                GetCustomerGrid().Rows(o).Cells("주문").Value = True
                            End If
                            환불 = GetDataGrid1().Rows(i).Cells("순서").Value
                            If 환불 = 0 Then
                                GetCustomerGrid().Rows(o).Cells("환불").Value = False
                            Else
                                GetCustomerGrid().Rows(o).Cells("환불").Value = True
                            End If
                            세금 = GetDataGrid1().Rows(i).Cells("순서").Value
                            If 세금 = 0 Then
                                GetCustomerGrid().Rows(o).Cells("출금").Value = False
                            Else
                                GetCustomerGrid().Rows(o).Cells("출금").Value = True
                            End If
                            Exit For
                        End If
                    Next
                Next

            Else
                _extraCondition = StringTable.StringTable.GetResourceString(694862) & AppGlobals.GlobalState.DatabaseName & _
                    StringTable.StringTable.GetResourceString(694894) & AppGlobals.GlobalState.DatabaseName & _
                    StringTable.StringTable.GetResourceString(694932)
                AppGlobals.GlobalState.FilterCondition = StringTable.StringTable.GetResourceString(694944) & AppGlobals.GlobalState.DatabaseName & _
                    StringTable.StringTable.GetResourceString(694976)
            End If
        End If
        FileClose(1)
    End Sub

    Private Sub OnFormLoad5(sender As Object, e As EventArgs)
        GetFilterPanel3().Parent = MainTabControl().TabPages.Item(0)
        GetFilterPanel3().Top = 5
        GetFilterPanel3().Left = GetHeaderLabel2().Left - 310
        GetFilterPanel3().BringToFront()
        전표보기_대리점선택()
        GetFilterPanel3().Visible = True
        GetSearchModeButton().Text = "검색"
        GetButton01().Text = ""
        GetFilterPanel3().BringToFront()
        Application.DoEvents()
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            GetCustomerGrid().Columns.Item("주문").Visible = True
            GetCustomerGrid().Columns.Item("환불").Visible = True
        Else
            GetCustomerGrid().Columns.Item(2).Visible = False
            GetCustomerGrid().Columns.Item(3).Visible = False
            GetButton01().Visible = False
            GetCustomerGrid().Columns.Item(4).Visible = False
            SearchButton.Visible = False
            GetSaveButton().Visible = False
            Application.DoEvents()
        End If
        Application.DoEvents()
    End Sub

    Private Sub OnIdleHandler(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnRepeatedClick(sender As Object, e As EventArgs)
        _clickCount3 = _clickCount3 + 1
        If _clickCount3 > 3 Then
            GetLogoPictureBox2().Visible = True
        End If
    End Sub

End Class
End Namespace
