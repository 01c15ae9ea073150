Namespace ZENNENO
Public Class Frm_상점_기사_가상계좌할당하기2021
    Dim V_상점_상점관리_선택상점명 As String = ""
    Dim V_상점_상점선택 As String = ""
    Dim V_업소등록 As String = ""
    Dim V_정산방식결과저장 As Boolean = False
    Dim V_정산담당기사_azure As String = ""
    Dim V_정산담당기사사업자번호_azure As String = ""
    Dim V_통신_첨부폴더안내 As Boolean = False

    Dim V_기사선택된정보_기사명 As String = ""
    Dim V_기사선택된정보_기사사업자번호 As String = ""
    Dim V_기사선택된정보_기사사업자상호 As String = ""

    Dim V_중계계좌 As Long = 0
    Dim V_영수증발급수수료 As Long = 0
    Dim V_가상계좌충전수량 As Long = 0

    Dim V_가상계좌할당완료 As Boolean = False

    Public Sub 가상계좌할당_start(ByVal S_상점_상점관리_선택상점명 As String)

        V_상점_상점관리_선택상점명 = S_상점_상점관리_선택상점명
    End Sub
    Public Sub 통합가상계좌_항목_초기화()
        IntegratedAccountLabel.Text = "할당된 가상계좌번호"
        BankNameLabel.Text = "할당된 은행명칭"
        BankComboBox.Text = "은행 선택"
        FeeExemptionInput.Text = ""
        ' ServerVersion is emptied here before it is passed as the account-number argument below,
        ' so the cancel call always receives an empty string in that position.
        AppSettings.Defaults.ServerRegion = ""
        AppSettings.Defaults.ServerVersion = ""
        Call wc가상계좌연결테이블_할당취소하기_20210319(AppSettings.Defaults.ServerVersion, AppGlobals.GlobalState.DatabaseName, "", "", "할당가상계좌취소")
    End Sub
    ''' <summary>
    ''' Only s_대리점명 shapes the statement. The account matched comes from
    ''' AppSettings.Defaults.ProxyPassword, and the other parameters are not read. The SQL is built
    ''' in the shared global V_환경변수_공통, so any earlier contents are overwritten.
    ''' </summary>
    Public Sub wc가상계좌연결테이블_할당취소하기_20210319(ByVal S_계좌번호 As String, ByVal s_대리점명 As String, ByVal s_상점명 As String, ByVal s_기사명 As String, ByVal s_가상계좌사용자종류 As String)

        ' The secondary server is configured before the update is sent to Server11.
        Call App.DataAccess.ReportBuilder.ConfigureSecondaryServer()
        '-------------------------------------------
        Dim V_mid As String = ""

        Dim v_date As String = ""

        Dim v_sql As String = ""

        AppGlobals.GlobalState.V_환경변수_공통 = ""
        AppGlobals.GlobalState.V_환경변수_공통 = " UPDATE 가상계좌정보테이블 SET 활성여부 ='1' ,신청구분 = '',  " +
                                "할당상점명 = '', 할당지사명 = '', 할당상점사업자번호 = '',  " +
                                "할당기사명 = '',할당기사사업자번호 = '' "
        ' Quotes are doubled so literal values stay inside the SQL string, for example a'b becomes
        ' a''b. Rows are matched by both branch name and assigned account, so an empty
        ' ProxyPassword matches only rows with an empty account.
        AppGlobals.GlobalState.V_환경변수_공통 = AppGlobals.GlobalState.V_환경변수_공통 + " WHERE 할당지사명 = '" + Replace(s_대리점명, "'", "''") +
                                "' AND 할당가상계좌 = '" + Replace(AppSettings.Defaults.ProxyPassword, "'", "''") + "'"
        ' ExecuteSQL returning -1 is treated as failure; any other value, including zero affected
        ' rows, counts as success.
        If DataAccess2.ServerRegistry.Server11.ExecuteSQL(AppGlobals.GlobalState.V_환경변수_공통) <> -1 Then


        Else
            MsgBox("가상계좌 할당취소 처리에 실패했습니다.")
            Exit Sub
        End If
    End Sub

    Private Sub AccountNumberLabel_Click(sender As Object, e As EventArgs) Handles AccountNumberLabel.Click


    End Sub

    ''' <summary>
    ''' Each click reloads the per-bank allocation counts into this combo box through the default
    ''' instance of the bank allocation form.
    ''' </summary>
    Private Sub BankComboBox_Click(sender As Object, e As EventArgs) Handles BankComboBox.Click
        '--------------------------------------------
        ' 배당갯수 새로 읽어오기 
        Dim w_가상계좌은행별등록 As FRM_가상계좌_은행별할당KICC_XX = My.Forms.FRM_가상계좌_은행별할당KICC_XX
        w_가상계좌은행별등록.상점_가상계좌_은행별_배당갯수_읽어오기(BankComboBox)
        '--------------------------------------------
    End Sub

    Private Sub CancelAccountButton_Click(sender As Object, e As EventArgs) Handles CancelAccountButton.Click

        ' The button hides itself before the confirmation, so a further cancel needs the label
        ' double-click again to bring it back, even when the user answers No.
        CancelAccountButton.Visible = False

        If MsgBox("기사님계좌에서 계좌번호를 취소삭제처리 하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then

        Else
            Exit Sub
        End If
        '-------------------------------------------------------------
        AppSettings.Defaults.ServerPort = 3
        Select Case AppSettings.Defaults.ServerPort
            Case 1 '관리자 :
                '지사 가상계좌번호 취소하기
                '취소요청이 들어오면 미사용계좌 활성화시키기
                AppGlobals.GlobalState.V_환경변수_공통 = " UPDATE 가상계좌정보테이블 SET 활성여부 ='1' ,신청구분 = '',  " +
                                        "할당지사명 = '', 할당상점사업자번호 = '',  " +
                                        "업소등록번호 = ''"
                AppGlobals.GlobalState.V_환경변수_공통 = AppGlobals.GlobalState.V_환경변수_공통 + " WHERE 할당지사명 = '" + Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") + "'"
                AppGlobals.GlobalState.V_환경변수_공통 += " AND 할당가상계좌 <> '' "

            Case 2 '상점

            Case 3 '기사
                ' Reactivates the account and clears the shop, branch and technician assignment.
                ' It matches on this branch's DatabaseName, a non-empty assigned account and the
                ' account in ProxyPassword.
                AppGlobals.GlobalState.V_환경변수_공통 = " UPDATE 가상계좌정보테이블 SET 활성여부 ='1' ,신청구분 = '',  " +
                                        "할당상점명 = '', 할당지사명 = '', 할당상점사업자번호 = '',  " +
                                        "할당기사명 = '',할당기사사업자번호 = '' "
                AppGlobals.GlobalState.V_환경변수_공통 = AppGlobals.GlobalState.V_환경변수_공통 + " WHERE 할당지사명 = '" + Replace(AppGlobals.GlobalState.DatabaseName, "'", "''") + "'"
                AppGlobals.GlobalState.V_환경변수_공통 += " AND 할당가상계좌 <> '' "
                AppGlobals.GlobalState.V_환경변수_공통 = AppGlobals.GlobalState.V_환경변수_공통 + " AND 할당가상계좌 = '" + Replace(AppSettings.Defaults.ProxyPassword, "'", "''") + "'"
            Case Else
                Exit Sub
        End Select


        ' This statement goes to Server01, while the follow-up cancel in 통합가상계좌_항목_초기화 goes to
        ' Server11. On failure the form fields are left as they were.
        If DataAccess2.ServerRegistry.Server01.ExecuteSQL(AppGlobals.GlobalState.V_환경변수_공통) <> -1 Then


        Else
            MsgBox("가상계좌 할당취소 처리에 실패했습니다.")
            Exit Sub
        End If

        ' Runs only after the update above succeeded, and issues a further cancel of its own
        ' against Server11.
        Call 통합가상계좌_항목_초기화()

        ' After a successful cancel, the allocation panel on the agency manager form's default
        ' instance is shown again.
        frm_0_0대리점관리자용.P_상점_가상계좌할당하기.Visible = True

    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
    End Sub

    ''' <summary>
    ''' Double-clicking the account label is the only path shown that makes the cancel button
    ''' visible, and only after a Yes answer.
    ''' </summary>
    Private Sub AccountNumberLabel_DoubleClick(sender As Object, e As EventArgs) Handles AccountNumberLabel.DoubleClick

        If MsgBox("가상계좌번호 취소하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
            CancelAccountButton.Visible = True
        Else

        End If

    End Sub
End Class
End Namespace
