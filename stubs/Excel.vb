' Stand-in for Microsoft Excel's interop (Microsoft.Office.Interop.Excel): only the members the
' program calls, reading and writing the workbook file (.xls, or .xlsx) through the NPOI library.
' There is no Excel process or window.

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' There is no Excel to start, show or end: Visible is only stored and Quit does nothing.
    ''' </summary>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>
        ''' Reads the .xls (or .xlsx) file. The optional arguments are Excel's own and are ignored.
        ''' A missing file or one that is no workbook throws, as Excel does.
        ''' </summary>
        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing,
                             Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Format As Object = Nothing,
                             Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                             Optional ByVal IgnoreReadOnlyRecommended As Object = Nothing, Optional ByVal Origin As Object = Nothing,
                             Optional ByVal Delimiter As Object = Nothing, Optional ByVal Editable As Object = Nothing,
                             Optional ByVal Notify As Object = Nothing, Optional ByVal Converter As Object = Nothing,
                             Optional ByVal AddToMru As Object = Nothing, Optional ByVal Local As Object = Nothing,
                             Optional ByVal CorruptLoad As Object = Nothing) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly path As String
        Private ReadOnly book As NPOI.SS.UserModel.IWorkbook

        Friend Sub New(ByVal Filename As String)
            path = Filename
            ' The whole file is read and released at once, so Save can write it back in place.
            Using fs As New System.IO.FileStream(Filename, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                book = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
            End Using
        End Sub

        ''' <summary>
        ''' The sheet with that name, e.g. Worksheets("Sheet1").
        ''' </summary>
        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                Dim sheet As NPOI.SS.UserModel.ISheet = book.GetSheet(CStr(Index))
                If sheet Is Nothing Then
                    Throw New ArgumentException("The workbook " & path & " has no sheet named """ & CStr(Index) & """.")
                End If
                Return New Worksheet(sheet)
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return New Worksheet(book.GetSheetAt(book.ActiveSheetIndex))
            End Get
        End Property

        ''' <summary>
        ''' Writes the workbook back to the file it was opened from.
        ''' </summary>
        Public Sub Save()
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub

        ''' <summary>
        ''' Nothing is kept open, so closing only saves when SaveChanges is True; otherwise unsaved
        ''' changes are dropped.
        ''' </summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal Filename As Object = Nothing,
                         Optional ByVal RouteWorkbook As Object = Nothing)
            If TypeOf SaveChanges Is Boolean AndAlso CBool(SaveChanges) Then
                Save()
            End If
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As NPOI.SS.UserModel.ISheet

        Friend Sub New(ByVal sheet As NPOI.SS.UserModel.ISheet)
            Me.sheet = sheet
        End Sub

        ''' <summary>
        ''' One cell ("B3") or the block between two corner cells ("B3", "D7").
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                If Cell2 Is Nothing Then
                    Cell2 = Cell1
                End If
                Return New Range(sheet, New NPOI.SS.Util.CellReference(CStr(Cell1).ToUpper), New NPOI.SS.Util.CellReference(CStr(Cell2).ToUpper))
            End Get
        End Property

        Public Sub Activate()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly sheet As NPOI.SS.UserModel.ISheet
        Private ReadOnly firstRow, firstCol, lastRow, lastCol As Integer

        Friend Sub New(ByVal sheet As NPOI.SS.UserModel.ISheet, ByVal cell1 As NPOI.SS.Util.CellReference, ByVal cell2 As NPOI.SS.Util.CellReference)
            Me.sheet = sheet
            firstRow = Math.Min(cell1.Row, cell2.Row)
            lastRow = Math.Max(cell1.Row, cell2.Row)
            firstCol = Math.Min(cell1.Col, cell2.Col)
            lastCol = Math.Max(cell1.Col, cell2.Col)
        End Sub

        ''' <summary>
        ''' Get: for one cell its value (Double for a number, Date for a date-formatted number,
        ''' String for text, Boolean, Nothing when empty); for several cells an Object(,) of those
        ''' values indexed from 1, (row, column), as Excel gives. Set: every cell of the range gets
        ''' the value as text; Nothing or "" empties it.
        ''' </summary>
        Public Property Value As Object
            Get
                If firstRow = lastRow AndAlso firstCol = lastCol Then
                    Return CellValue(firstRow, firstCol)
                End If
                Dim values As Object(,) = CType(Array.CreateInstance(GetType(Object),
                    New Integer() {lastRow - firstRow + 1, lastCol - firstCol + 1}, New Integer() {1, 1}), Object(,))
                For r As Integer = firstRow To lastRow
                    For c As Integer = firstCol To lastCol
                        values(r - firstRow + 1, c - firstCol + 1) = CellValue(r, c)
                    Next
                Next
                Return values
            End Get
            Set(ByVal value As Object)
                Dim text As String = CStr(value)
                For r As Integer = firstRow To lastRow
                    Dim row As NPOI.SS.UserModel.IRow = sheet.GetRow(r)
                    If row Is Nothing Then
                        row = sheet.CreateRow(r)
                    End If
                    For c As Integer = firstCol To lastCol
                        Dim cell As NPOI.SS.UserModel.ICell = row.GetCell(c)
                        If cell Is Nothing Then
                            cell = row.CreateCell(c)
                        End If
                        If text = "" Then
                            cell.SetCellType(NPOI.SS.UserModel.CellType.Blank)
                        Else
                            cell.SetCellValue(text)
                        End If
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' A formula cell gives its last calculated result; an error cell gives Nothing.
        ''' </summary>
        Private Function CellValue(ByVal r As Integer, ByVal c As Integer) As Object
            Dim row As NPOI.SS.UserModel.IRow = sheet.GetRow(r)
            If row Is Nothing Then
                Return Nothing
            End If
            Dim cell As NPOI.SS.UserModel.ICell = row.GetCell(c)
            If cell Is Nothing Then
                Return Nothing
            End If
            Dim kind As NPOI.SS.UserModel.CellType = cell.CellType
            If kind = NPOI.SS.UserModel.CellType.Formula Then
                kind = cell.CachedFormulaResultType
            End If
            Select Case kind
                Case NPOI.SS.UserModel.CellType.Numeric
                    If NPOI.SS.UserModel.DateUtil.IsCellDateFormatted(cell) Then
                        Return cell.DateCellValue
                    End If
                    Return cell.NumericCellValue
                Case NPOI.SS.UserModel.CellType.String
                    Return cell.StringCellValue
                Case NPOI.SS.UserModel.CellType.Boolean
                    Return cell.BooleanCellValue
                Case Else
                    Return Nothing
            End Select
        End Function
    End Class
End Namespace
