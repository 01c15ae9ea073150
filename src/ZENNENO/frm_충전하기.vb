' An empty form class in the ZENNENO namespace that declares no members.
Namespace ZENNENO
Public Class frm_충전하기

End Class
End Namespace
