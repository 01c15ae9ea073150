' Loads and shows a form's transaction history in grids, with date boxes and Excel export. On load
' it sets both date boxes to the current date, and it offers a dealer selector when the report
' builder's failed count is 1. A background worker configures the agency database and polls it
' until a query reports ready. It then fills _resultTable through _dataAdapter, and the completion
' handler binds that table to GetSelectionGrid through _bindingSource. Dealer selection and export
' act on form fields and grids without touching the worker.
Imports System.IO
Imports System.Threading

Namespace ZENNENO
Partial Public Class Frm_06_이동정산_입출내역
    Inherits Form


    ''' <summary>
    ''' Filled by GetDatatable in the worker, together with _resultTable.
    ''' </summary>
    Dim _dataAdapter As SqlClient.SqlDataAdapter

    Private Sub EnableDoubleBuffering(dgv As DataGridView)
        Dim t As Type = dgv.[GetType]()
        ' Reflection is needed because DoubleBuffered is a protected Control property, so
        ' NonPublic is part of the binding flags.
        Dim pi As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, True, Nothing)
    End Sub

    Public Sub DBconnection_대리점()
        ' 1433 is the SQL Server default port, and the file check below can replace it.
        AppGlobals.GlobalState.DbPort = 1433
        AppGlobals.GlobalState.DbServer = ""
        Dim serverPart1 As Object = ServerLauncher.ServerSetup.DatabaseHost()
        Dim serverPart2 As Object = ""
        Dim serverPart3 As Object = ""
        ' The two empty parts add nothing, so DbServer equals the database host.
        AppGlobals.GlobalState.DbServer = CStr(serverPart1 & serverPart2 & serverPart3)
        Dim connPart1 As Object = "Server = " & ServerLauncher.ServerSetup.DatabaseHost() & "; "
        Dim connPart2 As Object = "Database = DB_MSG_ARS; "
        Dim connPart3 As Object = "Uid = <db-user-id>; "
        Dim connPart4 As Object = "Pwd = <db-password>"
        AppGlobals.GlobalState.DbConnectionString = CStr(connPart1 & connPart2 & connPart3 & connPart4)

        ' When this file exists in the working directory, the port becomes 5606 before it is
        ' handed to SetServer.
        If IO.File.Exists(".\AllatORI.txt") Then
            AppGlobals.GlobalState.DbPort = 5606
        End If
        DataAccess2.ServerRegistry.AgencyDatabase.SetServer(AppGlobals.GlobalState.DbServer, AppGlobals.GlobalState.DbConnectionString, AppGlobals.GlobalState.DbUserId, AppGlobals.GlobalState.DbPassword, AppGlobals.GlobalState.DbPort)
    End Sub

#Region "대리점정보검색"

    Private Sub WaitForServerReady(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LoadWorker.DoWork
        ' Runs on the worker thread, so the server settings are in place before the polling
        ' queries below.
        Call DBconnection_대리점()

        Dim GetValue As String = ""
        Dim i As Integer = 0
        'DB연결 대기시간
        For i = 0 To 15
            AppGlobals.GlobalState.DbQuery = "SELECT * FROM TB_RECEIPT"

            GetValue = DataAccess2.ServerRegistry.AgencyDatabase.GetOneValue(AppGlobals.GlobalState.DbQuery)

            If GetValue = "False" Then
                _readyWaitCount = i
                Exit For
            Else
                Thread.Sleep(1000) : Application.DoEvents()
            End If
        Next

        'DGV 데이터테이블
        If Not DataAccess2.ServerRegistry.AgencyDatabase.GetDatatable(_dealerKeyword, _dataAdapter, _resultTable) Then
            ' On failure _resultTable is left as it was, and the completion handler does not
            ' bind it.
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    'GUI처리
    Private Sub BindResultToGrid(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles LoadWorker.RunWorkerCompleted
        ' Cancelled is true when DoWork set e.Cancel after GetDatatable failed.
        If e.Cancelled Then
            MessageBox.Show("데이터를 불러오지 못했습니다.")
            Exit Sub
        End If
        _bindingSource.DataSource = _resultTable
        ' Clearing the filter shows every row of the newly loaded table.
        _bindingSource.Filter = ""

        GetSelectionGrid.DataSource = _bindingSource
        ' An empty result sets _readyWaitCount to -1, replacing the attempt index stored by the
        ' worker.
        If GetSelectionGrid.RowCount > 0 Then
        Else
            _readyWaitCount = -1
        End If
        Application.DoEvents()
    End Sub

#End Region

    Private Sub OnStartDateButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles StartMaskBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(GetStartMaskBox, "숫자만")
    End Sub

    Private Sub OnEndDateButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles EndMaskBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(GetEndMaskBox, "숫자만")
    End Sub

#Region "미차감내역"
    Private Sub OnDealerSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShopDefaultDealerComboBox.SelectedIndexChanged
        Dim str_구분 As String = ShopDefaultDealerComboBox.Text
        ' Reselecting the stored value does nothing; otherwise the text is stored in both
        ' _fromDate and _agencyName.
        If str_구분 = _fromDate Then Exit Sub
        _fromDate = str_구분
        _agencyName = str_구분
    End Sub


    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Both date boxes start at the first ten characters of the current timestamp.
        Dim Today_Date As String = ScriptTools.Helpers.FormatCurrentTimestamp().Substring(0, 10)

        Me.GetStartMaskBox.Text = Today_Date
        Me.GetEndMaskBox.Text = Today_Date

        _agencyName = AppGlobals.GlobalState.DatabaseName
        ' Only when FailedCount is exactly 1 is the combo filled from the dealer grid of the
        ' administrator form, preset to the current database name, and shown.
        If App.DataAccess.ReportBuilder.FailedCount = 1 Then
            App.Configuration.RecordLoader.FillComboFromGrid(ShopDefaultDealerComboBox, My.Forms.frm_0_0대리점관리자용.DealerGrid)
            ShopDefaultDealerComboBox.Text = _agencyName
            BranchDealerPanel.Visible = True
        Else
            BranchDealerPanel.Visible = False
        End If
    End Sub

    Private Sub OnOpenReceiptFolderClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click
        ' Writes the summary grid to a fixed file name in the application directory.
        App.Configuration.RecordLoader.ExportGridToExcel(GetSummaryGrid, My.Application.Info.DirectoryPath & "\미차감내역.xls", True)
    End Sub

    Private Sub OnOpenGridFolderClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExcelSaveButton.Click
        App.Configuration.RecordLoader.ExportGridToExcel(GetSelectionGrid, My.Application.Info.DirectoryPath & "\당일출금.xls", True)
    End Sub

#End Region

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
