' Tests of the surcharge method screen's buttons as its wiring joins them to their jobs.
' Needs stubs/start-services running (the SQL Server replacement on 127.0.0.1:1433) and Xvfb.

Public Class SurchargeWiringTests
    Inherits BranchFareScreenTests

    <Fact>
    Public Sub TheTotalsTabsCancelSelectionButtonClearsTheRulesAndTheSelectedStoresOnlyWhenConfirmed()
        ' The user named by a hidden (empty) string gets method 3: only the totals tab stays.
        AppGlobals.GlobalState.DatabaseName = "방식대리점"
        AppGlobals.GlobalState.CurrentUser = ""
        Using form As New ZENNENO.frm__0_설정_방식_할증설정하기
            CountMessages(Sub() form.Show())
            Dim grid = form.GetTotalsGrid()
            If grid.DataSource Is Nothing Then grid.RowCount = 2
            grid.Rows(0).Selected = True
            form.GetMaxInput().Text = "500"
            form.GetSurchargeCheckBox().Checked = True

            Assert.Equal(1, CountMessages(Sub() form.CloseButton2.PerformClick(), System.Windows.Forms.DialogResult.No))
            Assert.Equal("500", form.GetMaxInput().TextNoComma)
            Assert.True(form.GetSurchargeCheckBox().Checked)
            Assert.True(grid.Rows(0).Selected)

            Assert.Equal(1, CountMessages(Sub() form.CloseButton2.PerformClick(), System.Windows.Forms.DialogResult.Yes))
            Assert.Equal("0", form.GetMaxInput().TextNoComma)
            Assert.False(form.GetSurchargeCheckBox().Checked)
            Assert.Equal(0, grid.SelectedRows.Count)
            Assert.False(form.IsDisposed)
        End Using
    End Sub
End Class
