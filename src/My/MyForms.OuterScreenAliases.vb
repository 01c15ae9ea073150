Namespace My

    ' Names under which the screens open forms of the outer statistics, charging and virtual
    ' account group that are declared under other names. Each returns the default
    ' instance of the form it stands for.
    Partial Friend Module MyProject
        Partial Friend Class MyForms

            ' Store management's bank virtual-account allocation (frm_0_0_상점관리A): the only form
            ' that allocates a bank's virtual account number by the bank name alone.
            Public ReadOnly Property All_BaNkGw As Global.ZENNENO.FRM_WC_가상계좌_은행별할당
                Get
                    Return Me.FRM_WC_가상계좌_은행별할당
                End Get
            End Property

            ' The 2018 order screen's current-fare display (frm_4_대리점주문_201803_통합, 현재책정된요금표시):
            ' the 2016 order screen's same routine opens the section-fare settings view there.
            Public ReadOnly Property f거래명세서출력창열기 As Global.ZENNENO.frm_0_통계_구간요금설정보기
                Get
                    Return Me.frm_0_통계_구간요금설정보기
                End Get
            End Property

        End Class
    End Module

End Namespace

Namespace ZENNENO

    ' The same forms under the bare names the screens call them by, as default instances.
    Friend Module FormAliasesAccountsStatistics

        ' Driver management (frm_0_0_기사관리_2025_01) allocates a driver's virtual account here.
        Friend ReadOnly Property frm_가상계좌 As FRM_WC_가상계좌_은행별할당
            Get
                Return My.Forms.FRM_WC_가상계좌_은행별할당
            End Get
        End Property

        ' The main screen's web-banking allocation (frm_0_0대리점관리자용).
        Friend ReadOnly Property frmWebBanking As FRM_WC_가상계좌_은행별할당
            Get
                Return My.Forms.FRM_WC_가상계좌_은행별할당
            End Get
        End Property

        ' The main screen's driver call statistics (frm_0_0대리점관리자용): the only form that shows a
        ' driver's call counts for a period.
        Friend ReadOnly Property gprog_대리점 As frm_0_통계_기사콜통계정산
            Get
                Return My.Forms.frm_0_통계_기사콜통계정산
            End Get
        End Property

    End Module

End Namespace
