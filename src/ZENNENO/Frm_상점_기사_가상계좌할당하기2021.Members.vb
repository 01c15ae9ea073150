Namespace ZENNENO
Partial Class Frm_상점_기사_가상계좌할당하기2021
    ' What the main screens clear and show on this form when they reset an assignment: the assigned
    ' account number, the bank name and the application panel.
    Friend Function GetValueLabel() As System.Windows.Forms.Label
        Return IntegratedAccountLabel
    End Function
    Friend Function GetTotalLabel6() As System.Windows.Forms.Label
        Return BankNameLabel
    End Function
    Friend Function GetSidePanel2() As System.Windows.Forms.Panel
        Return ApplyPanel
    End Function
    Friend ReadOnly Property Label7 As System.Windows.Forms.Label
        Get
            Return IntegratedAccountLabel
        End Get
    End Property
    Friend ReadOnly Property Label6 As System.Windows.Forms.Label
        Get
            Return BankNameLabel
        End Get
    End Property
    Friend ReadOnly Property Panel3 As System.Windows.Forms.Panel
        Get
            Return ApplyPanel
        End Get
    End Property
    ' The form's outer panel, which the main screen's timer slides down.
    Friend Function GetMainPanel3() As System.Windows.Forms.Panel
        Return AssignPanel
    End Function
    Friend Function GetPanel22() As System.Windows.Forms.Panel
        Return AssignPanel
    End Function
End Class
End Namespace
