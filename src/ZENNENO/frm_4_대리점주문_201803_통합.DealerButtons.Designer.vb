Namespace ZENNENO
Partial Class frm_4_대리점주문_201803_통합
    Inherits System.Windows.Forms.Form

    Friend WithEvents DealerButton01 As System.Windows.Forms.Button
    Friend WithEvents DealerButton02 As System.Windows.Forms.Button
    Friend WithEvents DealerButton03 As System.Windows.Forms.Button
    Friend WithEvents DealerButton04 As System.Windows.Forms.Button
    Friend WithEvents DealerButton05 As System.Windows.Forms.Button
    Friend WithEvents DealerButton06 As System.Windows.Forms.Button
    Friend WithEvents DealerButton07 As System.Windows.Forms.Button
    Friend WithEvents DealerButton08 As System.Windows.Forms.Button
    Friend WithEvents DealerButton09 As System.Windows.Forms.Button
    Friend WithEvents DealerButton10 As System.Windows.Forms.Button
    Friend WithEvents DealerButton11 As System.Windows.Forms.Button
    Friend WithEvents DealerButton12 As System.Windows.Forms.Button
    Friend WithEvents DealerButton13 As System.Windows.Forms.Button
    Friend WithEvents DealerButton14 As System.Windows.Forms.Button
    Friend WithEvents DealerButton15 As System.Windows.Forms.Button
    Friend WithEvents DealerButton16 As System.Windows.Forms.Button
    Friend WithEvents DealerButton17 As System.Windows.Forms.Button
    Friend WithEvents DealerButton18 As System.Windows.Forms.Button
    Friend WithEvents DealerButton19 As System.Windows.Forms.Button
    Friend WithEvents DealerButton20 As System.Windows.Forms.Button
    Friend WithEvents DealerButton21 As System.Windows.Forms.Button
    Friend WithEvents DealerButton22 As System.Windows.Forms.Button
    Friend WithEvents DealerButton23 As System.Windows.Forms.Button
    Friend WithEvents DealerButton24 As System.Windows.Forms.Button
    Friend WithEvents DealerButton25 As System.Windows.Forms.Button
    Friend WithEvents DealerButton26 As System.Windows.Forms.Button
    Friend WithEvents DealerButton27 As System.Windows.Forms.Button
    Friend WithEvents DealerButton28 As System.Windows.Forms.Button
End Class
End Namespace
