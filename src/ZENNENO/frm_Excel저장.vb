' Declares an empty form class that has no members or behaviour.
Namespace ZENNENO
Public Class frm_Excel저장

End Class
End Namespace
