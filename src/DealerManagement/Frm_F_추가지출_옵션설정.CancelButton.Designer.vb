Namespace ZENNENO
Partial Class Frm_F_추가지출_옵션설정
    Inherits System.Windows.Forms.Form

    Friend WithEvents CancelButton As System.Windows.Forms.Button

End Class
End Namespace
