Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Autodesk.Revit.DB

''' <summary>
''' The comparison's tables and the helpers that read and compare element values. The tables read
''' SharedParams when called.
''' </summary>
Public Module ModUtils
    ''' <summary>
    ''' Matches one number with an optional sign, decimal part and exponent, such as "-2", "1.5",
    ''' ".5" or "3e2". ValuesDiffer uses it both to pull the numbers out of a text and to strip
    ''' them, which leaves the wording around them.
    ''' </summary>
    Private ReadOnly Num As New Regex("[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?")

    ''' <summary>The category sheets in report order: sheet name, category and its Check flag.</summary>
    Public Function Categories() As Tuple(Of String, BuiltInCategory, Boolean)()
        ' Item3 copies each Check flag when this runs, so the flags must be set before the call.
        ' RunComparison builds its sheets in this order. Each sheet name here must equal a Case
        ' label in ColumnOptions and a keyword in CreateNewSheet, or that sheet gets no options or
        ' no headers.
        Return {Tuple.Create("Architectural Columns", BuiltInCategory.OST_Columns, CheckAColumns),
            Tuple.Create("Structural Columns", BuiltInCategory.OST_StructuralColumns, CheckColumns),
            Tuple.Create("Doors", BuiltInCategory.OST_Doors, CheckDoors),
            Tuple.Create("Floors", BuiltInCategory.OST_Floors, CheckFloors),
            Tuple.Create("Generic Models", BuiltInCategory.OST_GenericModel, CheckGenericModels),
            Tuple.Create("Mass", BuiltInCategory.OST_Mass, CheckMass),
            Tuple.Create("Roofs", BuiltInCategory.OST_Roofs, CheckRoofs),
            Tuple.Create("Stairs", BuiltInCategory.OST_Stairs, CheckStairs),
            Tuple.Create("Structural Beams", BuiltInCategory.OST_StructuralFraming, CheckBeams),
            Tuple.Create("Foundations", BuiltInCategory.OST_StructuralFoundation, CheckFoundations),
            Tuple.Create("Walls", BuiltInCategory.OST_Walls, CheckWalls),
            Tuple.Create("Windows", BuiltInCategory.OST_Windows, CheckWindows),
            Tuple.Create("Air Terminals", BuiltInCategory.OST_DuctTerminal, CheckAirTerminals),
            Tuple.Create("Ducts", BuiltInCategory.OST_DuctCurves, CheckDucts),
            Tuple.Create("Flex Ducts", BuiltInCategory.OST_FlexDuctCurves, CheckFlexDucts),
            Tuple.Create("Pipes", BuiltInCategory.OST_PipeCurves, CheckPipes),
            Tuple.Create("Electrical Fixtures", BuiltInCategory.OST_ElectricalFixtures, CheckElectricalFixtures),
            Tuple.Create("Lighting Fixtures", BuiltInCategory.OST_LightingFixtures, CheckLightingFixtures)}
    End Function

    ''' <summary>
    ''' Checkbox and tolerance of each column of a category sheet, in header order from column 1.
    ''' </summary>
    Public Function ColumnOptions(sheetName As String) As List(Of Tuple(Of Boolean, String))
        ' Starts empty, so a sheet name that matches no Case yields an empty list instead of
        ' failing.
        Dim o As Object() = {}
        Select Case sheetName
            ' Both column sheets share one header layout, so they share one set of options.
            Case "Architectural Columns", "Structural Columns"
                o = {cbColName, "", cbColBaseLevel, "", cbColBaseLevelO, txtColBaseLevelO, cbColTopLevel, "", cbColTopLevelO, txtColTopLevelO, cbColLoc, txtColLoc, cbColVol, txtColVol, cbColMat, "", cbColEx, txtColEx}
            Case "Doors"
                ' The last two pairs repeat because the Face Info and Geom Info columns share one
                ' checkbox and one tolerance. RunComparison reads one header per pair, so the pair
                ' count must match the sheet's header count.
                o = {cbDoorName, "", cbDoorLevel, "", cbDoorSillHeight, txtDoorSillHeight, cbDoorHeadHeight, txtDoorHeadHeight, cbDoorMat, "", cbDoorLoc, txtDoorLoc, cbDoorEx, txtDoorEx, cbDoorEx, txtDoorEx}
            Case "Windows"
                o = {cbWinName, "", cbWinLevel, "", cbWinSillheight, txtWinSillHeight, cbWinHeadHeight, txtWinHeadHeight, cbWinMat, "", cbWinLoc, txtWinLoc, cbWinEx, txtWinEx, cbWinEx, txtWinEx}
            Case "Floors"
                o = {cbFlrName, "", cbFlrLevel, "", cbFlrLevelO, txtFlrLevelO, cbFlrTopLevel, "", cbFlrBotLevel, "", cbFlrVol, txtFlrVol, cbFlrThickness, txtFlrThk, cbFlrMat, "", cbFlrFaceArea, txtFlrFaceArea, cbFlrEx, txtFlrEx}
            Case "Generic Models"
                o = {cbGenName, "", cbGenVol, txtGenVol, cbGenMat, "", cbGenBB, txtGenBB}
            Case "Mass"
                o = {cbMassName, "", cbMassElev, txtMassElev, cbMassArea, txtMassArea, cbMassVol, txtMassVol, cbMassMat, "", cbMassLoc, txtMassLoc, cbMassEx, txtMassEx, cbMassEx, txtMassEx}
            Case "Roofs"
                o = {cbRoofName, "", cbRoofLevel, "", cbRoofLevelO, txtRoofOffset, cbRoofConstructionP, "", cbRoofSlope, txtRoofSlope, cbRoofThk, txtRoofThk, cbRoofArea, txtRoofArea, cbRoofMat, "", cbRoofBB, txtRoofLocBB, cbRoofEx, txtRoofEx, cbRoofEx, txtRoofEx}
            Case "Stairs"
                o = {cbStrName, "", cbStrBaseLevel, "", cbStrBaseLevelO, txtStrBaseLevelO, cbStrTopLevel, "", cbStrTopLevelO, txtStrTopLevelO, cbStrHeight, txtStrHeight, cbStrNrRisers, "", cbStrRiserHeight, txtStrRiserHeight, cbStrTreadDepth, txtStrTreadDepth, cbStrMat, "", cbStrBB, txtStrBB, cbStrEx, txtStrEx, cbStrEx, txtStrEx, cbStrWidth, txtStrWidth}
            Case "Structural Beams"
                o = {cbBmName, "", cbBmRefLevel, "", cbBmStartLevelO, txtBmStartLevelO, cbBmEndLevelO, txtBmEndLevelO, cbBmElevatTop, txtBmElevatTop, cbBmElevatBot, txtBmElevatBot, cbBmRot, txtBmRot, cbBmLength, txtBmLength, cbBmVol, txtBmVol, cbBmMat, "", cbBmEx, txtBmEx}
            Case "Foundations"
                o = {cbFoundName, "", cbFoundElevTop, "", cbFoundElevBot, "", cbFoundVol, txtFoundVol, cbFoundMat, "", cbFoundLoc, txtFoundLoc, cbFoundEx, txtFoundEx, cbFoundEx, txtFoundEx}
            Case "Walls"
                ' The Structural column is compared when either wall kind is checked.
                o = {cbWallName, "", cbWallBaseLevel, "", cbWallTopLevel, "", cbWallHeight, txtWallHeight, cbWallWidth, txtWallWidth, cbWallMat, "", cbWallStruct Or cbWallArch, "", cbWallFaceArea, txtWallFaceArea, cbWallLoc, txtWallLoc, cbWallEx, txtWallEx, cbWallEx, txtWallEx}
            Case "Air Terminals"
                o = {cbmAirTermName, "", cbmAirTermSystemCl, "", cbmAirTermLevel, "", cbmAirTermOffset, txtmAirTermOffset, cbmAirTermSize, "", cbmAirTermLoc, txtmAirTermLoc, cbmAirTermEx, txtmAirTermEx}
            Case "Ducts"
                o = {cbmDuctName, "", cbmDuctSystemCl, "", cbmDuctRefLevel, "", cbmDuctLevelO, txtmDuctLevelO, cbmDuctStartO, txtmDuctStartO, cbmDuctEndO, txtmDuctEndO, cbmDuctSize, "", cbmDuctLength, txtmDuctLength, cbmDuctLoc, txtmDuctLoc, cbmDuctEx, txtmDuctEx}
            Case "Pipes"
                o = {cbmPipeName, "", cbmPipeSystemCl, "", cbmPipeRefLevel, "", cbmPipeOffset, txtmPipeOffset, cbmPipeStartO, txtmPipeStartO, cbmPipeEndO, txtmPipeEndO, cbmPipeSize, "", cbmPipeLength, txtmPipeLength, cbmPipeLoc, txtmPipeLoc, cbmPipeEx, txtmPipeEx}
            Case "Flex Ducts"
                o = {cbmFDuctName, "", cbmFDuctSystemCl, "", cbmFDuctRefLevel, "", cbmFDuctDia, txtmFDuctDia, cbmFDuctLength, txtmFDuctLength, cbmFDuctLoc, txtmFDuctLoc, cbmFDuctEx, txtmFDuctEx}
            Case "Electrical Fixtures"
                o = {cbmEFName, "", cbmEFElecData, "", cbmEFSchedLevel, "", cbmEFElev, txtmEFElev, cbmEFOffset, txtmEFOffset, cbmEFLoc, txtmEFLoc, cbmEFEx, txtmEFEx}
            Case "Lighting Fixtures"
                o = {cbmLFName, "", cbmLFElecData, "", cbmLFSchedLev, "", cbmLFElev, txtmLFElev, cbmLFOffset, txtmLFOffset, cbmLFLoc, txtmLFLoc, cbmLFEx, txtmLFEx}
        End Select
        Dim r As New List(Of Tuple(Of Boolean, String))
        ' Even indices hold checkboxes and odd indices hold tolerances, so pair k belongs to
        ' header column k + 1. A "" tolerance compares that column's numbers at 0, so any numeric
        ' difference counts.
        For i = 0 To o.Length - 1 Step 2
            r.Add(Tuple.Create(CBool(o(i)), CStr(o(i + 1))))
        Next
        Return r
    End Function

    ''' <summary>
    ''' False for a floor or wall whose kind (parameter "Structural": 1 or 0) is not checked while
    ''' the other kind is; True otherwise.
    ''' </summary>
    Public Function OfCheckedKind(el As Element, sheetName As String) As Boolean
        ' For sheets other than Floors and Walls, both flags stay False, so the early return below
        ' lets every element through.
        Dim s, ns As Boolean
        If sheetName = "Floors" Then s = cbFlrStruct : ns = cbFlrNonStruct
        If sheetName = "Walls" Then s = cbWallStruct : ns = cbWallArch
        ' With neither kind checked, all floors or walls are kept, not none.
        If Not (s Or ns) Then Return True
        Dim p As Parameter = el.LookupParameter("Structural")
        ' A missing parameter, or any value other than exactly 1, counts as the other kind. For
        ' example, with only cbWallStruct set, a wall reading 0 returns False and is left out of
        ' both models.
        Return If(p IsNot Nothing AndAlso p.AsDouble() = 1, s, ns)
    End Function

    ''' <summary>The text compared for the column of that header, numbers written invariantly.</summary>
    Public Function ElementValue(el As Element, header As String) As String
        ' Exact header texts are matched first, and the four location headers share one result.
        Select Case header
            Case "Name:"
                Return el.Name
            Case "Location:", "Location Point:", "Location Orientation Coords:", "Extended Geometry (Start - End):"
                Dim lp = TryCast(el.Location, LocationPoint), lc = TryCast(el.Location, LocationCurve)
                If lp IsNot Nothing Then Return Pt(lp.Point)
                ' A curve element gives its start and end points, for example "(0, 0, 0) (10, 0,
                ' 0)". An element with neither kind of location gives "".
                If lc IsNot Nothing Then Return Pt(lc.Curve.GetEndPoint(0)) & " " & Pt(lc.Curve.GetEndPoint(1))
                Return ""
            Case "Bounding Box:"
                ' Passing Nothing as the view asks for the model's bounding box, written as "min
                ' max".
                Dim bb As BoundingBoxXYZ = el.BoundingBox(Nothing)
                Return If(bb Is Nothing, "", Pt(bb.Min) & " " & Pt(bb.Max))
        End Select
        ' "Extended Geometry (Start - End):" was already handled above, so only the other variants
        ' reach this point. A variant that matches none of the Contains tests falls through to the
        ' parameter lookup.
        If header.StartsWith("Extended Geometry") Then
            Dim solids As New List(Of Solid)
            Dim g As GeometryElement = el.Geometry(New Options())
            ' Only solids at the top level of the geometry are taken, and geometry nested inside
            ' instances is not expanded. An element with no geometry gives sums of 0.
            If g IsNot Nothing Then solids.AddRange(g.OfType(Of Solid)())
            If header.Contains("(Lengths)") Then Return N(solids.Sum(Function(s) s.Edges.Cast(Of Edge)().Sum(Function(e) e.ApproximateLength)))
            ' For example, one cube with 2-unit edges gives "Faces: 6, Area: 24". Each number is
            ' then compared separately under the column's tolerance.
            If header.Contains("(Face Info)") Then Return "Faces: " & N(solids.Sum(Function(s) s.Faces.Cast(Of Face)().Count())) & ", Area: " & N(solids.Sum(Function(s) s.Faces.Cast(Of Face)().Sum(Function(f) f.Area)))
            If header.Contains("(Geom Info)") Then Return "Solids: " & N(solids.Count) & ", Volume: " & N(solids.Sum(Function(s) s.Volume))
            ' Gives one centroid per solid, separated by spaces; with no solids the result is "".
            If header.Contains("(Location Point)") Then Return String.Join(" ", solids.Select(Function(s) Pt(s.ComputeCentroid())))
        End If
        ' The header without its trailing colon is the parameter name, so "Base Offset:" looks up
        ' "Base Offset".
        Dim p As Parameter = el.LookupParameter(header.TrimEnd(":"c))
        If p Is Nothing Then Return ""
        ' AsValueString gives Revit's display text with units, so a unit suffix takes part in the
        ' wording comparison. AsString is the fallback, and the result is "" when both are
        ' Nothing.
        Return If(If(p.AsValueString(), p.AsString()), "")
    End Function

    ''' <summary>
    ''' True when the texts differ outside their numbers, hold a different count of numbers, or any
    ''' pair of numbers differs by more than the tolerance (empty or not a number = 0).
    ''' </summary>
    Public Function ValuesDiffer(a As String, b As String, tolerance As String) As Boolean
        ' TryParse leaves tol at 0 when the text is empty, Nothing or not an invariant number. For
        ' example, "0,5" fails and gives 0, while "0.5" gives 0.5.
        Dim tol As Double
        Double.TryParse(tolerance, NumberStyles.Float, CultureInfo.InvariantCulture, tol)
        Dim na = Num.Matches(a), nb = Num.Matches(b)
        ' Stripping the numbers compares only the wording. For example, "(1, 2, 3)" strips to "(,
        ' , )" and "(1, 2)" strips to "(, )", so the two differ before any number is read.
        If Num.Replace(a, "") <> Num.Replace(b, "") OrElse na.Count <> nb.Count Then Return True
        ' Numbers are paired by position. "(1.0, 2.0)" against "(1.05, 2.0)" differs by 0.05,
        ' which gives False with tolerance "0.1" and True with "". A difference equal to the
        ' tolerance counts as unchanged.
        For i = 0 To na.Count - 1
            If Math.Abs(Double.Parse(na(i).Value, CultureInfo.InvariantCulture) - Double.Parse(nb(i).Value, CultureInfo.InvariantCulture)) > tol Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Invariant formatting keeps "." as the decimal point, so Num reads 1.5 as one number; under a
    ''' comma culture, "1,5" would read as two.
    ''' </summary>
    Private Function N(d As Double) As String
        Return d.ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Writes "(x, y, z)", for example "(1.5, -2, 0)", which Num reads as three numbers.
    ''' </summary>
    Private Function Pt(p As XYZ) As String
        Return "(" & N(p.X) & ", " & N(p.Y) & ", " & N(p.Z) & ")"
    End Function
End Module
