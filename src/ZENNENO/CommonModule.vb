Namespace ZENNENO
''' <summary>
''' Names shared by the screens' SQL.
''' </summary>
Module CommonModule
    ''' <summary>The stores table that the store screens update.</summary>
    Public Const TABLE_CHURCH_STORES As String = "CHURCH_STORES"
End Module
End Namespace
