Namespace ZENNENO
Partial Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActionButton136 As System.Windows.Forms.Button
    Friend WithEvents ActionButton137 As System.Windows.Forms.Button
    Friend WithEvents ActionButton138 As System.Windows.Forms.Button
    Friend WithEvents ActionButton139 As System.Windows.Forms.Button
    Friend WithEvents ActionButton140 As System.Windows.Forms.Button
    Friend WithEvents ActionButton141 As System.Windows.Forms.Button
    Friend WithEvents ActionButton142 As System.Windows.Forms.Button
    Friend WithEvents ActionButton143 As System.Windows.Forms.Button
    Friend WithEvents ActionButton144 As System.Windows.Forms.Button
    Friend WithEvents ActionButton145 As System.Windows.Forms.Button
    Friend WithEvents ActionButton146 As System.Windows.Forms.Button
    Friend WithEvents ActionButton147 As System.Windows.Forms.Button
    Friend WithEvents ActionButton148 As System.Windows.Forms.Button
    Friend WithEvents ActionButton149 As System.Windows.Forms.Button
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Caption16 As System.Windows.Forms.Label
    Friend WithEvents Caption17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Caption18 As System.Windows.Forms.Label
    Friend WithEvents intxtMgrTel As InputTel
    Friend WithEvents ActionButton150 As System.Windows.Forms.Button
    Friend WithEvents Caption19 As System.Windows.Forms.Label
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Caption20 As System.Windows.Forms.Label
    Friend WithEvents Caption21 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Caption22 As System.Windows.Forms.Label
    Friend WithEvents ActionButton151 As System.Windows.Forms.Button
    Friend WithEvents GridView14 As System.Windows.Forms.DataGridView
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
