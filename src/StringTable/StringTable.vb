Namespace StringTable
    ' The program's hidden strings: every call names a string by its number. The table that holds
    ' them is not part of these files, so each number answers an empty string; nothing is decoded.
    Public Class StringTable
        Public Shared Function GetResourceString(id As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
