Namespace ZENNENO
Partial Public Class frm_1_메세지전송_240924
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to a field
    ''' moves those handlers to it, and assigning Nothing detaches them, so replace a control
    ''' through its field rather than around it.
    ''' </summary>
    Friend WithEvents MainPanel As Panel
    Friend WithEvents NoticeDetailGrid As DataGridView
    ''' <summary>
    ''' A tick in a check box column stays in edit mode until the cell is committed, so its value
    ''' may lag the box on screen.
    ''' </summary>
    Friend WithEvents SelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents SenderColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReceiverColumn As DataGridViewTextBoxColumn
    Friend WithEvents TimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents ReadColumn As DataGridViewCheckBoxColumn
    Friend WithEvents CourierSelectColumn As DataGridViewCheckBoxColumn
    Friend WithEvents SubjectColumn As DataGridViewTextBoxColumn
    Friend WithEvents BodyColumn As DataGridViewTextBoxColumn
    Friend WithEvents CourierPhoneColumn As DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As DataGridViewTextBoxColumn
    Friend WithEvents PinColumn As DataGridViewCheckBoxColumn
    Friend WithEvents StarColumn As DataGridViewCheckBoxColumn
    Friend WithEvents RecipientColumn As DataGridViewTextBoxColumn
    Friend WithEvents GroupColumn As DataGridViewTextBoxColumn
    Friend WithEvents PriorityColumn As DataGridViewTextBoxColumn
    Friend WithEvents SizeColumn As DataGridViewTextBoxColumn
    Friend WithEvents LabelColumn As DataGridViewTextBoxColumn
    Friend WithEvents FlagColumn As DataGridViewCheckBoxColumn
    Friend WithEvents RefreshTimer As Timer
    Friend WithEvents TitleColumn As DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As DataGridViewTextBoxColumn
    Friend WithEvents UserColumn As DataGridViewTextBoxColumn
    Friend WithEvents DepartmentColumn As DataGridViewTextBoxColumn
    Friend WithEvents PhoneColumn As DataGridViewTextBoxColumn
    Friend WithEvents EmailColumn As DataGridViewTextBoxColumn
    Friend WithEvents NoteColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As DataGridViewTextBoxColumn
End Class
End Namespace
