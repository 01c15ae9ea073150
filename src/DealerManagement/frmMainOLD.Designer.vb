Namespace ZENNENO
Partial Public Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl구분 As System.Windows.Forms.Label
    Friend WithEvents btn자료삭제 As System.Windows.Forms.Button
    Friend WithEvents chk_총누적 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_일간 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_년간 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_목록 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_월간 As System.Windows.Forms.CheckBox
    Friend WithEvents chk삭제전화번호표시 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl교환권집계 As Label
    Friend WithEvents chkHighlight As System.Windows.Forms.CheckBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents chk업체정부요금 As System.Windows.Forms.CheckBox
    Friend WithEvents btn재발행 As Button
    Friend WithEvents nin여신한도 As NumberInputControl.NumberInput
    Friend WithEvents lbl여신한도 As Label
    Friend WithEvents btn대출조회 As Button
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents dgvTOPUP_SOLD As DataGridView
    Friend WithEvents dgv관리자로그 As DataGridView
    Friend WithEvents Button20 As Button
    Friend WithEvents rtb_보증금액 As NumberInputControl.NumberInput
    Friend WithEvents Labe1 As Label
    Friend WithEvents dgvCustomer As DataGridView
    Friend WithEvents Button19 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents mnuReport As ToolStripMenuItem
    Friend WithEvents dgvDealer As DataGridView
    Friend WithEvents btnBack As Button
End Class
End Namespace
