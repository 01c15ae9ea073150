Namespace My.Resources
''' <summary>
''' Font names that the views read as resources (blank placeholder for the dealer name font: a
''' font that is not found falls back to the default font).
''' </summary>
Friend Module Resource1
    Friend ReadOnly Property 개인대리점명 As String
        Get
            Return ""
        End Get
    End Property
    Friend ReadOnly Property Noto_Sans_CJK_KR_Bold As String
        Get
            Return "Noto Sans CJK KR Bold"
        End Get
    End Property
    Friend ReadOnly Property 나눔스퀘어_aac_bold As String
        Get
            Return "NanumSquare_ac Bold"
        End Get
    End Property
End Module
End Namespace
