' Stand-in for Microsoft Excel's automation objects (Microsoft.Office.Interop.Excel), which this
' machine does not have. It holds the members that the program calls: open a workbook file, read
' and write cells, insert rows, save. The workbooks are real files, read and written through the
' NPOI package (.xls files written by it open in Excel as BIFF workbooks, the rest as .xlsx); a
' text file (tab or comma separated) opens as a one-sheet workbook, as Excel opens it. Border,
' font and fill settings are kept on the objects and not written to the file; printing and
' showing the window do nothing: there is no Excel window or printer here.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlShared = 2
        xlExclusive = 3
    End Enum

    Public Enum XlBorderWeight
        xlHairline = 1
        xlThin = 2
        xlThick = 4
        xlMedium = -4138
    End Enum

    Public Enum XlBordersIndex
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application

        Public Property DisplayAlerts As Boolean = True
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Sub Quit()
            Workbooks.Close()
        End Sub

    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks

        Private ReadOnly _books As New List(Of Workbook)

        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As New Workbook(Filename)
            _books.Add(book)
            Return book
        End Function

        Public Sub Close()
            _books.Clear()
        End Sub

    End Class

    Public Class Workbook

        Friend ReadOnly Book As NPOI.SS.UserModel.IWorkbook
        Private _path As String

        Friend Sub New(ByVal path As String)
            _path = path
            Try
                Using file As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Book = NPOI.SS.UserModel.WorkbookFactory.Create(file)
                End Using
            Catch ex As Exception When TypeOf ex Is NPOI.POIFS.FileSystem.NotOLE2FileException OrElse TypeOf ex Is ArgumentException
                Book = New NPOI.XSSF.UserModel.XSSFWorkbook()
                Dim sheet = Book.CreateSheet(System.IO.Path.GetFileNameWithoutExtension(path.Substring(path.LastIndexOf("\"c) + 1)))
                Dim lines As String() = System.IO.File.ReadAllLines(path, System.Text.Encoding.Default)
                For r As Integer = 0 To lines.Length - 1
                    Dim fields As String() = lines(r).Split(If(lines(r).Contains(vbTab), ControlChars.Tab, ","c))
                    Dim sheetRow = sheet.CreateRow(r)
                    For c As Integer = 0 To fields.Length - 1
                        If fields(c) <> "" Then sheetRow.CreateCell(c).SetCellValue(fields(c).Trim(""""c))
                    Next
                Next
            End Try
        End Sub

        Public ReadOnly Property Sheets As New Sheets(Me)

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return New Worksheet(Me, Book.GetSheetAt(Book.ActiveSheetIndex))
            End Get
        End Property

        Public Sub Save()
            SaveAs(_path)
        End Sub

        ' The file keeps the format of the workbook, as Excel keeps it when no format is given.
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange)
            Using file As New System.IO.FileStream(CStr(Filename), System.IO.FileMode.Create)
                Book.Write(file)
            End Using
            _path = CStr(Filename)
        End Sub

        Public Sub PrintPreview()
        End Sub

        Public Sub PrintOutEx()
        End Sub

    End Class

    Public Class Sheets

        Private ReadOnly _parent As Workbook

        Friend Sub New(ByVal parent As Workbook)
            _parent = parent
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Return New Worksheet(_parent, _parent.Book.GetSheetAt(CInt(Index) - 1))
            End Get
        End Property

    End Class

    Public Class Worksheet

        Friend ReadOnly Parent As Workbook
        Friend ReadOnly Sheet As NPOI.SS.UserModel.ISheet

        Friend Sub New(ByVal parent As Workbook, ByVal sheet As NPOI.SS.UserModel.ISheet)
            Me.Parent = parent
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 65536, 256, Excel.Range.Kind.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, 65536, 256, Excel.Range.Kind.Rows)
            End Get
        End Property

        ' From the first to the last row and column that hold a cell; one cell on an empty sheet.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim firstCol As Integer = Integer.MaxValue, lastCol As Integer = 0
                For r As Integer = Sheet.FirstRowNum To Sheet.LastRowNum
                    Dim row = Sheet.GetRow(r)
                    If row IsNot Nothing AndAlso row.LastCellNum > 0 Then
                        firstCol = Math.Min(firstCol, row.FirstCellNum)
                        lastCol = Math.Max(lastCol, row.LastCellNum)
                    End If
                Next
                If lastCol = 0 Then Return New Range(Me, 1, 1, 1, 1, Excel.Range.Kind.Cells)
                Return New Range(Me, Sheet.FirstRowNum + 1, firstCol + 1, Sheet.LastRowNum + 1, lastCol, Excel.Range.Kind.Cells)
            End Get
        End Property

        Public ReadOnly Property Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Get
                Dim a As Range = Cell1, b As Range = Cell2
                Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.Row, b.Row), Math.Max(a.Column, b.Column), Excel.Range.Kind.Cells)
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As String)
            Parent.SaveAs(Filename)
        End Sub

    End Class

    ' A block of cells from (Row, Column) to (LastRow, LastColumn), 1-based as in Excel; a Rows or
    ' Columns range counts and indexes whole rows or columns.
    Public Class Range

        Friend Enum Kind
            Cells
            Rows
            Columns
        End Enum

        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _kind As Kind
        Friend ReadOnly Row, Column, LastRow, LastColumn As Integer
        Private ReadOnly _borders As New Dictionary(Of XlBordersIndex, Border)

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer, ByVal lastRow As Integer, ByVal lastColumn As Integer, ByVal kind As Kind)
            _sheet = sheet
            Me.Row = row : Me.Column = column : Me.LastRow = lastRow : Me.LastColumn = lastColumn
            _kind = kind
        End Sub

        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                Select Case _kind
                    Case Kind.Rows
                        Return New Range(_sheet, Row + CInt(RowIndex) - 1, Column, Row + CInt(RowIndex) - 1, LastColumn, Kind.Rows)
                    Case Kind.Columns
                        Return New Range(_sheet, Row, Column + CInt(RowIndex) - 1, LastRow, Column + CInt(RowIndex) - 1, Kind.Columns)
                    Case Else
                        Dim r As Integer = Row + CInt(RowIndex) - 1
                        Dim c As Integer = Column + If(ColumnIndex Is Nothing, 0, CInt(ColumnIndex) - 1)
                        Return New Range(_sheet, r, c, r, c, Kind.Cells)
                End Select
            End Get
            Set(ByVal value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ' The value of the first cell: Nothing when it is empty, else its text, number or truth value.
        Public Property Value As Object
            Get
                Dim cell = _sheet.Sheet.GetRow(Row - 1)?.GetCell(Column - 1)
                If cell Is Nothing Then Return Nothing
                Dim type = If(cell.CellType = NPOI.SS.UserModel.CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
                Select Case type
                    Case NPOI.SS.UserModel.CellType.Numeric : Return cell.NumericCellValue
                    Case NPOI.SS.UserModel.CellType.Boolean : Return cell.BooleanCellValue
                    Case NPOI.SS.UserModel.CellType.String : Return cell.StringCellValue
                    Case Else : Return Nothing
                End Select
            End Get
            Set(ByVal value As Object)
                Dim sheetRow = If(_sheet.Sheet.GetRow(Row - 1), _sheet.Sheet.CreateRow(Row - 1))
                Dim cell = If(sheetRow.GetCell(Column - 1), sheetRow.CreateCell(Column - 1))
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    cell.SetCellType(NPOI.SS.UserModel.CellType.Blank)
                ElseIf TypeOf value Is Boolean Then
                    cell.SetCellValue(CBool(value))
                ElseIf TypeOf value Is String OrElse TypeOf value Is Char OrElse TypeOf value Is Date Then
                    cell.SetCellValue(CStr(value))
                ElseIf IsNumeric(value) Then
                    cell.SetCellValue(CDbl(value))
                Else
                    cell.SetCellValue(value.ToString())
                End If
            End Set
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(_sheet, Row, Column, LastRow, LastColumn, Kind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(_sheet, Row, Column, LastRow, LastColumn, Kind.Columns)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case _kind
                    Case Kind.Rows : Return LastRow - Row + 1
                    Case Kind.Columns : Return LastColumn - Column + 1
                    Case Else : Return (LastRow - Row + 1) * (LastColumn - Column + 1)
                End Select
            End Get
        End Property

        ' Inserts as many empty rows as this range spans above it; the rows below move down.
        Public Sub Insert()
            If Row - 1 <= _sheet.Sheet.LastRowNum Then
                _sheet.Sheet.ShiftRows(Row - 1, _sheet.Sheet.LastRowNum, LastRow - Row + 1)
            End If
        End Sub

        Public ReadOnly Property Borders(ByVal Index As XlBordersIndex) As Border
            Get
                If Not _borders.ContainsKey(Index) Then _borders(Index) = New Border
                Return _borders(Index)
            End Get
        End Property

        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior

    End Class

    Public Class Border
        Public Property Color As Object
        Public Property Weight As Object
        Public Property LineStyle As Object
        Public Property TintAndShade As Object
    End Class

    Public Class Font
        Public Property Color As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

End Namespace
