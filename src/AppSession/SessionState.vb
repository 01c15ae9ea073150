''' <summary>
''' The session's connection settings that DBClass and the forms share: the connect string DBClass
''' builds for a trusted connection, the database name and company code of the session, and the SQL
''' text of the last lookup.
''' </summary>
Module SessionState

    Public Class ConnectionSettings
        Public Shared sDB_ConnectString As String = ""
        Public Shared DatabaseName As String = ""
        Public Shared CompanyCode As String = ""
        Public Shared SQL As String = ""
    End Class

End Module
