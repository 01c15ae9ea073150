Namespace DealerManagement
Partial Public Class frm__0_설정_방식_할증설정하기

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are WithEvents so handlers in other parts of this partial class can attach
    ''' through Handles clauses. Assigning a different control to one of these fields moves those
    ''' handlers to the new control. The daily surcharge window is held in four separate inputs, so
    ''' its start and its end are each read from an hour input and a minute input.
    ''' </summary>
    Friend WithEvents dailyStartHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents secondButton As System.Windows.Forms.Button
    Friend WithEvents firstButton As System.Windows.Forms.Button
    Friend WithEvents dailyApplyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents fourthLabel As System.Windows.Forms.Label
    Friend WithEvents secondLabel As System.Windows.Forms.Label
    Friend WithEvents thirdLabel As System.Windows.Forms.Label
    Friend WithEvents firstLabel As System.Windows.Forms.Label
    Friend WithEvents dailyEndMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents dailyStartMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents dailyEndHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents fifthLabel As System.Windows.Forms.Label
    Friend WithEvents dailyApplyAmountInput As NumberInputControl.NumberInput
    Friend WithEvents temporaryContentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents eleventhLabel As System.Windows.Forms.Label
    Friend WithEvents temporaryApplyAmountInput As NumberInputControl.NumberInput
    Friend WithEvents sixthButton As System.Windows.Forms.Button
    Friend WithEvents temporaryApplyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents saveSettingsButton As System.Windows.Forms.Button
    Friend WithEvents cancelSettingsButton As System.Windows.Forms.Button
    Friend WithEvents sixthLabel As System.Windows.Forms.Label
    Friend WithEvents delayTimeButton As System.Windows.Forms.Button
    Friend WithEvents deliveryDelayInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents seventhLabel As System.Windows.Forms.Label
    Friend WithEvents discountSurchargeTabs As System.Windows.Forms.TabControl
    Friend WithEvents bulkSurchargeTab As System.Windows.Forms.TabPage
    Friend WithEvents individualSurchargeTab As System.Windows.Forms.TabPage
    Friend WithEvents tabImageList As System.Windows.Forms.ImageList
    Friend WithEvents twelfthLabel As System.Windows.Forms.Label
    Friend WithEvents thirteenthLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The store-specific time window uses the same hour and minute split as the daily window, but
    ''' with its own four inputs.
    ''' </summary>
    Friend WithEvents storeTimeSurchargeEndMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents storeTimeSurchargeStartMinuteInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents storeTimeSurchargeEndHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents storeTimeSurchargeStartHourInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents level2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents exitStoreSettingsButton As System.Windows.Forms.Button
    Friend WithEvents saveStoreSettingsButton As System.Windows.Forms.Button
End Class
End Namespace
