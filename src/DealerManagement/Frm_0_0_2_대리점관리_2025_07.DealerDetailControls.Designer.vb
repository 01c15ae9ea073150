Namespace ZENNENO
Partial Class Frm_0_0_2_대리점관리_2025_07
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkArsUsage As CheckBox
    Friend WithEvents lblChargeBalance As Label
    Friend WithEvents btnAction01 As Button
    Friend WithEvents btnAction24 As Button
    Friend WithEvents txtLoginId As TextBox
    Friend WithEvents txtCode As TextBox
    Friend WithEvents txtSearchText As TextBox
    Friend WithEvents btnSearch As Button
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnAction12 As Button
    Friend WithEvents gridDealers As DataGridView
    Friend WithEvents btnAction07 As Button
    Friend WithEvents btnAction11 As Button
    Friend WithEvents txtMobilePhone As TextBox
    Friend WithEvents btnAction09 As Button
    Friend WithEvents btnRefresh As Button
    Friend WithEvents txtPhoneNumber As TextBox
    Friend WithEvents btnAction15 As Button
    Friend WithEvents btnDealerName As Button
    Friend WithEvents txtRegistrationNo As TextBox
    Friend WithEvents txtZip As TextBox
    Friend WithEvents txtRepresentative As TextBox
    Friend WithEvents txtDealerName As TextBox
    Friend WithEvents btnAction05 As Button
    Friend WithEvents btnAction04 As Button
    Friend WithEvents txtDealerCode As TextBox
    Friend WithEvents btnAction03 As Button
    Friend WithEvents txtBranchName As TextBox
    Friend WithEvents btnAction14 As Button
    Friend WithEvents txtRegion As TextBox
    Friend WithEvents btnAction16 As Button
    Friend WithEvents txtPerson As TextBox
    Friend WithEvents chkRegionSharing As CheckBox
End Class
End Namespace
