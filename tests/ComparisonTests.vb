Imports System.Reflection
Imports ZenveTro
Imports ZenveTro.SharedParams

Public Class ComparisonTests
    ''' <summary>
    ''' Each "W|" becomes "|Walls|", so "1W|Wall|Height=10" is written as id 1, category Walls, name
    ''' Wall, then properties; a "W|" inside a property value would be rewritten too.
    ''' </summary>
    Private Shared Function Walls(folder As String, name As String, ParamArray lines As String()) As String
        Return Model(folder, name, lines.Select(Function(w) w.Replace("W|", "|Walls|")).ToArray())
    End Function

    <Fact>
    Public Sub Statuses_follow_the_checked_properties_and_their_tolerance()
        Fresh()
        Dim d = NewFolder()
        ' Name, height and location are compared, location within 0.5; width is not checked, so
        ' wall 6 (width 2 against 1) stays unchanged, and wall 3, shifted by 0.2, falls inside the
        ' tolerance.
        CheckWalls = True : cbWallName = True : cbWallHeight = True : cbWallLoc = True : txtWallLoc = "0.5"
        Dim cur = Walls(d, "cur.rvt", "1W|Wall|Height=10|Location=0,0,0;10,0,0", "2W|Wall|Height=12|Location=1,0,0;11,0,0",
                        "3W|Wall|Height=10|Location=0.2,0,0;10.2,0,0", "5W|Wall|Height=10", "6W|Wall|Height=10|Width=2")
        Dim prev = Walls(d, "prev.rvt", "1W|Wall|Height=10|Location=0,0,0;10,0,0", "2W|Wall|Height=10|Location=0,0,0;10,0,0",
                         "3W|Wall|Height=10|Location=0,0,0;10,0,0", "4W|Wall|Height=10", "6W|Wall|Height=10|Width=1")
        Dim wb = Compare(cur, prev)

        ' Current elements come first in their model order, then those found only in the previous
        ' model; wall 2 differs in height (12 against 10) and in location (a shift of 1, beyond
        ' 0.5).
        Assert.Equal({"1=No Change", "2=Mod: , Height, Location Orientation Coords", "3=No Change", "5=New Element, not present in older version",
                      "6=No Change", "4=Removed Element, not present in this version"}, Rows(wb, "Walls"))
        ' Fresh clears ActiveLic, so the Info sheet marks the report as a demo.
        Assert.Equal("Demo", wb.Worksheets("Info").Cells(3, 1).Value)
        ' The per-status sheets carry IDs only, so their status column reads empty.
        Assert.Equal({"4="}, Rows(wb, "Walls - Deleted"))
        Assert.Equal({"5="}, Rows(wb, "Walls - Added"))
        Assert.Equal({"2=Mod: , Height, Location Orientation Coords"}, Rows(wb, "Walls - Modified"))
        Assert.Empty(frmChanges.Rvtapp.Application.Documents)
    End Sub

    <Fact>
    Public Sub Demo_mode_keeps_20_elements_and_walls_are_filtered_by_kind()
        Fresh()
        Dim d = NewFolder()
        CheckWalls = True : cbWallName = True
        ' Wall 20 is the 20th of the current model but the 21st of the previous one.
        Dim lines = Enumerable.Range(1, 25).Select(Function(i) i & "W|Wall").ToArray()
        Dim cur = Walls(d, "cur.rvt", lines)
        Dim prev = Walls(d, "prev.rvt", {"100W|Wall"}.Concat(lines).ToArray())
        ' Only IDs 1 to 20 are reported, wall 20 still matching; 21 to 25 appear neither as new
        ' nor as removed, while wall 100 is listed as removed.
        Assert.Equal(Enumerable.Range(1, 20).Select(Function(i) i & "=No Change").Append("100=Removed Element, not present in this version"), Rows(Compare(cur, prev), "Walls"))

        Fresh()
        CheckWalls = True : cbWallStruct = True
        Dim kinds = Walls(d, "kinds.rvt", "1W|Bearing|Structural=1", "2W|Partition|Structural=0")
        ' With the structural option, only the wall whose Structural is 1 is listed, even against
        ' its own copy.
        Assert.Equal({"1=No Change"}, Rows(Compare(kinds, kinds), "Walls"))
    End Sub

    <Fact>
    Public Sub Extractions_show_an_existing_sheet_read_blank_cells_and_throw_a_name_too_long()
        Fresh()
        CheckDoors = True : cbDoorName = True : CheckAColumns = True : cbColName = True
        Dim d = NewFolder()
        Dim f As frmChanges = Nothing
        ' Door 9 exists only in the older file, so it is the one deleted row; the form comes back
        ' through the ByRef argument.
        Dim wb = Compare(Model(d, "doors.rvt", "7|Doors|Door", "8|Columns|Pillar"), Model(d, "old.rvt", "7|Doors|Door", "9|Doors|Gone", "8|Columns|Pillar"), f)
        ' Private handlers are called by reflection, so a fault in one arrives wrapped in
        ' TargetInvocationException.
        Dim click = Sub(handler As String) GetType(frmChanges).GetMethod(handler & "_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        Dim count = wb.Worksheets.Count
        wb.Worksheets("Doors").Select()
        click("Button1")
        Assert.Equal(count, wb.Worksheets.Count)
        Assert.Equal("Doors - Deleted", wb.ActiveWorksheet.Name)
        ' The Deleted sheet holds IDs and no statuses.
        For Each handler In {"Button1", "Button2", "Button3"}
            wb.Worksheets("Doors - Deleted").Select()
            click(handler)
        Next
        Assert.Equal(count + 3, wb.Worksheets.Count)
        wb.Worksheets("Architectural Columns").Select()
        ' The sheet name built from this longer category name is refused with ArgumentException.
        Assert.IsType(Of ArgumentException)(Assert.Throws(Of TargetInvocationException)(Sub() click("Button3")).InnerException)
        Assert.Equal(count + 3, wb.Worksheets.Count)
        ' The whole ID column is selected, empty cells below the rows included.
        wb.Worksheets("Doors").Select()
        frmChanges.currRange = wb.Worksheets("Doors").Cells(0, 0).EntireColumn
        click("RibbonButton8")
        ' The copy joins only the non-blank cells with ";": the header, current door 7 and deleted
        ' door 9.
        Assert.Equal("ID:;7;9", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Saving_the_workbook_writes_a_readable_xlsx()
        Fresh()
        CheckDoors = True : cbDoorName = True
        Dim d = NewFolder()
        Dim doors = Model(d, "doors.rvt", "7|Doors|Door")
        Compare(doors, doors)
        Dim xlsx = IO.Path.Combine(d, "report.xlsx")
        Call New c_cmdChangeManager().SaveActiveWorkbook(SharedParams.wb, xlsx)
        Assert.Equal({"Info", "Doors", "Doors - Deleted", "Doors - Added", "Doors - Modified"}, MiniExcelLibs.MiniExcel.GetSheetNames(xlsx))
        ' Without a header row MiniExcel keys each cell by its column letter, so row 0 holds the
        ' sheet's own headers; ToString lets a numeric or text ID compare alike.
        Dim rows = MiniExcelLibs.MiniExcel.Query(xlsx, sheetName:="Doors").Cast(Of IDictionary(Of String, Object)).ToList()
        Assert.Equal({"ID:", "Delta Status:", "Name:"}, {rows(0)("A"), rows(0)("B"), rows(0)("C")})
        Assert.Equal({"7", "No Change", "Door"}, {rows(1)("A").ToString(), rows(1)("B"), rows(1)("C")})
    End Sub

    <Fact>
    Public Sub Values_differ_outside_their_numbers_or_beyond_the_tolerance()
        ' Numbers are compared one by one within the tolerance: 2 against 2.4 differs by 0.4,
        ' inside 0.5, while 2.6 differs by 0.6 and counts.
        Assert.False(ModUtils.ValuesDiffer("(1, 2, 3)", "(1, 2.4, 3)", "0.5"))
        Assert.True(ModUtils.ValuesDiffer("(1, 2, 3)", "(1, 2.6, 3)", "0.5"))
        ' A tolerance that is not a number, or is empty, lets any difference count; so does an
        ' unequal count of numbers, even with tolerance 5.
        Assert.True(ModUtils.ValuesDiffer("1", "1.1", "not a number"))
        Assert.True(ModUtils.ValuesDiffer("Basic Wall", "Basic Wall 2", ""))
        Assert.True(ModUtils.ValuesDiffer("(1, 2)", "(1, 2, 3)", "5"))
    End Sub
End Class
