Namespace ZENNENO
    Partial Public Class frm_0_0_상점관리A
        Inherits System.Windows.Forms.Form

        Private _bizRegNumber As String
        Private _easyPayCode As String
        Private _partnerLinkState As Long
        Private _registrationNo2 As String
        Private _defaultSalesSlipUnit As Integer
        Private _defaultApprovalSlipUnit As Integer
        Private _salesSlipPartnerCode As Integer
        Private _groupUid As String
        Private _posLinkState As Integer
        Private _salesUseType As String
        Private _representativeName As String
        Private _pointRate As Single

        Public Sub 상점_선택된_상점자료_읽어오기()
            On Error Resume Next

            AddButton.Visible = True
            GetCancelButton2().Visible = True

            UsePointFlag = 0
            RequestNote = ""
            For gi_loop As Integer = 1 To ColumnCount
                _fieldValues(gi_loop - 1) = GetStoreGrid().CurrentRow.Cells(gi_loop).Value.ToString
                OriginalValues(gi_loop - 1) = GetStoreGrid().CurrentRow.Cells(gi_loop).Value.ToString
            Next

            AppGlobals.GlobalState.IsModified = False

            _categoryCode = _fieldValues(15)

            _selectedStoreId = Val(GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(448948)).Value.ToString)

            GetNameLabel5().Text = AppGlobals.GlobalState.ServiceTitle & StringTable.StringTable.GetResourceString(448958) & _selectedStoreId

            OperatorId = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(448964)).Value.ToString

            _branchNumber = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(448972)).Value

            If _branchNumber > 0 Then
                GetActiveCheckBox().Checked = True
            Else
                GetActiveCheckBox().Checked = False
            End If

            _groupUid = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(448992)).Value.ToString.Trim
            _posLinkState = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449002)).Value
            _payoutDay = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449020)).Value

            If _payoutDay = 1 Then
                GetTaxCheckBox().Checked = True
            Else
                GetTaxCheckBox().Checked = False
            End If

            LabelText = ""
            _registrationNo2 = ""
            _imagePath = ""
            _iconName = ""

            _originalChainFlag = _posLinkState

            Dim gh_SAM연동여부_X As String = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449038)).Value.ToString
            Dim gs_SAM터미널아이디 As String = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449046)).Value.ToString

            If _posLinkState = 1 Then
                ck_샘연동제외.Checked = True

                Call SPC_상점정보읽고기록하기_20200526()
            Else
                ck_샘연동제외.Checked = False
                GetSpcBrandComboBox().Text = ""
                GetSpcStoreCodeTextBox().Text = ""
            End If


            CType(QuantityInput, TextBox).Text = _branchNumber



            Call App.Configuration.RecordLoader.LoadStoreLinkInfo(StoreCode, OperatorId, UsePointFlag, RequestNote)


            Call 상점_카카오연동코드_읽어서표시하기_20180801()

            If AppSettings.Defaults.RetryCount > 0 Then

                _addressLine = ""
                _easyPayCode = ""

                _isChecked = False


                Dim GC_account As String = ""
                Dim GC_equito As Integer = 0

                Dim GC_ksnet_ID As String = ""
                Dim GC_ksnet_key As String = ""
                Dim GC_ksnet_shopcode As String = ""

                Dim GC_inicis_mid As String = ""
                Dim GC_inicis_iv As Long = 0L

                Call App.DataAccess.ReportBuilder.QueryRecord(StringTable.StringTable.GetResourceString(449058), _isChecked, _easyPayCode, _addressLine, OperatorId, "", GC_equito, GC_ksnet_ID, GC_ksnet_key, GC_ksnet_shopcode, GC_inicis_mid, GC_inicis_iv, 0, _capacityValue, AppSettings.Defaults.Checksum)

                If _isChecked = True Then
                    _partnerLinkState = _capacityValue

                    ListPanel2.Visible = False
                    DateLabel.Text = _easyPayCode
                    NameLabel.Text = _addressLine

                    CType(PriceInput, TextBox).Text = _capacityValue
                    GetSecondLabel().Text = AppSettings.Defaults.Checksum

                    MainTabs.TabPages(1).Text = StringTable.StringTable.GetResourceString(449066)
                Else
                    DateLabel.Text = ""
                    NameLabel.Text = ""

                    CType(PriceInput, TextBox).Text = ""
                    GetSecondLabel().Text = ""

                    ListPanel2.Visible = True


                    MainTabs.TabPages(1).Text = StringTable.StringTable.GetResourceString(449104)

                End If

            End If


            If AppGlobals.GlobalState.CardLinkOption = 1 Then
                GetKakaoLinkCheckBox().Checked = True
                GetKakaoLinkCodeTextBox().Visible = True
                GetStatusLabel4().Visible = True

                GetKakaoLinkCodeTextBox().Text = AppGlobals.GlobalState.DeliveryCardFeeText
            Else
                GetKakaoLinkCheckBox().Checked = False
                GetKakaoLinkCodeTextBox().Visible = False
                GetStatusLabel4().Visible = False

                GetKakaoLinkCodeTextBox().Text = ""
            End If


            AppGlobals.GlobalState.PreviousMemo = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449138)).Value.ToString

            AppGlobals.GlobalState.BusinessMode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449152)).Value.ToString

            AppGlobals.GlobalState.TradeMode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449160)).Value


            RegistrationType = AppGlobals.GlobalState.TradeMode

            _gridRowHeight = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449178)).Value

            _gridHeight = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449198)).Value


            _menuIndex = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449216)).Value

            _cardUseFlag = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449240)).Value
            _bundleLimit = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449260)).Value


            _checkOneState = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449280)).Value


            _hasOptionA = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449300)).Value


            _filterMode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449328)).Value
            _salesSlipPartnerCode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449352)).Value
            _itemCount = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449374)).Value
            _bundleCount = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449398)).Value


            If _hasOptionA = 0 Then
                If _cashDrawerCount = 0 Then

                    _filterMode = 0
                    _salesSlipPartnerCode = 0

                    _itemCount = 0
                    _bundleCount = 0
                Else
                    _filterMode = _defaultSalesSlipUnit
                    _salesSlipPartnerCode = _checkCount

                    _itemCount = _defaultApprovalSlipUnit
                    _bundleCount = _deliveryTimeFifth
                End If

            End If


            Dim gs_temp As String = ""

            gs_temp = StringTable.StringTable.GetResourceString(449420)
            gs_temp += StringTable.StringTable.GetResourceString(449442)
            gs_temp += StringTable.StringTable.GetResourceString(449506)
            gs_temp = gs_temp + StringTable.StringTable.GetResourceString(449552) + StoreCode + StringTable.StringTable.GetResourceString(449584) + OperatorId + StringTable.StringTable.GetResourceString(449616)

            gs_temp += StringTable.StringTable.GetResourceString(449628)

            Dim positem As Integer = 0

            positem = Long.Parse(StringTable.StringTable.GetResourceString(449666) + DataAccess2.ServerRegistry.Server01.GetOneValue(gs_temp))

            _evidenceFlag = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449672)).Value
            ExpenseEvidenceCheckBox.Enabled = True

            _evidenceFlag = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449684)).Value
            _contactPhone = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449696)).Value.ToString.Trim

            _categoryCode2 = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449710)).Value
            _batchSize = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449728)).Value
            _salesUseType = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449750)).Value.ToString
            _agencyCodeValue = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449772)).Value

            _branchCode = _batchSize
            _branchText = _salesUseType
            _noteLength = _agencyCodeValue
            _businessId = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449790)).Value.ToString

            _reportFooter = _businessId

            _reportPath = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449812)).Value.ToString
            Dim pass_temp As String = _reportPath

            Dim gc_공제실행 As Boolean = False
            _checkThreeState = 0

            If pass_temp <> "" Then
                Dim temp_check As String = ""
                gc_공제실행 = App.Configuration.RecordLoader.TryExtractBetween(pass_temp, StringTable.StringTable.GetResourceString(449824), StringTable.StringTable.GetResourceString(449840), temp_check)

                _checkThreeState = Val(StringTable.StringTable.GetResourceString(449848) + temp_check)
            End If

            _creditCents = _checkThreeState


            _addressText = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449854)).Value.ToString

            _representativeName = _addressText
            _businessType = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449868)).Value.ToString

            _backupPath = _businessType

            _changeMode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449886)).Value
            Call 상점_변수_내용을text로옮기기()

            _checkFiveState = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449904)).Value

            _delayMinutes = _checkFiveState

            Call 상점_상점잔액읽어오기()

            If _fieldValues(17) = "" Then
                _fieldValues(17) = StringTable.StringTable.GetResourceString(449938)
            End If
            AppGlobals.GlobalState.AdminMemo = ""
            AppGlobals.GlobalState.AdminMemoAuthor = ""

            Call KCP_등록정보표시하기_20240603()

            If AppGlobals.GlobalState.RegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemo = AppGlobals.GlobalState.RegisteredNumber
            End If
            If AppGlobals.GlobalState.CancelRegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemoAuthor = AppGlobals.GlobalState.CancelRegisteredNumber
            End If


            Call Kicc_등록정보표시하기_20240502()


            If AppGlobals.GlobalState.RegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemo = AppGlobals.GlobalState.RegisteredNumber
            End If
            If AppGlobals.GlobalState.CancelRegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemoAuthor = AppGlobals.GlobalState.CancelRegisteredNumber
            End If


            Call KiS_등록정보표시하기_20240705()

            If AppGlobals.GlobalState.RegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemo = AppGlobals.GlobalState.RegisteredNumber
            End If
            If AppGlobals.GlobalState.CancelRegisteredNumber <> "" Then
                AppGlobals.GlobalState.AdminMemoAuthor = AppGlobals.GlobalState.CancelRegisteredNumber
            End If


            If _addressText.Trim() = "" Then
                _addressText = AppGlobals.GlobalState.RegisteredNumber
                _businessType = AppGlobals.GlobalState.CancelRegisteredNumber


                GetSixthTextBox().Text = _addressText
                GetFifthTextBox().Text = _businessType
            End If


            AppGlobals.GlobalState.AdminMemoAuthor = _businessType
            AppGlobals.GlobalState.AdminMemo = _addressText

            AppGlobals.GlobalState.CurrentGroupUid = _groupUid

            _bundleFee = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449944)).Value
            _bundleDiscount = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449962)).Value

            If _bundleFee = 1 Then
                AutoSaveCheckBox.Checked = True
            Else
                AutoSaveCheckBox.Checked = False
            End If
            CType(PriceInput2, TextBox).Text = _bundleDiscount

            _bizRegNumber = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449980)).Value.ToString.Trim
            If _bizRegNumber.Length = 10 Then
                GetBusinessNumber1Box().Text = Mid(_bizRegNumber, 1, 3)
                GetBusinessNumber2Box().Text = Mid(_bizRegNumber, 4, 2)
                GetBusinessNumber3Box().Text = Mid(_bizRegNumber, 6, 5)
            Else
                _bizRegNumber = ""
                GetBusinessNumber1Box().Text = ""
                GetBusinessNumber2Box().Text = ""
                GetBusinessNumber3Box().Text = ""
            End If


            _bundleDiscount = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(449998)).Value


            _dayCount = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(450016)).Value
            FeeDisplayMode = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(450036)).Value


            _pointRate = GetStoreGrid().CurrentRow.Cells(StringTable.StringTable.GetResourceString(450062)).Value

            If _pointRate = 0 Then
                _pointRate = 1
            End If

            _opacityValue = _pointRate   '// 현재 설정값

            CType(DistanceFareOptionInput, TextBox).Text = _pointRate

            Call 상점_추가_출금_옵션읽어오기()

            Call 해당상점_부가세차감_내용읽기()

            If MainTabs.SelectedIndex = 3 Then
                Call 카드충전_카드등록하기_202005()
            End If


            Call 해당상점_버턴표시하기_2025()
            Application.DoEvents()
        End Sub

    End Class
End Namespace
