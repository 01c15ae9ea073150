' Drives the charge-history part of this form: most input events end in a call to 기본내용읽기, which
' reloads the form's data. Column widths of _chargeHistoryGrid are kept in the shared _dayBuckets
' array and persisted to sizeinfo.txt beside the executable. GridSize읽어오기 loads the widths,
' dbg충전내역size조정 applies them to the grid, and every user resize saves them again. The export
' button sends the history grid to an Excel file.
Imports System.Data.SqlClient


Namespace ZENNENO
Partial Public Class Frm_01_가상계좌_대리점_상점_기사충전하기
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls declared WithEvents so that the Handles clauses in this class can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents _sendAgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _driverNameGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _infoLabel10 As System.Windows.Forms.Label
    Friend WithEvents _sendStoreAllButton As System.Windows.Forms.Button
    Friend WithEvents _infoLabel13 As System.Windows.Forms.Label
    Friend WithEvents _sendDriverAllButton As System.Windows.Forms.Button
    Friend WithEvents _sendDriverSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _storeAgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _storeAgencySearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _storeAgencyAllButton As System.Windows.Forms.Button
    Friend WithEvents _infoLabel5 As System.Windows.Forms.Label
    Friend WithEvents _thirdTab As System.Windows.Forms.TabPage
    Friend WithEvents _driverAgencyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _driverAgencySearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _driverAgencyAllButton As System.Windows.Forms.Button
    Friend WithEvents _infoLabel14 As System.Windows.Forms.Label
    Friend WithEvents _fourthTab As System.Windows.Forms.TabPage
    Friend WithEvents _chargeHistoryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _infoLabel16 As System.Windows.Forms.Label
    Friend WithEvents _sendAgencyNameLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Each reload path, whether form load, cancel or a date change, reruns the same query routine,
    ''' so the grid always reflects the current date range.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        기본내용읽기()
    End Sub

    Private Sub HandleReloadRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        기본내용읽기()
    End Sub

    ''' <summary>
    ''' Stores the new width at the column's own index and rewrites the whole file at once, so every
    ''' drag is persisted immediately.
    ''' </summary>
    Private Sub HandleColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles _chargeHistoryGrid.ColumnWidthChanged
        _dayBuckets(e.Column.Index) = _chargeHistoryGrid.Columns(e.Column.Index).Width
        Call GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Applies widths only to columns 0 through 9, and a stored width under 20 becomes 100; for
    ''' example, 5 becomes 100. With On Error Resume Next, a missing column or array slot is skipped
    ''' rather than raising an error.
    ''' </summary>
    Public Sub dbg충전내역size조정()
        On Error Resume Next
        For i As Integer = 0 To 9
            If _dayBuckets(i) < 20 Then _dayBuckets(i) = 100
            _chargeHistoryGrid.Columns(i).Width = _dayBuckets(i)
        Next
    End Sub


    ''' <summary>
    ''' Slot 11 is a marker. If it reads as 1000, the file's widths are kept. Otherwise, for example
    ''' when there is no file or the read failed and the error was skipped, defaults are assigned to
    ''' slots 0 to 9 and saved, so the marker is present on the next run.
    ''' </summary>
    Public Sub GridSize읽어오기()
        On Error Resume Next
        FileOpen(1, My.Application.Info.DirectoryPath & "\sizeinfo.txt", OpenMode.Input)

        For i As Integer = 0 To 11
            Input(1, _dayBuckets(i))
        Next
        FileClose(1)
        If _dayBuckets(11) = 1000 Then Exit Sub
        _dayBuckets(11) = 1000
        _dayBuckets(0) = 86
        _dayBuckets(1) = 121
        _dayBuckets(2) = 130
        _dayBuckets(3) = 54
        _dayBuckets(4) = 51
        _dayBuckets(5) = 78
        _dayBuckets(6) = 300
        _dayBuckets(7) = 54
        _dayBuckets(8) = 90
        _dayBuckets(9) = 78
        FileClose(1)

        Call GridSize저장하기()
    End Sub

    ''' <summary>
    ''' Write produces comma-separated fields that Input can read back in the same order. This
    ''' routine and the reader both use file number 1, so they must not run while the other has the
    ''' file open.
    ''' </summary>
    Public Sub GridSize저장하기()
        On Error Resume Next

        FileOpen(1, My.Application.Info.DirectoryPath & "\sizeinfo.txt", OpenMode.Output)

        For i As Integer = 0 To 11
            Write(1, _dayBuckets(i))
        Next
        FileClose(1)
    End Sub

    Private Sub Dtp_조회일자_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        기본내용읽기()
    End Sub
    Private Sub HandleShopCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub HandleUnusedEvent(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking the masked box opens a date picker that writes the chosen date into it, and the
    ''' data is then reloaded for the new start date.
    ''' </summary>
    Private Sub HandleAccountMaskChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateMaskBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(StartDateMaskBox, "dtp 시작 일자")
        기본내용읽기()
    End Sub

    Private Sub HandleAccountMaskRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub HandleAmountMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Does the same for the end date.
    ''' </summary>
    Private Sub HandlePhoneMaskChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateMaskBox.Click
        DatePicking.DatePickerHelper.PickDateIntoMaskedBox(EndDateMaskBox, "dtp 종료 일자")
        기본내용읽기()
    End Sub

    Private Sub Dtp_종료일자_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)
    End Sub
    Private Sub HandlePhoneMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub HandleChargeCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _chargeHistoryGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Exports the history grid to a fixed-name file in the application directory, so each export
    ''' writes to the same file name.
    ''' </summary>
    Private Sub HandleExportClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Call App.Configuration.RecordLoader.ExportGridToExcel(_chargeHistoryGrid, My.Application.Info.DirectoryPath & "\청약철회내역" & "_" & "휴대폰번호", True)
    End Sub

    Public Sub 가불금액충전하기()

    End Sub
End Class
End Namespace
