Namespace ZENNENO
Partial Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents MaskedTextBox1 As MaskedTextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents TextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents DataGridView5 As DataGridView
End Class
End Namespace
