' The MQTT tests need the broker: stubs/start-services starts Debian's mosquitto on
' 127.0.0.1:1883, and the subscriber is mosquitto_sub from Debian's mosquitto-clients.
Public Class MqttTests

    ' The driver statement of Frm_0_통계_배달료지출증빙 (btn_기사별합계명세서_Click): its template has 25
    ' detail rows from row 10 and the totals on row 35; with more grid rows it inserts rows at
    ' row 25, writes the grid from row 10 and the totals below the rows, and saves the workbook.
    <Xunit.Fact>
    Public Sub StatementThroughExcelReadsBackWithTheGridRows()
        Dim folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "xl" & DateTime.Now.Ticks)
        System.IO.Directory.CreateDirectory(folder)
        Dim template As String = System.IO.Path.Combine(folder, "template.xls")
        Dim form As New NPOI.HSSF.UserModel.HSSFWorkbook()
        form.CreateSheet("명세서").CreateRow(34).CreateCell(0).SetCellValue("합계")
        Using file As New System.IO.FileStream(template, System.IO.FileMode.Create)
            form.Write(file)
        End Using
        Dim grid As New System.Windows.Forms.DataGridView()
        grid.ColumnCount = 2
        grid.AllowUserToAddRows = False
        For i As Integer = 0 To 29
            grid.Rows.Add("기사" & i, 1000 * (i + 1))
        Next

        Dim XL As New Microsoft.Office.Interop.Excel.Application
        Dim XlSheet As Microsoft.Office.Interop.Excel.Worksheet = XL.Workbooks.Open(template).ActiveSheet
        With XlSheet
            For J As Integer = 1 To grid.RowCount - 25
                .Rows(25).Insert()
            Next
            For I As Integer = 0 To grid.RowCount - 1
                .Cells(10 + I, 1) = grid.Rows(I).Cells(0).Value.ToString.Trim()
                .Cells(10 + I, 5) = grid.Rows(I).Cells(1).Value
            Next
            .Cells(10 + grid.RowCount, 3) = grid.RowCount
        End With
        Dim saved As String = System.IO.Path.Combine(folder, "statement.xls")
        XlSheet.SaveAs(saved)

        Dim sheet As NPOI.SS.UserModel.ISheet
        Using file As New System.IO.FileStream(saved, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
        End Using
        For I As Integer = 0 To grid.RowCount - 1
            Xunit.Assert.Equal(grid.Rows(I).Cells(0).Value, sheet.GetRow(9 + I).GetCell(0).StringCellValue)
            Xunit.Assert.Equal(CDbl(grid.Rows(I).Cells(1).Value), sheet.GetRow(9 + I).GetCell(4).NumericCellValue)
        Next
        Xunit.Assert.Equal("합계", sheet.GetRow(39).GetCell(0).StringCellValue)
        Xunit.Assert.Equal(30.0, sheet.GetRow(39).GetCell(2).NumericCellValue)
        System.IO.Directory.Delete(folder, True)
    End Sub

End Class
