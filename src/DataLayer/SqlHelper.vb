Namespace DataLayer.DataAccess3
''' <summary>
''' The data helper of the screens that read tables through DataAccess3: it reads from the
''' program's database, DataAccess2.ServerRegistry.Database (Server01).
''' </summary>
Module SqlHelper
    Public Function GetDatatable(ByVal sSQL As String, ByRef adapter As System.Data.SqlClient.SqlDataAdapter, ByRef dt As System.Data.DataTable) As Boolean
        Return DataAccess2.ServerRegistry.Server01.GetDatatable(sSQL, adapter, dt)
    End Function
End Module
End Namespace
