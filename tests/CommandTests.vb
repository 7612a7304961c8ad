Imports System.IO
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports ZenveTro
Imports ZenveTro.SharedParams
Imports RevitApp = Autodesk.Revit.ApplicationServices.Application

Public Class CommandTests
    ''' <summary>The Delta Status of each element of a model file, as "id=status".</summary>
    Private Shared Function Statuses(file As String) As String()
        ' Every element must carry a Delta Status parameter, because LookupParameter gives Nothing
        ' otherwise and AsString then throws.
        Dim doc = New RevitApp().OpenDocumentFile(file)
        Return New FilteredElementCollector(doc).Select(Function(e) e.Id.ToString() & "=" & e.LookupParameter("Delta Status").AsString()).ToArray()
    End Function

    <Fact>
    Public Sub First_run_offers_the_instructions_once_then_demo_and_cancel_touch_no_model()
        Fresh()
        ' Clearing Ran makes the first of the two runs below a first run, and only that run should
        ' show the welcome.
        ZenveTro.My.Settings.Ran = False
        Dim d = NewFolder()
        Dim cur = Model(d, "Current.rvt", "1|Walls|Wall")
        ' Whenever an frmOpenDocs appears, this fills in the current model and clicks Cancel, so
        ' neither run goes past document selection.
        Dim cancel = Function(x As Form) TypeOf x Is frmOpenDocs AndAlso Answerer.Post(x, Sub()
                                                                                         CType(x, frmOpenDocs).basetxtCurMod.Text = cur
                                                                                         Answerer.Click(x, "Cancel")
                                                                                     End Sub)
        Dim app As New RevitApp
        ' Each pair holds the expected starts of the first two recorded messages: the welcome and
        ' then frmHelp on the first run; on the second run, with Ran set, frmInfo and then the
        ' demo-mode notice.
        For Each expected In {({"Welcome to ZenveTro!", "frmHelp"}), ({"frmInfo", "ZenveTro running in Demo mode"})}
            Using a As New Answerer(cancel) With {.Answer = "Yes"}
                Dim data As New ExternalCommandData With {.Application = New UIApplication(app)}
                Assert.Equal(Result.Succeeded, New c_cmdChangeManager().Execute(data, "", New ElementSet))
                Assert.StartsWith(expected(0), a.Messages(0))
                Assert.StartsWith(expected(1), a.Messages(1))
            End Using
        Next
        ' After both cancelled runs, Ran stays set, no licence is active, GoOn is cleared, no
        ' document is left open, and the folder holds only the current model.
        Assert.True(ZenveTro.My.Settings.Ran)
        Assert.False(Licensing.ActiveLic)
        Assert.False(GoOn)
        Assert.Empty(app.Documents)
        Assert.Equal({cur}, Directory.GetFiles(d))
    End Sub

    <Fact>
    Public Sub The_command_tags_links_and_reports_both_models()
        Fresh()
        Dim d = NewFolder()
        ' Compared with the previous model, elements 1 and 7 match, wall 2 differs in Height, wall
        ' 3 has Structural=0, wall 4 exists only in the previous model and wall 5 only in the
        ' current one.
        Dim cur = Model(d, "Current.RVT", "1|Walls|Kept|Height=10|Structural=1", "2|Walls|Raised|Height=12|Structural=1", "3|Walls|Partition|Structural=0", "5|Walls|Added|Structural=1", "7|Columns|Pillar")
        Dim prev = Model(d, "Previous.rvt", "1|Walls|Kept|Height=10|Structural=1", "2|Walls|Raised|Height=10|Structural=1", "3|Walls|Partition|Structural=0", "4|Walls|Gone|Structural=1", "7|Columns|Pillar")
        Dim template = Model(d, "Template.rte", "# results")
        Dim shown As String() = Nothing
        Dim options = Function(x As Form)
                          If TypeOf x Is frmResults Then shown = CType(x, frmResults).ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                          Dim f = TryCast(x, frmOpenDocs)
                          If f Is Nothing Then Return False
                          f.basetxtCurMod.Text = cur : f.basetxtPrevMod.Text = prev : f.basetxtTemplate.Text = template
                          ' Wall structure, wall height and architectural columns are checked
                          ' before Button3 is clicked, and the expected statuses below depend on
                          ' these boxes.
                          f.cbWallStruct.Checked = True : f.cbWallHeight.Checked = True : f.cbColArch.Checked = True
                          Return Answerer.Post(f, Sub() f.Button3.PerformClick())
                      End Function
        ' The previous model's copy cannot be renamed until the current one's is.
        Directory.CreateDirectory(Path.Combine(d, "Previous_.rvt"))
        ' This waits up to 60000 ms for Current_.rvt to appear before deleting the blocking
        ' folder.
        Threading.Tasks.Task.Run(Sub()
                                     Threading.SpinWait.SpinUntil(Function() File.Exists(Path.Combine(d, "Current_.rvt")), 60000)
                                     Directory.Delete(Path.Combine(d, "Previous_.rvt"))
                                 End Sub)
        Dim app As New RevitApp
        Dim manifest = Path.Combine(Path.GetDirectoryName(GetType(c_cmdChangeManager).Assembly.Location), "ZenveTro.addin")
        Using New Answerer(options)
            ' The command runs through the ZenveTro.addin manifest beside the add-in assembly, not
            ' through a direct call to Execute.
            Assert.Equal(Result.Succeeded, Autodesk.Revit.Host.RunCommand(manifest, app))
        End Using
        ' Single also checks that exactly one frmSelector is left open; closing it keeps it out of
        ' later tests.
        Application.OpenForms.OfType(Of frmSelector)().Single().Close()

        ' In both copies, unchanged elements read No Change, wall 2 names Height as its change,
        ' wall 3 reads Empty, and each unmatched wall reads New or Removed depending on which
        ' model it is in.
        Assert.Equal({"1=No Change", "2=Mod: , Height", "3=Empty", "5=New Element, not present in older version", "7=No Change"}, Statuses(Path.Combine(d, "Current_.rvt")))
        Assert.Equal({"1=No Change", "2=Mod: , Height", "3=Empty", "4=Removed Element, not present in this version", "7=No Change"}, Statuses(Path.Combine(d, "Previous_.rvt")))
        Dim results = app.Documents.Single(Function(doc) doc.PathName = SaveAsPath)
        ' The results document at SaveAsPath links both copies, one RVT Links element per copy,
        ' each named after its file.
        Assert.Equal({"Current_.rvt", "Previous_.rvt"}, New FilteredElementCollector(results).OfCategory(BuiltInCategory.OST_RvtLinks).Select(Function(e) e.Name))
        ' Elements of the Columns category are reported as Architectural Columns, which comes
        ' before Walls in the list.
        Assert.Equal({"Architectural Columns", "Walls"}, shown)
        ' The workbook holds an Info sheet, one sheet per reported category, and Deleted and Added
        ' sheets for each category. Only Walls, the one category with a changed element, also gets
        ' a Modified sheet.
        Assert.Equal({"Info", "Architectural Columns", "Walls", "Architectural Columns - Deleted", "Architectural Columns - Added",
                      "Walls - Deleted", "Walls - Added", "Walls - Modified"}, MiniExcelLibs.MiniExcel.GetSheetNames(XLSPath))
        ' ElementAt(2) is the third row of the Walls sheet, read without a header row so that
        ' columns are keyed A and B. That row holds element 2 and its changed parameter.
        Dim raised = CType(MiniExcelLibs.MiniExcel.Query(XLSPath, sheetName:="Walls").ElementAt(2), IDictionary(Of String, Object))
        Assert.Equal({"2", "Height"}, {raised("A").ToString(), raised("B")})
    End Sub

    <Fact>
    Public Sub Parameter_values_are_written_by_storage_type()
        ' Height=10 loads as a Double parameter and Mark=A as a String one.
        Dim doc = New RevitApp().OpenDocumentFile(Model(NewFolder(), "m.rvt", "1|Walls|Wall|Height=10|Mark=A"))
        Dim wall = New FilteredElementCollector(doc).OfCategory(BuiltInCategory.OST_Walls).First()
        c_cmdChangeManager.SetParameterValue(wall.LookupParameter("Height"), "12.5")
        Assert.Equal(12.5, wall.LookupParameter("Height").AsDouble())
        ' An Integer value is also accepted for a Double parameter and reads back as 7.0.
        c_cmdChangeManager.SetParameterValue(wall.LookupParameter("Height"), 7)
        Assert.Equal(7.0, wall.LookupParameter("Height").AsDouble())
        c_cmdChangeManager.SetParameterValue(wall.LookupParameter("Mark"), "Mod: , Height")
        Assert.Equal("Mod: , Height", wall.LookupParameter("Mark").AsString())
        ' Text that does not parse as a number for a Double parameter raises a plain Exception
        ' with this message.
        Assert.Equal("Invalid Value Input!", Assert.Throws(Of Exception)(Sub() c_cmdChangeManager.SetParameterValue(wall.LookupParameter("Height"), "high")).Message)
    End Sub

    <Fact>
    Public Sub Binding_needs_the_shared_parameter_file_and_the_name()
        Dim app As New RevitApp With {.SharedParametersFilename = Path.Combine(NewFolder(), "missing.txt")}
        Dim bind = Sub() c_cmdChangeManager.RawCreateProjectParameterFromExistingSharedParameter(app, "Nope", app.Create.NewCategorySet(), BuiltInParameterGroup.PG_GENERAL, True)
        ' The missing file is checked first; once the shipped Shared Parameters file is in place,
        ' the unknown name Nope fails next.
        Assert.Equal("No SharedParameter File!", Assert.Throws(Of Exception)(bind).Message)
        app.SharedParametersFilename = Path.Combine(Path.GetDirectoryName(GetType(c_cmdChangeManager).Assembly.Location), "Shared Parameters", "ZenveTro.txt")
        Assert.Equal("Invalid Name Input!", Assert.Throws(Of Exception)(bind).Message)
    End Sub
End Class
