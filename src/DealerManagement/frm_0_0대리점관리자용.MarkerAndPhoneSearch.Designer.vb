Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgv_휴대폰검색 As System.Windows.Forms.DataGridView
    Friend WithEvents lb_휴대폰검색settingBtn As System.Windows.Forms.Label
    Friend WithEvents lb_휴대폰검색setting As System.Windows.Forms.Label
    Friend WithEvents btn_좌표열기 As System.Windows.Forms.Button
    Friend WithEvents btn_좌표입력 As System.Windows.Forms.Button
    Friend WithEvents dgv_마커조회 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_통계 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_내용 As System.Windows.Forms.DataGridView
    Friend WithEvents dgc_순번 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_대리점ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_단말기종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_수신일시 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_단말기ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_수신내용 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_SIM번호 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_호기종류 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dgc_주행속도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_주행방향 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_위도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_경도 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_마커아이콘 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_부착주소 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_출하처 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_렌탈유무 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_렌탈만기 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_렌탈일수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_나머지할부금 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_할부전환 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_사용제한횟수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_누적출하횟수 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc_평생사용유무 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lb_마지막정보 As System.Windows.Forms.Label
    Friend WithEvents lb_내차량 As System.Windows.Forms.Label
    Friend WithEvents lb_마커정보 As System.Windows.Forms.Label
    Friend WithEvents lb_건수 As System.Windows.Forms.Label
    Friend WithEvents lb_안내 As System.Windows.Forms.Label
End Class
End Namespace
