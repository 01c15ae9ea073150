' When the form loads, it calls the public read routine once; the public save routine is not
' called from this class.
Namespace ZENNENO
Public Class frm_0_설정_전표보기순서편집
#Region ":: 폼 Load "
    Private Sub Loaded(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Sort설정순서읽어오기()
    End Sub
#End Region

#Region "1) 함수"
#Region ":: DB 연결  / insert, update "
    Public Sub Sort설정순서읽어오기()

    End Sub
    Public Sub Sort설정순서저장하기()

    End Sub
#End Region
#End Region

End Class
End Namespace
