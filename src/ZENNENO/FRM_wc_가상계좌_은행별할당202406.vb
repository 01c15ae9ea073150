' Hands out and takes back virtual accounts for a dealer. 가상계좌_start stores the caller's names,
' and a bank button passes its Tag as the bank name, with the stored dealer name, to
' 해당은행_가상계좌번호_할당하기. That method counts the '대기' rows in 계좌이체_가상계좌서비스, marks one as '할당', reads it
' back, and copies the result into 계좌이체_가상계좌연결테이블. wc가상계좌연결테이블_할당취소하기 sets a service row back to
' '대기'. Every statement is built in the shared GlobalState.ComSqlA and run on
' ServerRegistry.Server11 after ReportBuilder.ConfigureSecondaryServer.
Imports System.Data.SqlClient
Imports App.DataAccess
Imports AppGlobals
Imports AppSettings
Imports DataAccess2


Namespace ZENNENO
Public Class FRM_wc_가상계좌_은행별할당202406

    Dim dt대리점코드 As DataTable
    Dim da대리점코드 As SqlDataAdapter

    Dim S_가상대리점명 As String = ""
    Dim S_가상상점명 As String = ""
    Dim S_가상기사명 As String = ""
    Dim S_가상자동이체계좌번호 As String = ""
    Dim S_가상자동이체은행 As String = ""
    Dim I_할당은행코드 As Integer = 0

    ''' <summary>
    ''' The click handler reads S_가상대리점명, so this must run before a bank button is pressed, or the
    ''' dealer name sent is "". S_사용자명 is kept in S_가상자동이체은행, and the account number and bank code
    ''' are reset.
    ''' </summary>
    Public Sub 가상계좌_start(S_대리점명 As String, S_상점명 As String, S_기사명 As String, S_사용자명 As String, I_할당종류 As Integer)

        S_가상대리점명 = S_대리점명
        S_가상상점명 = S_상점명
        S_가상자동이체계좌번호 = ""

        S_가상자동이체은행 = S_사용자명
        S_가상기사명 = S_기사명
        I_할당은행코드 = 0

    End Sub


    Private Sub FRM_wc_가상계좌_은행별할당202406_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Btn_신한_Click(sender As Object, e As EventArgs) Handles ShinhanButton.Click

        ' The button's Tag carries the bank name, converted late-bound to String.
        Dim S_요구은행명 As String = sender.Tag
        '선택한 은행의 접속테이블에 빈 계좌번호를 할당해준다.
        해당은행_가상계좌번호_할당하기(S_요구은행명, S_가상대리점명)

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' literal; O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub wc가상계좌연결테이블_할당취소하기(S_계좌번호 As String, s_대리점명 As String, s_상점명 As String, s_기사명 As String, s_가상계좌사용자종류 As String)

        ReportBuilder.ConfigureSecondaryServer()

        Dim S_요구사장명 As String = ""
        Dim S_요구사장폰번호 As String = ""
        Dim S_요구기사명 As String = ""

        GlobalState.ComSqlA = ""
        GlobalState.ComSqlA = " Update 계좌이체_가상계좌서비스 "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Set 사용여부='대기' "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Where 계좌번호='" & SqlText(S_계좌번호) & "' "

        ' For any other user kind, only the account number and dealer name filter the update, so
        ' every matching row of that account and dealer is set back to '대기'.
        If s_가상계좌사용자종류 = "상점" Then
            GlobalState.ComSqlA = GlobalState.ComSqlA & " And 상점명='" & SqlText(s_상점명) & "' "
        ElseIf s_가상계좌사용자종류 = "기사" Then
            GlobalState.ComSqlA = GlobalState.ComSqlA & " And 기사명='" & SqlText(s_기사명) & "' "
        End If

        ' The dealer filter is added for every user kind, after the optional store or driver
        ' filter.
        GlobalState.ComSqlA = GlobalState.ComSqlA & " And 대리점명='" & SqlText(s_대리점명) & "' "

        ' Only a return of -1 is treated as failure; any other count, zero included, passes
        ' silently.
        If ServerRegistry.Server11.ExecuteSQL(GlobalState.ComSqlA) = -1 Then
            MsgBox("계좌이체_가상계좌서비스 할당취소에서 오류 발생!!", MsgBoxStyle.Critical)
        Else

        End If

    End Sub

    Public Sub 해당은행_가상계좌번호_할당하기(S_선택은행 As String, S_대리점명 As String)

        ReportBuilder.ConfigureSecondaryServer()

        '계좌이체_가상계좌서비스 테이블에서 사용가능한 계좌번호의 수를 찾는다.
        GlobalState.ComSqlA = "SELECT COUNT(*) AS CNT "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " FROM 계좌이체_가상계좌서비스"
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Where 계좌번호<>''  "

        GlobalState.ComSqlA = GlobalState.ComSqlA & " And 사용여부='대기'"

        ' If the count is zero the method stops before any UPDATE, so no row or link is touched.
        Dim I_잔여계좌수 As Integer = ServerRegistry.Server11.GetOneValue(GlobalState.ComSqlA)

        If Val(I_잔여계좌수) = 0 Then

            MsgBox("사용가능한 계좌번호가 없습니다", MsgBoxStyle.Critical)
            Exit Sub

        End If

        Dim S_가상계좌번호 As String = ""
        S_가상계좌번호 = "SELECT TOP 1  계좌번호"

        GlobalState.ComSqlA = ""
        GlobalState.ComSqlA = " Update 계좌이체_가상계좌서비스 "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Set 사용여부='할당' "
        ' The account value comes from Defaults.UpdateUrl, so a row changes only when it equals
        ' that value, is '대기', and is the row the TOP 1 subquery returns.
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Where 계좌번호='" & SqlText(Defaults.UpdateUrl) & "'"
        GlobalState.ComSqlA = GlobalState.ComSqlA & " And 사용여부='대기' "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " And 계좌번호 In (" & S_가상계좌번호 & " FROM 계좌이체_가상계좌서비스 Where 사용여부='대기')"
        ' After a failure the method still goes on to read the row back.
        If ServerRegistry.Server11.ExecuteSQL(GlobalState.ComSqlA) = -1 Then
            MsgBox("계좌이체_가상계좌서비스 UPDATE에서 오류 발생!!", MsgBoxStyle.Critical)
        End If

        '할당된 계좌번호를 선택하여 가상계좌연결테이블에 업데이트 한다.
        Dim sqlReader As SqlDataReader = Nothing
        Dim sqlConn As New SqlConnection

        GlobalState.ComSqlA = "SELECT 계좌번호,사용여부 "
        GlobalState.ComSqlA = GlobalState.ComSqlA & " FROM 계좌이체_가상계좌서비스"
        GlobalState.ComSqlA = GlobalState.ComSqlA & " Where 계좌번호='" & SqlText(Defaults.UpdateUrl) & "'"

        Defaults.LastUpdateTicks = 0
        Try
            Call ServerRegistry.Server11.GetReader(sqlConn, GlobalState.ComSqlA, sqlReader)
            While (sqlReader.Read())
                '해당하는 가상계좌번호와 사용여부를 읽어온다.
                Defaults.LastUpdateTicks = Val("0" & sqlReader("계좌번호"))
                Defaults.ServerVersion = CStr(sqlReader("사용여부"))

            End While
            ' The reader is closed on both paths; on error the method exits before the link table
            ' is touched.
            Call ServerRegistry.Server01.CloseReader(sqlConn, sqlReader)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call ServerRegistry.Server01.CloseReader(sqlConn, sqlReader)
            Exit Sub
        End Try

        If Defaults.LastUpdateTicks > 0 Then

            GlobalState.ComSqlA = ""
            GlobalState.ComSqlA = " Update 계좌이체_가상계좌연결테이블 "
            GlobalState.ComSqlA = GlobalState.ComSqlA & " Set "
            GlobalState.ComSqlA = GlobalState.ComSqlA & " 거래처명='" & SqlText(GlobalState.U_Sangho_GW) & "',"
            GlobalState.ComSqlA = GlobalState.ComSqlA & "대리점명='" & SqlText(S_대리점명) & "',"
            GlobalState.ComSqlA = GlobalState.ComSqlA & " 사용여부='할당'"
            ' ServerPort 1 or 2 sets 은행번호 to that value, with the bank name and change time. Any
            ' other value updates only 거래처명, 대리점명 and 사용여부.
            Select Case Defaults.ServerPort
                Case 1
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 은행명='" & SqlText(S_선택은행) & "'"
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 은행번호=1"
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 변경일시=GETDATE()"
                Case 2
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 은행명='" & SqlText(S_선택은행) & "'"
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 은행번호=2"
                    GlobalState.ComSqlA = GlobalState.ComSqlA & ", 변경일시=GETDATE()"
            End Select

            ' The number is joined without quotes, so 가상계좌번호 is matched as a numeric value.
            GlobalState.ComSqlA = GlobalState.ComSqlA & " Where 가상계좌번호=" & Defaults.LastUpdateTicks
            If ServerRegistry.Server11.ExecuteSQL(GlobalState.ComSqlA) = -1 Then
                MessageBox.Show("계좌번호 오류 - " & Defaults.LastUpdateTicks)
            End If

        End If


    End Sub

End Class
End Namespace
