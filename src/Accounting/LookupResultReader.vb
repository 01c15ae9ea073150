Namespace Accounting
''' <summary>
''' Reads a value out of a lookup result, as App.Configuration.RecordLoader.ExtractValue does for
''' the same address lookups.
''' </summary>
Module LookupResultReader
    Public Function ExtractValue(ByVal text As String, ByVal key As String, ByVal defaultValue As String) As String
        Return App.Configuration.RecordLoader.ExtractValue(text, key, defaultValue)
    End Function
End Module
End Namespace
