' Holds the release name, build number and full version as compile-time string constants.
Namespace BuildInfo
Module BuildMetadata

    Public Const ReleaseName As String = "V_1122_01"

    Public Const BuildNumber As String = "1012"

    Public Const Version As String = "2.0.25.1012"

End Module
End Namespace
