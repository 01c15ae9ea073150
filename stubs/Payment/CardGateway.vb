' Stand-in for the card payment gateways (KCP, KS-NET, KICC, KIS): billing services that cannot be
' had here. It opens no connection, registers no merchant and takes no payment: every answer is
' unpaid. Only a test's own call may set Paid to answer otherwise.
Namespace Payment

    Public NotInheritable Class CardGateway

        ''' <summary>
        ''' False: the gateway answers unpaid. Only a test sets it.
        ''' </summary>
        Public Shared Property Paid As Boolean = False

        ''' <summary>
        ''' Registers the business number with the named gateway; True only when Paid is set.
        ''' </summary>
        Public Shared Function Register(ByVal gateway As String, ByVal businessNumber As String) As Boolean
            Return Paid
        End Function

        ''' <summary>
        ''' How many merchants the named gateway holds under this key: none.
        ''' </summary>
        Public Shared Function CountRegistrations(ByVal gateway As String, ByVal key As String) As Long
            Return 0
        End Function

    End Class

End Namespace
