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
        Private book As NPOI.SS.UserModel.IWorkbook
        Private readTime As Date

        Friend Sub New(ByVal Filename As String)
            path = Filename
            Load()
        End Sub

        ''' <summary>
        ''' The whole file is read and released at once, so Save can write it back in place and
        ''' another program can keep changing it.
        ''' </summary>
        Private Sub Load()
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                book = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
            End Using
            readTime = System.IO.File.GetLastWriteTimeUtc(path)
        End Sub

        ''' <summary>
        ''' The workbook as its file holds it now: read again when the file was written since it
        ''' was last read or saved, as Excel's cells show the current rates.
        ''' </summary>
        Private ReadOnly Property Current As NPOI.SS.UserModel.IWorkbook
            Get
                If System.IO.File.GetLastWriteTimeUtc(path) <> readTime Then
                    Load()
                End If
                Return book
            End Get
        End Property

        ''' <summary>
        ''' The sheet with that name in the workbook as its file holds it now.
        ''' </summary>
        Friend Function Sheet(ByVal name As String) As NPOI.SS.UserModel.ISheet
            Sheet = Current.GetSheet(name)
            If Sheet Is Nothing Then
                Throw New ArgumentException("The workbook " & path & " has no sheet named """ & name & """.")
            End If
        End Function

        ''' <summary>
        ''' The sheet with that name, e.g. Worksheets("Sheet1").
        ''' </summary>
        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                Sheet(CStr(Index))
                Return New Worksheet(Me, CStr(Index))
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return New Worksheet(Me, Current.GetSheetName(Current.ActiveSheetIndex))
            End Get
        End Property

        ''' <summary>
        ''' Writes the workbook back to the file it was opened from.
        ''' </summary>
        Public Sub Save()
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                book.Write(fs)
            End Using
            readTime = System.IO.File.GetLastWriteTimeUtc(path)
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

    ''' <summary>
    ''' A sheet found again by its name at each read or write, so a reread workbook gives its new
    ''' cells.
    ''' </summary>
    Public Class Worksheet
        Private ReadOnly book As Workbook
        Private ReadOnly name As String

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            Me.book = book
            Me.name = name
        End Sub

        Friend ReadOnly Property Sheet As NPOI.SS.UserModel.ISheet
            Get
                Return book.Sheet(name)
            End Get
        End Property

        ''' <summary>
        ''' One cell ("B3") or the block between two corner cells ("B3", "D7").
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                If Cell2 Is Nothing Then
                    Cell2 = Cell1
                End If
                Return New Range(Me, New NPOI.SS.Util.CellReference(CStr(Cell1).ToUpper), New NPOI.SS.Util.CellReference(CStr(Cell2).ToUpper))
            End Get
        End Property

        Public Sub Activate()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly worksheet As Worksheet
        Private ReadOnly firstRow, firstCol, lastRow, lastCol As Integer

        Friend Sub New(ByVal worksheet As Worksheet, ByVal cell1 As NPOI.SS.Util.CellReference, ByVal cell2 As NPOI.SS.Util.CellReference)
            Me.worksheet = worksheet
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
                Dim sheet As NPOI.SS.UserModel.ISheet = worksheet.Sheet
                If firstRow = lastRow AndAlso firstCol = lastCol Then
                    Return CellValue(sheet, firstRow, firstCol)
                End If
                Dim values As Object(,) = CType(Array.CreateInstance(GetType(Object),
                    New Integer() {lastRow - firstRow + 1, lastCol - firstCol + 1}, New Integer() {1, 1}), Object(,))
                For r As Integer = firstRow To lastRow
                    For c As Integer = firstCol To lastCol
                        values(r - firstRow + 1, c - firstCol + 1) = CellValue(sheet, r, c)
                    Next
                Next
                Return values
            End Get
            Set(ByVal value As Object)
                Dim sheet As NPOI.SS.UserModel.ISheet = worksheet.Sheet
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
        Private Function CellValue(ByVal sheet As NPOI.SS.UserModel.ISheet, ByVal r As Integer, ByVal c As Integer) As Object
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
