Namespace ResidentNumbers
''' <summary>
''' The resident registration number check under the name the main screen calls it by.
''' </summary>
Module IdNumberValidator
    Public Function IsValidIdNumber(ByVal strRegNo As String) As Boolean
        Return ResidentNumberChecker.IsValidIdNumber(strRegNo)
    End Function
End Module
End Namespace
