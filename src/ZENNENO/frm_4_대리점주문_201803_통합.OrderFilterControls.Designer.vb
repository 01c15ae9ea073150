Namespace ZENNENO
Partial Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents allowDiscountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents includeTaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents orderGrid As System.Windows.Forms.DataGridView
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
    Friend WithEvents statusAllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents statusOpenRadio As System.Windows.Forms.RadioButton
    Friend WithEvents statusClosedRadio As System.Windows.Forms.RadioButton
    Friend WithEvents typeRetailRadio As System.Windows.Forms.RadioButton
    Friend WithEvents typeWholesaleRadio As System.Windows.Forms.RadioButton
    Friend WithEvents periodMonthRadio As System.Windows.Forms.RadioButton
    Friend WithEvents periodWeekRadio As System.Windows.Forms.RadioButton
    Friend WithEvents periodYearRadio As System.Windows.Forms.RadioButton
    Friend WithEvents totalLabel As System.Windows.Forms.Label
    Friend WithEvents detailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents filterPanel As System.Windows.Forms.Panel
    Friend WithEvents toolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents sortByDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents sortByAmountRadio As System.Windows.Forms.RadioButton
    Friend WithEvents sortByNameRadio As System.Windows.Forms.RadioButton
End Class
End Namespace
