' Shows each shop's delivery delay for the current seller and lets the user change the delay for
' several shops at once. On load, 기본자료읽기 queries DeliveryDelayItem joined to Client, binds the
' result to Dbg상점1, and copies it into Dbg업체테이블, whose first column is a check box. The select-all
' button and the 관리업소 check box only set those check boxes. Button1 then writes the delay chosen
' in cmb설정시간 to every checked row, reloads the grids, calls RecordLoader.ExportAllRows with the
' server time and closes the form.
Imports AppGlobals
Imports App.Configuration
Imports DataAccess2

Namespace ZENNENO
Public Class frm_0_설정_상점별배달지연설정

    Private mdtb_YO_금액 As DataTable
    Private msda_YO_금액 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Holds the value last applied by the select-all button, so alternate clicks check and uncheck
    ''' every row; because it starts False, the first click checks all rows.
    ''' </summary>
    Private m_체크     As Boolean = False

    Private Sub frm_0_설정_상점별배달지연설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CHK관리업소만_보기.Checked = False
        ' The trailing space matches the "해제 " case in 지연시간_변경, so pressing Button1 without
        ' choosing a time stores 0.
        Me.cmb설정시간.Text = "해제 "

        기본자료읽기()
        GlobalState.g_String_Array_index = 0
        RecordLoader.RefreshStatusCode()

        ' The label shows g_String_Array_index, which was set to 0 just above.
        Me.LAB_콜수현황_상점갯수.Text = "선택상점 : " & GlobalState.g_String_Array_index & "개"

    End Sub

    Public Sub 기본자료읽기()
        Dim dbg행수   As Integer
        Dim strQuery  As String

        On Error Resume Next
        strQuery = " SELECT a.사용, a.지연시간, b.REC , b.관리업소 "
        strQuery = strQuery & " FROM DeliveryDelayItem a, Client b "
        ' Only rows for the seller named by GlobalState.DatabaseName are read; doubling quotes
        ' keeps any quote in that name inside the SQL string literal.
        strQuery = strQuery & " WHERE a.SellerCode = b.SangHosil and  b.SangHosil = '" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
        strQuery = strQuery & " ORDER BY 사용 desc "

        If ServerRegistry.Server01.GetDatatable(strQuery, msda_YO_금액, mdtb_YO_금액) = False Then
            MessageBox.Show("상점별 배달지연 설정 실패")
            Exit Sub
        End If

        Dbg상점1.DataSource = mdtb_YO_금액
        dbg행수 = 0
        ' This is the last row index; with no rows it is -1, so the loop below does not run.
        dbg행수 = Dbg상점1.RowCount - 1

        ' Dbg업체테이블 is sized to the bound grid so that its row i mirrors row i of Dbg상점1.
        Dbg업체테이블.RowCount = Dbg상점1.RowCount

        For i As Integer = 0 To dbg행수
            Dbg업체테이블.Rows(i).Cells(0).Value = False
            Dbg업체테이블.Rows(i).Cells("REC").Value = Dbg상점1.Rows(i).Cells(2).Value.ToString
            Dbg업체테이블.Rows(i).Cells("상점명").Value = Dbg상점1.Rows(i).Cells(2).Value
            Dbg업체테이블.Rows(i).Cells("관리업소").Value = Dbg상점1.Rows(i).Cells(3).Value

            ' A delay above zero gets a pink background in cells 1 to 3 and text "N분". The
            ' trailing spaces differ by value: none for 1, one for 100, and two otherwise, so 5
            ' becomes "5분  ". Zero or less shows "해제 " on white.
            If Dbg상점1.Rows(i).Cells(1).Value > 0 Then
                If Dbg상점1.Rows(i).Cells(1).Value = 1 Then
                    Dbg업체테이블.Rows(i).Cells("지연시간").Value = Dbg상점1.Rows(i).Cells(1).Value & "분"
                Else
                    If Dbg상점1.Rows(i).Cells(1).Value = 100 Then
                        Dbg업체테이블.Rows(i).Cells("지연시간").Value = Dbg상점1.Rows(i).Cells(1).Value & "분 "
                    Else
                        Dbg업체테이블.Rows(i).Cells("지연시간").Value = Dbg상점1.Rows(i).Cells(1).Value & "분  "
                    End If
                End If
                Dbg업체테이블.Rows(i).Cells(1).Style.BackColor = Color.FromArgb(255, 192, 192)
                Dbg업체테이블.Rows(i).Cells(2).Style.BackColor = Color.FromArgb(255, 192, 192)
                Dbg업체테이블.Rows(i).Cells(3).Style.BackColor = Color.FromArgb(255, 192, 192)
            Else
                Dbg업체테이블.Rows(i).Cells(1).Style.BackColor = Color.White
                Dbg업체테이블.Rows(i).Cells(2).Style.BackColor = Color.White
                Dbg업체테이블.Rows(i).Cells(3).Style.BackColor = Color.White
                Dbg업체테이블.Rows(i).Cells("지연시간").Value = "해제 "
            End If

        Next

        Dbg업체테이블.ClearSelection()

    End Sub

    Private Sub 지연시간_변경(sender As Object, e As EventArgs) Handles Button1.Click
        Dim 상점코드 As String
        Dim 지연시간 As Long = 0
        Dim 지연_숫자 As Integer = 0

        For i As Integer = 0 To Dbg업체테이블.RowCount - 1
            ' Only checked rows are written, and each one gets the same value from cmb설정시간.
            If Dbg업체테이블.Rows(i).Cells(0).Value = True Then
                상점코드 = Dbg업체테이블.Rows(i).Cells(1).Value.ToString
                지연시간 = CLng(Dbg업체테이블.Rows(i).Cells(3).Value)
                ' Maps the combo text to minutes. "고정" stores 100, and any unlisted text stores 0,
                ' the same as "해제 ".
                Select Case Me.cmb설정시간.Text
                    Case "해제 "
                        지연_숫자 = 0
                    Case "1분"
                        지연_숫자 = 1
                    Case "5분"
                        지연_숫자 = 5
                    Case "10분"
                        지연_숫자 = 10
                    Case "15분"
                        지연_숫자 = 15
                    Case "20분"
                        지연_숫자 = 20
                    Case "25분"
                        지연_숫자 = 25
                    Case "30분"
                        지연_숫자 = 30
                    Case "35분"
                        지연_숫자 = 35
                    Case "40분"
                        지연_숫자 = 40
                    Case "고정"
                        지연_숫자 = 100
                    Case Else
                        지연_숫자 = 0
                End Select

                On Error Resume Next
                GlobalState.g_str_query = "Update DeliveryDelayItem Set"
                GlobalState.g_str_query = GlobalState.g_str_query & " 지연시간 = " & CStr(지연_숫자) & ", 변경프로그램 = 'cmb설정시간_Click14'"
                ' The row is matched on column 1 through Val, so text that is not numeric becomes
                ' REC = 0.
                GlobalState.g_str_query = GlobalState.g_str_query & " WHERE SellerCode = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' And REC = " & CStr(Val(상점코드)) & " "

                ' A return of -1 is reported as a failure, and the loop still goes on to the next
                ' checked row.
                If ServerRegistry.Server01.ExecuteSQL(GlobalState.g_str_query) <> -1 Then
                Else
                    MsgBox("지연시간 변경 ERR..", vbCritical)
                End If
            End If
        Next

        기본자료읽기()

        Dim sDateTime As String = ""

        ' All updates finish first; the grids are then reloaded and the server's time is passed to
        ' ExportAllRows before the form closes.
        sDateTime = ServerRegistry.Server01.GetSqlDateTime
        RecordLoader.ExportAllRows(sDateTime)

        Me.Close()

    End Sub

    Private Sub Dbg업체테이블_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dbg업체테이블.CellContentClick

    End Sub

    Private Sub Dbg업체테이블_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dbg업체테이블.ColumnHeaderMouseClick

    End Sub

    Private Sub btn모두선택_Click(sender As Object, e As EventArgs) Handles btn모두선택.Click
        If m_체크 = True Then
            m_체크 = False
        Else
            m_체크 = True
        End If
        Dbg업체테이블.ClearSelection()

        For i As Integer = 0 To Dbg업체테이블.RowCount - 1
            ' Sets every row's check box to the toggled value, which replaces any mix of checked
            ' and unchecked rows.
            Dbg업체테이블.Rows(i).Cells(0).Value = m_체크
        Next

    End Sub

    Private Sub CHK_콜수현황_선택업소만__보기_CheckedChanged(sender As Object, e As EventArgs) Handles CHK관리업소만_보기.CheckedChanged
    End Sub

    Private Sub CHK관리업소만_보기_Click(sender As Object, e As EventArgs) Handles CHK관리업소만_보기.Click
        Dim i As Integer

        ' An empty grid leaves nothing to select.
        If Dbg업체테이블.RowCount <= 0 Then
            Exit Sub
        End If

        For i = 0 To Dbg업체테이블.RowCount - 1
            If Me.CHK관리업소만_보기.Checked = True Then
                ' While the box is checked, exactly the rows whose 관리업소 value reads as 1 are
                ' selected and all others are cleared. Unchecking the box clears every row, which
                ' discards any manual selection.
                If Val(Dbg업체테이블.Rows(i).Cells("관리업소").Value.ToString.Trim) = 1 Then
                    Dbg업체테이블.Rows(i).Cells(0).Value = True
                Else
                    Dbg업체테이블.Rows(i).Cells(0).Value = False
                End If
            Else
                Dbg업체테이블.Rows(i).Cells(0).Value = False
            End If
        Next

    End Sub

End Class
End Namespace
