' Shows and edits the current shop's contact rows from T_관리자 (name, phone, EMAIL). Loading reads
' these rows into a grid. Saving works in two phases: one statement first empties EMAIL for every
' row of the shop, then each usable grid row rewrites its phone and EMAIL, matched by shop and
' name. m_저장실패 carries the outcome of the save back to the button handler.
#Region "Import Namespaces"
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports AppGlobals
Imports DataAccess2
#End Region

Namespace ZENNENO
Public Class Frm_E_관리자정보

    ''' <summary>
    ''' dt becomes the grid's data source once GetDatatable succeeds, so grid edits are held in its
    ''' rows.
    ''' </summary>
    Dim dt As DataTable
    Dim da As SqlDataAdapter
    ''' <summary>
    ''' Set by 내용저장하기; when True, BtnSave_Click skips the success message and leaves the form open.
    ''' </summary>
    Dim m_저장실패 As Boolean

    Private Sub Frm_마스터관리_DB_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        DB_읽어오기()
    End Sub

    Public Sub DB_읽어오기()

        GlobalState.g_str조건문 = "select 성명,전화번호,EMAIL "
        GlobalState.g_str조건문 &= "from T_관리자 "
        GlobalState.g_str조건문 = GlobalState.g_str조건문 & " where [SHOP코드]=" & GlobalState.DatabaseName & ""
        GlobalState.g_str조건문 &= ""
        ' If the read returns False, the grid stays unbound and the column setup below is skipped.
        If ServerRegistry.Server01.GetDatatable(GlobalState.g_str조건문, da, dt) = False Then Exit Sub

        Me.GridContacts.DataSource = dt
        ' Column order follows the select list: name, phone, EMAIL. The save loop reads cells 0,
        ' 1 and 2 in this order.
        Me.GridContacts.Columns(0).Width = 140
        Me.GridContacts.Columns(1).Width = 140
        ' The EMAIL column is hidden, but the save loop still reads cell 2 and writes it back.
        Me.GridContacts.Columns(2).Visible = False
        Me.GridContacts.ClearSelection()
    End Sub

    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        내용저장하기()
        If m_저장실패 Then Exit Sub
        MsgBox("연락처가 변경되었습니다. ")
        Me.Close()
    End Sub
    'DB로 저장하기
    Public Sub 내용저장하기()
        '샵선택이 뭔지, 현재 설정된 샵이 무엇인지 알아야 한다.
        m_저장실패 = False
        Dim str조건문 As String = ""
        ' Shop rows that the loop does not rewrite keep this emptied EMAIL.
        str조건문 = "update T_관리자 set EMAIL =''"
        str조건문 &= ""
        str조건문 &= ""
        str조건문 = str조건문 & " where [SHOP코드]=" & GlobalState.DatabaseName & ""
        ' Only -1 counts as failure, so zero affected rows still counts as success.
        If ServerRegistry.Server01.ExecuteSQL(str조건문) <> -1 Then
            '저장완료
        Else
            MsgBox("샵데이터 변경 실패", vbCritical)
            m_저장실패 = True
            Return
        End If

        Dim Operation_No As String = ""
        Dim OpNo As String = ""

        For i As Integer = 0 To Me.GridContacts.RowCount - 1
            If Me.GridContacts.Rows(i).Cells(1).Value Is Nothing Then Continue For
            If Me.GridContacts.Rows(i).Cells(0).Value Is Nothing Then Continue For
            Operation_No = Me.GridContacts.Rows(i).Cells(1).Value.ToString.Trim
            OpNo = Me.GridContacts.Rows(i).Cells(0).Value.ToString.Trim

            ' A row skipped here keeps its old phone, while its EMAIL stays empty from the first
            ' update.
            If Operation_No = "" Or OpNo = "" Then Continue For

            str조건문 = ""
            str조건문 = "update T_관리자 set "
            ' A Nothing email becomes an empty string, and quotes are doubled, so O'Neil becomes
            ' O''Neil.
            str조건문 &= "[EMAIL]='" & If(Me.GridContacts.Rows(i).Cells(2).Value, "").ToString.Replace("'", "''") & "', "
            str조건문 &= ""
            str조건문 = str조건문 & ""
            str조건문 = str조건문 & "[전화번호]='" & Operation_No.Replace("'", "''") & "'"
            ' Rows are matched by shop and name, so rows sharing a name all receive this phone and
            ' EMAIL.
            str조건문 = str조건문 & " where [SHOP코드]=" & GlobalState.DatabaseName & " and [성명]='" & OpNo.Replace("'", "''") & "' "
            str조건문 &= ""
            str조건문 &= ""

            ' The first failing row ends the save, and later rows are not written.
            If ServerRegistry.Server01.ExecuteSQL(str조건문) <> -1 Then
                '저장완료
            Else
                MsgBox("샵데이터 변경 실패", vbCritical)
                m_저장실패 = True
                Return
            End If

        Next

    End Sub

End Class
End Namespace
