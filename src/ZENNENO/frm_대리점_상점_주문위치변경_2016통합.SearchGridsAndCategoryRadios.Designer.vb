Namespace ZENNENO
Partial Class frm_대리점_상점_주문위치변경_2016통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents prepaidCheck As System.Windows.Forms.CheckBox
    Friend WithEvents searchButton2 As System.Windows.Forms.Button
    Friend WithEvents searchAgainButton As System.Windows.Forms.Button
    Friend WithEvents agencyCallPanel As System.Windows.Forms.Panel
    Friend WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents locationGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents placeNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents storeNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents longitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents etc1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents selectedDongNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents selectedInitialColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmpGrid As System.Windows.Forms.DataGridView
    Friend WithEvents newCustomerPanel As System.Windows.Forms.Panel
    Friend WithEvents panel14 As System.Windows.Forms.Panel
    Friend WithEvents webBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents favoriteAddressGrid As System.Windows.Forms.DataGridView
    Friend WithEvents driverGrid As System.Windows.Forms.DataGridView
    Friend WithEvents fixedFarePanel As System.Windows.Forms.Panel
    Friend WithEvents dealerPanel As System.Windows.Forms.Panel
    Friend WithEvents otherRadio As System.Windows.Forms.RadioButton
    Friend WithEvents bankRadio As System.Windows.Forms.RadioButton
    Friend WithEvents lodgingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents hospitalRadio As System.Windows.Forms.RadioButton
    Friend WithEvents searchMapBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents yearRadio As System.Windows.Forms.RadioButton
    Friend WithEvents officeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents apartmentRadio As System.Windows.Forms.RadioButton
    Friend WithEvents allRadio As System.Windows.Forms.RadioButton
    Friend WithEvents gaPanel As System.Windows.Forms.Panel
    Friend WithEvents gaButton As System.Windows.Forms.Button
    Friend WithEvents aButton As System.Windows.Forms.Button
End Class
End Namespace
