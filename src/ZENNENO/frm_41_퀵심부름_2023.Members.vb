' Members that the code of frm_41_퀵심부름_2023 uses under other names: each one-line-purpose accessor
' below points a name at the control or field it stands for, and the fields below are the ones that stand nowhere else.
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023

    Friend Function get_OrderGrid() As DataGridView
        Return OrderGrid
    End Function

    Friend Property GetNoteBox As TextBoxHint
        Get
            Return NoteBox
        End Get
        Set(value As TextBoxHint)
            NoteBox = value
        End Set
    End Property

    Friend Property GetCanvasPanel As System.Windows.Forms.Panel
        Get
            Return CanvasPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            CanvasPanel = value
        End Set
    End Property

    Friend Property GetPreviewBrowser As WebBrowser
        Get
            Return PreviewBrowser
        End Get
        Set(value As WebBrowser)
            PreviewBrowser = value
        End Set
    End Property

    Friend Property GetSearchBox As TextBoxHint
        Get
            Return SearchBox
        End Get
        Set(value As TextBoxHint)
            SearchBox = value
        End Set
    End Property

    Friend Function get_CanvasPanel() As System.Windows.Forms.Panel
        Return CanvasPanel
    End Function

    Friend Property GetHeaderPanel2 As Panel
        Get
            Return HeaderPanel2
        End Get
        Set(value As Panel)
            HeaderPanel2 = value
        End Set
    End Property

    Friend Property GetContentPanel As Panel
        Get
            Return ContentPanel
        End Get
        Set(value As Panel)
            ContentPanel = value
        End Set
    End Property

    Friend Property GetSidePanel As Panel
        Get
            Return SidePanel
        End Get
        Set(value As Panel)
            SidePanel = value
        End Set
    End Property

    Friend Property GetFooterPanel As Panel
        Get
            Return FooterPanel
        End Get
        Set(value As Panel)
            FooterPanel = value
        End Set
    End Property

    Friend Property GetCloseButton2 As System.Windows.Forms.Button
        Get
            Return CloseButton2
        End Get
        Set(value As System.Windows.Forms.Button)
            CloseButton2 = value
        End Set
    End Property

    Friend Property GetItemsGrid2 As System.Windows.Forms.DataGridView
        Get
            Return PickupDropoffAllGrid
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            PickupDropoffAllGrid = value
        End Set
    End Property

    Friend Property GetResultsGrid As System.Windows.Forms.DataGridView
        Get
            Return PickupDropoffGrid
        End Get
        Set(value As System.Windows.Forms.DataGridView)
            PickupDropoffGrid = value
        End Set
    End Property

    Friend Property GetInputTextBox01 As System.Windows.Forms.TextBox
        Get
            Return CustomerMobileTextBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            CustomerMobileTextBox = value
        End Set
    End Property

    Friend Property GetInputTextBox02 As System.Windows.Forms.TextBox
        Get
            Return CustomerLandlineBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            CustomerLandlineBox = value
        End Set
    End Property

    Friend Property GetInputTextBox03 As System.Windows.Forms.TextBox
        Get
            Return CustomerAddressTextBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            CustomerAddressTextBox = value
        End Set
    End Property

    Friend Property GetInputTextBox As System.Windows.Forms.TextBox
        Get
            Return ExistingCustomerSearchBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            ExistingCustomerSearchBox = value
        End Set
    End Property

    Friend Function get_SearchTextBox() As System.Windows.Forms.TextBox
        Return StoreSearchBox
    End Function

    Friend Property InputTextBox As System.Windows.Forms.TextBox
        Get
            Return StoreMobileBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            StoreMobileBox = value
        End Set
    End Property

    Friend Function get_ContactTextBox() As System.Windows.Forms.TextBox
        Return StoreLandlineBox
    End Function

    Friend Property get_DetailTextBox As System.Windows.Forms.TextBox
        Get
            Return StoreAddressBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            StoreAddressBox = value
        End Set
    End Property

    Friend Property get_QuantityTextBox As System.Windows.Forms.TextBox
        Get
            Return StoreDetailAddressBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            StoreDetailAddressBox = value
        End Set
    End Property

    Friend Property get_NameTextBox As System.Windows.Forms.TextBox
        Get
            Return StoreCustomerNameBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            StoreCustomerNameBox = value
        End Set
    End Property

    Friend Property ResultBox As System.Windows.Forms.RichTextBox
        Get
            Return StoreAdditionalInfoBox
        End Get
        Set(value As System.Windows.Forms.RichTextBox)
            StoreAdditionalInfoBox = value
        End Set
    End Property

    Friend Property DetailBox As System.Windows.Forms.RichTextBox
        Get
            Return AdditionalInfoBox
        End Get
        Set(value As System.Windows.Forms.RichTextBox)
            AdditionalInfoBox = value
        End Set
    End Property

    Friend Function ContactTextBox() As TextBoxHint
        Return CustomerDetailAddressBox
    End Function

    Friend Function get_NoteInput() As TextBoxHint
        Return txt_Q_출발지_고객명
    End Function

    Friend Function NoteInput() As TextBoxHint
        Return txt_Q_출발지_고객명
    End Function

    Friend Property GetPhoneBox As TextBoxHint
        Get
            Return PickupPhoneBox
        End Get
        Set(value As TextBoxHint)
            PickupPhoneBox = value
        End Set
    End Property

    Friend Property GetAddressBox As TextBoxHint
        Get
            Return PickupAddressBox
        End Get
        Set(value As TextBoxHint)
            PickupAddressBox = value
        End Set
    End Property

    Friend Function get_PickupInput() As TextBoxHint
        Return DropoffCustomerNameBox
    End Function

    Friend Function PickupInput() As TextBoxHint
        Return DropoffCustomerNameBox
    End Function

    Friend Property GetCommentBox As TextBoxHint
        Get
            Return DropoffPhoneBox
        End Get
        Set(value As TextBoxHint)
            DropoffPhoneBox = value
        End Set
    End Property

    Friend Function get_AddressInput() As TextBoxHint
        Return DropoffAddressBox
    End Function

    Friend Function AddressInput() As TextBoxHint
        Return DropoffAddressBox
    End Function

    Friend Property GetSenderMapBrowser As System.Windows.Forms.WebBrowser
        Get
            Return SenderMapBrowser
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            SenderMapBrowser = value
        End Set
    End Property

    Friend Property GetPickupLocationBrowser As System.Windows.Forms.WebBrowser
        Get
            Return PickupLocationBrowser
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            PickupLocationBrowser = value
        End Set
    End Property

    Friend Property GetDestinationLocationBrowser As System.Windows.Forms.WebBrowser
        Get
            Return DestinationLocationBrowser
        End Get
        Set(value As System.Windows.Forms.WebBrowser)
            DestinationLocationBrowser = value
        End Set
    End Property

    Friend Property GetDistanceSurchargeInput As NumberInputControl.NumberInput
        Get
            Return DistanceSurchargeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            DistanceSurchargeInput = value
        End Set
    End Property

    Friend Property GetWaitingSurchargeInput As NumberInputControl.NumberInput
        Get
            Return WaitingSurchargeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            WaitingSurchargeInput = value
        End Set
    End Property

    Friend Property GetOtherSurchargeInput As NumberInputControl.NumberInput
        Get
            Return OtherSurchargeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            OtherSurchargeInput = value
        End Set
    End Property

    Friend Property GetDeliveryFeeInput As NumberInputControl.NumberInput
        Get
            Return DeliveryFeeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            DeliveryFeeInput = value
        End Set
    End Property

    Friend Property QuantityInput As NumberInputControl.NumberInput
        Get
            Return BaseDistanceInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            BaseDistanceInput = value
        End Set
    End Property

    Friend Property CountInput2 As NumberInputControl.NumberInput
        Get
            Return BaseFeeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            BaseFeeInput = value
        End Set
    End Property

    Friend Property AmountInput As NumberInputControl.NumberInput
        Get
            Return ExtraDistanceInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            ExtraDistanceInput = value
        End Set
    End Property

    Friend Property WeightInput As NumberInputControl.NumberInput
        Get
            Return ExtraFeeInput
        End Get
        Set(value As NumberInputControl.NumberInput)
            ExtraFeeInput = value
        End Set
    End Property

    Friend Property GetHintBox As TextBoxHint
        Get
            Return AddressSearchBox
        End Get
        Set(value As TextBoxHint)
            AddressSearchBox = value
        End Set
    End Property

    Friend Property GetMainTabControl As System.Windows.Forms.TabControl
        Get
            Return OrderHistoryTabs
        End Get
        Set(value As System.Windows.Forms.TabControl)
            OrderHistoryTabs = value
        End Set
    End Property

    Friend Property GetHeaderPanel As System.Windows.Forms.Panel
        Get
            Return ErrandPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            ErrandPanel = value
        End Set
    End Property

    Friend Property TitleLabel As System.Windows.Forms.Label
        Get
            Return CoordinatesCaption
        End Get
        Set(value As System.Windows.Forms.Label)
            CoordinatesCaption = value
        End Set
    End Property

    Friend Property GetNotesRichTextBox As System.Windows.Forms.RichTextBox
        Get
            Return RequestNotesBox
        End Get
        Set(value As System.Windows.Forms.RichTextBox)
            RequestNotesBox = value
        End Set
    End Property

    Friend Property GetClearButton2 As Button
        Get
            Return ClearButton
        End Get
        Set(value As Button)
            ClearButton = value
        End Set
    End Property

    Friend Property GetStandardRadio As System.Windows.Forms.RadioButton
        Get
            Return PickupCustomerRadio
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            PickupCustomerRadio = value
        End Set
    End Property

    Friend Property GetExpressRadio As System.Windows.Forms.RadioButton
        Get
            Return DropoffCustomerRadio
        End Get
        Set(value As System.Windows.Forms.RadioButton)
            DropoffCustomerRadio = value
        End Set
    End Property

    Friend Property GetPhonePanel As System.Windows.Forms.Panel
        Get
            Return PickupCustomerPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            PickupCustomerPanel = value
        End Set
    End Property

    Friend Property GetFormPanel As System.Windows.Forms.Panel
        Get
            Return DropoffCustomerPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            DropoffCustomerPanel = value
        End Set
    End Property

    Friend Property GetListPanel As System.Windows.Forms.Panel
        Get
            Return P_심부름_도착_전화번호
        End Get
        Set(value As System.Windows.Forms.Panel)
            P_심부름_도착_전화번호 = value
        End Set
    End Property

    Friend Property MainPanel As System.Windows.Forms.Panel
        Get
            Return DropoffAddressPanel
        End Get
        Set(value As System.Windows.Forms.Panel)
            DropoffAddressPanel = value
        End Set
    End Property

    Friend Property GetSmallCargoButton As Button
        Get
            Return SmallCargoButton
        End Get
        Set(value As Button)
            SmallCargoButton = value
        End Set
    End Property

    Friend Property GetContractVehicleButton As Button
        Get
            Return ContractVehicleButton
        End Get
        Set(value As Button)
            ContractVehicleButton = value
        End Set
    End Property

    Friend Property GetViaButton As Button
        Get
            Return ViaButton
        End Get
        Set(value As Button)
            ViaButton = value
        End Set
    End Property

    Friend Property GetCircuitDeliveryButton As Button
        Get
            Return CircuitDeliveryButton
        End Get
        Set(value As Button)
            CircuitDeliveryButton = value
        End Set
    End Property

    Friend Property GetPhoneCallButton As Button
        Get
            Return PhoneCallButton
        End Get
        Set(value As Button)
            PhoneCallButton = value
        End Set
    End Property

    Private GS_GOOGLE_ADD_URL As String = ""
    Private Const GL_DBServer_NowDateTimeString As String = "GETDATE()"
    Friend Property GetFreeCompetitionButton As Button
        Get
            Return FreeCompetitionButton
        End Get
        Set(value As Button)
            FreeCompetitionButton = value
        End Set
    End Property

    Friend Property GetMediumCargoButton As Button
        Get
            Return MediumCargoButton
        End Get
        Set(value As Button)
            MediumCargoButton = value
        End Set
    End Property

    Friend Property GetPersonInChargeButton As Button
        Get
            Return PersonInChargeButton
        End Get
        Set(value As Button)
            PersonInChargeButton = value
        End Set
    End Property

    Friend Property GetCombinedLoadButton As Button
        Get
            Return CombinedLoadButton
        End Get
        Set(value As Button)
            CombinedLoadButton = value
        End Set
    End Property

    Friend Property GetSameDayDispatchButton As Button
        Get
            Return SameDayDispatchButton
        End Get
        Set(value As Button)
            SameDayDispatchButton = value
        End Set
    End Property

    Friend Property GetHandCargoButton As Button
        Get
            Return HandCargoButton
        End Get
        Set(value As Button)
            HandCargoButton = value
        End Set
    End Property

    Friend Property GetPickupBusinessNameButton As Button
        Get
            Return PickupBusinessNameButton
        End Get
        Set(value As Button)
            PickupBusinessNameButton = value
        End Set
    End Property

    Friend Property GetOneWayButton As Button
        Get
            Return OneWayButton
        End Get
        Set(value As Button)
            OneWayButton = value
        End Set
    End Property

    Friend Property GetDesignatedDispatchButton As Button
        Get
            Return DesignatedDispatchButton
        End Get
        Set(value As Button)
            DesignatedDispatchButton = value
        End Set
    End Property

    Friend Property GetLargeCargoButton As Button
        Get
            Return LargeCargoButton
        End Get
        Set(value As Button)
            LargeCargoButton = value
        End Set
    End Property

    Friend Property GetRecipientButton As Button
        Get
            Return RecipientButton
        End Get
        Set(value As Button)
            RecipientButton = value
        End Set
    End Property

    Friend Property GetRoundTripButton As Button
        Get
            Return RoundTripButton
        End Get
        Set(value As Button)
            RoundTripButton = value
        End Set
    End Property

    Friend Property GetDirectDispatchButton As Button
        Get
            Return DirectDispatchButton
        End Get
        Set(value As Button)
            DirectDispatchButton = value
        End Set
    End Property

    Friend Property GetCargoDeliveryButton As Button
        Get
            Return CargoDeliveryButton
        End Get
        Set(value As Button)
            CargoDeliveryButton = value
        End Set
    End Property

    Friend Property GetSearchTextBox As System.Windows.Forms.TextBox
        Get
            Return PickupDropoffSearchBox
        End Get
        Set(value As System.Windows.Forms.TextBox)
            PickupDropoffSearchBox = value
        End Set
    End Property

    Friend WithEvents get_ResultGrid As DataGridView
    Friend WithEvents GetContentPanel2 As Panel
    Friend WithEvents CancelButton3 As Button
    Friend SearchTextBox As TextBox

    ''' <summary>The fifth confirmation-target button.</summary>
    Friend Property GetPickupPhoneButton As Button
        Get
            Return PickupPhoneButton
        End Get
        Set(value As Button)
            PickupPhoneButton = value
        End Set
    End Property

End Class
End Namespace
