' Shows a settings page in an embedded browser, choosing the page from the global login-menu value
' when the form is first shown. Form_Shown hides the browser, picks one of three page kinds,
' starts navigation with the session values from GlobalState, sets the window and label titles,
' and then shows the browser. A form-level flag records that navigation has started, and both
' closing paths clear it.
Imports AppGlobals
Imports Browser.Automation

Namespace ZENNENO
Public Class Frm_1_설정_대리점_기사_상점
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub


    ''' <summary>
    ''' False until a page has been requested; it is set to True by Form_Shown and set back to False
    ''' by FormClosing and the close button.
    ''' </summary>
    Dim K_대리점설정등록_점검중 As Boolean = False


    '******************************************************************************
    '닫기
    '******************************************************************************
    Private Sub Btn_닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        ' Close also raises FormClosing, which clears the flag again.
        K_대리점설정등록_점검중 = False

        Close()
    End Sub


    '******************************************************************************
    ' Activated :활성화
    '******************************************************************************
    Private Sub Frm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    '******************************************************************************
    'Form Colosing
    '******************************************************************************
    Private Sub Frm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Hidden on close, so the browser starts hidden the next time this form is shown.
        PageBrowser.Visible = False
        K_대리점설정등록_점검중 = False

    End Sub

    '******************************************************************************
    ' Form Load
    '******************************************************************************
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub Form_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        PageBrowser.Visible = False


        ' Navigates only when no page has been requested yet.
        If K_대리점설정등록_점검중 = False Then

            ' Values 0, 1 and 2 select store setup, store view and driver setup. Any other value
            ' navigates nowhere, keeps the designer titles and leaves the flag False.
            Select Case GlobalState.V_메뉴_로그인_사용자

                Case 0
                    ' The six trailing arguments are passed as empty strings.
                    Call BrowserNavigator.NavigateBrowser(PageBrowser, BrowserNavigator.Language.StoreSetup, BrowserNavigator.Platform.Settings, GlobalState.SqlKeyword, GlobalState.V_사용자ID, GlobalState.V_전화번호, GlobalState.V_접속정보, "", "", "", "", "", "")
                    K_대리점설정등록_점검중 = True
                    TitleLabel.Text = "대리점 상점명"
                    Me.Text = "가맹점 설정"

                Case 1
                    Call BrowserNavigator.NavigateBrowser(PageBrowser, BrowserNavigator.Language.StoreView, BrowserNavigator.Platform.Settings, GlobalState.SqlKeyword, GlobalState.V_사용자ID, GlobalState.V_전화번호, GlobalState.V_접속정보, "", "", "", "", "", "")
                    TitleLabel.Text = "대리점 상점명"
                    Me.Text = "가맹점 확인"
                    K_대리점설정등록_점검중 = True

                Case 2
                    Call BrowserNavigator.NavigateBrowser(PageBrowser, BrowserNavigator.Language.DriverSetup, BrowserNavigator.Platform.Settings, GlobalState.SqlKeyword, GlobalState.V_사용자ID, GlobalState.V_전화번호, GlobalState.V_접속정보, "", "", "", "", "", "")
                    TitleLabel.Text = "대리점 상점명"
                    Me.Text = "기사 설정"
                    K_대리점설정등록_점검중 = True
            End Select

        End If


        ' Runs whether or not a case matched.
        PageBrowser.Visible = True


    End Sub

End Class
End Namespace
