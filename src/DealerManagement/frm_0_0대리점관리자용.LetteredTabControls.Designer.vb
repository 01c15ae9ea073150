Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxA As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxB As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageA As System.Windows.Forms.TabPage
    Friend WithEvents PanelA As System.Windows.Forms.Panel
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents DataGridViewA As System.Windows.Forms.DataGridView
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents PanelB As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxC As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonB As System.Windows.Forms.Button
    Friend WithEvents CheckBoxD As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxG As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxH As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxI As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxJ As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxK As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxL As System.Windows.Forms.CheckBox
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents TabPageB As System.Windows.Forms.TabPage
    Friend WithEvents LabelC As System.Windows.Forms.Label
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents CheckBoxM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxN As System.Windows.Forms.CheckBox
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents LabelF As System.Windows.Forms.Label
    Friend WithEvents LabelG As System.Windows.Forms.Label
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents LabelI As System.Windows.Forms.Label
    Friend WithEvents ButtonC As System.Windows.Forms.Button
    Friend WithEvents ButtonD As System.Windows.Forms.Button
    Friend WithEvents ButtonE As System.Windows.Forms.Button
    Friend WithEvents LabelJ As System.Windows.Forms.Label
    Friend WithEvents LabelK As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents LabelM As System.Windows.Forms.Label
    Friend WithEvents LabelN As System.Windows.Forms.Label
End Class
End Namespace
