Namespace My

    ' Names under which the main screens open forms of the first commit that are declared under
    ' other names. Each returns the default instance of the form it stands for.
    Partial Friend Module MyProject
        Partial Friend Class MyForms

            ' The main screen's "delivery-unavailable dong" panel (frm_0_0대리점관리자용).
            Public ReadOnly Property frm_배달불가동설정 As Global.ZENNENO.frm_0_설정_상점_배달불가설정_거리요금제설정2020
                Get
                    Return Me.frm_0_설정_상점_배달불가설정_거리요금제설정2020
                End Get
            End Property

            ' Store management's address-coordinate search (frm_0_0_상점관리A): the store location
            ' form is the one whose 시작 takes a store's latitude, longitude and address.
            Public ReadOnly Property frm_주소좌표검색 As Global.ZENNENO.frm_0_설정_상점위치지정
                Get
                    Return Me.frm_0_설정_상점위치지정
                End Get
            End Property

            ' The store distance-rate screen's preview (frm_5_상점_거리요금제설정2020): the form that shows
            ' the section-rate settings (start distance, last distance, fee) for viewing.
            Public ReadOnly Property frmPreview_View_20160729 As Global.ZENNENO.frm_0_통계_구간요금설정보기
                Get
                    Return Me.frm_0_통계_구간요금설정보기
                End Get
            End Property

            ' The per-driver call list (frm_0_0대리점관리자용): the driver call statistics screen.
            Public ReadOnly Property 기사콜리스트 As Global.ZENNENO.frm_0_통계_기사콜통계정산
                Get
                    Return Me.frm_0_통계_기사콜통계정산
                End Get
            End Property

        End Class
    End Module

End Namespace

Namespace ZENNENO

    ' The same forms under the bare names the main screen calls them by, as default instances.
    Friend Module FormAliases

        ' The login's last-login record: the auto-upgrade form keeps it in Last.Info.
        Friend ReadOnly Property LastLoginForm As frmAutoUpgrade1
            Get
                Return My.Forms.frmAutoUpgrade1
            End Get
        End Property

        Friend ReadOnly Property frm_배달불가동설정 As frm_0_설정_상점_배달불가설정_거리요금제설정2020
            Get
                Return My.Forms.frm_0_설정_상점_배달불가설정_거리요금제설정2020
            End Get
        End Property

        Friend ReadOnly Property frm_지연시간설정 As Frm_0_설정_지연시간설정
            Get
                Return My.Forms.Frm_0_설정_지연시간설정
            End Get
        End Property

        ' The main screen's menu: the agency's per-user menu permissions behind the admin password.
        Friend ReadOnly Property Frm_관리자메뉴설정 As FRM_0_설정_대리점권한설정
            Get
                Return My.Forms.FRM_0_설정_대리점권한설정
            End Get
        End Property

        ' The main screen's menu: registering agencies under a branch.
        Friend ReadOnly Property Frm_1_0_2_대리점등록 As FRM_0_설정_지사대리점등록
            Get
                Return My.Forms.FRM_0_설정_지사대리점등록
            End Get
        End Property

        ' The main screen's agency settings: the branch's per-agency view and one-touch settings.
        Friend ReadOnly Property frm_대리점_설정 As Frm_0_설정_G_원터치콜설정_9가지설정_지사설정
            Get
                Return My.Forms.Frm_0_설정_G_원터치콜설정_9가지설정_지사설정
            End Get
        End Property

    End Module

End Namespace
