Namespace ResidentNumbers
Module ResidentNumberChecker

    Private Function FilterAllowedChars(ByVal strArg As String) As String

        Dim iLen As Integer
        Dim strTemp As String
        Dim strRet As String = ""
        Dim i As Integer
        Dim chkrtn As Boolean = True

        ' Only the first 100 characters are examined; anything after them is ignored. A Nothing
        ' argument throws here.
        If strArg.Length > 100 Then
            strArg = strArg.Substring(0, 100)
        End If

        iLen = strArg.Length

        For i = 0 To iLen - 1

            strTemp = strArg.Substring(i, 1)
            ' Keeps only characters equal to one of the ten table entries. IsValidIdNumber parses
            ' each kept character with Integer.Parse, so every entry must be a single decimal
            ' digit.
            Select Case strTemp
                Case StringTable.StringTable.GetResourceString(1393732), StringTable.StringTable.GetResourceString(1393738), _
                     StringTable.StringTable.GetResourceString(1393744), StringTable.StringTable.GetResourceString(1393750), _
                     StringTable.StringTable.GetResourceString(1393756), StringTable.StringTable.GetResourceString(1393762), _
                     StringTable.StringTable.GetResourceString(1393768), StringTable.StringTable.GetResourceString(1393774), _
                     StringTable.StringTable.GetResourceString(1393780), StringTable.StringTable.GetResourceString(1393786)
                    chkrtn = True
                Case Else
                    chkrtn = False
            End Select

            If chkrtn Then
                strRet = strRet & strTemp
            End If

        Next

        Return strRet

    End Function

    ''' <summary>
    ''' Separators in the input are dropped before the length check. Returns False rather than
    ''' throwing for any wrong length.
    ''' </summary>
    Public Function IsValidIdNumber(ByVal strRegNo As String) As Boolean

        Dim strTmp As String
        strTmp = FilterAllowedChars(strRegNo)
        '길이 검사
        If strTmp.Length <> 13 Then Return False

        Dim strFst As String = strTmp.Substring(0, 1)
        Dim strSec As String = strTmp.Substring(1, 1)
        Dim strTrd As String = strTmp.Substring(2, 1)
        Dim strFth As String = strTmp.Substring(3, 1)
        Dim strFfh As String = strTmp.Substring(4, 1)
        Dim strSxh As String = strTmp.Substring(5, 1)
        Dim strSvh As String = strTmp.Substring(6, 1)
        Dim strEgh As String = strTmp.Substring(7, 1)
        Dim strNth As String = strTmp.Substring(8, 1)
        Dim strTno As String = strTmp.Substring(9, 1)
        Dim strElv As String = strTmp.Substring(10, 1)
        Dim strTwl As String = strTmp.Substring(11, 1)
        Dim strThn As String = strTmp.Substring(12, 1)

        Dim iFst As Integer = Integer.Parse(strFst)
        Dim iSec As Integer = Integer.Parse(strSec)
        Dim iTrd As Integer = Integer.Parse(strTrd)
        Dim iFth As Integer = Integer.Parse(strFth)
        Dim iFfh As Integer = Integer.Parse(strFfh)
        Dim iSxh As Integer = Integer.Parse(strSxh)
        Dim iSvh As Integer = Integer.Parse(strSvh)
        Dim iEgh As Integer = Integer.Parse(strEgh)
        Dim iNth As Integer = Integer.Parse(strNth)
        Dim iTno As Integer = Integer.Parse(strTno)
        Dim iElv As Integer = Integer.Parse(strElv)
        Dim iTwl As Integer = Integer.Parse(strTwl)
        Dim iThn As Integer = Integer.Parse(strThn)

        Dim iCheck As Long

        ' Weights 2 to 9, then 2 to 5, over the first twelve digits. For 800101123456 the sum is
        ' 122, 122 Mod 11 = 1, (11 - 1) Mod 10 = 0, so the thirteenth digit must be 0.
        iCheck = (2L * iFst + 3 * iSec + 4 * iTrd + 5 * iFth + 6 * iFfh + 7 * iSxh + 8 * iSvh + 9 * iEgh + 2 * iNth + 3 * iTno + 4 * iElv + 5 * iTwl)
        ' Mod binds tighter than subtraction. The result is always 0 to 9, and a remainder of 0
        ' gives 1.
        iCheck = (11 - iCheck Mod 11) Mod 10
        '검증숫자 체크
        If iCheck <> iThn Then Return False

        '개월 체크
        Dim strTmp1 As String = strTrd + strFth
        Dim iTmp1 As Integer = Integer.Parse(strTmp1)
        If iTmp1 < 1 Or iTmp1 > 12 Then Return False

        '일 체크
        strTmp1 = strFfh + strSxh
        iTmp1 = Integer.Parse(strTmp1)
        ' Any day from 1 to 31 passes for every month, so 0231 is accepted.
        If iTmp1 < 1 Or iTmp1 > 31 Then Return False

        strTmp1 = strSvh
        iTmp1 = Integer.Parse(strTmp1)
        ' Only 0 and 9 are rejected in the seventh position.
        If iTmp1 = 0 Or iTmp1 = 9 Then Return False

        Return True
    End Function
End Module
End Namespace
