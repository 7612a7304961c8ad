Partial Public Class frmOpenDocs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the three required paths, then copies every property checkbox and tolerance into
    ''' SharedParams. It raises one flag and one page per category that has a checked box, stores
    ''' the template, and asks for the save location. The form closes only when every step leaves
    ''' GoOn True.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'using form controls
        If basetxtCurMod.Text = "" Then
            ' Only the first missing path is reported per click, checked in the order current,
            ' previous, template.
            MsgBox("Please specify the current revision of the model to analyze.", MsgBoxStyle.Information, "ZALMETIX")
        ElseIf basetxtPrevMod.Text = "" Then
            ' Each test compares with the empty string only, so a path of spaces, or one naming a
            ' missing file, gets past it; this method never checks that the file exists.
            MsgBox("Please specify the previous revision of the model to analyze.", MsgBoxStyle.Information, "ZALMETIX")
        ElseIf basetxtTemplate.Text = "" Then
            ' None of these three branches writes to SharedParams, My.Settings or the dialog, so a
            ' click that stops on a missing path leaves everything from an earlier click as it
            ' was.
            MsgBox("Please specify a template file.", MsgBoxStyle.Information, "ZALMETIX")
        Else
            ' Only the assignments below are guarded. If one fails, the values copied before it
            ' stay in SharedParams and are not rolled back, and the method exits before any
            ' category flag, setting or path is written.
            Try
                'initialize all categories
                SharedParams.cbBmElevatBot = cbBmElevatBot.Checked
                ' Each line copies a checkbox into the SharedParams member of the same name, so a
                ' new property box needs both a matching member and its own line here before its
                ' state reaches SharedParams.
                SharedParams.cbBmElevatTop = cbBmElevatTop.Checked
                SharedParams.cbBmEndLevelO = cbBmEndLevelO.Checked
                SharedParams.cbBmEx = cbBmEx.Checked
                SharedParams.cbBmLength = cbBmLength.Checked
                SharedParams.cbBmMat = cbBmMat.Checked
                SharedParams.cbBmName = cbBmName.Checked
                SharedParams.cbBmRefLevel = cbBmRefLevel.Checked
                SharedParams.cbBmRot = cbBmRot.Checked
                SharedParams.cbBmStartLevelO = cbBmStartLevelO.Checked
                SharedParams.cbBmVol = cbBmVol.Checked
                ' cbColArch and cbColStruct are stored here like property boxes, and their Checked
                ' values are read a second time below to decide whether each column flag and page
                ' is set.
                SharedParams.cbColArch = cbColArch.Checked
                SharedParams.cbColBaseLevel = cbColBaseLevel.Checked
                SharedParams.cbColBaseLevelO = cbColBaseLevelO.Checked
                SharedParams.cbColEx = cbColEx.Checked
                SharedParams.cbColLoc = cbColLoc.Checked
                SharedParams.cbColMat = cbColMat.Checked
                SharedParams.cbColName = cbColName.Checked
                SharedParams.cbColStruct = cbColStruct.Checked
                SharedParams.cbColTopLevel = cbColTopLevel.Checked
                SharedParams.cbColTopLevelO = cbColTopLevelO.Checked
                SharedParams.cbColVol = cbColVol.Checked
                SharedParams.cbDoorEx = cbDoorEx.Checked
                SharedParams.cbDoorHeadHeight = cbDoorHeadHeight.Checked
                SharedParams.cbDoorLevel = cbDoorLevel.Checked
                SharedParams.cbDoorLoc = cbDoorLoc.Checked
                SharedParams.cbDoorMat = cbDoorMat.Checked
                SharedParams.cbDoorName = cbDoorName.Checked
                SharedParams.cbDoorSillHeight = cbDoorSillHeight.Checked
                SharedParams.cbFlrBotLevel = cbFlrBotLevel.Checked
                SharedParams.cbFlrEx = cbFlrEx.Checked
                SharedParams.cbFlrFaceArea = cbFlrFaceArea.Checked
                SharedParams.cbFlrLevel = cbFlrLevel.Checked
                SharedParams.cbFlrLevelO = cbFlrLevelO.Checked
                SharedParams.cbFlrMat = cbFlrMat.Checked
                SharedParams.cbFlrName = cbFlrName.Checked
                ' cbFlrNonStruct and cbFlrStruct are copied like property boxes, and neither is
                ' read again in this method, so neither gives floors a second flag or page.
                SharedParams.cbFlrNonStruct = cbFlrNonStruct.Checked
                SharedParams.cbFlrStruct = cbFlrStruct.Checked
                SharedParams.cbFlrThickness = cbFlrThickness.Checked
                SharedParams.cbFlrTopLevel = cbFlrTopLevel.Checked
                SharedParams.cbFlrVol = cbFlrVol.Checked
                SharedParams.cbFoundElevBot = cbFoundElevBot.Checked
                SharedParams.cbFoundElevTop = cbFoundElevTop.Checked
                SharedParams.cbFoundEx = cbFoundEx.Checked
                ' The foundation Loc setting is read from the cbFoundBB checkbox. Renaming either
                ' side breaks this pairing, and the same holds for txtFoundLoc below.
                SharedParams.cbFoundLoc = cbFoundBB.Checked
                ' Apart from the foundation pair, each checkbox line reads the control whose name
                ' matches the member it writes.
                SharedParams.cbFoundMat = cbFoundMat.Checked
                SharedParams.cbFoundName = cbFoundName.Checked
                SharedParams.cbFoundVol = cbFoundVol.Checked
                SharedParams.cbGenBB = cbGenBB.Checked
                SharedParams.cbGenMat = cbGenMat.Checked
                SharedParams.cbGenName = cbGenName.Checked
                SharedParams.cbGenVol = cbGenVol.Checked
                ' The copy is by name alone, in one pass over all categories; nothing in this
                ' block depends on which tab page a control sits on.
                SharedParams.cbmAirTermEx = cbmAirTermEx.Checked
                SharedParams.cbmAirTermLevel = cbmAirTermLevel.Checked
                SharedParams.cbmAirTermLoc = cbmAirTermLoc.Checked
                SharedParams.cbmAirTermName = cbmAirTermName.Checked
                SharedParams.cbmAirTermOffset = cbmAirTermOffset.Checked
                SharedParams.cbmAirTermSize = cbmAirTermSize.Checked
                SharedParams.cbmAirTermSystemCl = cbmAirTermSystemCl.Checked
                SharedParams.cbMassArea = cbMassArea.Checked
                SharedParams.cbMassElev = cbMassElev.Checked
                SharedParams.cbMassEx = cbMassEx.Checked
                SharedParams.cbMassLoc = cbMassLoc.Checked
                SharedParams.cbMassMat = cbMassMat.Checked
                SharedParams.cbMassName = cbMassName.Checked
                SharedParams.cbMassVol = cbMassVol.Checked
                SharedParams.cbmDuctEndO = cbmDuctEndO.Checked
                SharedParams.cbmDuctEx = cbmDuctEx.Checked
                SharedParams.cbmDuctLength = cbmDuctLength.Checked
                SharedParams.cbmDuctLevelO = cbmDuctLevelO.Checked
                SharedParams.cbmDuctLoc = cbmDuctLoc.Checked
                SharedParams.cbmDuctName = cbmDuctName.Checked
                SharedParams.cbmDuctRefLevel = cbmDuctRefLevel.Checked
                SharedParams.cbmDuctSize = cbmDuctSize.Checked
                SharedParams.cbmDuctStartO = cbmDuctStartO.Checked
                SharedParams.cbmDuctSystemCl = cbmDuctSystemCl.Checked
                ' cbmEFSchedLevel here and cbmLFSchedLev below are spelled differently, and each
                ' reads the control of its own exact name.
                SharedParams.cbmEFElecData = cbmEFElecData.Checked
                SharedParams.cbmEFElev = cbmEFElev.Checked
                SharedParams.cbmEFEx = cbmEFEx.Checked
                SharedParams.cbmEFLoc = cbmEFLoc.Checked
                SharedParams.cbmEFName = cbmEFName.Checked
                SharedParams.cbmEFOffset = cbmEFOffset.Checked
                SharedParams.cbmEFSchedLevel = cbmEFSchedLevel.Checked
                SharedParams.cbmFDuctDia = cbmFDuctDia.Checked
                SharedParams.cbmFDuctEx = cbmFDuctEx.Checked
                SharedParams.cbmFDuctLength = cbmFDuctLength.Checked
                SharedParams.cbmFDuctLoc = cbmFDuctLoc.Checked
                SharedParams.cbmFDuctName = cbmFDuctName.Checked
                SharedParams.cbmFDuctRefLevel = cbmFDuctRefLevel.Checked
                SharedParams.cbmFDuctSystemCl = cbmFDuctSystemCl.Checked
                SharedParams.cbmLFElecData = cbmLFElecData.Checked
                SharedParams.cbmLFElev = cbmLFElev.Checked
                SharedParams.cbmLFEx = cbmLFEx.Checked
                SharedParams.cbmLFLoc = cbmLFLoc.Checked
                SharedParams.cbmLFName = cbmLFName.Checked
                SharedParams.cbmLFOffset = cbmLFOffset.Checked
                SharedParams.cbmLFSchedLev = cbmLFSchedLev.Checked
                SharedParams.cbmPipeEndO = cbmPipeEndO.Checked
                SharedParams.cbmPipeEx = cbmPipeEx.Checked
                SharedParams.cbmPipeLength = cbmPipeLength.Checked
                SharedParams.cbmPipeLoc = cbmPipeLoc.Checked
                SharedParams.cbmPipeName = cbmPipeName.Checked
                SharedParams.cbmPipeOffset = cbmPipeOffset.Checked
                SharedParams.cbmPipeRefLevel = cbmPipeRefLevel.Checked
                SharedParams.cbmPipeSize = cbmPipeSize.Checked
                SharedParams.cbmPipeStartO = cbmPipeStartO.Checked
                SharedParams.cbmPipeSystemCl = cbmPipeSystemCl.Checked
                SharedParams.cbRoofArea = cbRoofArea.Checked
                SharedParams.cbRoofBB = cbRoofBB.Checked
                SharedParams.cbRoofConstructionP = cbRoofConstructionP.Checked
                SharedParams.cbRoofEx = cbRoofEx.Checked
                SharedParams.cbRoofLevel = cbRoofLevel.Checked
                SharedParams.cbRoofLevelO = cbRoofLevelO.Checked
                SharedParams.cbRoofMat = cbRoofMat.Checked
                SharedParams.cbRoofName = cbRoofName.Checked
                SharedParams.cbRoofSlope = cbRoofSlope.Checked
                SharedParams.cbRoofThk = cbRoofThk.Checked
                SharedParams.cbStrBaseLevel = cbStrBaseLevel.Checked
                SharedParams.cbStrBaseLevelO = cbStrBaseLevelO.Checked
                SharedParams.cbStrBB = cbStrBB.Checked
                SharedParams.cbStrEx = cbStrEx.Checked
                SharedParams.cbStrWidth = cbStrWidth.Checked
                SharedParams.cbStrHeight = cbStrHeight.Checked
                SharedParams.cbStrMat = cbStrMat.Checked
                SharedParams.cbStrName = cbStrName.Checked
                SharedParams.cbStrNrRisers = cbStrNrRisers.Checked
                SharedParams.cbStrRiserHeight = cbStrRiserHeight.Checked
                SharedParams.cbStrTopLevel = cbStrTopLevel.Checked
                SharedParams.cbStrTopLevelO = cbStrTopLevelO.Checked
                SharedParams.cbStrTreadDepth = cbStrTreadDepth.Checked
                ' cbWallArch and cbWallStruct are copied but, unlike the column pair, are not read
                ' by name again in this method, so they add no wall flag or page of their own.
                SharedParams.cbWallArch = cbWallArch.Checked
                SharedParams.cbWallBaseLevel = cbWallBaseLevel.Checked
                SharedParams.cbWallEx = cbWallEx.Checked
                SharedParams.cbWallFaceArea = cbWallFaceArea.Checked
                SharedParams.cbWallHeight = cbWallHeight.Checked
                SharedParams.cbWallLoc = cbWallLoc.Checked
                SharedParams.cbWallMat = cbWallMat.Checked
                SharedParams.cbWallName = cbWallName.Checked
                SharedParams.cbWallStruct = cbWallStruct.Checked
                SharedParams.cbWallTopLevel = cbWallTopLevel.Checked
                SharedParams.cbWallWidth = cbWallWidth.Checked
                SharedParams.cbWinEx = cbWinEx.Checked
                SharedParams.cbWinHeadHeight = cbWinHeadHeight.Checked
                SharedParams.cbWinLevel = cbWinLevel.Checked
                SharedParams.cbWinLoc = cbWinLoc.Checked
                SharedParams.cbWinMat = cbWinMat.Checked
                SharedParams.cbWinName = cbWinName.Checked
                SharedParams.cbWinSillheight = cbWinSillheight.Checked

                ' Tolerance text is copied exactly as typed, including empty strings. This method
                ' does no numeric parsing of its own.
                SharedParams.txtBmElevatBot = txtBmElevatBot.Text
                ' Not every checkbox has a text member: for beams, Mat, Name and RefLevel are
                ' copied above but have no tolerance line in this block.
                SharedParams.txtBmElevatTop = txtBmElevatTop.Text
                SharedParams.txtBmEndLevelO = txtBmEndLevelO.Text
                SharedParams.txtBmEx = txtBmEx.Text
                SharedParams.txtBmLength = txtBmLength.Text
                SharedParams.txtBmRot = txtBmRot.Text
                SharedParams.txtBmStartLevelO = txtBmStartLevelO.Text
                SharedParams.txtBmVol = txtBmVol.Text
                SharedParams.txtColBaseLevelO = txtColBaseLevelO.Text
                SharedParams.txtColEx = txtColEx.Text
                SharedParams.txtColLoc = txtColLoc.Text
                SharedParams.txtColTopLevelO = txtColTopLevelO.Text
                SharedParams.txtColVol = txtColVol.Text
                SharedParams.txtDoorEx = txtDoorEx.Text
                SharedParams.txtDoorHeadHeight = txtDoorHeadHeight.Text
                SharedParams.txtDoorLoc = txtDoorLoc.Text
                SharedParams.txtDoorSillHeight = txtDoorSillHeight.Text
                SharedParams.txtFlrEx = txtFlrEx.Text
                SharedParams.txtFlrFaceArea = txtFlrFaceArea.Text
                SharedParams.txtFlrLevelO = txtFlrLevelO.Text
                ' The floor thickness text is stored as txtFlrThk while the floor checkbox above
                ' is cbFlrThickness, so these two names do not match.
                SharedParams.txtFlrThk = txtFlrThk.Text
                SharedParams.txtFlrVol = txtFlrVol.Text
                SharedParams.txtFoundEx = txtFoundEx.Text
                SharedParams.txtFoundLoc = txtFoundBB.Text
                SharedParams.txtFoundVol = txtFoundVol.Text
                SharedParams.txtGenBB = txtGenBB.Text
                SharedParams.txtGenVol = txtGenVol.Text
                ' The air terminal text members cover only Ex, Loc and Offset; Level, Name, Size
                ' and SystemCl have checkboxes above but no text here.
                SharedParams.txtmAirTermEx = txtmAirTermEx.Text
                SharedParams.txtmAirTermLoc = txtmAirTermLoc.Text
                SharedParams.txtmAirTermOffset = txtmAirTermOffset.Text
                SharedParams.txtMassArea = txtMassArea.Text
                SharedParams.txtMassElev = txtMassElev.Text
                SharedParams.txtMassEx = txtMassEx.Text
                SharedParams.txtMassLoc = txtMassLoc.Text
                SharedParams.txtMassVol = txtMassVol.Text
                SharedParams.txtmDuctEndO = txtmDuctEndO.Text
                SharedParams.txtmDuctEx = txtmDuctEx.Text
                SharedParams.txtmDuctLength = txtmDuctLength.Text
                SharedParams.txtmDuctLevelO = txtmDuctLevelO.Text
                SharedParams.txtmDuctLoc = txtmDuctLoc.Text
                SharedParams.txtmDuctStartO = txtmDuctStartO.Text
                SharedParams.txtmEFElev = txtmEFElev.Text
                SharedParams.txtmEFEx = txtmEFEx.Text
                SharedParams.txtmEFLoc = txtmEFLoc.Text
                SharedParams.txtmEFOffset = txtmEFOffset.Text
                SharedParams.txtmFDuctDia = txtmFDuctDia.Text
                SharedParams.txtmFDuctEx = txtmFDuctEx.Text
                SharedParams.txtmFDuctLength = txtmFDuctLength.Text
                SharedParams.txtmFDuctLoc = txtmFDuctLoc.Text
                SharedParams.txtmLFElev = txtmLFElev.Text
                SharedParams.txtmLFEx = txtmLFEx.Text
                SharedParams.txtmLFLoc = txtmLFLoc.Text
                SharedParams.txtmLFOffset = txtmLFOffset.Text
                SharedParams.txtmPipeEndO = txtmPipeEndO.Text
                SharedParams.txtmPipeEx = txtmPipeEx.Text
                SharedParams.txtmPipeLength = txtmPipeLength.Text
                SharedParams.txtmPipeLoc = txtmPipeLoc.Text
                SharedParams.txtmPipeOffset = txtmPipeOffset.Text
                SharedParams.txtmPipeStartO = txtmPipeStartO.Text
                SharedParams.txtRoofArea = txtRoofArea.Text
                SharedParams.txtRoofEx = txtRoofEx.Text
                ' txtRoofLocBB and txtRoofOffset share no suffix with any roof checkbox copied
                ' above, whose names end in BB and LevelO instead.
                SharedParams.txtRoofLocBB = txtRoofLocBB.Text
                SharedParams.txtRoofOffset = txtRoofOffset.Text
                SharedParams.txtRoofSlope = txtRoofSlope.Text
                SharedParams.txtRoofThk = txtRoofThk.Text
                SharedParams.txtStrBaseLevelO = txtStrBaseLevelO.Text
                SharedParams.txtStrBB = txtStrBB.Text
                SharedParams.txtStrEx = txtStrEx.Text
                SharedParams.txtStrHeight = txtStrHeight.Text
                SharedParams.txtStrWidth = txtStrWidth.Text
                SharedParams.txtStrRiserHeight = txtStrRiserHeight.Text
                SharedParams.txtStrTopLevelO = txtStrTopLevelO.Text
                SharedParams.txtStrTreadDepth = txtStrTreadDepth.Text
                SharedParams.txtWallEx = txtWallEx.Text
                SharedParams.txtWallFaceArea = txtWallFaceArea.Text
                SharedParams.txtWallHeight = txtWallHeight.Text
                SharedParams.txtWallLoc = txtWallLoc.Text
                SharedParams.txtWallWidth = txtWallWidth.Text
                SharedParams.txtWinEx = txtWinEx.Text
                SharedParams.txtWinHeadHeight = txtWinHeadHeight.Text
                SharedParams.txtWinLoc = txtWinLoc.Text
                ' Because every text member is overwritten on each click, emptying a tolerance box
                ' in the form empties the stored value the next time this block runs.
                SharedParams.txtWinSillHeight = txtWinSillHeight.Text

            Catch ex As Exception
                ' The full exception text, including the stack trace, is shown to the user. Exit
                ' Sub keeps the form open so the values can be corrected.
                MsgBox("A value is of the wrong data type, refer to the following error message:" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "ZALMETIX")
                Exit Sub
            End Try

            'initialize check marks for each category
            ' The page count and every flag start again here, so a click after a cancelled save
            ' dialog counts each page once.
            SharedParams.PageCounter = 0
            ' All eighteen Check flags are cleared together because every block below can only set
            ' its flag to True; without this, a category unchecked since the previous click would
            ' stay flagged.
            SharedParams.CheckAColumns = False : SharedParams.CheckColumns = False : SharedParams.CheckDoors = False : SharedParams.CheckFloors = False
            SharedParams.CheckGenericModels = False : SharedParams.CheckMass = False : SharedParams.CheckRoofs = False : SharedParams.CheckStairs = False
            SharedParams.CheckBeams = False : SharedParams.CheckFoundations = False : SharedParams.CheckWalls = False : SharedParams.CheckWindows = False
            SharedParams.CheckAirTerminals = False : SharedParams.CheckDucts = False : SharedParams.CheckFlexDucts = False : SharedParams.CheckPipes = False
            SharedParams.CheckElectricalFixtures = False : SharedParams.CheckLightingFixtures = False
            'columns
            Dim Count As Integer
            ' Count is shared by every tab block below and is set back to zero before each one, so
            ' checked boxes on one tab never carry over into the next tab's total.
            Count = 0

            ' TabPage1 feeds only the two column flags; which category a tab counts for is fixed
            ' by its place in this method, not by the names of its boxes.
            For Each ctrl As Control In TabPage1.Controls
                ' Substring(0, 2) throws ArgumentOutOfRangeException for any control name shorter
                ' than two characters, and this loop runs outside the Try, so every control placed
                ' directly on these tab pages needs a name of at least two characters.
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    ' Any control whose name starts with "cb" is converted to CheckBox here, so
                    ' giving that prefix to a control of another type throws InvalidCastException.
                    ' Only direct children of the tab page are counted; boxes inside a Panel or
                    ' GroupBox on the page are not seen.
                    Dim cbox As CheckBox = ctrl
                    ' Count only has to pass zero, so one checked box and ten checked boxes on
                    ' this tab lead to the same flags and pages.
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Columns differ from the other categories. Checked boxes on the tab are not enough;
            ' the architectural and structural boxes each set their own flag and each add one
            ' page. With both checked, PageCounter rises by 2. With only property boxes checked
            ' and neither of these, no column flag is set and no page is added.
            If Count > 0 Then
                ' If cbColArch sits directly on TabPage1, checking it alone already makes Count 1,
                ' so the architectural page is added even with no column property box checked.
                If cbColArch.Checked = True Then
                    SharedParams.CheckAColumns = True
                    ' For example, both column kinds plus one checked door box give 3.
                    SharedParams.PageCounter = SharedParams.PageCounter + 1
                End If
                ' Inside the Count test, this check is independent of the one above; with
                ' cbColStruct checked and cbColArch clear, only CheckColumns is set and one page
                ' is added.
                If cbColStruct.Checked = True Then
                    SharedParams.CheckColumns = True
                    SharedParams.PageCounter = SharedParams.PageCounter + 1
                End If
            End If

            'doors
            Count = 0
            ' Every tab from here on sets its category flag when at least one of its checkboxes is
            ' checked, and adds exactly one page.
            For Each ctrl As Control In TabPage2.Controls
                ' This loop and every later one run outside the Try, so an exception here ends the
                ' click with flags already set for the tabs counted before it.
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Two checked door boxes make Count 2, yet CheckDoors is set once and PageCounter
            ' rises by exactly one, from 0 to 1 if no column page was added.
            If Count > 0 Then
                SharedParams.CheckDoors = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'floors
            Count = 0
            ' Moving floor boxes to a different tab page would count them toward that page's
            ' category, since only TabPage3 sets CheckFloors.
            For Each ctrl As Control In TabPage3.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckFloors = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'generic models
            Count = 0
            For Each ctrl As Control In TabPage4.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' CheckGenericModels depends only on TabPage4; the generic model tolerance texts
            ' stored earlier play no part in this decision.
            If Count > 0 Then
                SharedParams.CheckGenericModels = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'mass
            Count = 0
            For Each ctrl As Control In TabPage5.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Only Checked is read, so a checked box on TabPage5 sets CheckMass whether or not any
            ' tolerance text was typed.
            If Count > 0 Then
                SharedParams.CheckMass = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'roofs
            Count = 0
            For Each ctrl As Control In TabPage6.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Each flag, here CheckRoofs, is set to True at most once per click, so repeated
            ' clicks never add more than one roof page.
            If Count > 0 Then
                SharedParams.CheckRoofs = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'stairs
            Count = 0
            For Each ctrl As Control In TabPage7.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' With nothing checked on TabPage7, CheckStairs keeps the False it got at the reset
            ' and PageCounter is unchanged.
            If Count > 0 Then
                SharedParams.CheckStairs = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'beams
            Count = 0
            For Each ctrl As Control In TabPage8.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckBeams = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'foundations
            Count = 0
            ' If cbFoundBB sits on TabPage9, it counts toward CheckFoundations here by position,
            ' even though its value was stored above under cbFoundLoc.
            For Each ctrl As Control In TabPage9.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckFoundations = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'walls
            Count = 0
            ' If cbWallArch or cbWallStruct sits on TabPage10, checking either alone sets
            ' CheckWalls and adds one page, unlike the separate column pages.
            For Each ctrl As Control In TabPage10.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckWalls = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'windows
            Count = 0
            For Each ctrl As Control In TabPage11.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' With every earlier tab flagged and both column kinds checked, the window page is the
            ' twelfth one counted.
            If Count > 0 Then
                SharedParams.CheckWindows = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'air terminals
            Count = 0
            ' The tab pages numbered from 101 hold the building services categories. Their
            ' counting follows the same rule as the tabs above.
            For Each ctrl As Control In TabPage101.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' PageCounter is only a total, so the order of these blocks changes no result; only
            ' the pairing of each tab page with its flag matters.
            If Count > 0 Then
                SharedParams.CheckAirTerminals = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'ducts
            Count = 0
            For Each ctrl As Control In TabPage102.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Ducts and flex ducts use separate tab pages and separate flags, so boxes checked
            ' only on TabPage102 leave CheckFlexDucts False.
            If Count > 0 Then
                SharedParams.CheckDucts = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'flex ducts
            Count = 0
            For Each ctrl As Control In TabPage103.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckFlexDucts = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'pipes
            Count = 0
            For Each ctrl As Control In TabPage104.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            If Count > 0 Then
                SharedParams.CheckPipes = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'electrical fixtures
            Count = 0
            For Each ctrl As Control In TabPage105.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' Electrical and lighting fixtures are counted separately, so boxes checked on both
            ' TabPage105 and TabPage106 add two pages.
            If Count > 0 Then
                SharedParams.CheckElectricalFixtures = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'lighting fixtures
            Count = 0
            ' TabPage106 is the last tab counted; a new category tab needs its own block, a flag
            ' reset at the top and a flag member, or its boxes are never counted.
            For Each ctrl As Control In TabPage106.Controls
                If ctrl.Name.Substring(0, 2) = "cb" Then
                    Dim cbox As CheckBox = ctrl
                    If cbox.Checked = True Then Count = Count + 1
                End If
            Next
            ' One box checked on each of the sixteen non-column tabs, plus both column kinds,
            ' brings PageCounter to 18, its largest value here; with nothing checked anywhere it
            ' stays 0 and every flag stays False, yet the method still goes on.
            If Count > 0 Then
                SharedParams.CheckLightingFixtures = True
                SharedParams.PageCounter = SharedParams.PageCounter + 1
            End If

            'save template file to config file
            My.Settings.TemplateFile = basetxtTemplate.Text
            ' Save writes the template path to the user settings at once, so it persists even when
            ' the save dialog below is cancelled or the precondition check fails.
            My.Settings.Save()

            'save file names that need comparsion to shared parameters
            SharedParams.compFile1 = basetxtCurMod.Text
            ' Both model paths are stored before the dialog opens, so a cancelled dialog still
            ' leaves this click's paths in SharedParams.
            SharedParams.compFile2 = basetxtPrevMod.Text

            'get save as project path and create xls path
            SaveFileDialog1.Filter = "Revit Comparison Project|*.rvt"
            ' Only the file name changes; C:\Model\Model.rvt proposes C:\Model\Comparison Project ....rvt.
            ' Single-digit months and days get no leading zero.
            SaveFileDialog1.FileName = IO.Path.Combine(IO.Path.GetDirectoryName(basetxtCurMod.Text), "Comparison Project " & Date.Now.Year & "-" & Date.Now.Month & "-" & Date.Now.Day & IO.Path.GetExtension(basetxtCurMod.Text))
            ' GoOn starts True and can only be cleared after this point. The Cancel branch and the
            ' empty checks below are the only ways it becomes False.
            SharedParams.GoOn = True
            ' Any result other than Cancel is taken as acceptance of the chosen path.
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                ' SaveAsPath and XLSPath change only when a path is accepted; after Cancel they
                ' keep whatever an earlier click stored.
                SharedParams.SaveAsPath = SaveFileDialog1.FileName
                ' Only the extension changes, in any case: D:\out\x.RVT becomes D:\out\x.xlsx.
                SharedParams.XLSPath = IO.Path.ChangeExtension(SaveFileDialog1.FileName, ".xlsx")
            Else
                SharedParams.GoOn = False
            End If

            'preconditions
            If basetxtTemplate.Text = "" Then SharedParams.GoOn = False
            If basetxtCurMod.Text = "" Then SharedParams.GoOn = False
            If basetxtPrevMod.Text = "" Then SharedParams.GoOn = False
            If SaveFileDialog1.FileName = "" Then SharedParams.GoOn = False

            ' When GoOn is False the form stays open with all its values. When it is True, Close
            ' ends the dialog with SharedParams already filled in.
            If SharedParams.GoOn = False Then
                ' The same message appears for a cancelled save dialog and for a failed path
                ' check, and it does not say which of them caused it.
                MsgBox("Insuffiecient information", MsgBoxStyle.Information, "ZALMETIX")
            Else
                Me.Close()
            End If
        End If

    End Sub

End Class
