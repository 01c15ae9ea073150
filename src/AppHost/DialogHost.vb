Namespace AppHost.AppContext
''' <summary>
''' The open screens that other screens draw into.
''' </summary>
Module DialogHost
    ''' <summary>The dealer manager's main screen, whose driver grid the line print fills.</summary>
    Public Function 대리점관리자용라인쇄() As ZENNENO.frm_0_0대리점관리자용
        Return My.Forms.frm_0_0대리점관리자용
    End Function
End Module
End Namespace
