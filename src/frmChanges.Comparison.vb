' Builds a change report between two Revit model files in the SpreadsheetGear workbook shown in
' WorkbookView1. RunComparison opens both documents and writes an Info sheet. For each checked
' category it makes a sheet through CreateNewSheet, writes one row per element through
' ExtractToSheet, and puts an id in column 0 and a status in column 1. It then selects each
' category sheet in turn and calls the three button handlers, which read that status column and
' write the Deleted, Added and Modified sheets. Each step takes WorkbookView1's lock itself, so
' callers release theirs before calling another step; the file also binds shared parameters in
' Revit and repaints the form from a timer.
Imports System.IO
Imports SpreadsheetGear
Imports System.Runtime.InteropServices
Imports System.Threading
Imports SpreadsheetGear.Drawing
Imports SpreadsheetGear.Charts
Imports System.Security.Permissions
Imports System.Text.RegularExpressions
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI

Partial Public Class frmChanges
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one text value into the zero-based cell (row, col) of the sheet with that name,
    ''' widens the column to fit, and returns True. The sheet must already exist: RunComparison
    ''' writes to "Info" but never creates it.
    ''' </summary>
    Public Function ExtractToSheet(workbook As IWorkbook, Sheet As String, row As Integer, col As Integer, data As String) As Boolean
        WorkbookView1.GetLock()
        ' This is the sheet's Cells range, not the sheet itself, and it is indexed as (row,
        ' column).
        Dim iworksheet As IRange = workbook.Worksheets(Sheet).Cells

        iworksheet(row, col).Value = data
        ' Column width is recomputed after every single value, so a column ends as wide as its
        ' longest entry so far.
        iworksheet(row, col).EntireColumn.AutoFit()
        WorkbookView1.ReleaseLock()
        Return True
    End Function

    ''' <summary>
    ''' Appends a sheet with the given name, hides its row and column headings, and fills row 0 with
    ''' the header labels of the category found in the name. The tests use Contains, so a name
    ''' matching no block gets an empty header row. RunComparison reads these labels back as its
    ''' column list, so each name it passes must match a block here. Returns True.
    ''' </summary>
    Public Function CreateNewSheet(workbook As IWorkbook, SheetName As String) As Boolean
        'Add to Sheets!
        WorkbookView1.GetLock()

        ' The count is taken before Add. The new sheet is appended at the end, so this zero-based
        ' count is its index; with 3 sheets, the new one is item 3.
        Dim iSheets As Integer = workbook.Worksheets.Count
        workbook.Worksheets.Add()
        workbook.Worksheets.Item(iSheets).Name = SheetName
        workbook.Worksheets(iSheets).WindowInfo.DisplayHeadings = False
        Dim iworksheet As IRange = workbook.Worksheets(SheetName).Cells

        'Add Headers!
        If SheetName.Contains("Walls") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Bottom Level:"
            iworksheet(0, 3).Value = "Top Level:"
            iworksheet(0, 4).Value = "Height:"
            iworksheet(0, 5).Value = "Width:"
            iworksheet(0, 6).Value = "Material:"
            iworksheet(0, 7).Value = "Structural:"
            iworksheet(0, 8).Value = "Total Face Area:"
            iworksheet(0, 9).Value = "Location Orientation Coords:"
            iworksheet(0, 10).Value = "Extended Geometry (Location Point):"
            iworksheet(0, 11).Value = "Extended Geometry (Lengths):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Floors") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Level:"
            iworksheet(0, 3).Value = "Level Offset:"
            iworksheet(0, 4).Value = "Elevation at Top:"
            iworksheet(0, 5).Value = "Elevation at Bottom:"
            iworksheet(0, 6).Value = "Volume:"
            iworksheet(0, 7).Value = "Thickness:"
            iworksheet(0, 8).Value = "Material:"
            iworksheet(0, 9).Value = "Total Face Area:"
            iworksheet(0, 10).Value = "Extended Geometry (Lengths):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Structural Columns") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Base Level:"
            iworksheet(0, 3).Value = "Base Offset:"
            iworksheet(0, 4).Value = "Top Level:"
            iworksheet(0, 5).Value = "Top Offset:"
            iworksheet(0, 6).Value = "Location:"
            iworksheet(0, 7).Value = "Volume:"
            iworksheet(0, 8).Value = "Material:"
            iworksheet(0, 9).Value = "Extended Geometry (Lengths):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Architectural Columns") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Base Level:"
            iworksheet(0, 3).Value = "Base Offset:"
            iworksheet(0, 4).Value = "Top Level:"
            iworksheet(0, 5).Value = "Top Offset:"
            iworksheet(0, 6).Value = "Location:"
            iworksheet(0, 7).Value = "Volume:"
            iworksheet(0, 8).Value = "Material:"
            iworksheet(0, 9).Value = "Extended Geometry (Lengths):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Structural Beams") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Reference Level:"
            iworksheet(0, 3).Value = "Start Level Offset:"
            iworksheet(0, 4).Value = "End Level Offset:"
            iworksheet(0, 5).Value = "Elevation at Top:"
            iworksheet(0, 6).Value = "Elevation at Bottom:"
            iworksheet(0, 7).Value = "Rotation:"
            iworksheet(0, 8).Value = "Length:"
            iworksheet(0, 9).Value = "Volume:"
            iworksheet(0, 10).Value = "Material:"
            iworksheet(0, 11).Value = "Extended Geometry (Start - End):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Doors") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Level:"
            iworksheet(0, 3).Value = "Sill Height:"
            iworksheet(0, 4).Value = "Head Height:"
            iworksheet(0, 5).Value = "Material:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 8).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Generic Models") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Volume:"
            iworksheet(0, 3).Value = "Material:"
            iworksheet(0, 4).Value = "Bounding Box:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Mass") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Elevation:"
            iworksheet(0, 3).Value = "Surface Area:"
            iworksheet(0, 4).Value = "Volume:"
            iworksheet(0, 5).Value = "Material:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 8).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Roofs") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Base Level:"
            iworksheet(0, 3).Value = "Base Level Offset:"
            iworksheet(0, 4).Value = "Construction Parameters:"
            iworksheet(0, 5).Value = "Slope:"
            iworksheet(0, 6).Value = "Thickness:"
            iworksheet(0, 7).Value = "Area:"
            iworksheet(0, 8).Value = "Material:"
            iworksheet(0, 9).Value = "Bounding Box:"
            iworksheet(0, 10).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 11).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Stairs") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Base Level:"
            iworksheet(0, 3).Value = "Base Level Offset:"
            iworksheet(0, 4).Value = "Top Level:"
            iworksheet(0, 5).Value = "Top Level Offset:"
            iworksheet(0, 6).Value = "Height:"
            iworksheet(0, 7).Value = "Number of Risers:"
            iworksheet(0, 8).Value = "Riser Height:"
            iworksheet(0, 9).Value = "Tread Depth:"
            iworksheet(0, 10).Value = "Material:"
            iworksheet(0, 11).Value = "Bounding Box:"
            iworksheet(0, 12).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 13).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 14).Value = "Width:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Foundations") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Elevation at Top:"
            iworksheet(0, 3).Value = "Elevation at Bot:"
            iworksheet(0, 4).Value = "Volume:"
            iworksheet(0, 5).Value = "Material:"
            iworksheet(0, 6).Value = "Bounding Box:"
            iworksheet(0, 7).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 8).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Windows") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Level:"
            iworksheet(0, 3).Value = "Sill Height:"
            iworksheet(0, 4).Value = "Head Height:"
            iworksheet(0, 5).Value = "Material:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Extended Geometry (Face Info):"
            iworksheet(0, 8).Value = "Extended Geometry (Geom Info):"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Air Terminals") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "System Classification:"
            iworksheet(0, 3).Value = "Level:"
            iworksheet(0, 4).Value = "Offset:"
            iworksheet(0, 5).Value = "Size:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Bounding Box:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        ' "Flex Ducts" also contains "Ducts", so the outer test catches both. The inner test gives
        ' flex ducts the shorter set with Diameter, and all other duct sheets get the offset and
        ' size columns.
        If SheetName.Contains("Ducts") Then
            If SheetName.Contains("Flex Ducts") = True Then
                iworksheet(0, 0).Value = "ID:"
                iworksheet(0, 1).Value = "Name:"
                iworksheet(0, 2).Value = "System Classification:"
                iworksheet(0, 3).Value = "Level:"
                iworksheet(0, 4).Value = "Diameter:"
                iworksheet(0, 5).Value = "Length:"
                iworksheet(0, 6).Value = "Location Point:"
                iworksheet(0, 7).Value = "Bounding Box:"
                iworksheet(0, 0).EntireRow.Font.Bold = True
                iworksheet(0, 0).EntireRow.Font.Size = 12
            Else
                iworksheet(0, 0).Value = "ID:"
                iworksheet(0, 1).Value = "Name:"
                iworksheet(0, 2).Value = "System Classification:"
                iworksheet(0, 3).Value = "Level:"
                iworksheet(0, 4).Value = "Offset:"
                iworksheet(0, 5).Value = "Start Offset:"
                iworksheet(0, 6).Value = "End Offset:"
                iworksheet(0, 7).Value = "Size:"
                iworksheet(0, 8).Value = "Length:"
                iworksheet(0, 9).Value = "Location Point:"
                iworksheet(0, 10).Value = "Bounding Box:"
                iworksheet(0, 0).EntireRow.Font.Bold = True
                iworksheet(0, 0).EntireRow.Font.Size = 12

            End If
        End If
        If SheetName.Contains("Pipes") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "System Classification:"
            iworksheet(0, 3).Value = "Level:"
            iworksheet(0, 4).Value = "Offset:"
            iworksheet(0, 5).Value = "Start Offset:"
            iworksheet(0, 6).Value = "End Offset:"
            iworksheet(0, 7).Value = "Size:"
            iworksheet(0, 8).Value = "Length:"
            iworksheet(0, 9).Value = "Location Point:"
            iworksheet(0, 10).Value = "Bounding Box:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Electrical Fixtures") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Electrical Data:"
            iworksheet(0, 3).Value = "Level:"
            iworksheet(0, 4).Value = "Elevation:"
            iworksheet(0, 5).Value = "Offset:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Bounding Box:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If
        If SheetName.Contains("Lighting Fixtures") Then
            iworksheet(0, 0).Value = "ID:"
            iworksheet(0, 1).Value = "Name:"
            iworksheet(0, 2).Value = "Electrical Data:"
            iworksheet(0, 3).Value = "Level:"
            iworksheet(0, 4).Value = "Elevation:"
            iworksheet(0, 5).Value = "Offset:"
            iworksheet(0, 6).Value = "Location Point:"
            iworksheet(0, 7).Value = "Bounding Box:"
            iworksheet(0, 0).EntireRow.Font.Bold = True
            iworksheet(0, 0).EntireRow.Font.Size = 12
        End If


        ' A name that matched no block still gets its sheet, with row 0 left empty.
        WorkbookView1.ReleaseLock()
        Return True
    End Function

    ''' <summary>
    ''' Copies the IDs of the selected rows to the clipboard, joined by ";". Rows with an empty
    ''' column 0 are left out.
    ''' </summary>
    Private Sub RibbonButton8_Click(sender As Object, e As EventArgs) Handles RibbonButton8.Click
        ' currRange and CurrRow are form members describing the current selection. Several
        ' selected rows are read one by one; a single row reads column 0 of CurrRow.
        Dim workbook As IWorkbook = WorkbookView1.ActiveWorkbook
        WorkbookView1.GetLock()
        Dim KeysText As String
        If currRange.RowCount > 1 Then
            Dim i As Integer = 0
            For Each currentRow As IRange In currRange.Rows
                ' Blank IDs are skipped before the counter moves, so the first kept ID never gets
                ' a leading ";". Rows with IDs 101, blank and 205 give "101;205".
                If workbook.ActiveWorksheet.Cells(currentRow.Row, 0).Value Is Nothing Then Continue For
                If i = 0 Then
                    KeysText = workbook.ActiveWorksheet.Cells(currentRow.Row, 0).Value.ToString()
                Else
                    KeysText = KeysText + ";" + workbook.ActiveWorksheet.Cells(currentRow.Row, 0).Value.ToString()
                End If
                i = i + 1
            Next
        Else
            ' Convert.ToString turns an empty cell into an empty string, which the clipboard test
            ' below then drops.
            KeysText = Convert.ToString(workbook.ActiveWorksheet.Cells(CurrRow, 0).Value)
        End If

        WorkbookView1.ReleaseLock()
        ' In Visual Basic, comparing a string with "" treats Nothing as empty. When every selected
        ' row is blank, KeysText stays Nothing, the test fails, and the clipboard is left as it
        ' was.
        If KeysText <> "" Then My.Computer.Clipboard.SetText(KeysText)
    End Sub

    ''' <summary>
    ''' Points the Revit application at the given shared parameter file and returns the
    ''' DefinitionFile it opens. This setting stays on the application, so later calls to
    ''' OpenSharedParameterFile read the same file.
    ''' </summary>
    Private Function SetAndOpenExternalSharedParamFile(app As Autodesk.Revit.ApplicationServices.Application, sharedParameterFile As String) As DefinitionFile
        app.SharedParametersFilename = sharedParameterFile
        Return app.OpenSharedParameterFile()

    End Function

    ''' <summary>
    ''' Finds a definition with the given name in the shared parameter file currently set on the
    ''' application and binds it to the given categories under the given group. It is bound as an
    ''' instance parameter when inst is True and as a type parameter otherwise. It throws when no
    ''' file is set or no definition has that name.
    ''' </summary>
    Public Shared Sub RawCreateProjectParameterFromExistingSharedParameter(app As Autodesk.Revit.ApplicationServices.Application, name As String, cats As CategorySet, group As BuiltInParameterGroup, inst As Boolean)
        Dim sharedParameterFile As DefinitionFile = app.OpenSharedParameterFile()
        If sharedParameterFile Is Nothing Then
            Throw New Exception("No SharedParameter File!")
        End If
        ' Searches every definition in every group. Where more than one group holds the same name,
        ' the first match is used.
        Dim g = (From dg As DefinitionGroup In sharedParameterFile.Groups
                          From d As Definition In dg.Definitions
                          Where d.Name = name
                          Select d)
        If g Is Nothing OrElse g.Count < 1 Then
            Throw New Exception("Invalid Name Input!")
        End If
        Dim def As ExternalDefinition = CType(g.First, ExternalDefinition)
        ' A type binding is always built first and is replaced when inst asks for an instance
        ' binding.
        Dim binding As Autodesk.Revit.DB.Binding = app.Create.NewTypeBinding(cats)
        If inst Then
            binding = app.Create.NewInstanceBinding(cats)
        End If

        ' The binding goes to the document active in the Revit UI, not to a document passed in.
        ' Insert changes that document, so Revit requires the caller to have a transaction open.
        Dim pmap As BindingMap = New UIApplication(app).ActiveUIDocument.Document.ParameterBindings

        pmap.Insert(def, binding, group)
    End Sub

    ''' <summary>
    ''' Makes the sheet "&lt;active sheet&gt; - Deleted" and lists in it the IDs whose status in
    ''' column 1 marks them as removed. The active sheet's name is read before Add so the source
    ''' stays known after a sheet is added.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim workbook As IWorkbook = WorkbookView1.ActiveWorkbook
        WorkbookView1.GetLock()
        Dim append As String = " - Deleted"
        Dim count As Integer = workbook.Worksheets.Count
        Dim current As String = workbook.ActiveWorksheet.Name
        Try
            workbook.Worksheets.Add()
            ' Naming throws when a sheet with this name already exists or the name is too long;
            ' the catch below handles both.
            workbook.Worksheets(count).Name = current & append
        Catch ex As Exception
            ' The sheet that failed to take the name is the last one, so deleting it restores the
            ' previous sheet count. The existing "- Deleted" sheet is then shown instead, so
            ' repeated clicks never build a second copy. Where there is none, as when the name is
            ' too long, the error is thrown on once the lock is released.
            workbook.Worksheets(workbook.Worksheets.Count - 1).Delete()
            If workbook.Worksheets(current & append) IsNot Nothing Then workbook.Worksheets(current & append).Select()
            WorkbookView1.ReleaseLock()
            If workbook.Worksheets(current & append) Is Nothing Then Throw
            Exit Sub
        End Try


        ' Selects the source sheet again, so it stays the one shown after the new sheet was added.
        workbook.Worksheets(current).Select()
        Dim usedRange As IRange = WorkbookView1.ActiveWorkbook.Worksheets(current).UsedRange
        Dim Cells As IRange = workbook.Worksheets(current).Cells
        Dim currentRow As Integer = 1
        Dim defCells As IRange = workbook.Worksheets(current & append).Cells
        defCells(0, 0).Value = "ID(s):"
        ' Row 0 holds the headers, so data starts at row 1. The loop runs to the used range's row
        ' count minus 1, which is the last row because the used range starts at row 0.
        For j As Integer = 1 To (usedRange.RowCount - 1)
            Dim id As Integer
            ' Only rows whose column 0 parses as an integer are checked, which skips header or
            ' label text.
            If Integer.TryParse(Convert.ToString(Cells(j, 0).Value), id) Then
                ' Must match, character for character, the status text RunComparison writes for
                ' removed elements.
                If Convert.ToString(Cells(j, 1).Value) = "Removed Element, not present in this version" Then
                    ' Matches are packed one after another from row 1, whatever their row on the
                    ' source sheet.
                    defCells(currentRow, 0).Value = Cells(j, 0).Value.ToString
                    currentRow = currentRow + 1
                End If
            End If
        Next
        defCells(0, 0).EntireColumn.AutoFit()
        WorkbookView1.ReleaseLock()
    End Sub

    ''' <summary>
    ''' Same steps as the Deleted handler, but it keeps IDs whose status marks them as new and
    ''' writes them to "&lt;active sheet&gt; - Added".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim workbook As IWorkbook = WorkbookView1.ActiveWorkbook
        WorkbookView1.GetLock()
        Dim append As String = " - Added"
        Dim count As Integer = workbook.Worksheets.Count
        Dim current As String = workbook.ActiveWorksheet.Name
        Try
            workbook.Worksheets.Add()
            workbook.Worksheets(count).Name = current & append
        Catch ex As Exception
            ' Removes the sheet that could not take the name and shows the existing "- Added"
            ' sheet instead, or throws the error on when there is none.
            workbook.Worksheets(workbook.Worksheets.Count - 1).Delete()
            If workbook.Worksheets(current & append) IsNot Nothing Then workbook.Worksheets(current & append).Select()
            WorkbookView1.ReleaseLock()
            If workbook.Worksheets(current & append) Is Nothing Then Throw
            Exit Sub
        End Try
        workbook.Worksheets(current).Select()
        Dim usedRange As IRange = WorkbookView1.ActiveWorkbook.Worksheets(current).UsedRange
        Dim Cells As IRange = workbook.Worksheets(current).Cells
        Dim currentRow As Integer = 1
        Dim defCells As IRange = workbook.Worksheets(current & append).Cells
        defCells(0, 0).Value = "ID(s):"
        For j As Integer = 1 To (usedRange.RowCount - 1)
            Dim id As Integer
            If Integer.TryParse(Convert.ToString(Cells(j, 0).Value), id) Then
                ' Must match exactly the status text RunComparison writes for elements found only
                ' in the current model.
                If Convert.ToString(Cells(j, 1).Value) = "New Element, not present in older version" Then
                    defCells(currentRow, 0).Value = Cells(j, 0).Value.ToString
                    currentRow = currentRow + 1
                End If
            End If
        Next
        defCells(0, 0).EntireColumn.AutoFit()
        WorkbookView1.ReleaseLock()
    End Sub

    ''' <summary>
    ''' Writes "&lt;active sheet&gt; - Modified" with two columns: each modified ID and the status
    ''' text that lists what changed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim workbook As IWorkbook = WorkbookView1.ActiveWorkbook
        WorkbookView1.GetLock()
        Dim append As String = " - Modified"
        Dim count As Integer = workbook.Worksheets.Count
        Dim current As String = workbook.ActiveWorksheet.Name
        Try
            workbook.Worksheets.Add()
            workbook.Worksheets(count).Name = current & append
        Catch ex As Exception
            ' Removes the sheet that could not take the name and shows the existing "- Modified"
            ' sheet instead, or throws the error on when there is none.
            workbook.Worksheets(workbook.Worksheets.Count - 1).Delete()
            If workbook.Worksheets(current & append) IsNot Nothing Then workbook.Worksheets(current & append).Select()
            WorkbookView1.ReleaseLock()
            If workbook.Worksheets(current & append) Is Nothing Then Throw
            Exit Sub
        End Try
        workbook.Worksheets(current).Select()
        Dim usedRange As IRange = WorkbookView1.ActiveWorkbook.Worksheets(current).UsedRange
        Dim Cells As IRange = workbook.Worksheets(current).Cells

        Dim currentRow As Integer = 1
        Dim defCells As IRange = workbook.Worksheets(current & append).Cells
        defCells(0, 0).Value = "ID(s):"
        defCells(0, 1).Value = "Detected Modification:"
        For j As Integer = 1 To (usedRange.RowCount - 1)
            Dim id As Integer
            If Integer.TryParse(Convert.ToString(Cells(j, 0).Value), id) Then
                ' Any status other than the three fixed texts counts as a modification, which in
                ' practice means the "Mod: ..." statuses from RunComparison. Renaming a fixed
                ' status without changing this test would list those rows as modified too.
                If Convert.ToString(Cells(j, 1).Value) <> "No Change" And Convert.ToString(Cells(j, 1).Value) <> "New Element, not present in older version" And Convert.ToString(Cells(j, 1).Value) <> "Removed Element, not present in this version" Then
                    defCells(currentRow, 0).Value = Cells(j, 0).Value.ToString
                    defCells(currentRow, 1).Value = Convert.ToString(Cells(j, 1).Value)
                    currentRow = currentRow + 1
                End If
            End If
        Next
        defCells(0, 0).EntireColumn.AutoFit()
        defCells(0, 1).EntireColumn.AutoFit()
        WorkbookView1.ReleaseLock()
    End Sub

    ''' <summary>
    ''' Compares file1 (the current model) with file2 (the previous one): the Info sheet, then one
    ''' sheet per checked category, then the Deleted, Added and Modified sheets of each. Returns True.
    ''' </summary>
    Public Function RunComparison(file1 As String, file2 As String) As Boolean
        ' Hands WorkbookView1 to SharedParams before any sheet is written.
        SharedParams.wb = WorkbookView1
        Dim workbook As IWorkbook = WorkbookView1.ActiveWorkbook
        ' Index 0 is always the current model and index 1 the previous one; the code below relies
        ' on this order.
        Dim docs As Document() = {Rvtapp.Application.OpenDocumentFile(file1), Rvtapp.Application.OpenDocumentFile(file2)}
        ' Label and value pairs. Item i goes to row i \ 2 and column i Mod 2, so item 5, the date,
        ' lands in row 2, column 1, beside "Date:".
        Dim info As String() = {"Current Model:", file1, "Previous Model:", file2, "Date:", Date.Now.ToString(), "Mode:", If(Licensing.ActiveLic, "Licensed", "Demo")}
        For i = 0 To info.Length - 1
            ExtractToSheet(workbook, "Info", i \ 2, i Mod 2, info(i))
        Next
        Dim sheets As New List(Of String)
        ' Each category tuple gives its sheet name (Item1), the Revit category to collect (Item2),
        ' and whether it is checked (Item3). Only checked ones are compared.
        For Each cat In Categories().Where(Function(x) x.Item3)
            Dim name As String = cat.Item1
            sheets.Add(name)
            CreateNewSheet(workbook, name)
            ' One option per data column: Item1 says whether the column is filled and compared,
            ' and Item2 is passed to ValuesDiffer.
            Dim opts = ColumnOptions(name)
            WorkbookView1.GetLock()
            ' Reads the labels in columns 1 to opts.Count from the header row CreateNewSheet just
            ' wrote, which leaves out "ID:". For Walls, 11 options give "Name:" through "Extended
            ' Geometry (Lengths):". Each of those cells must be filled, or ToString fails.
            Dim heads = Enumerable.Range(1, opts.Count).Select(Function(c) workbook.Worksheets(name).Cells(0, c).Value.ToString()).ToList()
            WorkbookView1.ReleaseLock()
            ' Column 1 holds the status, so each header moves one column right, over its values.
            ExtractToSheet(workbook, name, 0, 1, "Delta Status:")
            For c = 1 To heads.Count
                ExtractToSheet(workbook, name, 0, c + 1, heads(c - 1))
            Next
            ' Current model first, then previous; matched by id against the whole other model.
            ' Demo mode keeps 20 rows of each.
            Dim all = docs.Select(Function(d) New FilteredElementCollector(d).OfCategory(cat.Item2).ToElements().Where(Function(el) OfCheckedKind(el, name)).ToList()).ToArray()
            ' Demo mode keeps the first 20 of each list only for the rows written.
            Dim els = all.Select(Function(l) l.Take(If(Licensing.ActiveLic, Integer.MaxValue, 20))).ToArray()
            ' The lookup and id set are built from the full lists. An element past the 20-row cut
            ' still decides whether a shown element counts as new, removed or present in both.
            Dim olds = all(1).ToDictionary(Function(el) el.Id.ToString())
            Dim ids As New HashSet(Of String)(all(0).Select(Function(el) el.Id.ToString()))
            Dim row As Integer = 1
            ' Rows are the current model's elements, then the previous model's elements whose id
            ' is not in the current one. An element present in both appears once, through its
            ' current version.
            For Each el In els(0).Concat(els(1).Where(Function(x) Not ids.Contains(x.Id.ToString())))
                Dim id As String = el.Id.ToString()
                Dim old As Element = Nothing
                ' True for every element from the first part of the sequence, because the second
                ' part was filtered to ids missing from the current model.
                Dim current As Boolean = ids.Contains(id)
                ' TryGetValue fills old only when the id is also in the previous model, so old is
                ' set whenever both is True.
                Dim both As Boolean = current AndAlso olds.TryGetValue(id, old)
                Dim changed As String = ""
                For c = 1 To heads.Count
                    ' Unchecked columns are left blank and take no part in the comparison.
                    If Not opts(c - 1).Item1 Then Continue For
                    Dim v As String = ElementValue(el, heads(c - 1))
                    ' Each differing column adds ", " plus its label without the colon. If Height
                    ' and Width differ, changed becomes ", Height, Width".
                    If both AndAlso ValuesDiffer(v, ElementValue(old, heads(c - 1)), opts(c - 1).Item2) Then changed &= ", " & heads(c - 1).TrimEnd(":"c)
                    ExtractToSheet(workbook, name, row, c + 1, v)
                Next
                ' Continuing that example, the status is "Mod: , Height, Width". Elements found in
                ' only one model get the fixed texts that the button handlers search for.
                Dim status As String = If(both, If(changed = "", "No Change", "Mod: " & changed),
                    If(current, "New Element, not present in older version", "Removed Element, not present in this version"))
                ' The id and status are written last, after the value cells of the same row.
                ExtractToSheet(workbook, name, row, 0, id)
                ExtractToSheet(workbook, name, row, 1, status)
                row += 1
            Next
        Next
        ' Both documents are closed without saving once every category is written, because the
        ' steps below read only the workbook.
        docs(0).Close(False)
        docs(1).Close(False)
        For Each sheet As String In sheets
            ' The handlers work on whichever sheet is active, so each category sheet is selected
            ' before they run.
            workbook.Worksheets(sheet).Select()
            Button1_Click(Nothing, EventArgs.Empty)
            Button2_Click(Nothing, EventArgs.Empty)
            ' A sheet name holds at most 31 characters, so "Architectural Columns - Modified" cannot be made.
            If (sheet & " - Modified").Length <= 31 Then Button3_Click(Nothing, EventArgs.Empty)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Each tick repaints the whole form and then the picture box.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Refresh()
        PictureBox1.Refresh()
    End Sub

    Private Sub frmChanges_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer keeps Tick from repainting a form that is closing.
        Timer1.Stop()

    End Sub
End Class
