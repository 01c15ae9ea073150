Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on one of these fields receive that
    ''' control's events. Assigning another control to the field moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents saveFeeLimitButton As System.Windows.Forms.Button
    Friend WithEvents quantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents nameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' An unbound check box cell can hold Nothing until it is first set, so reads from these
    ''' columns should not assume a Boolean value.
    ''' </summary>
    Friend WithEvents enabledColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents visibleColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lockColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents autoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents printCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents bannerAdSettingsButton As System.Windows.Forms.Button
    Friend WithEvents shopGrid As System.Windows.Forms.DataGridView
    Friend WithEvents checkColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents codeColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents environmentSettingsButton As System.Windows.Forms.Button
    Friend WithEvents markCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents stockLabel As System.Windows.Forms.Label
    Friend WithEvents totalLabel4 As System.Windows.Forms.Label
    Friend WithEvents detailTab2 As System.Windows.Forms.TabPage
    Friend WithEvents statisticsButton As System.Windows.Forms.Button
    Friend WithEvents barcodePicture As System.Windows.Forms.PictureBox
End Class
End Namespace
