Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents lb_포지션버튼설명 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lb_a샤프닝 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents cb_우측수열 As System.Windows.Forms.CheckBox
    Friend WithEvents dg_예약수정 As System.Windows.Forms.DataGridView
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents lb_합계 As System.Windows.Forms.Label
    Friend WithEvents tmr_1초마다 As System.Windows.Forms.Timer
    Friend WithEvents tp_명령어 As System.Windows.Forms.TabPage
    Friend WithEvents btn_명령어실행 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pic_명령어 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_초기화 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_fla_문구설정 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_cancel_cell경보 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_cancel_tray경보 As System.Windows.Forms.PictureBox
    Friend WithEvents tp_상세 As System.Windows.Forms.TabPage
    Friend WithEvents tp_설정 As System.Windows.Forms.TabPage
    Friend WithEvents 차이 As System.Windows.Forms.Panel
    Friend WithEvents btn_device_상세보기 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_출력 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_도움말 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_종료 As System.Windows.Forms.PictureBox
End Class
End Namespace
