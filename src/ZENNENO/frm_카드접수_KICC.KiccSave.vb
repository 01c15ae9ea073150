Imports System.Web
Imports System.Data.SqlClient
Imports CefSharp
Imports AppGlobals
Imports DataAccess2
Imports ScriptTools

Namespace ZENNENO
Partial Public Class frm_카드접수_KICC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' KICC정보 테이블에 저장하기
    ''' </summary>
    Public Sub 저장하기_KICC_20240517()

        Dim da As SqlDataReader = Nothing
        Dim con As New System.Data.SqlClient.SqlConnection
        Dim sql As String
        Dim resValue As Long = 0

        sql = ""
        sql = sql & vbNewLine & "  SELECT   "
        sql = sql & vbNewLine & "          COUNT(idx)  AS  cnt "
        sql = sql & vbNewLine & "    FROM     SJ_KICC_CreditCard_Sign  "
        sql = sql & vbNewLine & "   WHERE    1=1  "
        sql = sql & vbNewLine & "     AND    (Txt_SaUpJa_No = '" & Replace(DatabaseName, "'", "''") & "') "
        resValue = Long.Parse("0" & ServerRegistry.SqlExecutor.GetOneValue(sql))



        Dim PkupCnt As Integer = 0
        If resValue > 0 Then
            PkupCnt = 100
        Else
            PkupCnt = 0
        End If


        Dim sqlDateTime = ServerRegistry.SqlExecutor.GetSqlDateTime()

        sql = ""
        sql = sql & vbNewLine & "insert into SJ_KICC_CreditCard_Sign ( "
        sql = sql & vbNewLine & "     Txt_SangHo  "
        sql = sql & vbNewLine & "    ,Txt_SaUpJa_No  "
        sql = sql & vbNewLine & "    ,Txt_Counter  "
        sql = sql & vbNewLine & "    ,Txt_MEMBER_NAME  "
        sql = sql & vbNewLine & "    ,Txt_HP1  "
        sql = sql & vbNewLine & "    ,Txt_HP2  "
        sql = sql & vbNewLine & "    ,Txt_EMAIL  "
        sql = sql & vbNewLine & "    ,WRITEDAY  "
        sql = sql & vbNewLine & "    ,Txt_DanJiMyung  "
        sql = sql & vbNewLine & "    ,Combo_StateName  "
        sql = sql & vbNewLine & "    ,Txt_CityName  "
        sql = sql & vbNewLine & "    ,Txt_BungJi  "
        sql = sql & vbNewLine & "    ,Txt_DongName  "
        sql = sql & vbNewLine & "    ,Txt_BuildName  "
        sql = sql & vbNewLine & "    ,Txt_YooPyung  "
        sql = sql & vbNewLine & "    ,Radio_Gubun  "
        sql = sql & vbNewLine & "    ,Txt_SP_ID  "
        sql = sql & vbNewLine & "    ,Txt_Op_Name  "
        sql = sql & vbNewLine & "    ,Txt_Op_Phone  "
        sql = sql & vbNewLine & "    ,PointCardNo  "
        sql = sql & vbNewLine & "    ,Sign_Image  "
        sql = sql & vbNewLine & "    ,Pdf_FileName  "
        sql = sql & vbNewLine & ")  "
        sql = sql & vbNewLine & "VALUES  ("
        sql = sql & vbNewLine & " '" & _cardNumberFirst.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & DatabaseName.Replace("-", "").Replace("'", "''") & "' "
        sql = sql & vbNewLine & ",'" & _approvalUser.Replace("-", "").Replace("'", "''") & "' "
        sql = sql & vbNewLine & ",'" & _accountInput.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _businessNumber.Replace("-", "").Replace("'", "''") & "' "
        sql = sql & vbNewLine & ",'" & _accountNumber.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _cardHolderName.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & sqlDateTime & "' "
        sql = sql & vbNewLine & ",'" & _formValue09.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _formValue11.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _contactName.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _formValue14.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _formValue16.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _formValue17.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _formValue18.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _cardPassword.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & _duplicateCount & "' "
        sql = sql & vbNewLine & "," & PkupCnt & " "
        sql = sql & vbNewLine & ",'" & Replace(_emailAddress, "'", "''") & "' "
        sql = sql & vbNewLine & ",'" & _formValue21.Replace("'", "") & "' "
        sql = sql & vbNewLine & ",'" & g_UserCode & "' "
        sql = sql & vbNewLine & ",'" & _formNumber01 & "' "
        sql = sql & vbNewLine & ")  "

        If ServerRegistry.SqlExecutor.ExecuteSQL(sql) > 0 Then
            g_카드사용가능 = 1
            g_오류처리구분 = 7
        Else
            g_카드사용가능 = 0
            MsgBox("정보 저장에 실패했습니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    Public Function 사업자등록번호_중복여부() As Boolean
        Dim restate As Boolean


        If _businessNumber.Trim = "" Then


        Else

            _duplicateCount = 0

            g_검색 = "
                             SELECT   count(idx)   "
            g_검색 = g_검색 & vbNewLine & "    FROM     SJ_KICC_CreditCard_Sign  with(nolock)  "
            g_검색 = g_검색 & vbNewLine & "  WHERE    1=1  "
            g_검색 = g_검색 & vbNewLine & "     AND  Txt_SaUpJa_No ='" & Replace(_businessNumber, "'", "''") & "' "

            _duplicateCount = Long.Parse("0" & ServerRegistry.SqlExecutor.GetOneValue(g_검색))

            If _duplicateCount > 0 Then


                restate = True
                g_Message = _businessNumber & _duplicateCount
            Else
                restate = False

            End If
        End If

        Return restate
    End Function


    Private Sub HandleLoad(sender As Object, e As EventArgs)
    End Sub

    Private Sub HandleActivated(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleClosed(sender As Object, e As EventArgs)

    End Sub

    <System.Runtime.InteropServices.ComVisible(True)>
    Public Class ScriptInterface  '사업자주소 API 사용
        Sub wwwCallBackPostDaumResult(sOkFlag01 As String, sXmlResult As String)
            If sOkFlag01 = "1" Then
                g_AddressPossible = False
                g_Api_Para우편번호 = ""
                g_Api_Para도로명 = ""
            Else
                g_AddressPossible = True
                g_Api_Para우편번호 = ExtractBetween(sXmlResult, "postNo")
                g_Api_Para도로명 = ExtractBetween(sXmlResult, "fullAddr")


            End If
            My.Forms.frm_카드접수_KICC.카드_주소검색_결과처리()
        End Sub
    End Class

End Class
End Namespace
