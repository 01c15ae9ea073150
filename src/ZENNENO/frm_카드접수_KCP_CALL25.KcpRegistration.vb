Imports System.Runtime.InteropServices  '웹브라우저 스크립트 개체 사용시..

Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Web
Imports System.Windows.Forms

Imports CefSharp
Imports CefSharp.WinForms

Namespace ZENNENO
Partial Public Class frm_카드접수_KCP_CALL25
    Inherits System.Windows.Forms.Form

    Public Sub 밴등록정보테이블에_KCP정보_기록하기()
        Dim DtrPubCommon As SqlDataReader = Nothing
        Dim DbConPubCommon As New SqlConnection
        Dim recordCount As Long = 0
        Dim sql As String = ""

        sql = StringTable.StringTable.GetResourceString(1422152)
        sql = sql & StringTable.StringTable.GetResourceString(1422260) & CStr(PaymentAmount)

        recordCount = Long.Parse(StringTable.StringTable.GetResourceString(1422292) & DataAccess2.ServerRegistry.Database.GetOneValue(sql))
        If recordCount > 0 Then
            '계약일자 By 서버
            Dim 계약일자 As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

            sql = ""
            sql = StringTable.StringTable.GetResourceString(1422298)
            sql = sql & StringTable.StringTable.GetResourceString(1422348) & AppGlobals.GlobalState.RegistrationNumber.Replace(StringTable.StringTable.GetResourceString(1422368), "") & StringTable.StringTable.GetResourceString(1422374)
            sql = sql & StringTable.StringTable.GetResourceString(1422384) & AppGlobals.GlobalState.DatabaseName.Replace(StringTable.StringTable.GetResourceString(1422408), "") & StringTable.StringTable.GetResourceString(1422414)
            sql = sql & StringTable.StringTable.GetResourceString(1422424)
            sql = sql & StringTable.StringTable.GetResourceString(1422458)
            sql = sql & StringTable.StringTable.GetResourceString(1422494) & AppGlobals.GlobalState.RegistrationNumber.Replace(StringTable.StringTable.GetResourceString(1422512), "") & StringTable.StringTable.GetResourceString(1422518)
            sql = sql & StringTable.StringTable.GetResourceString(1422528)
            sql = sql & StringTable.StringTable.GetResourceString(1422576)
            sql = sql & StringTable.StringTable.GetResourceString(1422632) & CardNumberPart2.Replace(StringTable.StringTable.GetResourceString(1422658), "") & StringTable.StringTable.GetResourceString(1422664)
            sql = sql & StringTable.StringTable.GetResourceString(1422674) & ApprovalNumber.Replace(StringTable.StringTable.GetResourceString(1422696), "") & StringTable.StringTable.GetResourceString(1422702)
            sql = sql & StringTable.StringTable.GetResourceString(1422714) & CardNumberPart4.Replace(StringTable.StringTable.GetResourceString(1422738), "") & StringTable.StringTable.GetResourceString(1422744)
            sql = sql & StringTable.StringTable.GetResourceString(1422754) & ExpiryDate.Replace(StringTable.StringTable.GetResourceString(1422776), "") & StringTable.StringTable.GetResourceString(1422782)
            sql = sql & StringTable.StringTable.GetResourceString(1422792) & CardCompany.Replace(StringTable.StringTable.GetResourceString(1422816), "") & StringTable.StringTable.GetResourceString(1422822)
            sql = sql & StringTable.StringTable.GetResourceString(1422832) & Amount.Replace(StringTable.StringTable.GetResourceString(1422856), "") & StringTable.StringTable.GetResourceString(1422862)
            sql = sql & StringTable.StringTable.GetResourceString(1422872) & AddressLine.Replace(StringTable.StringTable.GetResourceString(1422896), "") & StringTable.StringTable.GetResourceString(1422902)
            sql = sql & StringTable.StringTable.GetResourceString(1422912)
            sql = sql & StringTable.StringTable.GetResourceString(1422964)
            sql = sql & StringTable.StringTable.GetResourceString(1422994)
            sql = sql & StringTable.StringTable.GetResourceString(1423024) & 계약일자 & AppGlobals.GlobalState.RegistrationNumber.Replace(StringTable.StringTable.GetResourceString(1423050), "") & StringTable.StringTable.GetResourceString(1423056)
            sql = sql & StringTable.StringTable.GetResourceString(1423064) & CStr(PaymentAmount)

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then
                AppGlobals.GlobalState.InfoReg = 1
                AppGlobals.GlobalState.InfoTabControl = 5
                Me.Close()
            Else
                AppGlobals.GlobalState.InfoReg = 0
                MsgBox(StringTable.StringTable.GetResourceString(1423098), MsgBoxStyle.Critical)
            End If

        Else
            '계약일자 By 서버
            Dim 계약일자 As String = DataAccess2.ServerRegistry.Database.GetSqlDateTime()

            sql = ""
            Dim columnList As String = StringTable.StringTable.GetResourceString(1423166)
            columnList = columnList & StringTable.StringTable.GetResourceString(1423336)
            columnList = columnList & StringTable.StringTable.GetResourceString(1423398)
            columnList = columnList & StringTable.StringTable.GetResourceString(1423488)
            sql = columnList & StringTable.StringTable.GetResourceString(1423520)
            sql = sql & StringTable.StringTable.GetResourceString(1423528) & CStr(PaymentAmount) & StringTable.StringTable.GetResourceString(1423534)
            sql = sql & StringTable.StringTable.GetResourceString(1423544) & AppGlobals.GlobalState.RegistrationNumber.Replace(StringTable.StringTable.GetResourceString(1423550), "") & StringTable.StringTable.GetResourceString(1423556)
            sql = sql & StringTable.StringTable.GetResourceString(1423566) & AppGlobals.GlobalState.DatabaseName.Replace(StringTable.StringTable.GetResourceString(1423572), "") & StringTable.StringTable.GetResourceString(1423578)
            sql = sql & StringTable.StringTable.GetResourceString(1423588)
            sql = sql & StringTable.StringTable.GetResourceString(1423602)
            sql = sql & StringTable.StringTable.GetResourceString(1423634)
            sql = sql & StringTable.StringTable.GetResourceString(1423666) & CardNumberPart2.Replace(StringTable.StringTable.GetResourceString(1423672), "") & StringTable.StringTable.GetResourceString(1423678)
            sql = sql & StringTable.StringTable.GetResourceString(1423688) & ApprovalNumber.Replace(StringTable.StringTable.GetResourceString(1423694), "") & StringTable.StringTable.GetResourceString(1423700)
            sql = sql & StringTable.StringTable.GetResourceString(1423710) & CardNumberPart4.Replace(StringTable.StringTable.GetResourceString(1423716), "") & StringTable.StringTable.GetResourceString(1423722)
            sql = sql & StringTable.StringTable.GetResourceString(1423732) & ExpiryDate.Replace(StringTable.StringTable.GetResourceString(1423738), "") & StringTable.StringTable.GetResourceString(1423744)
            sql = sql & StringTable.StringTable.GetResourceString(1423754) & CardCompany.Replace(StringTable.StringTable.GetResourceString(1423760), "") & StringTable.StringTable.GetResourceString(1423766)
            sql = sql & StringTable.StringTable.GetResourceString(1423776) & Amount.Replace(StringTable.StringTable.GetResourceString(1423782), "") & StringTable.StringTable.GetResourceString(1423788)
            sql = sql & StringTable.StringTable.GetResourceString(1423798) & AddressLine.Replace(StringTable.StringTable.GetResourceString(1423804), "") & StringTable.StringTable.GetResourceString(1423810)
            sql = sql & StringTable.StringTable.GetResourceString(1423820)
            sql = sql & StringTable.StringTable.GetResourceString(1423852)
            sql = sql & StringTable.StringTable.GetResourceString(1423866)
            sql = sql & StringTable.StringTable.GetResourceString(1423884)
            sql = sql & StringTable.StringTable.GetResourceString(1423902) & 계약일자 & AppGlobals.GlobalState.RegistrationNumber.Replace(StringTable.StringTable.GetResourceString(1423918), "") & StringTable.StringTable.GetResourceString(1423924)

            If DataAccess2.ServerRegistry.Database.ExecuteSQL(sql) <> -1 Then
                AppGlobals.GlobalState.InfoReg = 1
                AppGlobals.GlobalState.InfoTabControl = 5
                Me.Close()
            Else
                AppGlobals.GlobalState.InfoReg = 0
                MsgBox(StringTable.StringTable.GetResourceString(1423934), MsgBoxStyle.Critical)
            End If
        End If

    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnInputKeyDown(sender As Object, e As KeyEventArgs)

    End Sub

    Private Sub OnFormShown(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnPersonalTypeClick(sender As Object, e As MouseEventArgs) Handles PersonalTypeCheckBox.MouseClick
        If Me.GetPersonalTypeCheckBox().Checked = True Then

            Me.GetCorporateTypeCheckBox().Checked = False

            Me.GetRemarkTextBox().Visible = True
            Me.GetDisagreePanel().Visible = False

        End If
    End Sub

    Private Sub OnCorporateTypeClick(sender As Object, e As MouseEventArgs) Handles CorporateTypeCheckBox.MouseClick
        If Me.GetCorporateTypeCheckBox().Checked = True Then

            Me.GetPersonalTypeCheckBox().Checked = False

            Me.GetRemarkTextBox().Visible = False
            Me.GetDisagreePanel().Visible = True

        End If
    End Sub

    Private Sub OnFormActivated(sender As Object, e As EventArgs)

    End Sub

    Public Sub 자료변수입력점검_KCP()
        CustomerName = AppGlobals.GlobalState.SelectedName

        ApprovalCode = AppGlobals.GlobalState.DatabaseName & StringTable.StringTable.GetResourceString(1424004) & AppGlobals.GlobalState.SelectedDetail

        CustomerAddress = AppGlobals.GlobalState.SelectedAddress
        PaymentAmount = AppGlobals.GlobalState.SelectedId
        CardNumberPart1 = Me.GetTextBox11().Text
        CardNumberPart2 = Trim(Me.GetKcpBusinessNumberPart1TextBox().Text) & Trim(Me.GetKcpBusinessNumberPart2Input().Text) & Trim(Me.GetKcpBusinessNumberPart3Input().Text)
        If Len(CardNumberPart2) <> 10 Then
            MsgBox(StringTable.StringTable.GetResourceString(1424014), MsgBoxStyle.Critical)
            Exit Sub
        End If
        ApprovalNumber = Me.GetTextBox11().Text
        CardNumberPart4 = Me.GetTextBox9().Text
        ExpiryDate = Trim(Me.GetTextBox5().Text)
        If Len(ExpiryDate) < 6 Then
            MsgBox(StringTable.StringTable.GetResourceString(1424062), MsgBoxStyle.Critical)
            Exit Sub
        End If

        CardCompany = Me.GetKcpPhonePart1TextBox().Text & StringTable.StringTable.GetResourceString(1424128) & Me.GetKcpPhonePart2TextBox().Text & StringTable.StringTable.GetResourceString(1424134) & Me.GetKcpPhonePart3TextBox().Text
        Amount = Me.GetKcpMobilePart1TextBox().Text & StringTable.StringTable.GetResourceString(1424140) & Me.GetKcpMobilePart2TextBox().Text & StringTable.StringTable.GetResourceString(1424146) & Me.GetKcpMobilePart3TextBox().Text
        AddressLine = Me.GetTextBox10().Text


        If Me.GetTextBox11().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1424152), MsgBoxStyle.Critical)
            Me.GetTextBox11().Focus()
            Exit Sub
        End If

        If Me.GetTextBox10().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1424198), MsgBoxStyle.Critical)
            Me.GetTextBox10().Focus()
            Exit Sub
        End If


        If Trim(Me.GetKcpPhonePart1TextBox().Text) & Trim(Me.GetKcpPhonePart2TextBox().Text) & Trim(Me.GetKcpPhonePart3TextBox().Text) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1424240), MsgBoxStyle.Critical)
            Me.GetKcpPhonePart1TextBox().Focus()
            Exit Sub
        End If

        If Trim(Me.GetKcpMobilePart1TextBox().Text) & Trim(Me.GetKcpMobilePart2TextBox().Text) & Trim(Me.GetKcpMobilePart3TextBox().Text) = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1424278), MsgBoxStyle.Critical)
            Me.GetKcpMobilePart1TextBox().Focus()
            Exit Sub
        End If

        If Me.GetTextBox9().Text = "" Then
            MsgBox(StringTable.StringTable.GetResourceString(1424318), MsgBoxStyle.Critical)
            Me.GetTextBox9().Focus()
            Exit Sub
        End If


        If (Me.GetCheckBox1().Checked = False) Then
            MsgBox(StringTable.StringTable.GetResourceString(1424362), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If (MsgBox(StringTable.StringTable.GetResourceString(1424458), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
        Else : Exit Sub
        End If


        Call DBconnection3_KCP서버()
        DuplicateCount = 0

        Call 계좌번호_중복여부_확인하기()

        AppGlobals.GlobalState.DuplicateKey = ""
        AppGlobals.GlobalState.InfoReg = 0

        Call 저장하기_KCP()

        If AppGlobals.GlobalState.InfoReg = 1 Then
            ServerLauncher.ServerSetup.Configure()
            Call 밴등록정보테이블에_KCP정보_기록하기()
            AppGlobals.GlobalState.LastBusinessNumber = CardNumberPart2
        End If


    End Sub

    Public Function 사업자등록번호_중복여부() As Boolean
        If CardNumberPart2.Trim() = "" Then Exit Function
        DuplicateCount = 0
        AppGlobals.GlobalState.QueryText = StringTable.StringTable.GetResourceString(1424566)
        AppGlobals.GlobalState.QueryText = AppGlobals.GlobalState.QueryText & StringTable.StringTable.GetResourceString(1424618) & CardNumberPart2.Replace("'", "''") & StringTable.StringTable.GetResourceString(1424656)
        DuplicateCount = Long.Parse(StringTable.StringTable.GetResourceString(1424664) & DataAccess2.ServerRegistry.CommonDatabase.GetOneValue(AppGlobals.GlobalState.QueryText))

        If DuplicateCount > 0 Then
            사업자등록번호_중복여부 = True
            AppGlobals.GlobalState.DuplicateKey = CardNumberPart2 & DuplicateCount
        Else
            사업자등록번호_중복여부 = False
        End If

    End Function

    Private Sub OnFormResized(sender As Object, e As EventArgs)

    End Sub

    <ComVisible(True)> _
    Public Class ScriptInterface

        Public Sub wwwCallBackPostDaumResult(sOkFlag01 As String, sXmlResult As String)

            If sOkFlag01 = "영업사원검색취소" Then

                AppGlobals.GlobalState.SalesPersonFound = False
                AppGlobals.GlobalState.SalesPersonName = ""
                AppGlobals.GlobalState.SalesPersonNumber = ""

            Else

                AppGlobals.GlobalState.SalesPersonFound = True
                AppGlobals.GlobalState.SalesPersonName = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, "sponsor_name"))
                AppGlobals.GlobalState.SalesPersonNumber = CStr(ScriptTools.Helpers.ExtractBetween(sXmlResult, "sponsor_num"))

            End If

            frm_카드접수_KCP_CALL25.카드_주소검색_결과처리()

        End Sub


    End Class


End Class
End Namespace
