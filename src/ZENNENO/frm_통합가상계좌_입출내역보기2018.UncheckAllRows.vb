' Sets the first cell of every DriverSelectGrid row to False when ClearDriverSelectionButton is
' clicked.
Namespace ZENNENO
Partial Public Class frm_통합가상계좌_입출내역보기2018
    Inherits System.Windows.Forms.Form

    Private Sub UncheckAllRows(sender As Object, e As EventArgs) Handles ClearDriverSelectionButton.Click
        ' With zero rows, nothing is changed.
        If DriverSelectGrid.RowCount > 0 Then
            For rowIndex As Integer = 0 To DriverSelectGrid.RowCount - 1
                DriverSelectGrid.Rows(rowIndex).Cells(0).Value = False
            Next
        End If

    End Sub
End Class
End Namespace
