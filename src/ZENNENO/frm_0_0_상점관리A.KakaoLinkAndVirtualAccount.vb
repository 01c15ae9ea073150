' Partial store-management form code that handles four things: Kakao link settings, checked rows
' in the store grid, connection settings for a second database server, and store balance totals.
' Kakao link values pass through GlobalState. The read method loads them from tbl_shopinfo, the
' checkbox handler sets the priority, and the record method writes them back through a chain of
' UPDATEs on Server01 that stops at the first -1 result. Queries filter on OperatorId, StoreCode
' and _selectedStoreId. Defaults.RetryCount = 1 switches which balance columns are summed and
' which dialog opens.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports CefSharp
Imports System.Drawing.Printing
Imports AppGlobals
Imports AppSettings
Imports App.Configuration
Imports DataAccess2


Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the ByRef flag to True when the text has nothing but digits and spaces. For example,
    ''' "123" and " 12 " give True, while "12a" leaves "a" and gives False. On empty input it exits
    ''' without touching the flag, so the caller's earlier value stays.
    ''' </summary>
    Public Sub 상점id_표시_구분하기(s_id구분 As String, ByRef b_숫자구성인가 As Boolean)

        If s_id구분 = "" Then
            Exit Sub
        End If

        ' The parameter is ByVal, so removing each digit changes only the local copy and never the
        ' caller's string.
        s_id구분 = s_id구분.Replace("1", "")
        s_id구분 = s_id구분.Replace("2", "")
        s_id구분 = s_id구분.Replace("3", "")
        s_id구분 = s_id구분.Replace("4", "")
        s_id구분 = s_id구분.Replace("5", "")
        s_id구분 = s_id구분.Replace("6", "")
        s_id구분 = s_id구분.Replace("7", "")
        s_id구분 = s_id구분.Replace("8", "")
        s_id구분 = s_id구분.Replace("9", "")
        s_id구분 = s_id구분.Replace("0", "")

        If s_id구분.Trim = "" Then
            b_숫자구성인가 = True
        Else
            b_숫자구성인가 = False
        End If


    End Sub

    ''' <summary>
    ''' Sets GlobalState.회원id before the modal dialog opens, so the dialog runs for the current
    ''' operator.
    ''' </summary>
    Private Sub OpenVirtualAccountDialog(eventSender As Object, eventArgs As EventArgs)
        GlobalState.회원id = OperatorId
        Frm_상점시범충전.ShowDialog()
        Frm_상점시범충전.Close()
    End Sub

    ''' <summary>
    ''' Loads the link priority and link number of the selected store into GlobalState. It shows
    ''' nothing on screen; any display comes from callers that read those globals.
    ''' </summary>
    Public Sub 상점_카카오연동코드_읽어서표시하기_20180801()


        Dim information_read As SqlClient.SqlDataReader = Nothing
        Dim pub_sqlconn As SqlClient.SqlConnection = New SqlClient.SqlConnection

        Dim sql_문자열 As String = ""

        sql_문자열 = "SELECT ISNULL(s_카카오연동순위,0) as 카카오연동순위, ISNULL(s_카카오연동번호,0) as 카카오연동번호 "
        sql_문자열 = sql_문자열 & "  FROM tbl_shopinfo "
        sql_문자열 = sql_문자열 & " WHERE l_카카오id = " & _selectedStoreId & "  "


        ' Resetting first means that when no row matches or the query throws, the globals hold 0
        ' and an empty string rather than values from an earlier store.
        GlobalState.카카오연동순위 = 0
        GlobalState.카카오연동번호 = ""


        Try

            ServerRegistry.Server01.GetReader(pub_sqlconn, sql_문자열, information_read)

            ' Only the first row is used, because Exit Do leaves after one read. ISNULL turns a
            ' null link number into 0, which then lands in a string global.
            Do Until information_read.Read = False
                GlobalState.카카오연동순위 = information_read("카카오연동순위")
                GlobalState.카카오연동번호 = information_read("카카오연동번호")
                Exit Do
            Loop

            ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)

        Catch ex As Exception

            ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)

            ' Failures are not shown to the user; they are logged together with the SQL text that
            ' was run.
            RecordLoader.InsertLogEntry("상점_카카오연동코드_읽어서표시하기_20180801", "시작", StoreCode, RecordLoader.objmsgSTR.str_DB, 0, sql_문자열)
        End Try

    End Sub

    ''' <summary>
    ''' Checking the box sets priority 1 and shows the code box and its label. Unchecking hides
    ''' them, blanks the code and sets priority 0, so 카카오연동_기록하기_20180914 later sees no link.
    ''' </summary>
    Private Sub OnKakaoLinkCheckChanged(sender As Object, e As EventArgs)
        If GetKakaoLinkCheckBox().Checked = True Then
            GlobalState.카카오연동순위 = 1
            GetKakaoLinkCodeTextBox().Visible = True
            GetStatusLabel4().Visible = True
        Else
            GetKakaoLinkCheckBox().Checked = False
            GetKakaoLinkCodeTextBox().Visible = False
            GetStatusLabel4().Visible = False

            GetKakaoLinkCodeTextBox().Text = ""
            GlobalState.카카오연동순위 = 0
        End If
    End Sub



    ''' <summary>
    ''' Writes the Kakao link in three steps, and the order matters. First it detaches the selected
    ''' store id from tbl_logininfo. Then it clears matching link data on other shops. Finally, if
    ''' the priority is 1, it marks every linked shop row that has this link number.
    ''' </summary>
    Public Sub 카카오연동_기록하기_20180914()

        GlobalState.카카오연동번호 = GetKakaoLinkCodeTextBox().Text.ToUpper


        ' Accepted codes contain "+82" and are 13 characters long after trimming: "+82" plus ten
        ' more characters. Anything else blanks the box and drops the priority to 0, which skips
        ' the last step.
        If GlobalState.카카오연동번호.IndexOf("+82") >= 0 And GlobalState.카카오연동번호.Trim().Length = 13 Then

        Else
            GetKakaoLinkCodeTextBox().Text = ""
            GlobalState.카카오연동순위 = 0
        End If

        ' A -1 from ExecuteSQL ends the method here, so the later updates never run against a
        ' half-applied state.
        GlobalState.str_변경sql = "UPDATE tbl_logininfo SET l_카카오id = null "
        GlobalState.str_변경sql = GlobalState.str_변경sql & " WHERE s_shopcode = '" & Replace(OperatorId, "'", "''") & "'    AND s_사업자번호 = '" & Replace(StoreCode, "'", "''") & "'    AND l_카카오id = " & _selectedStoreId & " "

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_변경sql) = -1 Then
            Exit Sub
        Else

        End If


        GlobalState.str_변경sql = ""

        ' Clears the link only on rows with a different shopcode. Those rows must also share the
        ' business number, the same link number and priority, and the selected store id.
        GlobalState.str_변경sql = GlobalState.str_변경sql & " UPDATE tbl_shopinfo SET s_카카오연동번호 = null, "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "                        s_카카오연동순위 = null "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "  WHERE 1 = 1 "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "    AND s_shopcode != '" & Replace(OperatorId, "'", "''") & "' "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "    AND s_사업자번호 = '" & Replace(StoreCode, "'", "''") & "' "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "    AND s_카카오연동번호 = '" & Replace(GlobalState.카카오연동번호, "'", "''") & "' "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "    AND s_카카오연동순위 = '" & GlobalState.카카오연동순위 & "' "
        GlobalState.str_변경sql = GlobalState.str_변경sql & "    AND l_카카오id = " & _selectedStoreId & " "
        GlobalState.str_변경sql = GlobalState.str_변경sql & " "

        If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_변경sql) = -1 Then
            Exit Sub

        Else

        End If


        ' The result of this last update is not checked, so a failure here does not stop anything.
        If GlobalState.카카오연동순위 = 1 Then
            GlobalState.str_변경sql = "UPDATE tbl_shopinfo SET s_카카오연동순위 = 1 WHERE s_카카오연동번호 = '" & Replace(GlobalState.카카오연동번호, "'", "''") & "' "
            GlobalState.str_변경sql = GlobalState.str_변경sql & "   AND l_카카오id IS NOT NULL "

            If ServerRegistry.Server01.ExecuteSQL(GlobalState.str_변경sql) = -1 Then

            Else

            End If
        End If

    End Sub

    Private Sub OnNoopClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoopLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnNoopPaint(sender As Object, e As PaintEventArgs)

    End Sub

    Public Sub BIT_연산하기_해당추가옵션_값_구하기_20180820()

        Dim int_10검색 As Integer = 0
        Dim int_성검색 As Integer = 0
        Dim int_0검색 As Integer = 0
        Dim int_1검색 As Integer = 0
        Dim int_2검색 As Integer = 0
        Dim int_3검색 As Integer = 0

    End Sub


    Public Sub BIT_연산하기_저장_합산구하기_20180820()

    End Sub

    ''' <summary>
    ''' Selects every grid row whose first cell is checked and clears selection on the rest.
    ''' _allSelected2 ends up True when at least one row is checked.
    ''' </summary>
    Public Sub 상점_상점선택된_CHECK_표시후_select_영역_표시하기20160706(ByRef I_최종CHECK라인 As Integer)


        Dim int_선택된건수 As Integer = 0
        Dim int_최종건수 As Integer = -1

        ' The layout is suspended so that all the per-row selection changes are applied in one
        ' layout pass.
        GetStoreGrid().SuspendLayout()

        _allSelected2 = False

        For int_Count As Integer = 0 To GetStoreGrid().RowCount - 1

            If GetStoreGrid().Rows(int_Count).Cells(0).Value = True Then
                int_선택된건수 += 1
                int_최종건수 = int_Count
                GetStoreGrid().Rows(int_Count).Selected = True

                _allSelected2 = True
            Else
                GetStoreGrid().Rows(int_Count).Selected = False
            End If

        Next

        ' When no row is checked, the input fields are cleared and the editing controls are
        ' re-enabled.
        If _allSelected2 = False Then
            상점_입력항목을clear하기(False)

            DeletePictureBox().Enabled = True
            _allSelected2 = False
            GetCodeLabel3().Visible = True
            DiscountCheckBox().Visible = True
            GetCodeLabel3().Enabled = True
            DiscountCheckBox().Enabled = True
            _allSelected = False

            FooterPanel().Enabled = True
            GetDetailPanel3().Enabled = True
            GetFooterLabel().Enabled = True
            GetSortCombo().Enabled = True
            GetSupplierCombo().Enabled = True
            GetSaveButton().Enabled = True
            GetSupplierCombo2().Enabled = True

        End If

        GetStoreGrid().ResumeLayout()

        ' The ByRef index is written only when exactly one row is checked. For example, if only
        ' row 3 is checked it gets 3. If rows 0 and 3 are checked, the caller's value is left
        ' unchanged.
        If int_선택된건수 = 1 Then
            I_최종CHECK라인 = int_최종건수
        Else
            int_최종건수 = -1
        End If


    End Sub

    ''' <summary>
    ''' Configures Server07 with port 1433, the host from ServerSetup.DatabaseHost(), a database
    ''' name built by concatenation, and credentials from the VirtualAccountDatabaseUser and
    ''' VirtualAccountDatabasePassword app settings. Only the values held when SetServer is called
    ''' reach Server07.
    ''' </summary>
    Public Sub 상점_DB_통합가상계좌열기()

        GlobalState.pub_db서버포트 = 1433
        GlobalState.pub_db서버IP = ServerLauncher.ServerSetup.DatabaseHost()

        Dim obj_DB앞자리 As Object = "DB__SHOP"
        Dim obj_DB뒷자리 As Object = "DATA"
        GlobalState.pub_db서버DB = Mid(obj_DB앞자리, 5, 4) & Mid(obj_DB뒷자리, 1, 4)

        GlobalState.pub_db서버포트 = 1433
        GlobalState.pub_db서버IP = ""

        Dim obj_IP1 As Object = "203.0."
        Dim obj_IP2 As Object = "113."
        Dim obj_IP3 As Object = "10"
        GlobalState.pub_db서버IP = ServerLauncher.ServerSetup.DatabaseHost()

        Dim obj_DB1 As Object = "SHOP"
        Dim obj_DB2 As Object = "_DB"
        Dim obj_DB3 As Object = "_MAIN"
        Dim obj_DB4 As Object = "01"
        GlobalState.pub_db서버DB = obj_DB1 & obj_DB2 & obj_DB3 & obj_DB4

        GlobalState.pub_db서버접속아이디 = System.Configuration.ConfigurationManager.AppSettings("VirtualAccountDatabaseUser")
        GlobalState.pub_db서버접속비밀 = System.Configuration.ConfigurationManager.AppSettings("VirtualAccountDatabasePassword")

        ServerRegistry.Server07.SetServer(GlobalState.pub_db서버IP, GlobalState.pub_db서버DB, GlobalState.pub_db서버접속아이디, GlobalState.pub_db서버접속비밀, GlobalState.pub_db서버포트)

    End Sub

    Public Sub 상점_통합해당은행계좌번호할당하기()

    End Sub

    ''' <summary>
    ''' Fills the virtual-account fields with fixed default text and clears the price input.
    ''' </summary>
    Public Sub 통합가상계좌_항목_초기화()
        DateLabel().Text = "신한은행"
        통합가상계좌_예금주().Text = "가상계좌"
        NameLabel().Text = "0000-0000-0000-0000"
        CategoryComboBox().Text = "088"
        PriceInput().Text = ""
    End Sub

    ''' <summary>
    ''' When Defaults.RetryCount is 1, it shows the deposit history dialog and disposes it
    ''' afterwards. Otherwise it shows the charge dialog, which is not disposed here.
    ''' </summary>
    Private Sub OnDepositHistoryClick(sender As Object, e As EventArgs)
        If Defaults.RetryCount = 1 Then
            frm_통합가상계좌_입출내역보기2018.ShowDialog()
            frm_통합가상계좌_입출내역보기2018.Dispose()

        Else
            Frm_상점충전하기.ShowDialog()

        End If
    End Sub

    Private Sub OnEmptyButtonClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows summed balances for the operator and business number. The first sum goes to the footer
    ''' label, and the second, in the other mode, goes to ErrorLabel.
    ''' </summary>
    Public Sub 상점_상점잔액읽어오기()

        Dim information_read As SqlClient.SqlDataReader = Nothing
        Dim pub_sqlconn As SqlClient.SqlConnection = New SqlClient.SqlConnection

        Dim INT_잔액총합액 As Integer = 0
        Dim sql_문자열 As String = ""
        ' RetryCount 1 sums t_차감잔액 and relabels the header. Any other value sums s_shop무통장잔액
        ' instead.
        If Defaults.RetryCount = 1 Then
            sql_문자열 = "SELECT ISNULL(SUM(t_차감잔액),0) AS 총합액 "
            GetHeaderLabel4().Text = "전체합계"

            GetHeaderLabel4().BackColor = Color.FromArgb(192, 255, 255)
            GetFooterLabel().BackColor = Color.FromArgb(192, 255, 255)

        Else
            sql_문자열 = "SELECT ISNULL(SUM(s_shop무통장잔액),0) AS 총합액 "
            GetFooterLabel().BackColor = Color.FromArgb(192, 255, 255)
        End If


        sql_문자열 = sql_문자열 & "  FROM tbl_shopinfo  WHERE s_shopcode = '" & Replace(OperatorId, "'", "''") & "'    AND s_사업자번호 = '" & Replace(StoreCode, "'", "''") & "' "
        sql_문자열 = sql_문자열 & "   AND 1 = 1 "

        ' _balance2 is reset before each query, so a store with no rows shows 0. After the method
        ' it holds the last sum read.
        _balance2 = 0

        Try
            ServerRegistry.Server01.GetReader(pub_sqlconn, sql_문자열, information_read)

            If information_read.Read Then
                _balance2 = information_read("총합액")
            End If
            ' The format keeps at least one digit: 1234567 shows as "1,234,567" and 0 shows as
            ' "0". If the query throws, this line is skipped and the label keeps its previous
            ' text.
            GetFooterLabel().Text = Format(_balance2, "###,###,###,##0")

            ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)
        Catch ex As Exception
            ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)

            RecordLoader.InsertLogEntry("상점_상점잔액읽어오기", "시작", StoreCode, RecordLoader.objmsgSTR.str_DB, 0, sql_문자열)
        End Try

        ' In RetryCount 1 mode the second figure is blanked. Otherwise s_shop실제잔액 is summed the
        ' same way, reusing the same connection object after the first reader is closed.
        If Defaults.RetryCount = 1 Then
            ErrorLabel().Text = ""
        Else
            INT_잔액총합액 = 0
            sql_문자열 = ""
            sql_문자열 = "SELECT ISNULL(SUM(s_shop실제잔액),0) AS 총합액 "

            sql_문자열 = sql_문자열 & "  FROM tbl_shopinfo  WHERE s_shopcode = '" & Replace(OperatorId, "'", "''") & "'    AND s_사업자번호 = '" & Replace(StoreCode, "'", "''") & "' "
            sql_문자열 = sql_문자열 & "   AND 1 = 1 "

            _balance2 = 0

            Try
                ServerRegistry.Server01.GetReader(pub_sqlconn, sql_문자열, information_read)

                If information_read.Read Then
                    _balance2 = information_read("총합액")
                End If

                ErrorLabel().Text = Format(_balance2, "###,###,###,##0")

                ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)
            Catch ex As Exception
                ServerRegistry.Server01.CloseReader(pub_sqlconn, information_read)

                RecordLoader.InsertLogEntry("상점_상점잔액읽어오기", "시작", StoreCode, RecordLoader.objmsgSTR.str_DB, 0, sql_문자열)
            End Try
        End If


    End Sub

End Class
End Namespace
