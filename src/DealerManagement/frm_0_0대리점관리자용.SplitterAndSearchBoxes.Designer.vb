Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FourthTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FifthTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SixthTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeventhTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DragPanel As System.Windows.Forms.Panel
    Friend WithEvents HandlePanel As System.Windows.Forms.Panel
    Friend WithEvents FilterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents BusinessNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ManagerLabel As System.Windows.Forms.Label
    Friend WithEvents ScrollPanel As System.Windows.Forms.Panel
End Class
End Namespace
