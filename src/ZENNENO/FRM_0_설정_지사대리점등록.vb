' Shows two lookup tables in grids and lets the user pick one row from each, then applies a
' confirmed action that uses both picks. On load, 지사읽어오기 fills BranchGrid and 대리점읽어오기 fills
' DealerGrid. Double-clicking a row stores a value from it in SDLJ or DALJMC and shows the name in
' a label. The register button reads those two fields, so both grids must be double-clicked first.
' It then logs, runs three SQL statements and reloads both grids.
Namespace ZENNENO
Public Class FRM_0_설정_지사대리점등록

    ''' <summary>
    ''' Passed to GetDatatable in 지사읽어오기; the table then becomes BranchGrid's data source.
    ''' </summary>
    Private DA지사 As System.Data.SqlClient.SqlDataAdapter
    Private DT지사 As DataTable

    Private DA대리점 As System.Data.SqlClient.SqlDataAdapter
    Private DT대리점 As DataTable


    Private Const HGID = 8
    Private Const DAECID = 9

    ''' <summary>
    ''' Holds the ID cell of the last double-clicked BranchGrid row; DALJMC holds the DMC cell of
    ''' the last DealerGrid row. The register button refuses to run while either is empty.
    ''' </summary>
    Private SDLJ As String
    Private DALJMC As String


    Private Sub FRM_0_설정_지사대리점등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        지사읽어오기()
        대리점읽어오기()

    End Sub

    Public Sub 지사읽어오기()

        ' Any runtime error moves on to the next statement, so a failure after binding still
        ' leaves the grid showing its rows.
        On Error Resume Next
        Dim nRecordCount As Integer
        Dim strSQL As String
        strSQL = ""

        strSQL = strSQL + " SELECT ID, JID , MC , BJ , SPC_NUM , TP , JS , GC , MCID"
        strSQL = strSQL + " FROM SFTS_IDX_HGK"
        ' Newest branch rows come first, assuming higher IDs are newer.
        strSQL = strSQL + " ORDER BY ID desc"

        ' On a False result the grid is not rebound and keeps whatever it showed before.
        If Not DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, DA지사, DT지사) Then
            MessageBox.Show("지정된 지사명이 없습니다.")
            Exit Sub
        End If


        BranchGrid.DataSource = DT지사
        nRecordCount = BranchGrid.RowCount

        ' Column widths are set only when at least one row came back.
        If nRecordCount < 1 Then
            Exit Sub
        End If

        BranchGrid.Columns(0).Width = 500


    End Sub


    Public Sub 대리점읽어오기()

        ' Same error handling as 지사읽어오기: a failing line is skipped and the routine carries on.
        On Error Resume Next
        Dim nRecordCount As Integer
        Dim strSQL As String
        strSQL = ""

        strSQL = strSQL + " SELECT ID, DAECID , DMC , HGID , JID ,SPC_NUM , TP , JS , GC , NBJ "
        strSQL = strSQL + " FROM SFTS_IDX_DAEK"
        ' Rows are grouped by HGID, with the highest ID first inside each group.
        strSQL = strSQL + " ORDER BY HGID,ID desc"

        If Not DataAccess2.ServerRegistry.Database.GetDatatable(strSQL, DA대리점, DT대리점) Then
            MessageBox.Show("지정된 데이터명이 없습니다.")
            Exit Sub
        End If


        DealerGrid.DataSource = DT대리점
        nRecordCount = DealerGrid.RowCount

        If nRecordCount < 1 Then
            Exit Sub
        End If

        DealerGrid.Columns(0).Width = 150
        DealerGrid.Columns(1).Width = 150
        DealerGrid.Columns(2).Width = 100
        DealerGrid.Columns(3).Width = 100
        DealerGrid.Columns(4).Width = 100


    End Sub

    Private Sub DBG대리점명_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles BranchGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs on a double-click in BranchGrid; CurrentRow is Nothing when no row is current, for
    ''' example in an empty grid.
    ''' </summary>
    Private Sub DBG지사명_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles BranchGrid.CellDoubleClick

        If BranchGrid.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' A DBNull cell gives "" from ToString, which leaves SDLJ empty and blocks the register
        ' button.
        BranchNameLabel.Text = BranchGrid.CurrentRow.Cells("MC").Value.ToString
        SDLJ = BranchGrid.CurrentRow.Cells("ID").Value.ToString

    End Sub



    Private Sub DBG대리점명_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DealerGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs on a double-click in DealerGrid; the DMC value fills both the label and DALJMC.
    ''' </summary>
    Private Sub DBG대리점명_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DealerGrid.CellDoubleClick

        If DealerGrid.CurrentRow Is Nothing Then
            Exit Sub
        End If

        DealerNameLabel.Text = DealerGrid.CurrentRow.Cells("DMC").Value.ToString
        DALJMC = DealerGrid.CurrentRow.Cells("DMC").Value.ToString


    End Sub

    Private Sub BTN대리점명_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click
        Dim sSqlString1 As String
        Dim sSqlHead As String
        Dim nLogResult As Long
        Dim sLogMessage As String

        If String.IsNullOrEmpty(SDLJ) OrElse String.IsNullOrEmpty(DALJMC) Then
            MessageBox.Show("지사와 대리점을 선택하십시오.")
            Exit Sub
        End If

        ' Only Yes continues; No exits before anything is logged or executed.
        If MsgBox("초기화 하시겠습니까?", MsgBoxStyle.YesNo) = vbYes Then
        Else
            Exit Sub
        End If

        sSqlString1 = ""
        sSqlHead = ""
        nLogResult = 0
        sLogMessage = ""
        ' The log call comes before the statements and receives SDLJ as its third argument.
        App.Configuration.RecordLoader.InsertLogEntry("", "", SDLJ, "", nLogResult, sLogMessage)
        sSqlString1 = sSqlHead + "" + SDLJ + ""
        sSqlString1 = sSqlString1 + "" + DALJMC + ""

        ' Each of the three statements runs in turn whatever the previous one returned; both grids
        ' are then reloaded.
        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSqlString1) <> -1 Then
        Else
        End If

        sSqlString1 = ""
        sSqlHead = ""
        sSqlString1 = sSqlHead + "" + SDLJ + ""
        sSqlString1 = sSqlString1 + "" + DALJMC + ""

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSqlString1) <> -1 Then
        Else
        End If

        sSqlString1 = ""
        sSqlHead = ""
        sSqlString1 = sSqlHead + "" + SDLJ + ""
        sSqlString1 = sSqlString1 + "" + DALJMC + ""

        If DataAccess2.ServerRegistry.Database.ExecuteSQL(sSqlString1) <> -1 Then
        Else
        End If

        지사읽어오기()
        대리점읽어오기()

    End Sub
End Class
End Namespace
