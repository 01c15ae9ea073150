' Loads drivers from a per-database view into a hidden source grid, then fills the visible grid
' cell by cell with name, phone, record number and a formatted work-hours range. Clicking a
' visible row loads that row's range into four numeric pickers for hours and minutes. The change
' button writes the picker values back as an eight-digit string to every chosen row.
Imports System.Data.SqlClient
Imports AppGlobals
Imports DataAccess2

Namespace ZENNENO
Public Class Frm_0_설정_1_기사배달시간일괄설정

    Dim DataTable_CUSTOMER As DataTable
    Dim DataAdapter_CUSTOMER As SqlClient.SqlDataAdapter

    Private Sub Frm_0_설정_1_기사배달시간일괄설정_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        기사_읽어오기()
    End Sub

    Public Sub 기사_읽어오기()
        GlobalState.sCmd = "SELECT"
        GlobalState.sCmd = GlobalState.sCmd + " *  "
        GlobalState.sCmd = GlobalState.sCmd + " FROM p_v_BONSA_기사" + GlobalState.DatabaseName + " AS p_v_BONSA_기사 "
        GlobalState.sCmd = GlobalState.sCmd + " ORDER BY 기사_성명 "

        Dim bOK As Boolean = ServerRegistry.Server01.GetDatatable(GlobalState.sCmd, DataAdapter_CUSTOMER, DataTable_CUSTOMER)
        If Not bOK Then Return

        DBG_기사원본.DataSource = DataTable_CUSTOMER
        Dim nRowCount As Integer = DBG_기사원본.RowCount
        If nRowCount < 1 Then Return
        ' The visible grid is sized to the source row count and filled by hand rather than bound,
        ' so its columns can hold the reformatted hours.
        dbg_기사.RowCount = DBG_기사원본.RowCount
        Dim nR As Integer
        For nR = 0 To DBG_기사원본.RowCount - 1
            dbg_기사.Rows(nR).Cells(1).Value = DBG_기사원본.Rows(nR).Cells("기사_성명").Value.ToString().Trim()
            dbg_기사.Rows(nR).Cells(3).Value = DBG_기사원본.Rows(nR).Cells("기사_휴대전화").Value.ToString().Trim()
            Dim delivery_time_str As String = DBG_기사원본.Rows(nR).Cells("기사_업무시간").Value.ToString().Trim()

            ' The stored value is read as HHMMHHMM, e.g. "09001830" is shown as "09:00~18:30".
            dbg_기사.Rows(nR).Cells(2).Value = Mid(delivery_time_str, 1, 2) + ":" + Mid(delivery_time_str, 3, 2) + "~" + Mid(delivery_time_str, 5, 2) + ":" + Mid(delivery_time_str, 7, 2)
            dbg_기사.Rows(nR).Cells("RECNO").Value = DBG_기사원본.Rows(nR).Cells("RECNO").Value
            dbg_기사.Rows(nR).Cells(0).Value = False
        Next

        dbg_기사.ClearSelection()
        Application.DoEvents()

    End Sub

    Private Sub dbg_기사_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_기사.CellClick
        If e.RowIndex < 0 Then Return
        If e.ColumnIndex < 0 Then Return
        Dim str_time As String = dbg_기사.Rows(e.RowIndex).Cells(2).Value.ToString()
        ' The offsets 1, 4, 7 and 10 match the "HH:MM~HH:MM" layout built in 기사_읽어오기, so
        ' "09:00~18:30" gives 9, 0, 18 and 30.
        N_기사_근무시작시.Value = Val(Mid(str_time, 1, 2))
        N_기사_근무시작분.Value = Val(Mid(str_time, 4, 2))
        N_기사_근무종료시.Value = Val(Mid(str_time, 7, 2))
        N_기사_근무종료분.Value = Val(Mid(str_time, 10, 2))
    End Sub

    Private Sub dbg_기사_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_기사.CellContentClick
    End Sub

    Private Sub btn_변경_Click(sender As System.Object, e As System.EventArgs) Handles btn_변경.Click
        Dim nROW As Integer = 0
        For nROW = 0 To dbg_기사.RowCount - 1
            ' A row counts as chosen if it is highlighted or its first-column checkbox is ticked.
            If dbg_기사.Rows(nROW).Selected Or dbg_기사.Rows(nROW).Cells(0).Value = True Then
                GlobalState.gblnChange = True
                Dim nRecNo As Long = dbg_기사.Rows(nROW).Cells("RECNO").Value
                ' Each part is zero-padded to two digits: 9 plus 100 is "109" after Str and Trim,
                ' and Mid from the second character gives "09", so 9:00 to 18:30 becomes
                ' "09001830".
                Dim delivery_time As String = Mid(Str(100 + N_기사_근무시작시.Value).Trim(), 2, 2) + Mid(Str(100 + N_기사_근무시작분.Value).Trim(), 2, 2) + Mid(Str(100 + N_기사_근무종료시.Value).Trim(), 2, 2) + Mid(Str(100 + N_기사_근무종료분.Value).Trim(), 2, 2)
                Dim str_cmd As String = ""
                str_cmd = "UPDATE p_v_BONSA_기사" + GlobalState.DatabaseName
                str_cmd = str_cmd + " SET 기사_업무시간 = '" + delivery_time + "'"
                str_cmd = str_cmd + " WHERE RECNO = " + CStr(nRecNo)
                ServerRegistry.Server01.ExecuteSQL(str_cmd)
            End If
        Next
    End Sub

    Private Sub btn_종료_Click(sender As System.Object, e As System.EventArgs) Handles btn_종료.Click
        Me.Close()
    End Sub
End Class
End Namespace
