Imports System.Data.SqlClient
Imports System.IO.File
Imports CefSharp.WinForms
Imports Microsoft.Office.Interop
Imports AppGlobals

Namespace ZENNENO
Partial Public Class frm_0_0_상점관리A
    Inherits System.Windows.Forms.Form

    '/////////////////////////////////////////////////
    Dim viewStr As String
    '/////////////////////////////////////////////////

    Public Sub 상점_카드_KCP_KICC_KIS_신청하기()
        '/////////////////////////////////////////////////////////////
        If _selectedStoreId = 0 Then
            MsgBox(StringTable.StringTable.GetResourceString(427652), vbCritical)
            Exit Sub
        End If
        On Error Resume Next
        ' With no current row, pNowRow stays -1 and the grid updates below are skipped.
        Dim pNowRow As Integer = -1

        pNowRow = GetStoreGrid().CurrentRow.Index
        If pNowRow >= 1 Then pNowRow = GetStoreGrid().CurrentRow.Index

        GlobalState.gstrCD = _fieldValues(1)
        GlobalState.CardMerchantId = _fieldValues(15)
        GlobalState.CardCustomerNo = _selectedStoreId
        GlobalState.CardApprovalResult = 0
        GlobalState.CardStoreName = _fieldValues(6)
        GlobalState.CardOwnerName = _fieldValues(3)
        GlobalState.CardPhone = _fieldValues(4)
        GlobalState.CardProductName = viewStr
        '/////////////////////////////////////////////////////////////
        If CardType = 0 Or CardType = 20 Or CardType = 30 Then
            '//개인카드정보 빈문자열 ("") 셋팅
            GlobalState.CardNumber = ""
            GlobalState.CardExpiry = ""
            GlobalState.CardInstallment = ""
            '//결제방식 : 0(카드1+현금0), 1(카드0+현금1), 2(카드0+현금2), 3(카드1,현금2)
            GlobalState.CardPaymentMethod = 0
        End If

        '//할부개월
        GlobalState.CardInstallment = CStr(_callLimit)

        Select Case CheckDigit
            Case 1
                My.Forms.frm_카드접수_KCP_CALL25.ShowDialog()
                My.Forms.frm_카드접수_KCP_CALL25.Close()
            Case 2
                My.Forms.frm_카드접수_KIS.ShowDialog()
                My.Forms.frm_카드접수_KIS.Close()
            Case 4
                My.Forms.frm_카드접수_KS_NET_CALL25.ShowDialog()
                My.Forms.frm_카드접수_KS_NET_CALL25.Close()
        End Select

        '업체카드 승인 성공시
        Dim pPInX As Integer = 0
        If GlobalState.CardApprovalResult = 1 Then
            '//결제정보
            GlobalState.CardSql = StringTable.StringTable.GetResourceString(427694)
            Select Case CheckDigit
                '//카드승인번호 
                Case 1, 4
                    GlobalState.CardSql += StringTable.StringTable.GetResourceString(427736) + GlobalState.CardApprovalNo + StringTable.StringTable.GetResourceString(427762)
                Case 2
                    GlobalState.CardSql += StringTable.StringTable.GetResourceString(427774) + GlobalState.KisApprovalNo + StringTable.StringTable.GetResourceString(427800)
            End Select

            '/////카드정보로그
            Select Case GlobalState.CardPgType
                Case 5
                    If CardType > 2 Then
                        pPInX = 4 '할부(2)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427812)
                    Else
                        pPInX = 1 '일시불(0)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427842)
                    End If
                Case 4
                    If CardType > 42 Then
                        pPInX = 44 '할부(2)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427874)
                    Else
                        pPInX = 41 '일시불(0)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427906)
                    End If
                Case 6
                    If CardType > 32 Then '일시불(32) 
                        pPInX = 34 '할부(2)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427940)
                    Else
                        pPInX = 31 '일시불(0)
                        GlobalState.CardSql += StringTable.StringTable.GetResourceString(427972)
                    End If
                    '//현금영수증
                Case Else : GlobalState.CardSql += StringTable.StringTable.GetResourceString(428006)
            End Select
            '//고객번호
            GlobalState.CardSql += StringTable.StringTable.GetResourceString(428036) + CStr(_selectedStoreId)

            If DataAccess2.ServerRegistry.Server01.ExecuteSQL(GlobalState.CardSql) <> -1 Then
                If GlobalState.CardPgType = 5 Or GlobalState.CardPgType = 6 Or GlobalState.CardPgType = 4 Then
                    '//결재방법
                    GetStoreGrid().Rows(pNowRow).Cells(StringTable.StringTable.GetResourceString(428066)).Value = pPInX
                Else
                    GetStoreGrid().Rows(pNowRow).Cells(StringTable.StringTable.GetResourceString(428084)).Value = 1
                End If
                '1=(현금영수증)
                Select Case CheckDigit
                    '//카드승인번호
                    Case 1, 4 : GetStoreGrid().Rows(pNowRow).Cells(StringTable.StringTable.GetResourceString(428100)).Value = GlobalState.CardApprovalNo
                    Case 2 : GetStoreGrid().Rows(pNowRow).Cells(StringTable.StringTable.GetResourceString(428118)).Value = GlobalState.KisApprovalNo
                End Select
            Else
                MsgBox(StringTable.StringTable.GetResourceString(428136), vbCritical)
                Exit Sub
            End If
        End If
        GetStoreGrid().Rows(pNowRow).Selected = True
        GetStoreGrid().CurrentCell = GetStoreGrid().Rows(pNowRow).Cells(0) '//////////////////////////
        상점_선택된_상점자료_읽어오기()

    End Sub

    Public Sub 상점_0_프로그램시작점()
    End Sub

    Public Sub 상점_0_관리프로그램시작()
        If CheckDigit = 1 Then
            GetKcpPaymentInfoButton().Text = StringTable.StringTable.GetResourceString(428176)
            GetSaveButton4().Text = StringTable.StringTable.GetResourceString(428194)
            GetSaveButton4().Visible = False
            GetKcpPaymentInfoButton().BackColor = Drawing.Color.Yellow
        End If
        Call 상점_기본폼을초기화시키기()
        Call 상점_1_Activated()
    End Sub

    Private Sub HandleGeneralEvent(s As Object, e As EventArgs)

    End Sub

    Private Sub HandleMouseEvent(s As Object, e As MouseEventArgs)

    End Sub

    Private Sub HandleStateChanged(s As Object, e As EventArgs)

    End Sub

    Private Sub HandleFormEvent(s As Object, e As EventArgs)

    End Sub

    Private Sub HandlePaintEvent(s As Object, e As PaintEventArgs)

    End Sub

    Private Sub HandleActivatedEvent(s As Object, e As EventArgs)

    End Sub

End Class
End Namespace
