' Writes a store's extra settings and map coordinates back to the database, and loads the store
' group list and the two VAT deduction flags into the form's controls. 상점_추가입력정보만변경하기 builds one
' update statement from the paired _fieldLabels/_fieldValues arrays plus checkbox states and
' numeric fields. It keeps that statement in AppGlobals.GlobalState.최종실행문, runs it, then calls
' 상점설정_변경_PUSH for _selectedStoreId. 상점_상점지도_GPS좌표_구하기 passes slots 33, 34 and 6 of _fieldValues
' to frm_주소좌표검색, and acts on the global change flag and the store id. The two readers filter their
' queries by StoreCode, and the VAT reader also by OperatorId.
Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------
    Private FZypq3WVipS As Integer
    ''' <summary>
    ''' Appended as a bare number into the update statement, next to _filterMode, _itemCount and
    ''' _bundleCount.
    ''' </summary>
    Private U4ypqvOOSOD As Integer
    Sub 상점_추가입력정보만변경하기()
        Dim bk As Integer
        Dim bn As Integer
        ' Counts the label/value pairs already appended, so the first pair gets a different
        ' joining fragment from the later ones.
        Dim j As Integer = 0

        AppGlobals.GlobalState.최종실행문 = ""
        Dim strSQL As String = StringTable.StringTable.GetResourceString(429798)
        Dim i As Integer = 0
        ' The loop bound is inclusive, so both arrays must hold at least ColumnCount + 1 entries.
        For i = 0 To ColumnCount '변경 불가능 필드
            ' Slots 33 and 34 are left out because the coordinate method saves them separately.
            ' Any field whose label matches either of the two excluded names is skipped as well.
            If i = 33 Or i = 34 Or _fieldLabels(i) = StringTable.StringTable.GetResourceString(429838) Or _fieldLabels(i) = StringTable.StringTable.GetResourceString(429850) Then
            Else
                ' Blank values are never written, so this path cannot clear a column to an empty
                ' string.
                If _fieldValues(i) <> "" Then
                    If j > 0 Then
                        ' The value is trimmed and each single quote is doubled before it is
                        ' placed between the quoting fragments. For example, " O'Neil " becomes
                        ' O''Neil.
                        strSQL = strSQL & StringTable.StringTable.GetResourceString(429862) & _fieldLabels(i) & StringTable.StringTable.GetResourceString(429872) & Replace(Trim(_fieldValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(429882)
                    Else
                        strSQL = strSQL & _fieldLabels(i) & StringTable.StringTable.GetResourceString(429890) & Replace(Trim(_fieldValues(i)), "'", "''") & StringTable.StringTable.GetResourceString(429900)
                    End If
                    j += 1
                End If
            End If
        Next

        ' When no field has a value, nothing runs: the flag columns below are not saved and no
        ' push is sent.
        If j = 0 Then Exit Sub
        '특수행 변경시 2011821
        bk = 0
        ' bk is 1 only when _checkOneState is exactly 1; any other value, including 2 or -1,
        ' writes 0.
        If Me._checkOneState = 1 Then
            bk = 1
        Else
            bk = 0
        End If
        '-----------------------------------------------
        strSQL = strSQL & StringTable.StringTable.GetResourceString(429908) & bk & StringTable.StringTable.GetResourceString(429940)
        bn = 0
        If Me._checkTwoState = 1 Then
            bn = 1
        Else
            bn = 0
        End If
        strSQL = strSQL & StringTable.StringTable.GetResourceString(429950) & bn & StringTable.StringTable.GetResourceString(429986)
        ' The checkbox state is also stored in _hasOptionA, so later readers of that field see
        ' what was just saved.
        If Me.DeliveryTimeSettingCheckBox.Checked = True Then
            Me._hasOptionA = 1
        Else
            Me._hasOptionA = 0
        End If
        strSQL = strSQL & StringTable.StringTable.GetResourceString(429996) & Me._hasOptionA & StringTable.StringTable.GetResourceString(430036)

        ' These four fields are appended without quoting, so they go into the statement in their
        ' default integer text form.
        strSQL = strSQL & StringTable.StringTable.GetResourceString(430046) & Me._filterMode & StringTable.StringTable.GetResourceString(430082)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(430092) & Me.U4ypqvOOSOD & StringTable.StringTable.GetResourceString(430126)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(430136) & Me._itemCount & StringTable.StringTable.GetResourceString(430172)
        strSQL = strSQL & StringTable.StringTable.GetResourceString(430182) & Me._bundleCount & StringTable.StringTable.GetResourceString(430216)
        If Me._cardUseFlag = 1 Then
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430226)
        Else
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430266)
        End If
        If FZypq3WVipS = 1 Then
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430306)
        Else
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430346)
        End If

        ' The checkbox only chooses between two fixed fragments. In both branches the PriceInput2
        ' amount follows, converted with Val and formatted with the invariant culture so that a
        ' decimal point is used on any locale. For example, a TextNoComma of 12.5 yields 12.5 and
        ' not 12,5.
        If Me.AutoSaveCheckBox.Checked = True Then
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430386)
            '2012.06.09
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430424) & Val(Me.PriceInput2.TextNoComma).ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.StringTable.GetResourceString(430454)
        Else
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430462)
            '2012.06.09
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430500) & Val(Me.PriceInput2.TextNoComma).ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.StringTable.GetResourceString(430530)

        End If
        '-------------------------------------------
        If Me.ExpenseEvidenceCheckBox.Checked = True Then
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430538)
        Else
            strSQL = strSQL & StringTable.StringTable.GetResourceString(430570)
        End If

        '-------------------------------
        AppGlobals.GlobalState.최종실행문 = strSQL & StringTable.StringTable.GetResourceString(430602) & _selectedStoreId
        ' ExecuteSQL returning -1 is treated as failure. Only a message is shown, and 상점설정_변경_PUSH
        ' still runs afterwards.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(AppGlobals.GlobalState.최종실행문) = -1 Then
            MsgBox(StringTable.StringTable.GetResourceString(430632), MsgBoxStyle.Critical)
        End If
        상점설정_변경_PUSH(_selectedStoreId)
    End Sub
    Sub 상점_상점지도_GPS좌표_구하기()
        ' With On Error Resume Next, any runtime error (for example an invalid grid row) moves on
        ' to the next statement instead of leaving the method.
        On Error Resume Next
        Dim nCurrPos As Integer = 0
        ' The address box is copied into slot 6 first. A blank address also clears both coordinate
        ' slots, so the search starts with no coordinates.
        _fieldValues(6) = AddressBox.Text
        If Trim(_fieldValues(6)) = "" Then
            _fieldValues(33) = ""
            _fieldValues(34) = ""
        End If
        ' The store id is saved before the search dialog and written back after it, so the rest of
        ' the method works on the id that was current at entry.
        Dim 고유번호 As Long = _selectedStoreId
        ' The change flag is cleared first, so only a change confirmed during this dialog call
        ' counts.
        AppGlobals.GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = False
        ' Snapshots of the three slots, restored at the end when the dialog reports no change.
        Dim S1 As String = _fieldValues(33)
        Dim S2 As String = _fieldValues(34)
        Dim S3 As String = _fieldValues(6)
        Call My.Forms.frm_주소좌표검색.시작(_fieldValues(33), _fieldValues(34), _fieldValues(6))
        _selectedStoreId = 고유번호
        If AppGlobals.GlobalState.확인_상점위치_신규입력_GPS좌표_변경 = True Then
            ' With an id of 0 nothing is logged or written to the database; only the slots and
            ' text boxes take the new values.
            If _selectedStoreId = 0 Then
                ' GPS값을 주소값에 적용 
                GetCodeBox2.Text = AppGlobals.GlobalState.경도좌표
                _fieldValues(33) = AppGlobals.GlobalState.경도좌표
                GetNotesBox.Text = AppGlobals.GlobalState.위도좌표
                _fieldValues(34) = AppGlobals.GlobalState.위도좌표
                AddressBox.Text = AppGlobals.GlobalState.건물주소
                _fieldValues(6) = AppGlobals.GlobalState.건물주소
            Else
                ' Any answer other than Yes leaves the slots as the dialog left them, and nothing
                ' is saved.
                If MsgBox(StringTable.StringTable.GetResourceString(430672), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                '기존의 좌표값이 수정없다면 종료한다.
                If OriginalValues(33) = _fieldValues(33) And OriginalValues(34) = _fieldValues(34) Then
                    Exit Sub
                End If
                ' Three log entries record old and new values for longitude, latitude and address,
                ' each stamped with SlipDate and the store id.
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(430756), OriginalValues(33), AppGlobals.GlobalState.경도좌표, AppGlobals.GlobalState.SlipDate, _selectedStoreId, _fieldValues(1))
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(430772), OriginalValues(34), AppGlobals.GlobalState.위도좌표, AppGlobals.GlobalState.SlipDate, _selectedStoreId, _fieldValues(1))
                Call App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(430788), OriginalValues(6), AppGlobals.GlobalState.건물주소, AppGlobals.GlobalState.SlipDate, _selectedStoreId, _fieldValues(6))

                AddressBox.Text = AppGlobals.GlobalState.건물주소
                _fieldValues(6) = AppGlobals.GlobalState.건물주소

                ' nCurrPos ends up as the current row index, or -1 when the grid has no current
                ' row. Row 0 keeps index 0 from this line.
                If GetStoreGrid.CurrentRow Is Nothing Then nCurrPos = -1 Else nCurrPos = GetStoreGrid.CurrentRow.Index
                If nCurrPos < 1 Then

                Else
                    nCurrPos = GetStoreGrid.CurrentRow.Index
                End If
                _fieldValues(33) = AppGlobals.GlobalState.경도좌표
                _fieldValues(34) = AppGlobals.GlobalState.위도좌표
                _fieldValues(6) = AppGlobals.GlobalState.건물주소
                '------------------------------------------
                GetCodeBox2.Text = _fieldValues(33)
                GetNotesBox.Text = _fieldValues(34)
                AddressBox.Text = _fieldValues(6)
                '-----------------------------

                Dim strSQL As String = ""
                ' The new longitude, latitude and address go into one update with single quotes
                ' doubled. The address is written into two columns.
                strSQL = StringTable.StringTable.GetResourceString(430800)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(430840) & Replace(AppGlobals.GlobalState.경도좌표, "'", "''") & StringTable.StringTable.GetResourceString(430860)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(430870) & Replace(AppGlobals.GlobalState.위도좌표, "'", "''") & StringTable.StringTable.GetResourceString(430896)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(430906) & Replace(AppGlobals.GlobalState.건물주소, "'", "''") & StringTable.StringTable.GetResourceString(430928)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(430938) & Replace(AppGlobals.GlobalState.건물주소, "'", "''") & StringTable.StringTable.GetResourceString(430960)
                strSQL = strSQL & StringTable.StringTable.GetResourceString(430970) & _selectedStoreId
                ' A failed update shows a message, but the grid row is still changed and the
                ' record is reloaded.
                If DataAccess2.ServerRegistry.Database.ExecuteSQL(strSQL) = -1 Then
                    MsgBox(StringTable.StringTable.GetResourceString(431000), MsgBoxStyle.Critical)
                End If
                ' The grid row is updated in place, two address cells plus both coordinates, so
                ' the list matches without a full reload of the grid.
                If nCurrPos >= 0 Then
                    GetStoreGrid.Rows(nCurrPos).Cells(StringTable.StringTable.GetResourceString(431040)).Value = AppGlobals.GlobalState.건물주소
                    GetStoreGrid.Rows(nCurrPos).Cells(StringTable.StringTable.GetResourceString(431048)).Value = AppGlobals.GlobalState.건물주소
                    GetStoreGrid.Rows(nCurrPos).Cells(StringTable.StringTable.GetResourceString(431056)).Value = AppGlobals.GlobalState.경도좌표
                    GetStoreGrid.Rows(nCurrPos).Cells(StringTable.StringTable.GetResourceString(431068)).Value = AppGlobals.GlobalState.위도좌표
                    ' Pending UI messages are processed before the row is reselected and made the
                    ' current cell.
                    Application.DoEvents()
                    GetStoreGrid.Rows(nCurrPos).Selected = True
                    GetStoreGrid.CurrentCell = GetStoreGrid.Rows(nCurrPos).Cells(0)
                End If
                ' Reloads the selected store so the form reflects what is now stored.
                Call 상점_선택된_상점자료_읽어오기()
            End If
        Else
            ' No confirmed change: the slots get back their values from before the dialog call.
            _fieldValues(33) = S1
            _fieldValues(34) = S2
            _fieldValues(6) = S3

        End If
    End Sub

    Private Sub HandleUnusedEventOne(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleUnusedEventTwo(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleUnusedEventThree(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clears GetSupplierCombo2, adds twelve fixed entries, then one entry per row returned by the
    ''' query, then a trailing empty entry.
    ''' </summary>
    Sub 상점그룹읽기()
        Dim strSQL As String = ""
        Dim dataReader As SqlClient.SqlDataReader = Nothing
        Dim dbConnector As New SqlClient.SqlConnection
        Dim valueN As String = ""
        strSQL = StringTable.StringTable.GetResourceString(431080)
        ' StoreCode has its single quotes doubled before it goes into the filter.
        strSQL = strSQL & StringTable.StringTable.GetResourceString(431204) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(431236) '2009.08.07
        strSQL = strSQL & StringTable.StringTable.GetResourceString(431310)
        GetSupplierCombo2.Items.Clear()
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431376))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431392))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431404))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431410))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431416))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431422))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431428))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431434))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431440))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431446))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431452))
        GetSupplierCombo2.Items.Add(StringTable.StringTable.GetResourceString(431458))
        Try
            DataAccess2.ServerRegistry.Database.GetReader(dbConnector, strSQL, dataReader)
            '-----------------------------------------------
            Do Until dataReader.Read = False
                ' Prefixing "" turns a database null into an empty string rather than raising an
                ' error.
                valueN = "" & dataReader.Item(StringTable.StringTable.GetResourceString(431464))
                GetSupplierCombo2.Items.Add(valueN)
            Loop
            DataAccess2.ServerRegistry.Database.CloseReader(dbConnector, dataReader)
            GetSupplierCombo2.Items.Add("")
        Catch ex As Exception
            DataAccess2.ServerRegistry.Database.CloseReader(dbConnector, dataReader)
        End Try
    End Sub
    Sub 해당상점_부가세차감_내용읽기()
        Dim valueN As String = ""
        valueN = StringTable.StringTable.GetResourceString(431476)
        valueN = valueN & StringTable.StringTable.GetResourceString(431530) '2009.08.07
        valueN = valueN & StringTable.StringTable.GetResourceString(431596) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(431630) & Replace(OperatorId, "'", "''") & StringTable.StringTable.GetResourceString(431662) '2009.06.08
        ' Val reads the leading numeric part of the concatenated text and returns 0 when there is
        ' none. An empty lookup result therefore gives a number rather than an error.
        Me.AddVatFlag = Val(StringTable.StringTable.GetResourceString(431772) & DataAccess2.ServerRegistry.Database.GetOneValue(valueN)) '부가세
        ' A copy of the loaded flag is kept in _limitValue.
        Me._limitValue = Me.AddVatFlag
        ' Only a value of exactly 1 checks the box; any other number leaves it unchecked.
        If Me.AddVatFlag = 1 Then
            Me.GetPaidCheck.Checked = True
        Else
            Me.GetPaidCheck.Checked = False
        End If
        '----------------------------------------------------------------------------------
        valueN = StringTable.StringTable.GetResourceString(431778)
        valueN = valueN & StringTable.StringTable.GetResourceString(431832)
        valueN = valueN & StringTable.StringTable.GetResourceString(431898) & Replace(StoreCode, "'", "''") & StringTable.StringTable.GetResourceString(431932) & Replace(OperatorId, "'", "''") & StringTable.StringTable.GetResourceString(431964)
        Me.AddFeeFlag = Val(StringTable.StringTable.GetResourceString(432082) & DataAccess2.ServerRegistry.Database.GetOneValue(valueN))
        ' The loaded second flag is kept in _secondVatDeductionOriginal, in the same way as the
        ' first flag.
        Me._secondVatDeductionOriginal = Me.AddFeeFlag
        ' Both GetTaxableCheck and GetDeliveryTimeSettingCheckBox follow this single flag.
        If Me.AddFeeFlag = 1 Then
            Me.GetTaxableCheck.Checked = True
            Me.GetDeliveryTimeSettingCheckBox.Checked = True
        Else
            Me.GetTaxableCheck.Checked = False
            Me.GetDeliveryTimeSettingCheckBox.Checked = False
        End If
    End Sub
End Class
End Namespace
