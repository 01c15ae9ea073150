Namespace My.Resources
    ' The font-family name that the per-store packing settings view (Frm_0_설정_2포장완료_상점별설정)
    ' reads from the resources for its grid cells: the system's Korean UI font.
    Partial Friend Module Resources
        Friend ReadOnly Property font2 As String
            Get
                Return "Gulim"
            End Get
        End Property
    End Module
End Namespace
