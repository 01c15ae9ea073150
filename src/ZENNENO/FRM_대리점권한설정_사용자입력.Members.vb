' Members that the main form calls on FRM_대리점권한설정_사용자입력 under other names: ID and P1 are the
' user name and password boxes it clears before showing the dialog.
Namespace ZENNENO
Partial Public Class FRM_대리점권한설정_사용자입력

    Friend Function ID() As TextBox
        Return txt_사용자명
    End Function

    Friend Function P1() As TextBox
        Return txt_사용자PASS
    End Function

End Class
End Namespace
