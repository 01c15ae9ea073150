Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_OnLine_Commands_Close As System.Windows.Forms.Button
    Friend WithEvents ckb_1_부동자금금액차량출자금반영_승인요청 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_PROC_TC_Text As System.Windows.Forms.Label
    Friend WithEvents txt_PROC_TC_Value As System.Windows.Forms.TextBox
    Friend WithEvents btn_PROC_TC_Cancel_exe As System.Windows.Forms.Button
    Friend WithEvents ckb_2_부동자금금액개인반영_승인요청 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Commands As System.Windows.Forms.Panel
    Friend WithEvents Label_PROC_TC_Head As System.Windows.Forms.Label
    Friend WithEvents cmb_Commands__White_Black As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Commands__White_Black As System.Windows.Forms.Label
    Friend WithEvents Label_AppVersion As System.Windows.Forms.Label
    Friend WithEvents cmb_관리대리점 As System.Windows.Forms.ComboBox
    Friend WithEvents cms_2_Mode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label0_대리점관리자_단말기번호 As System.Windows.Forms.Label
    Friend WithEvents dgv_1_부동자금금액반영내역 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_OnLine_Commands_Send As System.Windows.Forms.Button
    Friend WithEvents ckb_PermitReadMode_1_부동자금금액반영내역 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_PROC_클립보드_전체복사 As System.Windows.Forms.Button
    Friend WithEvents ckb_PermitReadMode_2_부동자금금액반영내역 As System.Windows.Forms.CheckBox
    Friend WithEvents Col_IndexNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_대리점아이디 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_자금이동구분 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_구분1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_구분2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_이동금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_이동건수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_삽입날짜 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_전체합산 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_비회원회수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_총판이상회수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_전체회수금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_15 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
