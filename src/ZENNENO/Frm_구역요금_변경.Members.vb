' The screen that the dialog places itself by (its code names it 입출차 화면): the screen that opens
' it, which is still the active form while the dialog loads.
Namespace ZENNENO
Partial Public Class Frm_구역요금_변경

    Private ReadOnly Property frm_입출차 As Form
        Get
            Return If(Me.Owner, If(Form.ActiveForm, Me))
        End Get
    End Property

    Private ReadOnly Property frm_입출차_Vs200 As Form
        Get
            Return frm_입출차
        End Get
    End Property

End Class
End Namespace
