' Forms that the main, store and driver screens open under names that no form of the first commit
' declares, and that stand for no other form there: each is the plainest form its callers need,
' with only the controls they set. The names that do stand for a form of the first commit are
' aliases at the end of this file.
Namespace ZENNENO

    ' The reception board the main screen keeps in step with its driver list (frm_0_0대리점관리자용.DriverAssignmentLoad.vb,
    ' 기사배정읽어오기_갱신_20210109 as frm_DriverBoard): the read table and the driver grid rows.
    Public Class frm_2_택배전산접수_C
        Inherits Form
        Friend WithEvents OrderGrid As New DataGridView With {.Dock = DockStyle.Top, .Height = 200, .ReadOnly = True}
        Friend WithEvents DealerGrid3 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Public Sub New()
            For Each name As String In {"CODE", "FC코드", "Column3", "Column4", "기사명", "배차담당", "찾을때_지사", "찾을때_차량번호"}
                DealerGrid3.Columns.Add(name, name)
            Next
            Controls.Add(DealerGrid3)
            Controls.Add(OrderGrid)
        End Sub
    End Class

    ' Its detail copy: every cell of the main screen's driver grid (same columns).
    Public Class frm_2_택배전산접수_C_상세
        Inherits frm_2_택배전산접수_C
    End Class

    ' The store list the settings menu and the store phone-status button open: the selection panel
    ' with its search text, and the registration panel.
    Public Class Frm_F_상점리스트
        Inherits Form
        Friend WithEvents 선택모드패널 As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Friend WithEvents 검색어텍스트 As New TextBox With {.Width = 200}
        Friend WithEvents 등록패널 As New Panel With {.Dock = DockStyle.Fill}
        Public Sub New()
            선택모드패널.Controls.Add(검색어텍스트)
            Controls.Add(등록패널)
            Controls.Add(선택모드패널)
        End Sub
        Friend ReadOnly Property CallListPanel As Panel
            Get
                Return 선택모드패널
            End Get
        End Property
        Friend ReadOnly Property SearchPanel As Panel
            Get
                Return 선택모드패널
            End Get
        End Property
        Friend ReadOnly Property SearchTextBox As TextBox
            Get
                Return 검색어텍스트
            End Get
        End Property
        Friend ReadOnly Property DetailPanel As Panel
            Get
                Return 등록패널
            End Get
        End Property
        Friend ReadOnly Property ResultPanel As Panel
            Get
                Return 등록패널
            End Get
        End Property
    End Class

    ' The branch driver list whose column widths the main screen sets (S_타이틀).
    Public Class frm_1_2_0_지사_기사관리_20211010
        Inherits Form
        Friend WithEvents S_타이틀 As New DataGridView With {.Dock = DockStyle.Fill}
        Public Sub New()
            For Each name As String In {"기사CODE", "기사명", "전화번호"}
                S_타이틀.Columns.Add(name, name)
            Next
            Controls.Add(S_타이틀)
        End Sub
    End Class

    ' Screens opened by a menu or button and given nothing by their callers.
    Public Class Frm_F_문안바로등록_최초등록
        Inherits Form
    End Class
    Public Class KakaoLinkForm
        Inherits Form
    End Class
    Public Class SettingsForm
        Inherits Form
    End Class
    Public Class frmSettingsDialog
        Inherits Form
    End Class
    Public Class ConfigDialog
        Inherits Form
    End Class
    Public Class OptionsDialog
        Inherits Form
    End Class
    Public Class frmDealerSettings
        Inherits Form
    End Class
    Public Class frmMobileAccess
        Inherits Form
    End Class
    Public Class frm브랜드
        Inherits Form
    End Class
    Public Class frm_0_A_무선접수_자료전달_위탁대리점용_20191120
        Inherits Form
    End Class
    Public Class frm_9_전표조회_관리자용
        Inherits Form
    End Class
    Public Class Frm_담당대리점관리
        Inherits Form
    End Class
    Public Class Frm_1_4_상점기사리스트검색
        Inherits Form
    End Class
    Public Class frm_1_2_1_신규전표접수
        Inherits Form
    End Class
    Public Class frm_콜점검
        Inherits Form
    End Class
    Public Class frm기사_생일정보
        Inherits Form
    End Class
    Public Class frm_3_0_유류지원
        Inherits Form
    End Class
    Public Class ShopSettlementForm
        Inherits Form
    End Class
    Public Class SalesReportForm
        Inherits Form
    End Class
    Public Class Frm_0_Split_3_배치대리점관리_패트롤
        Inherits Form
    End Class
    Public Class Frm_상점시범충전
        Inherits Form
    End Class
    Public Class AccountManagementForm
        Inherits Form
    End Class
    Public Class BranchInfoForm
        Inherits Form
    End Class
    Public Class PrepaymentForm
        Inherits Form
    End Class
    Public Class ScreenSettingsForm
        Inherits Form
    End Class
    Public Class SalesClosingStatsForm
        Inherits Form
    End Class
    Public Class Frm_0_0통계_Menu
        Inherits Form
    End Class
    Public Class frm_대리점배달요금변경_2016
        Inherits Form
    End Class
    Public Class frm_D_대리점_지원금설정_2023
        Inherits Form
    End Class
    Public Class Frm_기사콜수동배분_사용자설정_체크
        Inherits Form
    End Class
    Public Class frm_0_00기사콜
        Inherits Form
    End Class

    ' The call-center id the login shows to other screens: the code entered at login.
    Partial Public Class Frm_0_대리점암호입력
        Public ReadOnly Property CF_콜센터ID As String
            Get
                Return AppGlobals.GlobalState.대리점코드_stander
            End Get
        End Property
    End Class

    ' Names under which the screens open forms of the first commit.
    Friend Module FormAliasesIntegrator

        ' The main screen's change of payment to card: the card payment selection.
        Friend ReadOnly Property frm_카드결제 As MDI_카드결제선택
            Get
                Return My.Forms.MDI_카드결제선택
            End Get
        End Property

        ' The main screen's password change button.
        Friend ReadOnly Property frm_대리점암호변경 As Frm_1_암호변경_2021
            Get
                Return My.Forms.Frm_1_암호변경_2021
            End Get
        End Property

        ' The call-waiting copy whose store, destination and driver location checks the main
        ' screen calls: the driver location screen that holds them.
        Friend ReadOnly Property frm_01_0콜대기_20160808에서복사 As frm_7_기사위치확인
            Get
                Return My.Forms.frm_7_기사위치확인
            End Get
        End Property

        ' The login, whose entered code driver management writes into its log.
        Friend ReadOnly Property Frm_로그인 As Frm_0_대리점암호입력
            Get
                Return My.Forms.Frm_0_대리점암호입력
            End Get
        End Property

        ' The main screen's delivery-area settings.
        Friend ReadOnly Property DeliveryAreaSettingsForm As frm_A_배달지역_설정_2025
            Get
                Return My.Forms.frm_A_배달지역_설정_2025
            End Get
        End Property

        ' The main screen's per-dealer coordinate options: the dealer location settings.
        Friend ReadOnly Property Frm_1_5_1_대리점별좌표옵션 As frm_0_설정_대리점위치지정
            Get
                Return My.Forms.frm_0_설정_대리점위치지정
            End Get
        End Property

    End Module

End Namespace

Namespace My
    Partial Friend Module MyProject
        Partial Friend Class MyForms

            ' The main screen's reception board (see frm_2_택배전산접수_C).
            Public ReadOnly Property frm_DriverBoard As Global.ZENNENO.frm_2_택배전산접수_C
                Get
                    Return Me.frm_2_택배전산접수_C
                End Get
            End Property

            ' The store phone-status list and the driver search: the store list's reset-and-show.
            Public ReadOnly Property StoreCallStatusForm As Global.ZENNENO.Frm_F_상점리스트
                Get
                    Return Me.Frm_F_상점리스트
                End Get
            End Property
            Public ReadOnly Property frmDriverSearch As Global.ZENNENO.Frm_F_상점리스트
                Get
                    Return Me.Frm_F_상점리스트
                End Get
            End Property

            ' Driver management.
            Public ReadOnly Property frmDriverManagement As Global.ZENNENO.frm_0_0_기사관리_2025_01
                Get
                    Return Me.frm_0_0_기사관리_2025_01
                End Get
            End Property

            ' The administrator settings button: the dealer permission settings, as Frm_관리자메뉴설정.
            Public ReadOnly Property AdminSettingsForm As Global.ZENNENO.FRM_0_설정_대리점권한설정
                Get
                    Return Me.FRM_0_설정_대리점권한설정
                End Get
            End Property

            ' The branch statistics button: the control-branch reception statistics.
            Public ReadOnly Property BranchStatisticsForm As Global.ZENNENO.Frm_0_통계_F_관제지사접수통계
                Get
                    Return Me.Frm_0_통계_F_관제지사접수통계
                End Get
            End Property

        End Class
    End Module
End Namespace
