Imports System.Data.SqlClient
Imports AppGlobals
Namespace ZENNENO
Public Class FRM_대리점권한설정_사용자입력
    Dim dt As DataTable
    Dim sqlAdpt As SqlDataAdapter

    Public Sub 시작()
        Me.Show()
    End Sub
    ''' <summary>
    ''' Clears every permission flag first, so an early exit, a missing row or a failed query all
    ''' leave the user with no permissions and empty stored credentials.
    ''' </summary>
    Public Sub 해당사용자_권한읽어오기(ByVal S_사용자명 As String, ByVal S_사용자PASS As String)

        Dim strSQL As String = ""

        권한초기화()

        ' When the current database is "총판", the lookup is skipped and the cleared permissions
        ' stay.
        If DatabaseName = "총판" Then Exit Sub

        Dim reader As SqlDataReader = Nothing
        Dim dbConn As New System.Data.SqlClient.SqlConnection

        strSQL = "SELECT * FROM [대리점관리] "
        ' Single quotes in the company code, user ID and password are doubled so they stay inside
        ' the SQL string literals.
        strSQL = strSQL & "WHERE 거래처코드='" & Replace(DatabaseName, "'", "''") & "' AND 정보사용자ID='" & Replace(S_사용자명, "'", "''") & "' " & "and  정보사용자PASS='" & Replace(S_사용자PASS, "'", "''") & "'"
        Try
        DataAccess2.ServerRegistry.Database.GetReader(dbConn, strSQL, reader)
        ' Only the first matching row is read. Prefixing "" turns a NULL column into an empty
        ' string, which Val turns into 0.
        If reader.Read Then

            대리점_사용여부 = Val("" & reader("대리점_사용여부"))
            로그인사용여부 = Val("" & reader("로그인사용여부"))
            관리자사용여부 = Val("" & reader("관리자사용여부"))
            서비스사용여부 = Val("" & reader("서비스사용여부"))
            통계사용여부 = Val("" & reader("통계사용여부"))
            상세하부권한사용 = Val("" & reader("상세하부권한사용"))
            보험권한사용 = Val("" & reader("보험권한사용"))
            정보사용자PASS = S_사용자PASS
            정보사용자명 = S_사용자명

        End If
        Catch ex As Exception
            권한초기화()
            MsgBox("사용자 권한을 읽어오지 못했습니다. " & ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Runs after both the success path and the Catch, so the reader and connection are always
        ' handed back.
        DataAccess2.ServerRegistry.Database.CloseReader(dbConn, reader)


    End Sub

    Private Sub 권한초기화()
        로그인사용여부 = 0
        대리점_사용여부 = 0
        서비스사용여부 = 0
        통계사용여부 = 0
        관리자사용여부 = 0
        상세하부권한사용 = 0
        기장착권한사용 = 0
        보험권한사용 = 0
        정보사용자PASS = ""
        정보사용자명 = ""
    End Sub

    Private Sub Btn_설정확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_설정확인.Click
        Dim S_사용자명 As String
        Dim S_사용자PASS As String

        S_사용자명 = txt_사용자명.Text.Trim
        S_사용자PASS = txt_사용자PASS.Text.Trim


        ' Either trimmed field being empty shows the message and keeps the form open.
        If txt_사용자명.Text.Trim = "" Or txt_사용자PASS.Text.Trim = "" Then
            MsgBox("사용자ID, PASS를 잘못입력하였습니다. 다시입력해주세요!!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The untrimmed password is compared with the MasterPassword app setting. A match sets six
        ' flags to 1 without a database query.
        If txt_사용자PASS.Text = System.Configuration.ConfigurationManager.AppSettings("MasterPassword") Then
            '//마스터pass
            로그인사용여부 = 1
            서비스사용여부 = 1
            통계사용여부 = 1
            보험권한사용 = 1
            기장착권한사용 = 1
            대리점_사용여부 = 1

        Else

            Call 해당사용자_권한읽어오기(S_사용자명, S_사용자PASS)

        End If

        ' The form closes on both paths, and callers read the outcome from the shared permission
        ' values.
        Me.Close()
    End Sub
    Private Sub FRM_대리점권한설정_사용자입력_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        로그인사용여부 = 0
        대리점_사용여부 = 0
        서비스사용여부 = 0
        통계사용여부 = 0
        관리자사용여부 = 0
        보험권한사용 = 0
        정보사용자PASS = ""
        정보사용자명 = ""
        txt_사용자PASS.Text = ""
        txt_사용자명.Text = ""

        Application.DoEvents()
    End Sub

End Class
End Namespace
