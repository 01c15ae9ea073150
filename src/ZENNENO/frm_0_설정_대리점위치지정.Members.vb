' Names that frm_0_설정_대리점위치지정 reads and writes for the agency's map position: the default
' centre of the map (the same GlobalState values the store position form falls back on) and the
' agency's own position, which its caller hands in through AppGlobals.GlobalState.AgencyProvince/AgencyDistrict.
Namespace ZENNENO
Partial Public Class frm_0_설정_대리점위치지정

    Private ReadOnly Property 기본금액_울산 As String
        Get
            Return AppGlobals.GlobalState.gs기본위도
        End Get
    End Property

    Private ReadOnly Property 기본주소_울산 As String
        Get
            Return AppGlobals.GlobalState.gs기본경도
        End Get
    End Property

    Private Property m기본금액_대리점 As String
        Get
            Return AppGlobals.GlobalState.AgencyProvince
        End Get
        Set(ByVal value As String)
            AppGlobals.GlobalState.AgencyProvince = value
        End Set
    End Property

    Private Property m기본주소_대리점 As String
        Get
            Return AppGlobals.GlobalState.AgencyDistrict
        End Get
        Set(ByVal value As String)
            AppGlobals.GlobalState.AgencyDistrict = value
        End Set
    End Property

End Class
End Namespace
