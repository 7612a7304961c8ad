Imports Autodesk.Revit.UI
Imports ZenveTro
Imports ZenveTro.SharedParams

Public Class FormsTests
    <Fact>
    Public Sub Results_count_each_status_of_each_category_sheet()
        Fresh()
        wb = New SpreadsheetGear.Windows.Forms.WorkbookView With {.WorkbookSetState = "Difference Document.xlsx|Info"}
        Dim sheet = wb.ActiveWorkbook.Worksheets.Add()
        sheet.Name = "Walls"
        ' Row 0 is the header; the two statuses that are neither new, removed nor unchanged count
        ' as modified, giving 2 beside two unchanged rows and one new and one removed.
        Dim statuses = {"Status:", "No Change", "New Element, not present in older version", "Removed Element, not present in this version", "Height, Width", "Name", "No Change"}
        For i = 0 To statuses.Length - 1
            sheet.Cells(i, 1).Value = statuses(i)
        Next
        PageCounter = 1 : SaveAsPath = "/m/Results.rvt" : XLSPath = "/m/Results.xlsx"
        Using f As New frmResults
            ' The counts are read from the workbook placed in SharedParams.wb above when the form
            ' is shown.
            f.Show()
            Assert.Equal({"Walls", "1", "1", "2", "2"}, f.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
            Assert.Contains(SaveAsPath, f.Label1.Text)
            Assert.Contains(XLSPath, f.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Selector_hides_and_shows_a_model_link_or_says_there_is_none()
        Fresh()
        Dim d = NewFolder()
        compFile1 = IO.Path.Combine(d, "House.rvt") : compFile2 = IO.Path.Combine(d, "House_old.rvt")
        Dim uiapp = c_cmdChangeManager.gvlf.globalapp
        ' Link 2, House_old_.rvt, belongs to compFile2; unchecking the box hides only that link
        ' and checking it shows it again.
        Dim view = uiapp.OpenAndActivateDocument(Model(d, "Results.rvt", "1|RVT Links|House_.rvt", "2|RVT Links|House_old_.rvt")).Document.ActiveView
        Using f As New frmSelector
            f.Show()
            f.CheckBox2.Checked = False
            Assert.Equal({2}, view.HiddenElementIds.Select(Function(id) id.IntegerValue))
            f.CheckBox2.Checked = True
            Assert.Empty(view.HiddenElementIds)
        End Using
        ' A view whose model has no link element makes the selector report that none was found.
        uiapp.OpenAndActivateDocument(Model(d, "Plain.rvt", "1|Walls|Wall"))
        Using f As New frmSelector
            f.Show()
            Assert.Equal("The active view holds no link of the compared models.", f.Label1.Text)
        End Using
    End Sub
End Class
