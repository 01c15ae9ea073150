' Replaces a driver's settlement-withdrawal payment setting in TALMETRA_지급관리지급설정. It first deletes
' that driver's existing rows of this payment type, then inserts one new row built from the form's
' inputs. Every text value passes through EscapeSqlText before it is concatenated into SQL and run
' on ServerRegistry.Server01.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames
Imports System.Reflection.Emit
Imports System.Web
Imports System.Web.UI
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace ZENNENO
Partial Public Class frm_0_0_기사관리_2025_01
    Inherits Form

    Dim 출금계좌별칭 As String

    Public Sub 출금계좌_삭제후_다시기록한다_20251013()

        ' Only rows of type '기사 정산금액출금' for DriverCode that were registered at or before the
        ' current minute are removed, and the next line also requires 거래처구분 to equal _driverCode.
        SSQL = "delete from TALMETRA_지급관리지급설정 Where 지급설정_지급구분 = '기사 정산금액출금' and 지급설정_거래처코드 = '" & EscapeSqlText(DriverCode) & "' and 지급설정_등록일자 <= '" & Format(Now, "yyyy-MM-dd HH:mm") & "' "
        SSQL = SSQL & " 		and	지급설정_거래처구분 = '" & EscapeSqlText(_driverCode) & "' and 지급설정_거래처코드 = '" & EscapeSqlText(DriverCode) & "'"
        ServerRegistry.Server01.ExecuteSQL(SSQL)

        ' An empty quantity becomes "0" so the last inserted value is never blank.
        If GetQuantityInput().Text = "" Then
            GetQuantityInput().TextNoComma = "0"
        End If

        BankName = GetNameTextBox2().Text
        AccountNumber = GetGradeComboBox().Text
        출금계좌별칭 = GetSearchTextBox3().Text
        Amount = GetQuantityInput().TextNoComma

        SSQL = "insert into TALMETRA_지급관리지급설정(지급설정_출금은행, 지급설정_거래처코드명, "
        SSQL = SSQL & "지급설정_거래처구분, 지급설정_지급구분, "
        SSQL = SSQL & "지급설정_거래처코드, 지급설정_원천세제외, "
        SSQL = SSQL & "지급설정_기사번호관리, 지급설정_별칭, 지급설정_기사번호, "
        SSQL = SSQL & "지급설정_업체번호, 지급설정_원천세포함)"
        SSQL = SSQL & " values("

        ' The copy values are used only when the defaults are blank, and these defaults become the
        ' first two inserted values.
        If Defaults.ServerRegion.Trim() = "" And BankNameCopy.Trim() <> "" Then
            Defaults.ServerRegion = BankNameCopy.Trim()
        End If
        If Defaults.ServerVersion.Trim() = "" And AccountNumberCopy.Trim() <> "" Then
            Defaults.ServerVersion = AccountNumberCopy.Trim()
        End If

        SSQL = SSQL & "'" & EscapeSqlText(Defaults.ServerRegion) & "', "
        SSQL = SSQL & "'" & EscapeSqlText(Defaults.ServerVersion) & "', "
        SSQL = SSQL & "'" & EscapeSqlText(_driverCode) & "', "
        SSQL = SSQL & "'기사 정산금액출금', "
        SSQL = SSQL & "'" & EscapeSqlText(DriverCode) & "', "
        SSQL = SSQL & "0, "

        ' The checkboxes map to a number: active unchecked gives 0 and clears expired, active
        ' alone gives 1, and both checked give 2.
        Dim val As Integer = 0
        If GetActiveCheckBox().Checked = True Then
            If GetExpiredCheckBox2().Checked = True Then
                val = 2
            Else
                val = 1
            End If
        Else
            GetExpiredCheckBox2().Checked = False
            val = 0
        End If

        ' Values are positional, so val lands in 지급설정_기사번호관리. Any added column must match in both
        ' lists.
        SSQL = SSQL & "'" & val & "', "
        SSQL = SSQL & "'" & EscapeSqlText(GetGradeComboBox().Text) & "', "
        SSQL = SSQL & "'" & EscapeSqlText(GetNameTextBox2().Text) & "', "
        SSQL = SSQL & "'" & EscapeSqlText(GetSearchTextBox3().Text) & "', "
        SSQL = SSQL & "'" & EscapeSqlText(GetQuantityInput().TextNoComma) & "'"
        SSQL = SSQL & ")"

        ServerRegistry.Server01.ExecuteSQL(SSQL)

    End Sub

    ''' <summary>
    ''' Doubles single quotes, so "a'b" becomes "a''b".
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
End Namespace
