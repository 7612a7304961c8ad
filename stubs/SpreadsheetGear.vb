' Stand-in for the spreadsheet component: workbooks, sheets and cell ranges in memory, and the view
' control that holds them. The I-names are plain classes here. SaveAs writes a real .xlsx through MiniExcel.
Namespace SpreadsheetGear
    Public Enum FileFormat
        OpenXMLWorkbook
    End Enum

    Public Class IWorkbookSet
        Friend Book As IWorkbook
        ''' <summary>The workbook of that name, or Nothing.</summary>
        Public ReadOnly Property Workbooks(name As String) As IWorkbook
            Get
                Return If(Book.Name = name, Book, Nothing)
            End Get
        End Property
    End Class

    Public Class IWorkbook
        Public Property Name As String
        Public ReadOnly Property Worksheets As IWorksheets = New IWorksheets(Me)
        Public Property ActiveWorksheet As IWorksheet

        ''' <summary>Writes every sheet, values only, overwriting the file.</summary>
        Public Sub SaveAs(path As String, format As FileFormat)
            Dim sheets As New Dictionary(Of String, Object)
            For Each s In Worksheets.List
                Dim used = s.UsedRange
                Dim rows As New List(Of Dictionary(Of String, Object))
                If s.Data.Count > 0 Then
                    For r = 0 To used.RowCount - 1
                        Dim row As New Dictionary(Of String, Object)
                        For c = 0 To used.ColumnCount - 1
                            row(c.ToString()) = s.Cells(r, c).Value
                        Next
                        rows.Add(row)
                    Next
                End If
                sheets(s.Name) = rows
            Next
            MiniExcelLibs.MiniExcel.SaveAs(path, sheets, printHeader:=False, overwriteFile:=True)
        End Sub
    End Class

    Public Class IWorksheets
        Friend ReadOnly List As New List(Of IWorksheet)
        Private ReadOnly Book As IWorkbook

        Friend Sub New(book As IWorkbook)
            Me.Book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As IWorksheet
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>The sheet of that name (any case), or Nothing.</summary>
        Default Public ReadOnly Property Item(name As String) As IWorksheet
            Get
                Return List.Find(Function(s) String.Compare(s.Name, name, True) = 0)
            End Get
        End Property

        ''' <summary>Appends a new sheet named SheetN, N the first free number.</summary>
        Public Function Add() As IWorksheet
            Dim n = 1
            While Item("Sheet" & n) IsNot Nothing
                n += 1
            End While
            Dim sheet As New IWorksheet(Book, "Sheet" & n)
            List.Add(sheet)
            Return sheet
        End Function
    End Class

    Public Class IWorksheet
        Friend Const MaxRows = 1048576, MaxCols = 16384
        ''' <summary>Values by row * MaxCols + col; an empty cell has no entry.</summary>
        Friend ReadOnly Data As New Dictionary(Of Long, Object)
        Private ReadOnly Book As IWorkbook
        Private _name As String

        Friend Sub New(book As IWorkbook, name As String)
            Me.Book = book
            _name = name
        End Sub

        ''' <summary>Throws when another sheet of the workbook has that name (any case), or when it is over 31 characters.</summary>
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                Dim other = Book.Worksheets(value)
                If other IsNot Nothing AndAlso other IsNot Me Then Throw New ArgumentException("A sheet named '" & value & "' already exists.")
                If value.Length > 31 Then Throw New ArgumentException("A sheet name holds at most 31 characters.")
                _name = value
            End Set
        End Property

        Public ReadOnly Property Cells As IRange = New IRange(Me, 0, 0, MaxRows, MaxCols)

        ''' <summary>A1 to the last used cell; A1 alone for an empty sheet.</summary>
        Public ReadOnly Property UsedRange As IRange
            Get
                Dim rows = 1, cols = 1
                For Each k In Data.Keys
                    rows = Math.Max(rows, CInt(k \ MaxCols) + 1)
                    cols = Math.Max(cols, CInt(k Mod MaxCols) + 1)
                Next
                Return New IRange(Me, 0, 0, rows, cols)
            End Get
        End Property

        Public ReadOnly Property WindowInfo As New IWorksheetWindowInfo

        ''' <summary>Makes this the workbook's active sheet.</summary>
        Public Sub [Select]()
            Book.ActiveWorksheet = Me
        End Sub

        Public Sub Delete()
            Book.Worksheets.List.Remove(Me)
        End Sub
    End Class

    Public Class IWorksheetWindowInfo
        Public Property DisplayHeadings As Boolean = True
    End Class

    ''' <summary>A block of cells; row and column indexes are zero-based.</summary>
    Public Class IRange
        Private ReadOnly Sheet As IWorksheet
        Private ReadOnly Col As Integer
        ''' <summary>Absolute index of the first row.</summary>
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Friend Sub New(sheet As IWorksheet, row As Integer, col As Integer, rowCount As Integer, columnCount As Integer)
            Me.Sheet = sheet
            Me.Row = row
            Me.Col = col
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub

        ''' <summary>The cell at that offset from the first cell.</summary>
        Default Public ReadOnly Property Item(row As Integer, col As Integer) As IRange
            Get
                Return New IRange(Sheet, Me.Row + row, Me.Col + col, 1, 1)
            End Get
        End Property

        ''' <summary>Value of the first cell; Nothing when empty. Setting Nothing empties it.</summary>
        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                Sheet.Data.TryGetValue(Key, v)
                Return v
            End Get
            Set(value As Object)
                If value Is Nothing Then Sheet.Data.Remove(Key) Else Sheet.Data(Key) = value
            End Set
        End Property

        Private ReadOnly Property Key As Long
            Get
                Return CLng(Row) * IWorksheet.MaxCols + Col
            End Get
        End Property

        Public ReadOnly Property Rows As IEnumerable(Of IRange)
            Get
                Return Enumerable.Range(Row, RowCount).Select(Function(r) New IRange(Sheet, r, Col, 1, ColumnCount))
            End Get
        End Property

        Public ReadOnly Property EntireColumn As IRange
            Get
                Return New IRange(Sheet, 0, Col, IWorksheet.MaxRows, ColumnCount)
            End Get
        End Property

        Public ReadOnly Property EntireRow As IRange
            Get
                Return New IRange(Sheet, Row, 0, RowCount, IWorksheet.MaxCols)
            End Get
        End Property

        ''' <summary>Formatting is not kept.</summary>
        Public ReadOnly Property Font As New IFont

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class IFont
        Public Property Bold As Boolean
        Public Property Size As Double
    End Class
End Namespace

Namespace SpreadsheetGear.Windows.Forms
    Public Class WorkbookView
        Inherits System.Windows.Forms.Control

        Private ReadOnly Gate As New Object
        Public Property ActiveWorkbookSet As IWorkbookSet

        Public ReadOnly Property ActiveWorkbook As IWorkbook
            Get
                Return ActiveWorkbookSet?.Book
            End Get
        End Property

        ''' <summary>`name|sheet|sheet...`: makes a set of one workbook of that name with those sheets, the first one active.</summary>
        Public WriteOnly Property WorkbookSetState As String
            Set(value As String)
                Dim parts = value.Split("|"c)
                Dim book As New IWorkbook With {.Name = parts(0)}
                For Each n In parts.Skip(1)
                    book.Worksheets.Add().Name = n
                Next
                book.ActiveWorksheet = book.Worksheets.List.FirstOrDefault()
                ActiveWorkbookSet = New IWorkbookSet With {.Book = book}
            End Set
        End Property

        ''' <summary>Takes the view's re-entrant lock.</summary>
        Public Sub GetLock()
            System.Threading.Monitor.Enter(Gate)
        End Sub

        Public Sub ReleaseLock()
            System.Threading.Monitor.Exit(Gate)
        End Sub
    End Class
End Namespace
