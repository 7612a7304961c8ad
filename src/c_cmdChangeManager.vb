' Runs a Revit external command that compares two models chosen in dialogs and tags the elements
' of both with a "Delta Status" shared parameter. It then links both models into a new document
' copied from a template. Execute does everything in order. Dialogs fill SharedParams, and the
' parameter is bound in each document while that document is active. Status strings read from the
' SpreadsheetGear workbook are written to elements by element ID. Finally the models are saved,
' closed, copied beside themselves and linked. BuildaUnion supplies the elements to tag,
' SetParameterValue writes each value, and the two shared-parameter helpers bind the definition to
' whichever document is active at the time.
Imports Autodesk.Revit.UI
Imports Autodesk.Revit.DB
Imports Autodesk.Revit
Imports Autodesk.Revit.DB.Architecture

''' <summary>
''' Manual mode is needed because Execute opens and commits its own transactions in several
''' documents.
''' </summary>
<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)>
Public Class c_cmdChangeManager
    Implements IExternalCommand
    ''' <summary>
    ''' Shared fields are replaced on every run of Execute, so they hold the application, selection
    ''' and command data of the latest run only.
    ''' </summary>
    Public Shared gvlf As globalvars
    Public Shared gvcmd As ExternalCommandData
    ''' <summary>
    ''' Returns Succeeded on every path that does not throw, including when the open-documents
    ''' dialog is cancelled and when renaming the copied models times out.
    ''' </summary>
    Public Function Execute(ByVal commandData As ExternalCommandData, ByRef message As String, ByVal elements As ElementSet) As Result Implements IExternalCommand.Execute
        SharedParams.LaunchedLocal = True
        ' The first-run flag is set before the question is asked, so the prompt appears once
        ' whatever the answer.
        If My.Settings.Ran = False Then
            My.Settings.Ran = True
            If MsgBox("Welcome to ZenveTro!" & vbNewLine & "This is your first run on this machine using this application." & vbNewLine &
              "Would you like to review important instructional information first?", MsgBoxStyle.YesNo, "ZALMETIX") = MsgBoxResult.Yes Then
                Dim hfo As New frmHelp
                hfo.ShowDialog()
            End If
        End If
        ' The licence is checked only when not already active, and the info form is shown only if
        ' the check still leaves it inactive; the state is tested again afterwards because the
        ' form may change it.
        If Licensing.ActiveLic = False Then
            Licensing.CheckL()
            If Licensing.ActiveLic = False Then
                Dim infoform As New frmInfo
                infoform.ShowDialog()
            End If
        End If
        If Licensing.ActiveLic = False Then
            MsgBox("ZenveTro running in Demo mode, only 20 elements per category will be considered.", MsgBoxStyle.Information, "ZALMETIX")
        End If
        ' GoOn is reset before the dialog, so the command continues only if frmOpenDocs sets it to
        ' True.
        SharedParams.GoOn = False
        gvlf = New globalvars
        gvlf.globalapp = commandData.Application
        gvlf.selectionSet = elements
        gvcmd = commandData

        Dim ofrm As New frmOpenDocs
        ofrm.ShowDialog()
        If SharedParams.GoOn = False Then
            Return Result.Succeeded
        End If
        Dim chgfrm As New frmChanges
        chgfrm.ShowDialog()

        ' CopyFile without overwrite fails when the target exists, so any earlier output at
        ' SaveAsPath is deleted first.
        If My.Computer.FileSystem.FileExists(SharedParams.SaveAsPath) Then My.Computer.FileSystem.DeleteFile(SharedParams.SaveAsPath)
        My.Computer.FileSystem.CopyFile(My.Settings.TemplateFile, SharedParams.SaveAsPath)

        Dim path As String
        Dim path2 As String
        path = Me.GetType().Assembly.Location
        ' Removing the assembly file name leaves its folder, which is then used to find the shared
        ' parameter text file.
        path2 = path.Replace("ZenveTro.dll", "")
        Dim uiapp As UIApplication = commandData.Application
        Dim app As Autodesk.Revit.ApplicationServices.Application = uiapp.Application


        ' For "C:\m\A.rvt" or "C:\m\A.RVT" this gives "C:\m\A_.tmp", and the link later targets
        ' "C:\m\A_.rvt". Every ".rvt" in the path, in any case, is replaced, not just the extension.
        Dim tempFile1 As String = Replace(SharedParams.compFile1, ".rvt", "_.tmp", Compare:=CompareMethod.Text)
        Dim tempFile2 As String = Replace(SharedParams.compFile2, ".rvt", "_.tmp", Compare:=CompareMethod.Text)

        ' Activating the document matters because
        ' RawCreateProjectParameterFromExistingSharedParameter binds to the active UI document,
        ' not to a document it is given.
        Dim uidocCurrent As UIDocument = uiapp.OpenAndActivateDocument(SharedParams.compFile1)

        SharedParams.Doc1 = uidocCurrent.Document

        Dim tra1 As Transaction = New Transaction(uidocCurrent.Document, "Apply Delta Parameters")
        tra1.Start()


        ' This replaces the application-wide shared parameters file path; the bind helper then
        ' reopens that same file.
        SetAndOpenExternalSharedParamFile(app, path2 & "\Shared Parameters\ZenveTro.txt")
        Dim categorySet As Autodesk.Revit.DB.CategorySet = app.Create.NewCategorySet()

        ' Each category is looked up by name, and the matching SharedParams flag decides whether
        ' it joins the binding set.
        Dim Cat1 = uidocCurrent.Document.Settings.Categories("Floors")
        If SharedParams.CheckFloors = True Then
            categorySet.Insert(Cat1)
        End If
        Dim Cat2 = uidocCurrent.Document.Settings.Categories("Structural Columns")
        If SharedParams.CheckColumns = True Then
            categorySet.Insert(Cat2)
        End If
        Dim Cat3 = uidocCurrent.Document.Settings.Categories("Structural Framing")
        If SharedParams.CheckBeams = True Then
            categorySet.Insert(Cat3)
        End If
        Dim Cat4 = uidocCurrent.Document.Settings.Categories("Walls")
        If SharedParams.CheckWalls = True Then
            categorySet.Insert(Cat4)
        End If
        Dim Cat9 = uidocCurrent.Document.Settings.Categories("Columns")
        If SharedParams.CheckAColumns = True Then
            categorySet.Insert(Cat9)
        End If
        Dim Cat5 = uidocCurrent.Document.Settings.Categories("Doors")
        If SharedParams.CheckDoors = True Then
            categorySet.Insert(Cat5)
        End If
        Dim Cat6 = uidocCurrent.Document.Settings.Categories("Generic Models")
        If SharedParams.CheckGenericModels = True Then
            categorySet.Insert(Cat6)
        End If
        Dim Cat7 = uidocCurrent.Document.Settings.Categories("Mass")
        If SharedParams.CheckMass = True Then
            categorySet.Insert(Cat7)
        End If
        Dim Cat8 = uidocCurrent.Document.Settings.Categories("Roofs")
        If SharedParams.CheckRoofs = True Then
            categorySet.Insert(Cat8)
        End If
        Dim Cat10 = uidocCurrent.Document.Settings.Categories("Stairs")
        If SharedParams.CheckStairs = True Then
            categorySet.Insert(Cat10)
        End If
        Dim Cat11 = uidocCurrent.Document.Settings.Categories("Structural Foundations")
        If SharedParams.CheckFoundations = True Then
            categorySet.Insert(Cat11)
        End If
        Dim Cat12 = uidocCurrent.Document.Settings.Categories("Windows")
        If SharedParams.CheckWindows = True Then
            categorySet.Insert(Cat12)
        End If
        ' The six MEP categories from here on are bound unconditionally. BuildaUnion, by contrast,
        ' collects them only when their own flags are set.
        Dim Cat13 = uidocCurrent.Document.Settings.Categories("Air Terminals")
        categorySet.Insert(Cat13)
        Dim Cat14 = uidocCurrent.Document.Settings.Categories("Ducts")
        categorySet.Insert(Cat14)
        Dim Cat15 = uidocCurrent.Document.Settings.Categories("Flex Ducts")
        categorySet.Insert(Cat15)
        Dim Cat16 = uidocCurrent.Document.Settings.Categories("Pipes")
        categorySet.Insert(Cat16)
        Dim Cat17 = uidocCurrent.Document.Settings.Categories("Electrical Fixtures")
        categorySet.Insert(Cat17)
        Dim Cat18 = uidocCurrent.Document.Settings.Categories("Lighting Fixtures")
        categorySet.Insert(Cat18)
        ' Binds "Delta Status" as an instance parameter in the General group on every category
        ' gathered above.
        RawCreateProjectParameterFromExistingSharedParameter(app, "Delta Status", categorySet, BuiltInParameterGroup.PG_GENERAL, True)
        tra1.Commit()
        ' The second document is activated so the same binding lands in it; the category steps
        ' mirror those for the first document.
        Dim uidocPrevious As UIDocument = uiapp.OpenAndActivateDocument(SharedParams.compFile2)
        SharedParams.Doc2 = uidocPrevious.Document
        Dim tra2 As Transaction = New Transaction(uidocPrevious.Document, "Apply Delta Parameters")
        tra2.Start()
        SetAndOpenExternalSharedParamFile(app, path2 & "\Shared Parameters\ZenveTro.txt")
        Dim categorySet2 As Autodesk.Revit.DB.CategorySet = app.Create.NewCategorySet()
        Dim Cat19 = uidocPrevious.Document.Settings.Categories("Floors")
        If SharedParams.CheckFloors = True Then
            categorySet2.Insert(Cat19)
        End If
        Dim Cat20 = uidocPrevious.Document.Settings.Categories("Structural Columns")
        If SharedParams.CheckColumns = True Then
            categorySet2.Insert(Cat20)
        End If
        Dim Cat21 = uidocPrevious.Document.Settings.Categories("Structural Framing")
        If SharedParams.CheckBeams = True Then
            categorySet2.Insert(Cat21)
        End If
        Dim Cat22 = uidocPrevious.Document.Settings.Categories("Walls")
        If SharedParams.CheckWalls = True Then
            categorySet2.Insert(Cat22)
        End If
        Dim Cat23 = uidocPrevious.Document.Settings.Categories("Columns")
        If SharedParams.CheckAColumns = True Then
            categorySet2.Insert(Cat23)
        End If
        Dim Cat24 = uidocPrevious.Document.Settings.Categories("Doors")
        If SharedParams.CheckDoors = True Then
            categorySet2.Insert(Cat24)
        End If
        Dim Cat25 = uidocPrevious.Document.Settings.Categories("Generic Models")
        If SharedParams.CheckGenericModels = True Then
            categorySet2.Insert(Cat25)
        End If
        Dim Cat26 = uidocPrevious.Document.Settings.Categories("Mass")
        If SharedParams.CheckMass = True Then
            categorySet2.Insert(Cat26)
        End If
        Dim Cat27 = uidocPrevious.Document.Settings.Categories("Roofs")
        If SharedParams.CheckRoofs = True Then
            categorySet2.Insert(Cat27)
        End If
        Dim Cat28 = uidocPrevious.Document.Settings.Categories("Stairs")
        If SharedParams.CheckStairs = True Then
            categorySet2.Insert(Cat28)
        End If
        Dim Cat29 = uidocPrevious.Document.Settings.Categories("Structural Foundations")
        If SharedParams.CheckFoundations = True Then
            categorySet2.Insert(Cat29)
        End If
        Dim Cat30 = uidocPrevious.Document.Settings.Categories("Windows")
        If SharedParams.CheckWindows = True Then
            categorySet2.Insert(Cat30)
        End If
        Dim Cat31 = uidocPrevious.Document.Settings.Categories("Air Terminals")
        categorySet2.Insert(Cat31)
        Dim Cat32 = uidocPrevious.Document.Settings.Categories("Ducts")
        categorySet2.Insert(Cat32)
        Dim Cat33 = uidocPrevious.Document.Settings.Categories("Flex Ducts")
        categorySet2.Insert(Cat33)
        Dim Cat34 = uidocPrevious.Document.Settings.Categories("Pipes")
        categorySet2.Insert(Cat34)
        Dim Cat35 = uidocPrevious.Document.Settings.Categories("Electrical Fixtures")
        categorySet2.Insert(Cat35)
        Dim Cat36 = uidocPrevious.Document.Settings.Categories("Lighting Fixtures")
        categorySet2.Insert(Cat36)
        RawCreateProjectParameterFromExistingSharedParameter(app, "Delta Status", categorySet2, BuiltInParameterGroup.PG_GENERAL, True)
        tra2.Commit()

        ''''''Write on File 1 first
        uidocCurrent = uiapp.OpenAndActivateDocument(SharedParams.compFile1)

        ' The first document was reopened just above to make it active again before its values are
        ' written.
        Dim tra4 As Transaction = New Transaction(uidocCurrent.Document, "Apply Delta Parameter Values")
        tra4.Start()

        ' The elements tagged here are those BuildaUnion collects under the current category
        ' flags.
        Dim UniBuild As FilteredElementCollector = BuildaUnion(uidocCurrent)
        Dim UniBuildList = UniBuild.ToElements()

        ' The workbook view stays locked while its sheets are read and edited, until the release
        ' after the second pass over the first document.
        SharedParams.wb.GetLock()
        Dim workbook As SpreadsheetGear.IWorkbook = SharedParams.wb.ActiveWorkbookSet.Workbooks("Difference Document.xlsx")
        Dim cells As SpreadsheetGear.IRange = workbook.Worksheets("Info").Cells
        Dim usedRange As SpreadsheetGear.IRange = workbook.Worksheets("Info").UsedRange

        Dim IDList As New List(Of Integer)()
        Dim StatusList As New List(Of String)()
        ' Sheets are read by zero-based index from 1 to PageCounter, so the sheet at index 0 is
        ' not read.
        For j = 1 To SharedParams.PageCounter
            cells = workbook.Worksheets(j).Cells
            usedRange = workbook.Worksheets(j).UsedRange
            ' Row 0 is skipped as a header; a used range of 5 rows yields rows 1 to 4. Column 0
            ' holds the element ID and column 1 the status.
            For i = 1 To usedRange.RowCount - 1
                IDList.Add(CInt(cells(i, 0).Value))
                If Convert.ToString(cells(i, 1).Value).Contains("Mod:") Then
                    StatusList.Add(cells(i, 1).Value.ToString())
                    ' The status list keeps the original text while the workbook cell loses the
                    ' prefix. For "Mod: , Width", the element gets "Mod: , Width" and the saved
                    ' sheet shows "Width".
                    cells(i, 1).Value = cells(i, 1).Value.Replace("Mod: , ", "")
                Else
                    StatusList.Add(Convert.ToString(cells(i, 1).Value))
                End If
            Next
        Next

        ' The first pass sets every element that has the parameter to "Empty", so elements missing
        ' from the workbook end up with that value.
        For Each ElementU In UniBuildList
            Dim tmp_param_set As Autodesk.Revit.DB.ParameterSet = ElementU.Parameters
            For Each tmp_param As Autodesk.Revit.DB.Parameter In tmp_param_set
                If tmp_param.Definition.Name = "Delta Status" Then
                    Try
                        Dim par As Autodesk.Revit.DB.Parameter = ElementU.LookupParameter("Delta Status")
                        SetParameterValue(par, "Empty")
                    Catch ex As Exception
                    End Try
                End If
            Next
        Next

        For Each ElementU In UniBuildList
            Dim tmp_param_set As Autodesk.Revit.DB.ParameterSet = ElementU.Parameters
            For Each tmp_param As Autodesk.Revit.DB.Parameter In tmp_param_set
                If tmp_param.Definition.Name = "Delta Status" Then
                    Try
                        Dim par As Autodesk.Revit.DB.Parameter = ElementU.LookupParameter("Delta Status")
                        ' IndexOf returns the first match, so a duplicate ID takes the earlier
                        ' sheet's status. An ID not in the list gives -1, Item throws, the catch
                        ' swallows it, and the element keeps "Empty".
                        SetParameterValue(par, StatusList.Item(IDList.IndexOf(CInt(ElementU.Id.ToString))))
                    Catch ex As Exception
                    End Try
                End If
            Next
        Next
        SharedParams.wb.ReleaseLock()
        tra4.Commit()
        '''''''Finish writing to file 1

        '''WRITE TO FILE 2

        uidocPrevious = uiapp.OpenAndActivateDocument(SharedParams.compFile2)


        ' The second document is matched against the same ID and status lists built from the
        ' workbook.
        Dim tra7 As Transaction = New Transaction(uidocPrevious.Document, "Apply Delta Parameter Values")
        tra7.Start()

        Dim UniBuild2 As FilteredElementCollector = BuildaUnion(uidocPrevious)
        Dim UniBuildList2 = UniBuild2.ToElements()

        For Each ElementU In UniBuildList2
            Dim tmp_param_set As Autodesk.Revit.DB.ParameterSet = ElementU.Parameters
            For Each tmp_param As Autodesk.Revit.DB.Parameter In tmp_param_set
                If tmp_param.Definition.Name = "Delta Status" Then
                    Try
                        Dim par As Autodesk.Revit.DB.Parameter = ElementU.LookupParameter("Delta Status")
                        SetParameterValue(par, "Empty")
                    Catch ex As Exception
                    End Try
                End If
            Next
        Next

        For Each ElementU In UniBuildList2
            Dim tmp_param_set As Autodesk.Revit.DB.ParameterSet = ElementU.Parameters
            For Each tmp_param As Autodesk.Revit.DB.Parameter In tmp_param_set
                If tmp_param.Definition.Name = "Delta Status" Then
                    Try
                        Dim par As Autodesk.Revit.DB.Parameter = ElementU.LookupParameter("Delta Status")
                        SetParameterValue(par, StatusList.Item(IDList.IndexOf(CInt(ElementU.Id.ToString))))
                    Catch ex As Exception
                    End Try
                End If
            Next
        Next
        ' No workbook lock is taken here because these passes read only the lists built earlier.
        tra7.Commit()
        ''''''FINISH WRITING TO FILE 2

        Dim uidoc3 As UIDocument = uiapp.OpenAndActivateDocument(SharedParams.SaveAsPath)
        ' Revit cannot close the active document, which is why the new document was opened and
        ' activated first; both models are saved as they close.
        uidocCurrent.Document.Close(True)
        uidocPrevious.Document.Close(True)
        ' Any earlier .rvt copy is deleted because the later rename fails when its target name
        ' exists.
        If My.Computer.FileSystem.FileExists(tempFile1.Replace(".tmp", ".rvt")) Then My.Computer.FileSystem.DeleteFile(tempFile1.Replace(".tmp", ".rvt"))
        My.Computer.FileSystem.CopyFile(SharedParams.compFile1, tempFile1)
        If My.Computer.FileSystem.FileExists(tempFile2.Replace(".tmp", ".rvt")) Then My.Computer.FileSystem.DeleteFile(tempFile2.Replace(".tmp", ".rvt"))
        My.Computer.FileSystem.CopyFile(SharedParams.compFile2, tempFile2)
        Dim curf As Boolean = False
        Dim i2 As Integer
        ' Up to 61 attempts are made, 500 ms apart, which is about 30 seconds. When i2 passes 60,
        ' a message is shown and linking is skipped.
        While (curf = False)
            If (i2 > 60) Then
                MsgBox("ZALMETIX cannot write to the destination, please remove all non-project files and temporary files from the model folder.", MsgBoxStyle.Critical, "ZALMETIX")
                GoTo sk
            End If
            System.Threading.Thread.Sleep(500)
            i2 = i2 + 1
            Try
                ' RenameFile takes only the new file name, not a path, hence GetFileName.
                ' The first copy may already be renamed by an attempt whose second rename failed.
                If My.Computer.FileSystem.FileExists(tempFile1) Then My.Computer.FileSystem.RenameFile(tempFile1, System.IO.Path.GetFileName(tempFile1).Replace(".tmp", ".rvt"))
                My.Computer.FileSystem.RenameFile(tempFile2, System.IO.Path.GetFileName(tempFile2).Replace(".tmp", ".rvt"))
                curf = True
            Catch ex As Exception
                curf = False
            End Try
        End While

        ' A failure while linking is shown and the transaction is still committed, so a link
        ' created before the failure stays.
        Dim tra8 As Transaction = New Transaction(uidoc3.Document, "Link Delta")
        tra8.Start()
        Try

            Dim modelPath = ModelPathUtils.ConvertUserVisiblePathToModelPath(tempFile1.Replace(".tmp", ".rvt"))
            ' False asks for an absolute link path rather than a relative one.
            Dim revOpt As RevitLinkOptions = New RevitLinkOptions(False)
            Dim revRes As RevitLinkLoadResult = RevitLinkType.Create(uidoc3.Document, modelPath, revOpt)
            RevitLinkInstance.Create(uidoc3.Document, revRes.ElementId)
            Dim modelPath2 = ModelPathUtils.ConvertUserVisiblePathToModelPath(tempFile2.Replace(".tmp", ".rvt"))
            Dim revOpt2 As RevitLinkOptions = New RevitLinkOptions(False)
            Dim revRes2 As RevitLinkLoadResult = RevitLinkType.Create(uidoc3.Document, modelPath2, revOpt2)
            RevitLinkInstance.Create(uidoc3.Document, revRes2.ElementId)
        Catch exp As Exception
            MsgBox(exp.ToString)
        End Try
        tra8.Commit()

        SharedParams.wb.GetLock()
        ' The workbook, with its "Mod: , " prefixes removed, is saved to XLSPath in Open XML
        ' format under the lock.
        workbook.SaveAs(SharedParams.XLSPath, SpreadsheetGear.FileFormat.OpenXMLWorkbook)
        SharedParams.wb.ReleaseLock()
        Dim openViews As IList(Of UIView) = uidoc3.GetOpenUIViews()
        For Each u1 As UIView In openViews
            u1.ZoomToFit()
        Next
        ' The results dialog is modal, while the selector form is modeless and stays open after
        ' Execute returns.
        Dim frmresults As New frmResults
        frmresults.ShowDialog()
        Dim frmsel As New frmSelector
        frmsel.Show()
        Return Result.Succeeded
' Reached only through the rename timeout; linking, the workbook save and both forms are skipped.
sk:
        Return Result.Succeeded
    End Function

    ''' <summary>
    ''' Starts from a load-case collector so there is a base to call UnionWith on, then adds one
    ''' category collector per set SharedParams flag. With no flags set, only load-case elements are
    ''' returned.
    ''' </summary>
    Function BuildaUnion(uiDoc As UIDocument) As FilteredElementCollector

        Dim HoldingUnion As FilteredElementCollector

        ''''INITIATE HOLDING UNION
        HoldingUnion = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_LoadCases)

        If (SharedParams.CheckFloors = True) Then
            Dim Floor1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Floors)
            HoldingUnion = HoldingUnion.UnionWith(Floor1)
        End If

        If (SharedParams.CheckBeams = True) Then
            Dim Beam1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_StructuralFraming)
            HoldingUnion = HoldingUnion.UnionWith(Beam1)
        End If

        If (SharedParams.CheckColumns = True) Then
            Dim Column1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_StructuralColumns)
            HoldingUnion = HoldingUnion.UnionWith(Column1)
        End If

        If (SharedParams.CheckWalls = True) Then
            Dim Wall1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Walls)
            HoldingUnion = HoldingUnion.UnionWith(Wall1)
        End If

        If (SharedParams.CheckAColumns = True) Then
            Dim AColumn1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Columns)
            HoldingUnion = HoldingUnion.UnionWith(AColumn1)
        End If

        If (SharedParams.CheckDoors = True) Then
            Dim Door1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Doors)
            HoldingUnion = HoldingUnion.UnionWith(Door1)
        End If

        If (SharedParams.CheckGenericModels = True) Then
            Dim GModel1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_GenericModel)
            HoldingUnion = HoldingUnion.UnionWith(GModel1)
        End If

        If (SharedParams.CheckMass = True) Then
            Dim Mass1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Mass)
            HoldingUnion = HoldingUnion.UnionWith(Mass1)
        End If

        If (SharedParams.CheckRoofs = True) Then
            Dim Roof1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Roofs)
            HoldingUnion = HoldingUnion.UnionWith(Roof1)
        End If

        If (SharedParams.CheckStairs = True) Then
            Dim Stair1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Stairs)
            HoldingUnion = HoldingUnion.UnionWith(Stair1)
        End If

        If (SharedParams.CheckFoundations = True) Then
            Dim Foundation1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_StructuralFoundation)
            HoldingUnion = HoldingUnion.UnionWith(Foundation1)
        End If

        If (SharedParams.CheckWindows = True) Then
            Dim Window1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_Windows)
            HoldingUnion = HoldingUnion.UnionWith(Window1)
        End If

        If (SharedParams.CheckAirTerminals = True) Then
            Dim AirT1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_DuctTerminal)
            HoldingUnion = HoldingUnion.UnionWith(AirT1)
        End If

        If (SharedParams.CheckDucts = True) Then
            Dim DuctC1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_DuctCurves)
            HoldingUnion = HoldingUnion.UnionWith(DuctC1)
        End If

        If (SharedParams.CheckFlexDucts = True) Then
            Dim FlexD1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_FlexDuctCurves)
            HoldingUnion = HoldingUnion.UnionWith(FlexD1)
        End If

        If (SharedParams.CheckPipes = True) Then
            Dim Pipes1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_PipeCurves)
            HoldingUnion = HoldingUnion.UnionWith(Pipes1)
        End If

        If (SharedParams.CheckElectricalFixtures = True) Then
            Dim ElecFix1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_ElectricalFixtures)
            HoldingUnion = HoldingUnion.UnionWith(ElecFix1)
        End If

        If (SharedParams.CheckLightingFixtures = True) Then
            Dim LightFix1 = New FilteredElementCollector(uiDoc.Document).OfCategory(BuiltInCategory.OST_LightingFixtures)
            HoldingUnion = HoldingUnion.UnionWith(LightFix1)
        End If

        Return HoldingUnion
    End Function
    ''' <summary>
    ''' The lock is released in Finally, so it is freed even when SaveAs throws.
    ''' </summary>
    Public Sub SaveActiveWorkbook(ByRef WorkbookView As SpreadsheetGear.Windows.Forms.WorkbookView, ByVal wbName As String)
        WorkbookView.GetLock()
        Try
            WorkbookView.ActiveWorkbook.SaveAs(wbName, SpreadsheetGear.FileFormat.OpenXMLWorkbook)

        Finally
            WorkbookView.ReleaseLock()
        End Try
    End Sub
    ''' <summary>
    ''' A string value is first tried with SetValueString; when that returns False, the value is
    ''' converted by the parameter's storage type. Any failure, including a Nothing value whose
    ''' GetType throws, is rethrown as one generic exception, which the callers in Execute catch and
    ''' ignore. A None storage type is left unchanged.
    ''' </summary>
    Public Shared Sub SetParameterValue(ByVal p As Autodesk.Revit.DB.Parameter, ByVal value As Object)
        Try
            If (value.GetType().Equals(GetType(String))) Then
                If p.SetValueString(TryCast(value, String)) Then Return
            End If
            Select Case p.StorageType
                Case Autodesk.Revit.DB.StorageType.None
                Case Autodesk.Revit.DB.StorageType.Double
                    If (value.GetType().Equals(GetType(String))) Then
                        p.Set(Double.Parse(TryCast(value, String)))
                    Else
                        p.Set(Convert.ToDouble(value))
                    End If
                Case Autodesk.Revit.DB.StorageType.Integer
                    If (value.GetType().Equals(GetType(String))) Then
                        p.Set(Integer.Parse(TryCast(value, String)))
                    Else
                        p.Set(Convert.ToInt32(value))
                    End If
                Case Autodesk.Revit.DB.StorageType.ElementId
                    If (value.GetType().Equals(GetType(Autodesk.Revit.DB.ElementId))) Then
                        p.Set(TryCast(value, Autodesk.Revit.DB.ElementId))
                    ElseIf (value.GetType().Equals(GetType(String))) Then
                        ' A numeric string such as "42" becomes ElementId 42 through
                        ' Integer.Parse.
                        p.Set(New Autodesk.Revit.DB.ElementId(Integer.Parse(TryCast(value, String))))
                    Else
                        p.Set(New Autodesk.Revit.DB.ElementId(Convert.ToInt32(value)))
                    End If

                Case Autodesk.Revit.DB.StorageType.String
                    p.Set(value.ToString())
            End Select
        Catch
            Throw New Exception("Invalid Value Input!")
        End Try

    End Sub

    'Shared parameter binding stuff
    Private Function SetAndOpenExternalSharedParamFile(app As Autodesk.Revit.ApplicationServices.Application, sharedParameterFile As String) As Autodesk.Revit.DB.DefinitionFile
        ' The returned definition file is not used by the callers in this class, which rely only
        ' on the filename it sets.
        app.SharedParametersFilename = sharedParameterFile
        Return app.OpenSharedParameterFile()
    End Function

    ''' <summary>
    ''' Searches every group of the currently set shared parameter file for the first definition
    ''' with the given name. It then binds that definition to the categories in the active
    ''' document's binding map. It throws when the file cannot be opened or the name is not found.
    ''' </summary>
    Public Shared Sub RawCreateProjectParameterFromExistingSharedParameter(
    ByVal app As Autodesk.Revit.ApplicationServices.Application, name As String, cats As Autodesk.Revit.DB.CategorySet,
    group As Autodesk.Revit.DB.BuiltInParameterGroup, inst As Boolean)

        Dim sharedParameterFile As Autodesk.Revit.DB.DefinitionFile = app.OpenSharedParameterFile()
        If sharedParameterFile Is Nothing Then Throw New Exception("No SharedParameter File!")

        Dim deftmp = (From dg As Autodesk.Revit.DB.DefinitionGroup In sharedParameterFile.Groups
                      From d As Autodesk.Revit.DB.Definition In dg.Definitions
                      Where d.Name = name).Select(Function(b) b.d)

        ' A LINQ query never yields Nothing here, so the Count test is what rejects a missing
        ' name.
        If (deftmp Is Nothing OrElse deftmp.Count < 1) Then
            Throw New Exception("Invalid Name Input!")
        End If

        Dim definition As Autodesk.Revit.DB.ExternalDefinition = deftmp.First()

        ' A type binding is built first and replaced by an instance binding when inst is True.
        Dim binding As Autodesk.Revit.DB.Binding = app.Create.NewTypeBinding(cats)
        If (inst) Then
            binding = app.Create.NewInstanceBinding(cats)
        End If

        ' Binding goes to the active document, so callers must activate the target document first.
        Dim map As Autodesk.Revit.DB.BindingMap = New Autodesk.Revit.UI.UIApplication(app).ActiveUIDocument.Document.ParameterBindings
        map.Insert(definition, binding, group)
    End Sub
End Class
