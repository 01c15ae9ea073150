Namespace DealerManagement
Partial Public Class frm_5_상점_거리요금제설정2020
    Inherits Form
#Region "요금제 Control 2020-07-01"
    ''' <summary>
    ''' WithEvents wraps each field in a property, so Handles-clause handlers follow whichever
    ''' control the field currently holds. Assigning a new control detaches them from the old one,
    ''' and while a field is Nothing no handler is attached.
    ''' </summary>
    Friend WithEvents RateGrid As DataGridView
    Friend WithEvents SaveButton As Button
    Friend WithEvents CancelButton As Button
    Friend WithEvents RateMaskBox As MaskedTextBox
    Friend WithEvents TitleLabel As Label
    Friend WithEvents DateMaskBox As MaskedTextBox
    Friend WithEvents CloseButton As Button
    Friend WithEvents StatusLabel As Label
    Friend WithEvents HeaderLabel As Label
    Friend WithEvents BaseFeeInput As NumberInputControl.NumberInput
    Friend WithEvents UnitLabel As Label
    Friend WithEvents DistanceFeeInput As NumberInputControl.NumberInput
    Friend WithEvents DistanceLabel As Label
    Friend WithEvents FeeLabel As Label
    Friend WithEvents NoteLabel As Label
    Friend WithEvents SurchargeInput As NumberInputControl.NumberInput
    Friend WithEvents DiscountInput As NumberInputControl.NumberInput
    Friend WithEvents TotalLabel As Label
    Friend WithEvents ResetButton As Button
    Friend WithEvents AddButton As Button
    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents SettingsGrid As DataGridView
    Friend WithEvents DeleteButton As Button
    Friend WithEvents EditButton As Button
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents ExitButton As Button
    Friend WithEvents MainTabs As TabControl
    Friend WithEvents RateTab As TabPage
    Friend WithEvents FeeTab As TabPage
    Friend WithEvents HintLabel As Label
    Friend WithEvents ErrorLabel As Label
    Friend WithEvents FooterLabel As Label
#End Region
End Class
End Namespace
