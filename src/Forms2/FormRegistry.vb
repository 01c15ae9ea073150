Namespace Forms2.FormRegistry
''' <summary>
''' The forms that the screens reach through the registry: the default instances of My.Forms.
''' </summary>
Module FormRegistry

    Public ReadOnly Property MainForm As ZENNENO.frm_0_0대리점관리자용
        Get
            Return My.Forms.frm_0_0대리점관리자용
        End Get
    End Property

    Public ReadOnly Property frm_0_0대리점관리자용 As ZENNENO.frm_0_0대리점관리자용
        Get
            Return My.Forms.frm_0_0대리점관리자용
        End Get
    End Property

    Public ReadOnly Property FRM_0_0_2_아이콘등록 As ZENNENO.FRM_0_0_2_아이콘등록
        Get
            Return My.Forms.FRM_0_0_2_아이콘등록
        End Get
    End Property

    ''' <summary>The per-driver call list: the driver call statistics screen.</summary>
    Public ReadOnly Property 기사콜리스트 As ZENNENO.frm_0_통계_기사콜통계정산
        Get
            Return My.Forms.frm_0_통계_기사콜통계정산
        End Get
    End Property

    ''' <summary>The screen that assigns virtual account numbers by bank.</summary>
    Public Function GetVirtualAccountForm() As ZENNENO.FRM_wc_가상계좌_은행별할당202406
        Return My.Forms.FRM_wc_가상계좌_은행별할당202406
    End Function

    ''' <summary>The business registration certificate dialog of the branch screen.</summary>
    Public Function GetPrimaryDialog() As ZENNENO.Frm_0_설정_사업자등록증
        Return My.Forms.Frm_0_설정_사업자등록증
    End Function

    ''' <summary>The branch agency registration dialog of the branch screen.</summary>
    Public Function GetSecondaryDialog() As ZENNENO.FRM_0_설정_지사대리점등록
        Return My.Forms.FRM_0_설정_지사대리점등록
    End Function

    ''' <summary>The automatic upgrade form.</summary>
    Public Function GetUpgrader() As ZENNENO.frmAutoUpgrade1
        Return My.Forms.frmAutoUpgrade1
    End Function

End Module

''' <summary>
''' The program's folder and assembly information, as My.Application holds them.
''' </summary>
Module AppPaths
    Public ReadOnly Property Info As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        Get
            Return My.Application.Info
        End Get
    End Property
End Module
End Namespace
