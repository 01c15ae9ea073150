' Loads the company's own record (거래처구분 '자사' under the current company code) from 거래처등록 when the
' form opens, and shows it in the form's fields. The reader is closed before any control is
' filled, and most columns come back as empty strings when null.
Imports System.Data.SqlClient
Namespace ZENNENO
Public Class frm_KCP설정내용

    Private Sub 폼로드(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim R As SqlDataReader = Nothing
        Dim CN As New SqlConnection
        ' From here any failed step is skipped, so a failed query or read leaves the empty
        ' defaults in the fields.
        On Error Resume Next

        Dim SQL As String = ""
        SQL = "SELECT ISNULL(사업자명,'') AS 사업자명, "
        ' Left-pads the number with zeros to 10 characters, e.g. '1234567' becomes '0001234567'.
        SQL &= "        REPLICATE('0', 10 - LEN(사업자번호1)) + 사업자번호1 AS 사업자번호1, "
        SQL &= "        ISNULL(사업장주소,'') AS 사업장주소, "
        SQL &= "        ISNULL(대표자성명,'') AS 대표자성명, "
        SQL &= "        ISNULL(핸드폰,'') AS 핸드폰, "
        SQL &= "        ISNULL(전화번호1,'') AS 전화번호, "
        SQL &= "        ISNULL(사업자번호2,'') AS 사업자번호2, "
        SQL &= "        ISNULL(메모,'') AS 메모 "
        SQL &= "FROM     거래처등록 "
        SQL &= "WHERE   거래처구분 = '자사' AND 회사코드 = '" & CStr(AppGlobals.GlobalState.CompanyCode) & "' "

        Call DataAccess2.ServerRegistry.Database.GetReader(CN, SQL, R)

        Dim 사업자명 As String = "", 사업자번호1 As String = "", 사업자번호2 As String = "", 대표자성명 As String = ""
        Dim 사업장주소 As String = "", 사업장전화번호 As String = "", 사업장핸드폰 As String = "", 메모 As String = ""

        ' Only the first matching row is used.
        If R.Read Then
            사업자명 = R.Item("사업자명")
            사업자번호1 = R.Item("사업자번호1")
            사업장주소 = R.Item("사업장주소")
            대표자성명 = R.Item("대표자성명")
            사업장핸드폰 = R.Item("핸드폰")
            사업장전화번호 = R.Item("전화번호")
            사업자번호2 = R.Item("사업자번호2")
            메모 = R.Item("메모")
        End If
        Call DataAccess2.ServerRegistry.Database.CloseReader(CN, R)
        txt사업자명.Text = 사업자명

        If Len(사업자번호1) = 10 Then
            ' Splits into the 3-2-5 pattern, e.g. '1234567890' is shown as '123-45-67890'; any
            ' other length is shown as stored.
            msk사업자번호1.Text = Mid(사업자번호1, 1, 3) & "-" & Mid(사업자번호1, 4, 2) & "-" & Mid(사업자번호1, 6, 5)
        Else
            msk사업자번호1.Text = 사업자번호1
        End If

        txt사업장주소.Text = 사업장주소

        txt대표자성명.Text = 대표자성명

        msk핸드폰1.Text = 사업장핸드폰

        msk전화번호1.Text = 사업장전화번호

        txtCATID.Text = 사업자번호2

        txt메모.Text = 메모
        txt사업자명.Focus()
    End Sub

End Class
End Namespace
