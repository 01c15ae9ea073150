Namespace App.Configuration
Partial Module RecordLoader

    ' Read by SaveRecord and LoadFirstSegment (RecordLoader.8); no file sets the first two.
    Private ktsp_hsyte As Boolean = False
    Private lstLabelDefaultFolder As String = ""
    Private nmacth As String = ""

    ' The message texts that the log calls pass: str_DB is the agency's database name.
    Public Class MessageTexts
        Public ReadOnly Property str_DB As String
            Get
                Return AppGlobals.GlobalState.DatabaseName
            End Get
        End Property
    End Class

    Public objmsgSTR As New MessageTexts

    ' The calls that pass numbers or check states where InsertLogEntry takes text: the values go
    ' into the log as text.
    Sub InsertLogEntry(ByVal Type As Object, ByVal FLCID As Object, ByVal TALMETRAReplyID As Object, ByVal Action As Object, ByVal Auto As Object, ByVal AutoValue As Object)
        InsertLogEntry(CStr(Type), CStr(FLCID), CStr(TALMETRAReplyID), CStr(Action), CLng(Val(Auto)), CStr(AutoValue))
    End Sub

    ' LoadSettings and LoadRecord start their query text here: it begins empty.
    Private Sub FillText(ByRef text As String)
        text = ""
    End Sub

    ' After a login row is read, the agency's admin values are loaded under its database name.
    Public Sub SelectDatabase(ByVal databaseName As String)
        LoadRecordCount(databaseName)
    End Sub

    Public Sub pP82Pilqrak(ByVal databaseName As String)
        SelectDatabase(databaseName)
    End Sub

    ' The order and map screens call the empty two-text step under these names, each after it
    ' marks the last character of a searched name.
    Public Sub ApplyStarSurcharge(ByVal name As String, ByVal code As String)
        PlaceholderAction(name, code)
    End Sub

    Public Sub sSearchKindStr(ByVal name As String, ByVal code As String)
        PlaceholderAction(name, code)
    End Sub

    Public Sub 동검색결과에서_체크된_항목으로최종_변환처리(ByVal name As String, ByVal code As String)
        PlaceholderAction(name, code)
    End Sub

    Public Sub SplitAttachedPlaceName(ByVal name As String, ByVal placeName As String)
        PlaceholderAction(name, placeName)
    End Sub

    Public Sub 동이름_주소_번지구분하기(ByVal name As String, ByVal address As String)
        PlaceholderAction(name, address)
    End Sub

    Public Sub LoadExtraCharge(ByVal name As String, ByVal chargeList As String)
        PlaceholderAction(name, chargeList)
    End Sub

    Public Sub pointChange(ByVal originName As String, ByVal address As String, ByVal addressType As Integer, ByVal mode As Integer)
        PlaceholderAction(originName, address)
    End Sub

    ' The grid export that the screens call under the names below. A path that ends in a folder
    ' separator or names a folder gets a file named after the grid there, and a path without an
    ' extension gets the default one. An .xls or .xlsx file is written as a workbook through the
    ' Excel automation object; any other file is Helpers.ExportGrid's CSV (.csv) or tab-separated
    ' text. bExec opens the file afterwards.
    Private Sub SaveGrid(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean, ByVal defaultExtension As String)
        Try
            If savePath.EndsWith("\") OrElse savePath.EndsWith("/") OrElse System.IO.Directory.Exists(savePath) Then
                System.IO.Directory.CreateDirectory(savePath)
                savePath = System.IO.Path.Combine(savePath, grid.Name & defaultExtension)
            ElseIf System.IO.Path.GetExtension(savePath) = "" Then
                savePath = savePath & defaultExtension
            End If

            Select Case System.IO.Path.GetExtension(savePath).ToLower()
                Case ".xls", ".xlsx"
                    Dim textPath As String = savePath & ".txt"
                    ScriptTools.Helpers.ExportGridToText(grid, textPath, False)
                    If ScriptTools.Helpers.OpenWorkbook(textPath) Then
                        ScriptTools.Helpers.SaveWorkbookAs(savePath)
                        ScriptTools.Helpers.CloseExcel()
                    End If
                    System.IO.File.Delete(textPath)
                Case Else
                    ScriptTools.Helpers.ExportGrid(grid, savePath, False)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        If bExec Then
            Try
                Process.Start(savePath)
            Catch ex As Exception
                ' Nothing on this machine opens the file; it stays saved.
            End Try
        End If
    End Sub

    Public Sub ExportGridToExcel(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".xls")
    End Sub

    Public Sub API_DataGridview_ToExcel(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub ExportToExcel(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub ExportExcelFile(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub api_DataGridView_Excel_Export(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub api엑셀전송Click(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub xlsExport(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub g_EXCEL_PRINT(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub api2_엑셀파일저장_경로적용(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub api_엑셀파일_내용만_만드는_서브펑션(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub ExportGrid(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub ExportGridToFile(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub SaveGridToFile(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub SaveGridToFolder(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub OpenFolder(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    Public Sub grid_포인트내역_뷰어(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, savePath, bExec)
    End Sub

    ' There is no PDF printer here: the grid goes to a workbook of the same name.
    Public Sub PrintGridToPdf(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        ExportGridToExcel(grid, System.IO.Path.ChangeExtension(savePath, ".xls"), bExec)
    End Sub

    Public Sub g_CSV_DoExport(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".csv")
    End Sub

    Public Sub SaveGridAsText(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".txt")
    End Sub

    Public Sub Execute(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".txt")
    End Sub

    Public Sub SaveGridLayout(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".txt")
    End Sub

    Public Sub mGrid_ColumnText_Backup_(ByVal grid As DataGridView, ByVal savePath As String, ByVal bExec As Boolean)
        SaveGrid(grid, savePath, bExec, ".txt")
    End Sub

End Module
End Namespace
