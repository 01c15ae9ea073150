' Saves card-terminal registration data entered on the form into two databases, and toggles which
' resident-number inputs are shown. 저장하기_KSNET checks TBRC_SETNET on Server06 for rows matching
' the current database name, then inserts a row that records whether one was found.
' 밴등록정보테이블에_KSNET정보_기록하기 looks up BAN_SETTING on Server01 by BranchNo and either updates that row
' or inserts a new one. Both methods report through GlobalState: on success SaveResult is set to
' 1, ResultCode to 5, and the form closes; on failure SaveResult is set to 0 and an error box is
' shown. The two checkbox handlers make the full-number and birth-date options exclusive.
Imports System.Data.SqlClient

Namespace ZENNENO
Partial Public Class frm_카드접수_KS_NET_CALL25
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal, e.g. O'Neil becomes
    ''' O''Neil. Nothing is passed back unchanged, and concatenating Nothing into a string adds an
    ''' empty string.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the TBRC_SETNET insert in three steps: a lookup keyed on the database name yields 100
    ''' or 0, the server's date-time is fetched to lead the values, and the affected-row count
    ''' decides success.
    ''' </summary>
    Public Sub 저장하기_KSNET()

        Dim DR11 As SqlDataReader = Nothing
        Dim CON11 As New SqlConnection
        Dim icnt_1 As Long = 0
        Dim strSQL As String = ""


        strSQL = " SELECT * FROM TBRC_SETNET"

        strSQL = strSQL & " WHERE SVGBN_S = '" & EscapeSql(AppGlobals.GlobalState.DatabaseName) & "'"


        ' Prefixing "0" makes an empty lookup result parse as zero: "" becomes "0" and then 0,
        ' while "12" becomes "012" and then 12. Non-numeric text would make Long.Parse throw.
        icnt_1 = Long.Parse("0" & DataAccess2.ServerRegistry.Server06.GetOneValue(strSQL))


        '입력한 카드거래처가 새로운 거래처라면 빈문자를 리턴할것이다.
        Dim ilcnt As Integer = 0
        ' A found row gives 100 and no row gives 0; this value is inserted right after
        ' DuplicateCount.
        If icnt_1 > 0 Then
            ilcnt = 100
        Else
            ilcnt = 0
        End If

        ' The timestamp comes from the database server rather than the local clock, and it is the
        ' first inserted value.
        Dim yyyymmdd As String = DataAccess2.ServerRegistry.Server06.GetSqlDateTime()

        strSQL = ""

        strSQL = "INSERT INTO TBRC_SETNET(ksrcbn,ksrcnm,ksmstb,kspwd,svgbn_s,crgbn_s,mcgbn_s,bsgbn_s,itmbn_s,ttgbn_s,tyymm_s,asgbn_s,bangbn,regdt,kslevel,a_lvstr,B_lvstr,ksgubun,clgbn,ksstatus,rtsedt,gubun,han_tra,Tid,Mid32)"
        strSQL = strSQL & " Values ("
        strSQL = strSQL & "'" & yyyymmdd & "', "
        ' Each text value has its hyphens removed before quote doubling, e.g. "123-45-67890"
        ' becomes "1234567890". DuplicateCount, ilcnt, StatusCode and BranchNo are appended
        ' without escaping.
        strSQL = strSQL & "'" & EscapeSql(MerchantNo.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(AppGlobals.GlobalState.DatabaseName.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(TerminalId.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(CardNo.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(BusinessRegNo.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(Amount.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(OwnerName.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(CardCompany.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(ApprovalTime.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(Memo2.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(CardType.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(BusinessNo.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(ShopName.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(ShopAddress.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & EscapeSql(CardNumber.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & DuplicateCount & "', "
        strSQL = strSQL & "'" & ilcnt & "', "
        strSQL = strSQL & "'" & EscapeSql(Memo.Replace("-", "")) & "', "
        strSQL = strSQL & "'" & AppGlobals.GlobalState.StatusCode & "', "
        strSQL = strSQL & "'" & BranchNo & "' )"

        Dim i2 As Long = DataAccess2.ServerRegistry.Server06.ExecuteSQL(strSQL)

        ' Success needs at least one affected row. Otherwise the form stays open and shows the
        ' error box.
        If i2 > 0 Then
            AppGlobals.GlobalState.SaveResult = 1 : AppGlobals.GlobalState.ResultCode = 5
            Me.Close()
        Else
            AppGlobals.GlobalState.SaveResult = 0
            MsgBox("ks.net 등록시 오류가 발생하였습니다.", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Keeps one BAN_SETTING row per BranchNo: an existing row is overwritten, otherwise a row with
    ''' the same field values is inserted.
    ''' </summary>
    Public Sub 밴등록정보테이블에_KSNET정보_기록하기()

        Dim DR11 As SqlDataReader = Nothing
        Dim CON11 As New SqlConnection
        Dim icnt_1 As Long = 0
        Dim strSQL As String = ""


        strSQL = " SELECT * FROM BAN_SETTING"

        ' BranchNo is appended without quotes, so it is compared as written.
        strSQL = strSQL & " WHERE BAN_CODE = " & BranchNo

        ' The same "0" prefix rule applies here, so an empty result means no row exists and the
        ' insert branch runs.
        icnt_1 = Long.Parse("0" & DataAccess2.ServerRegistry.Server01.GetOneValue(strSQL))

        '입력한 카드거래처가 새로운 거래처라면 존재하지 않을것이다.
        If icnt_1 > 0 Then

            Dim ymd As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()
            strSQL = ""

            strSQL = "UPDATE BAN_SETTING SET "
            strSQL = strSQL & "BAN_NAME='" & EscapeSql(AppGlobals.GlobalState.VanName.Replace("-", "")) & "', "
            strSQL = strSQL & "BAN_WA='" & EscapeSql(AppGlobals.GlobalState.DatabaseName.Replace("-", "")) & "', "
            strSQL = strSQL & "CARDGB='카드 결재' , "
            strSQL = strSQL & "SVGBN_S='" & EscapeSql(BusinessRegNo.Replace("-", "")) & "', "
            strSQL = strSQL & "CRGBN_S='" & EscapeSql(Amount.Replace("-", "")) & "', "
            strSQL = strSQL & "MCGBN_S='" & EscapeSql(OwnerName.Replace("-", "")) & "', "
            strSQL = strSQL & "BSGBN_S='" & EscapeSql(CardNumber.Replace("-", "")) & "', "
            strSQL = strSQL & "ITMBN_S='" & EscapeSql(CardCompany.Replace("-", "")) & "', "
            strSQL = strSQL & "TTGBN_S='" & EscapeSql(ApprovalTime.Replace("-", "")) & "', "
            strSQL = strSQL & "TYYMM_S='" & EscapeSql(Memo2.Replace("-", "")) & "', "
            strSQL = strSQL & "clgbn='1', "
            ' REGDT is the server date-time text followed directly by the VAN name with its
            ' hyphens removed, with no separator between the two.
            strSQL = strSQL & "REGDT='" & ymd & EscapeSql(AppGlobals.GlobalState.VanName.Replace("-", "")) & "' "

            strSQL = strSQL & " WHERE BAN_CODE = " & BranchNo

            Dim i4 As Long = DataAccess2.ServerRegistry.Server01.ExecuteSQL(strSQL)

            ' Unlike 저장하기_KSNET, any count other than -1 counts as success. An update that touches
            ' zero rows therefore still sets SaveResult to 1 and closes the form.
            If i4 <> -1 Then
                AppGlobals.GlobalState.SaveResult = 1 : AppGlobals.GlobalState.ResultCode = 5
                Me.Close()
            Else
                AppGlobals.GlobalState.SaveResult = 0
                MsgBox("ban테이블 수정시 오류가 발생하였습니다.", MsgBoxStyle.Critical)
            End If

            '-----------------------------------------------------------------------------------------------------------
            '입력한 카드거래처가 새로운 거래처라면 존재하지 않을것이다. 이제부터 insert해준다.
            '-----------------------------------------------------------------------------------------------------------

        Else

            Dim ymd As String = DataAccess2.ServerRegistry.Server01.GetSqlDateTime()
            strSQL = ""


            ' Writes BranchNo quoted as BAN_CODE, together with the same fields and the fixed
            ' CARDGB and CLGBN values that the update branch sets.
            strSQL = "INSERT INTO BAN_SETTING(BAN_CODE,BAN_NAME,BAN_WA,CARDGB,SVGBN_S,CRGBN_S,MCGBN_S,BSGBN_S,ITMBN_S,TTGBN_S,TYYMM_S,CLGBN,REGDT)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & BranchNo & "', "
            strSQL = strSQL & "'" & EscapeSql(AppGlobals.GlobalState.VanName.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(AppGlobals.GlobalState.DatabaseName.Replace("-", "")) & "', "
            strSQL = strSQL & "'카드 결재' ,"
            strSQL = strSQL & "'" & EscapeSql(BusinessRegNo.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(Amount.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(OwnerName.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(CardNumber.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(CardCompany.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(ApprovalTime.Replace("-", "")) & "', "
            strSQL = strSQL & "'" & EscapeSql(Memo2.Replace("-", "")) & "', "
            strSQL = strSQL & "'1', "
            strSQL = strSQL & "'" & ymd & EscapeSql(AppGlobals.GlobalState.VanName.Replace("-", "")) & "' )"


            Dim i4 As Long = DataAccess2.ServerRegistry.Server01.ExecuteSQL(strSQL)

            ' Uses the same -1 rule as the update branch.
            If i4 <> -1 Then
                AppGlobals.GlobalState.SaveResult = 1 : AppGlobals.GlobalState.ResultCode = 5
                Me.Close()
            Else
                AppGlobals.GlobalState.SaveResult = 0
                MsgBox("ban테이블 등록시 오류가 발생하였습니다.", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub OnFormLoad(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub OnFormKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub OnFormShown(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Acts only when the click leaves this box checked. It clears the birth-date box, shows the
    ''' second resident-number part and its separator, and hides the second terminal box. Unchecking
    ''' this box changes nothing else.
    ''' </summary>
    Private Sub OnFirstOptionMouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FullResidentNumberCheckBox.MouseUp
        If GetFullResidentNumberCheckBox().Checked = True Then
            GetBirthDateCheckBox().Checked = False
            GetResidentNumberPart2TextBox().Visible = True : GetResidentNumberSeparatorLabel().Visible = True : GetSecondTerminalTextBox().Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the handler above. A checked birth-date box clears the full-number box, hides the
    ''' second part and its separator, and shows the second terminal box, so at most one of the two
    ''' options stays checked.
    ''' </summary>
    Private Sub OnSecondOptionMouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BirthDateCheckBox.MouseUp
        If GetBirthDateCheckBox().Checked = True Then
            GetFullResidentNumberCheckBox().Checked = False
            GetResidentNumberPart2TextBox().Visible = False : GetSecondTerminalTextBox().Visible = True : GetResidentNumberSeparatorLabel().Visible = False
        End If
    End Sub

    Private Sub OnFormClosing(sender As Object, e As System.EventArgs)

    End Sub
End Class
End Namespace
