''' <summary>
''' The state that the options dialog hands to the comparison and to the command.
''' </summary>
Public Module SharedParams
    Public compFile1, compFile2, SaveAsPath, XLSPath As String
    Public GoOn, LaunchedLocal As Boolean
    Public PageCounter As Integer
    Public Doc1, Doc2 As Autodesk.Revit.DB.Document
    ''' <summary>
    ''' RunComparison sets this to the form's WorkbookView1 when it starts, so it is Nothing until a
    ''' comparison has run.
    ''' </summary>
    Public wb As SpreadsheetGear.Windows.Forms.WorkbookView
    ''' <summary>
    ''' Categories reads these flags when it is called, and a True flag adds that category's sheet
    ''' to the comparison. RunComparison takes the list once, so changing a flag during a run does
    ''' not alter the sheets being built.
    ''' </summary>
    Public CheckAColumns, CheckColumns, CheckDoors, CheckFloors, CheckGenericModels, CheckMass, CheckRoofs, CheckStairs, CheckBeams As Boolean
    ''' <summary>
    ''' These work the same way for the second half of Categories' order, from foundations to
    ''' lighting fixtures.
    ''' </summary>
    Public CheckFoundations, CheckWalls, CheckWindows, CheckAirTerminals, CheckDucts, CheckFlexDucts, CheckPipes, CheckElectricalFixtures, CheckLightingFixtures As Boolean
    ' Property checkboxes
    Public cbBmElevatBot, cbBmElevatTop, cbBmEndLevelO, cbBmEx, cbBmLength, cbBmMat, cbBmName, cbBmRefLevel, cbBmRot, cbBmStartLevelO, cbBmVol As Boolean
    ''' <summary>
    ''' ColumnOptions reads each checkbox as the first item of a pair. An unchecked column keeps its
    ''' header, but RunComparison writes no values into it and never counts it as changed.
    ''' </summary>
    Public cbColArch, cbColBaseLevel, cbColBaseLevelO, cbColEx, cbColLoc, cbColMat, cbColName, cbColStruct, cbColTopLevel, cbColTopLevelO, cbColVol As Boolean
    Public cbDoorEx, cbDoorHeadHeight, cbDoorLevel, cbDoorLoc, cbDoorMat, cbDoorName, cbDoorSillHeight As Boolean
    ''' <summary>
    ''' cbFlrStruct and cbFlrNonStruct also drive OfCheckedKind; with neither set, all floors are
    ''' compared.
    ''' </summary>
    Public cbFlrBotLevel, cbFlrEx, cbFlrFaceArea, cbFlrLevel, cbFlrLevelO, cbFlrMat, cbFlrName, cbFlrNonStruct, cbFlrStruct, cbFlrThickness, cbFlrTopLevel, cbFlrVol As Boolean
    Public cbFoundElevBot, cbFoundElevTop, cbFoundEx, cbFoundLoc, cbFoundMat, cbFoundName, cbFoundVol As Boolean
    Public cbGenBB, cbGenMat, cbGenName, cbGenVol As Boolean
    Public cbMassArea, cbMassElev, cbMassEx, cbMassLoc, cbMassMat, cbMassName, cbMassVol As Boolean
    Public cbRoofArea, cbRoofBB, cbRoofConstructionP, cbRoofEx, cbRoofLevel, cbRoofLevelO, cbRoofMat, cbRoofName, cbRoofSlope, cbRoofThk As Boolean
    Public cbStrBB, cbStrBaseLevel, cbStrBaseLevelO, cbStrEx, cbStrHeight, cbStrMat, cbStrName, cbStrNrRisers, cbStrRiserHeight, cbStrTopLevel, cbStrTopLevelO, cbStrTreadDepth, cbStrWidth As Boolean
    ''' <summary>
    ''' cbWallStruct and cbWallArch drive OfCheckedKind for walls, and either one turns on the
    ''' Structural column in ColumnOptions.
    ''' </summary>
    Public cbWallArch, cbWallBaseLevel, cbWallEx, cbWallFaceArea, cbWallHeight, cbWallLoc, cbWallMat, cbWallName, cbWallStruct, cbWallTopLevel, cbWallWidth As Boolean
    Public cbWinEx, cbWinHeadHeight, cbWinLevel, cbWinLoc, cbWinMat, cbWinName, cbWinSillheight As Boolean
    Public cbmAirTermEx, cbmAirTermLevel, cbmAirTermLoc, cbmAirTermName, cbmAirTermOffset, cbmAirTermSize, cbmAirTermSystemCl As Boolean
    Public cbmDuctEndO, cbmDuctEx, cbmDuctLength, cbmDuctLevelO, cbmDuctLoc, cbmDuctName, cbmDuctRefLevel, cbmDuctSize, cbmDuctStartO, cbmDuctSystemCl As Boolean
    Public cbmEFElecData, cbmEFElev, cbmEFEx, cbmEFLoc, cbmEFName, cbmEFOffset, cbmEFSchedLevel As Boolean
    Public cbmFDuctDia, cbmFDuctEx, cbmFDuctLength, cbmFDuctLoc, cbmFDuctName, cbmFDuctRefLevel, cbmFDuctSystemCl As Boolean
    Public cbmLFElecData, cbmLFElev, cbmLFEx, cbmLFLoc, cbmLFName, cbmLFOffset, cbmLFSchedLev As Boolean
    Public cbmPipeEndO, cbmPipeEx, cbmPipeLength, cbmPipeLoc, cbmPipeName, cbmPipeOffset, cbmPipeRefLevel, cbmPipeSize, cbmPipeStartO, cbmPipeSystemCl As Boolean
    ' Tolerances, as typed
    Public txtBmElevatBot, txtBmElevatTop, txtBmEndLevelO, txtBmEx, txtBmLength, txtBmRot, txtBmStartLevelO, txtBmVol As String
    ''' <summary>
    ''' Tolerances stay as typed text, and ValuesDiffer parses each one in the invariant culture. So
    ''' "." is the decimal point, and an unset or unreadable field counts as 0.
    ''' </summary>
    Public txtColBaseLevelO, txtColEx, txtColLoc, txtColTopLevelO, txtColVol As String
    Public txtDoorEx, txtDoorHeadHeight, txtDoorLoc, txtDoorSillHeight As String
    Public txtFlrEx, txtFlrFaceArea, txtFlrLevelO, txtFlrThk, txtFlrVol As String
    Public txtFoundEx, txtFoundLoc, txtFoundVol As String
    Public txtGenBB, txtGenVol As String
    Public txtMassArea, txtMassElev, txtMassEx, txtMassLoc, txtMassVol As String
    ''' <summary>
    ''' txtRoofLocBB pairs with cbRoofBB for the Bounding Box column, and txtRoofOffset pairs with
    ''' cbRoofLevelO.
    ''' </summary>
    Public txtRoofArea, txtRoofEx, txtRoofLocBB, txtRoofOffset, txtRoofSlope, txtRoofThk As String
    ''' <summary>
    ''' txtStrEx serves both extended geometry columns of the stairs sheet, as does cbStrEx.
    ''' </summary>
    Public txtStrBB, txtStrBaseLevelO, txtStrEx, txtStrHeight, txtStrRiserHeight, txtStrTopLevelO, txtStrTreadDepth, txtStrWidth As String
    Public txtWallEx, txtWallFaceArea, txtWallHeight, txtWallLoc, txtWallWidth As String
    Public txtWinEx, txtWinHeadHeight, txtWinLoc, txtWinSillHeight As String
    ''' <summary>
    ''' One tolerance applies to every number in the compared text, such as all three coordinates of
    ''' a location point, or both endpoints of a curve.
    ''' </summary>
    Public txtmAirTermEx, txtmAirTermLoc, txtmAirTermOffset As String
    Public txtmDuctEndO, txtmDuctEx, txtmDuctLength, txtmDuctLevelO, txtmDuctLoc, txtmDuctStartO As String
    Public txtmEFElev, txtmEFEx, txtmEFLoc, txtmEFOffset As String
    Public txtmFDuctDia, txtmFDuctEx, txtmFDuctLength, txtmFDuctLoc As String
    Public txtmLFElev, txtmLFEx, txtmLFLoc, txtmLFOffset As String
    Public txtmPipeEndO, txtmPipeEx, txtmPipeLength, txtmPipeLoc, txtmPipeOffset, txtmPipeStartO As String
End Module
