Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents 선택 As System.Windows.Forms.PictureBox
    Friend WithEvents ListaddPanel As System.Windows.Forms.Panel
    Friend WithEvents Button잠금 As System.Windows.Forms.Button
    Friend WithEvents Button트래커구입 As System.Windows.Forms.Button
    Friend WithEvents Label코드 As System.Windows.Forms.Label
    Friend WithEvents Button코드 As System.Windows.Forms.Label
    Friend WithEvents Label정보 As System.Windows.Forms.Label
    Friend WithEvents Button정보 As System.Windows.Forms.Button
    Friend WithEvents 번호 As System.Windows.Forms.Label
    Friend WithEvents 만료 As System.Windows.Forms.Label
    Friend WithEvents Label그룹9 As System.Windows.Forms.Label
    Friend WithEvents 시리얼복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents handmade다중실행ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents handmade폴더열기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 상태보기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 상세정보ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 번호2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 견적일 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 이름 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 이동 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 고객코드 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 견적명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 담당자명 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 금액 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 판매가 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 관리 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 사용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 시리얼 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
