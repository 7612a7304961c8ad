Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenDocs
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New Label With {.AutoSize = True, .Location = New Point(12, 15), .Name = "Label1", .Text = "Current model"}
        Me.basetxtCurMod = New TextBox With {.Location = New Point(110, 12), .Name = "basetxtCurMod", .Size = New Size(560, 20)}
        Me.Button1 = New Button With {.Location = New Point(676, 11), .Name = "Button1", .Size = New Size(36, 22), .Text = "..."}
        Me.Label2 = New Label With {.AutoSize = True, .Location = New Point(12, 43), .Name = "Label2", .Text = "Previous model"}
        Me.basetxtPrevMod = New TextBox With {.Location = New Point(110, 40), .Name = "basetxtPrevMod", .Size = New Size(560, 20)}
        Me.Button2 = New Button With {.Location = New Point(676, 39), .Name = "Button2", .Size = New Size(36, 22), .Text = "..."}
        Me.Label5 = New Label With {.AutoSize = True, .Location = New Point(12, 71), .Name = "Label5", .Text = "Template"}
        Me.basetxtTemplate = New TextBox With {.Location = New Point(110, 68), .Name = "basetxtTemplate", .Size = New Size(560, 20)}
        Me.Button4 = New Button With {.Location = New Point(676, 67), .Name = "Button4", .Size = New Size(36, 22), .Text = "..."}
        Me.TabControl1 = New TabControl With {.Location = New Point(12, 96), .Name = "TabControl1", .Size = New Size(700, 390)}
        Me.TabPage1 = New TabPage With {.Name = "TabPage1", .Text = "Columns"}
        Me.Label6 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label6", .Text = "Tolerance"}
        Me.cbColName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbColName", .Text = "Name"}
        Me.cbColBaseLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbColBaseLevel", .Text = "Base Level"}
        Me.cbColBaseLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbColBaseLevelO", .Text = "Base Offset"}
        Me.txtColBaseLevelO = New TextBox With {.Location = New Point(230, 75), .Name = "txtColBaseLevelO"}
        Me.cbColTopLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbColTopLevel", .Text = "Top Level"}
        Me.cbColTopLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbColTopLevelO", .Text = "Top Offset"}
        Me.txtColTopLevelO = New TextBox With {.Location = New Point(230, 123), .Name = "txtColTopLevelO"}
        Me.cbColLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbColLoc", .Text = "Location"}
        Me.txtColLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtColLoc"}
        Me.cbColVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbColVol", .Text = "Volume"}
        Me.txtColVol = New TextBox With {.Location = New Point(230, 171), .Name = "txtColVol"}
        Me.cbColMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbColMat", .Text = "Material"}
        Me.cbColEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbColEx", .Text = "Extended Geometry"}
        Me.txtColEx = New TextBox With {.Location = New Point(230, 219), .Name = "txtColEx"}
        Me.cbColArch = New CheckBox With {.AutoSize = True, .Location = New Point(360, 28), .Name = "cbColArch", .Text = "Architectural"}
        Me.cbColStruct = New CheckBox With {.AutoSize = True, .Location = New Point(360, 52), .Name = "cbColStruct", .Text = "Structural"}
        Me.TabPage1.Controls.AddRange(New Control() {Me.Label6, Me.cbColName, Me.cbColBaseLevel, Me.cbColBaseLevelO, _
            Me.txtColBaseLevelO, Me.cbColTopLevel, Me.cbColTopLevelO, Me.txtColTopLevelO, Me.cbColLoc, Me.txtColLoc, _
            Me.cbColVol, Me.txtColVol, Me.cbColMat, Me.cbColEx, Me.txtColEx, Me.cbColArch, Me.cbColStruct})
        Me.TabPage2 = New TabPage With {.Name = "TabPage2", .Text = "Doors"}
        Me.Label37 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label37", .Text = "Tolerance"}
        Me.cbDoorName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbDoorName", .Text = "Name"}
        Me.cbDoorLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbDoorLevel", .Text = "Level"}
        Me.cbDoorSillHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbDoorSillHeight", .Text = "Sill Height"}
        Me.txtDoorSillHeight = New TextBox With {.Location = New Point(230, 75), .Name = "txtDoorSillHeight"}
        Me.cbDoorHeadHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbDoorHeadHeight", .Text = "Head Height"}
        Me.txtDoorHeadHeight = New TextBox With {.Location = New Point(230, 99), .Name = "txtDoorHeadHeight"}
        Me.cbDoorMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbDoorMat", .Text = "Material"}
        Me.cbDoorLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbDoorLoc", .Text = "Location Point"}
        Me.txtDoorLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtDoorLoc"}
        Me.cbDoorEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbDoorEx", .Text = "Extended Geometry"}
        Me.txtDoorEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtDoorEx"}
        Me.TabPage2.Controls.AddRange(New Control() {Me.Label37, Me.cbDoorName, Me.cbDoorLevel, Me.cbDoorSillHeight, _
            Me.txtDoorSillHeight, Me.cbDoorHeadHeight, Me.txtDoorHeadHeight, Me.cbDoorMat, Me.cbDoorLoc, Me.txtDoorLoc, _
            Me.cbDoorEx, Me.txtDoorEx})
        Me.TabPage3 = New TabPage With {.Name = "TabPage3", .Text = "Floors"}
        Me.Label13 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label13", .Text = "Tolerance"}
        Me.cbFlrName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbFlrName", .Text = "Name"}
        Me.cbFlrLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbFlrLevel", .Text = "Level"}
        Me.cbFlrLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbFlrLevelO", .Text = "Level Offset"}
        Me.txtFlrLevelO = New TextBox With {.Location = New Point(230, 75), .Name = "txtFlrLevelO"}
        Me.cbFlrTopLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbFlrTopLevel", .Text = "Elevation at Top"}
        Me.cbFlrBotLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbFlrBotLevel", .Text = "Elevation at Bottom"}
        Me.cbFlrVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbFlrVol", .Text = "Volume"}
        Me.txtFlrVol = New TextBox With {.Location = New Point(230, 147), .Name = "txtFlrVol"}
        Me.cbFlrThickness = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbFlrThickness", .Text = "Thickness"}
        Me.txtFlrThk = New TextBox With {.Location = New Point(230, 171), .Name = "txtFlrThk"}
        Me.cbFlrMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbFlrMat", .Text = "Material"}
        Me.cbFlrFaceArea = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbFlrFaceArea", .Text = "Total Face Area"}
        Me.txtFlrFaceArea = New TextBox With {.Location = New Point(230, 219), .Name = "txtFlrFaceArea"}
        Me.cbFlrEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbFlrEx", .Text = "Extended Geometry"}
        Me.txtFlrEx = New TextBox With {.Location = New Point(230, 243), .Name = "txtFlrEx"}
        Me.cbFlrStruct = New CheckBox With {.AutoSize = True, .Location = New Point(360, 28), .Name = "cbFlrStruct", .Text = "Structural"}
        Me.cbFlrNonStruct = New CheckBox With {.AutoSize = True, .Location = New Point(360, 52), .Name = "cbFlrNonStruct", .Text = "Non-structural"}
        Me.TabPage3.Controls.AddRange(New Control() {Me.Label13, Me.cbFlrName, Me.cbFlrLevel, Me.cbFlrLevelO, _
            Me.txtFlrLevelO, Me.cbFlrTopLevel, Me.cbFlrBotLevel, Me.cbFlrVol, Me.txtFlrVol, Me.cbFlrThickness, _
            Me.txtFlrThk, Me.cbFlrMat, Me.cbFlrFaceArea, Me.txtFlrFaceArea, Me.cbFlrEx, Me.txtFlrEx, Me.cbFlrStruct, _
            Me.cbFlrNonStruct})
        Me.TabPage4 = New TabPage With {.Name = "TabPage4", .Text = "Generic Models"}
        Me.Label49 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label49", .Text = "Tolerance"}
        Me.cbGenName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbGenName", .Text = "Name"}
        Me.cbGenVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbGenVol", .Text = "Volume"}
        Me.txtGenVol = New TextBox With {.Location = New Point(230, 51), .Name = "txtGenVol"}
        Me.cbGenMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbGenMat", .Text = "Material"}
        Me.cbGenBB = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbGenBB", .Text = "Bounding Box"}
        Me.txtGenBB = New TextBox With {.Location = New Point(230, 99), .Name = "txtGenBB"}
        Me.TabPage4.Controls.AddRange(New Control() {Me.Label49, Me.cbGenName, Me.cbGenVol, Me.txtGenVol, Me.cbGenMat, _
            Me.cbGenBB, Me.txtGenBB})
        Me.TabPage5 = New TabPage With {.Name = "TabPage5", .Text = "Mass"}
        Me.Label55 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label55", .Text = "Tolerance"}
        Me.cbMassName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbMassName", .Text = "Name"}
        Me.cbMassElev = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbMassElev", .Text = "Elevation"}
        Me.txtMassElev = New TextBox With {.Location = New Point(230, 51), .Name = "txtMassElev"}
        Me.cbMassArea = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbMassArea", .Text = "Surface Area"}
        Me.txtMassArea = New TextBox With {.Location = New Point(230, 75), .Name = "txtMassArea"}
        Me.cbMassVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbMassVol", .Text = "Volume"}
        Me.txtMassVol = New TextBox With {.Location = New Point(230, 99), .Name = "txtMassVol"}
        Me.cbMassMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbMassMat", .Text = "Material"}
        Me.cbMassLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbMassLoc", .Text = "Location Point"}
        Me.txtMassLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtMassLoc"}
        Me.cbMassEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbMassEx", .Text = "Extended Geometry"}
        Me.txtMassEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtMassEx"}
        Me.TabPage5.Controls.AddRange(New Control() {Me.Label55, Me.cbMassName, Me.cbMassElev, Me.txtMassElev, _
            Me.cbMassArea, Me.txtMassArea, Me.cbMassVol, Me.txtMassVol, Me.cbMassMat, Me.cbMassLoc, Me.txtMassLoc, _
            Me.cbMassEx, Me.txtMassEx})
        Me.TabPage6 = New TabPage With {.Name = "TabPage6", .Text = "Roofs"}
        Me.Label67 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label67", .Text = "Tolerance"}
        Me.cbRoofName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbRoofName", .Text = "Name"}
        Me.cbRoofLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbRoofLevel", .Text = "Base Level"}
        Me.cbRoofLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbRoofLevelO", .Text = "Base Level Offset"}
        Me.txtRoofOffset = New TextBox With {.Location = New Point(230, 75), .Name = "txtRoofOffset"}
        Me.cbRoofConstructionP = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbRoofConstructionP", .Text = "Construction Parameters"}
        Me.cbRoofSlope = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbRoofSlope", .Text = "Slope"}
        Me.txtRoofSlope = New TextBox With {.Location = New Point(230, 123), .Name = "txtRoofSlope"}
        Me.cbRoofThk = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbRoofThk", .Text = "Thickness"}
        Me.txtRoofThk = New TextBox With {.Location = New Point(230, 147), .Name = "txtRoofThk"}
        Me.cbRoofArea = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbRoofArea", .Text = "Area"}
        Me.txtRoofArea = New TextBox With {.Location = New Point(230, 171), .Name = "txtRoofArea"}
        Me.cbRoofMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbRoofMat", .Text = "Material"}
        Me.cbRoofBB = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbRoofBB", .Text = "Bounding Box"}
        Me.txtRoofLocBB = New TextBox With {.Location = New Point(230, 219), .Name = "txtRoofLocBB"}
        Me.cbRoofEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbRoofEx", .Text = "Extended Geometry"}
        Me.txtRoofEx = New TextBox With {.Location = New Point(230, 243), .Name = "txtRoofEx"}
        Me.TabPage6.Controls.AddRange(New Control() {Me.Label67, Me.cbRoofName, Me.cbRoofLevel, Me.cbRoofLevelO, _
            Me.txtRoofOffset, Me.cbRoofConstructionP, Me.cbRoofSlope, Me.txtRoofSlope, Me.cbRoofThk, Me.txtRoofThk, _
            Me.cbRoofArea, Me.txtRoofArea, Me.cbRoofMat, Me.cbRoofBB, Me.txtRoofLocBB, Me.cbRoofEx, Me.txtRoofEx})
        Me.TabPage7 = New TabPage With {.Name = "TabPage7", .Text = "Stairs"}
        Me.Label61 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label61", .Text = "Tolerance"}
        Me.cbStrName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbStrName", .Text = "Name"}
        Me.cbStrBaseLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbStrBaseLevel", .Text = "Base Level"}
        Me.cbStrBaseLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbStrBaseLevelO", .Text = "Base Level Offset"}
        Me.txtStrBaseLevelO = New TextBox With {.Location = New Point(230, 75), .Name = "txtStrBaseLevelO"}
        Me.cbStrTopLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbStrTopLevel", .Text = "Top Level"}
        Me.cbStrTopLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbStrTopLevelO", .Text = "Top Level Offset"}
        Me.txtStrTopLevelO = New TextBox With {.Location = New Point(230, 123), .Name = "txtStrTopLevelO"}
        Me.cbStrHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbStrHeight", .Text = "Height"}
        Me.txtStrHeight = New TextBox With {.Location = New Point(230, 147), .Name = "txtStrHeight"}
        Me.cbStrWidth = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbStrWidth", .Text = "Width"}
        Me.txtStrWidth = New TextBox With {.Location = New Point(230, 171), .Name = "txtStrWidth"}
        Me.cbStrNrRisers = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbStrNrRisers", .Text = "Number of Risers"}
        Me.cbStrRiserHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbStrRiserHeight", .Text = "Riser Height"}
        Me.txtStrRiserHeight = New TextBox With {.Location = New Point(230, 219), .Name = "txtStrRiserHeight"}
        Me.cbStrTreadDepth = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbStrTreadDepth", .Text = "Tread Depth"}
        Me.txtStrTreadDepth = New TextBox With {.Location = New Point(230, 243), .Name = "txtStrTreadDepth"}
        Me.cbStrMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 268), .Name = "cbStrMat", .Text = "Material"}
        Me.cbStrBB = New CheckBox With {.AutoSize = True, .Location = New Point(10, 292), .Name = "cbStrBB", .Text = "Bounding Box"}
        Me.txtStrBB = New TextBox With {.Location = New Point(230, 291), .Name = "txtStrBB"}
        Me.cbStrEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 316), .Name = "cbStrEx", .Text = "Extended Geometry"}
        Me.txtStrEx = New TextBox With {.Location = New Point(230, 315), .Name = "txtStrEx"}
        Me.TabPage7.Controls.AddRange(New Control() {Me.Label61, Me.cbStrName, Me.cbStrBaseLevel, Me.cbStrBaseLevelO, _
            Me.txtStrBaseLevelO, Me.cbStrTopLevel, Me.cbStrTopLevelO, Me.txtStrTopLevelO, Me.cbStrHeight, _
            Me.txtStrHeight, Me.cbStrWidth, Me.txtStrWidth, Me.cbStrNrRisers, Me.cbStrRiserHeight, _
            Me.txtStrRiserHeight, Me.cbStrTreadDepth, Me.txtStrTreadDepth, Me.cbStrMat, Me.cbStrBB, Me.txtStrBB, _
            Me.cbStrEx, Me.txtStrEx})
        Me.TabPage8 = New TabPage With {.Name = "TabPage8", .Text = "Beams"}
        Me.Label21 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label21", .Text = "Tolerance"}
        Me.cbBmName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbBmName", .Text = "Name"}
        Me.cbBmRefLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbBmRefLevel", .Text = "Reference Level"}
        Me.cbBmStartLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbBmStartLevelO", .Text = "Start Level Offset"}
        Me.txtBmStartLevelO = New TextBox With {.Location = New Point(230, 75), .Name = "txtBmStartLevelO"}
        Me.cbBmEndLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbBmEndLevelO", .Text = "End Level Offset"}
        Me.txtBmEndLevelO = New TextBox With {.Location = New Point(230, 99), .Name = "txtBmEndLevelO"}
        Me.cbBmElevatTop = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbBmElevatTop", .Text = "Elevation at Top"}
        Me.txtBmElevatTop = New TextBox With {.Location = New Point(230, 123), .Name = "txtBmElevatTop"}
        Me.cbBmElevatBot = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbBmElevatBot", .Text = "Elevation at Bottom"}
        Me.txtBmElevatBot = New TextBox With {.Location = New Point(230, 147), .Name = "txtBmElevatBot"}
        Me.cbBmRot = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbBmRot", .Text = "Rotation"}
        Me.txtBmRot = New TextBox With {.Location = New Point(230, 171), .Name = "txtBmRot"}
        Me.cbBmLength = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbBmLength", .Text = "Length"}
        Me.txtBmLength = New TextBox With {.Location = New Point(230, 195), .Name = "txtBmLength"}
        Me.cbBmVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbBmVol", .Text = "Volume"}
        Me.txtBmVol = New TextBox With {.Location = New Point(230, 219), .Name = "txtBmVol"}
        Me.cbBmMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbBmMat", .Text = "Material"}
        Me.cbBmEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 268), .Name = "cbBmEx", .Text = "Extended Geometry"}
        Me.txtBmEx = New TextBox With {.Location = New Point(230, 267), .Name = "txtBmEx"}
        Me.TabPage8.Controls.AddRange(New Control() {Me.Label21, Me.cbBmName, Me.cbBmRefLevel, Me.cbBmStartLevelO, _
            Me.txtBmStartLevelO, Me.cbBmEndLevelO, Me.txtBmEndLevelO, Me.cbBmElevatTop, Me.txtBmElevatTop, _
            Me.cbBmElevatBot, Me.txtBmElevatBot, Me.cbBmRot, Me.txtBmRot, Me.cbBmLength, Me.txtBmLength, Me.cbBmVol, _
            Me.txtBmVol, Me.cbBmMat, Me.cbBmEx, Me.txtBmEx})
        Me.TabPage9 = New TabPage With {.Name = "TabPage9", .Text = "Foundations"}
        Me.Label78 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label78", .Text = "Tolerance"}
        Me.cbFoundName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbFoundName", .Text = "Name"}
        Me.cbFoundElevTop = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbFoundElevTop", .Text = "Elevation at Top"}
        Me.cbFoundElevBot = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbFoundElevBot", .Text = "Elevation at Bottom"}
        Me.cbFoundVol = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbFoundVol", .Text = "Volume"}
        Me.txtFoundVol = New TextBox With {.Location = New Point(230, 99), .Name = "txtFoundVol"}
        Me.cbFoundMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbFoundMat", .Text = "Material"}
        Me.cbFoundBB = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbFoundBB", .Text = "Location"}
        Me.txtFoundBB = New TextBox With {.Location = New Point(230, 147), .Name = "txtFoundBB"}
        Me.cbFoundEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbFoundEx", .Text = "Extended Geometry"}
        Me.txtFoundEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtFoundEx"}
        Me.TabPage9.Controls.AddRange(New Control() {Me.Label78, Me.cbFoundName, Me.cbFoundElevTop, Me.cbFoundElevBot, _
            Me.cbFoundVol, Me.txtFoundVol, Me.cbFoundMat, Me.cbFoundBB, Me.txtFoundBB, Me.cbFoundEx, Me.txtFoundEx})
        Me.TabPage10 = New TabPage With {.Name = "TabPage10", .Text = "Walls"}
        Me.Label30 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label30", .Text = "Tolerance"}
        Me.cbWallName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbWallName", .Text = "Name"}
        Me.cbWallBaseLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbWallBaseLevel", .Text = "Base Level"}
        Me.cbWallTopLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbWallTopLevel", .Text = "Top Level"}
        Me.cbWallHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbWallHeight", .Text = "Height"}
        Me.txtWallHeight = New TextBox With {.Location = New Point(230, 99), .Name = "txtWallHeight"}
        Me.cbWallWidth = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbWallWidth", .Text = "Width"}
        Me.txtWallWidth = New TextBox With {.Location = New Point(230, 123), .Name = "txtWallWidth"}
        Me.cbWallMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbWallMat", .Text = "Material"}
        Me.cbWallFaceArea = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbWallFaceArea", .Text = "Total Face Area"}
        Me.txtWallFaceArea = New TextBox With {.Location = New Point(230, 171), .Name = "txtWallFaceArea"}
        Me.cbWallLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbWallLoc", .Text = "Location"}
        Me.txtWallLoc = New TextBox With {.Location = New Point(230, 195), .Name = "txtWallLoc"}
        Me.cbWallEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbWallEx", .Text = "Extended Geometry"}
        Me.txtWallEx = New TextBox With {.Location = New Point(230, 219), .Name = "txtWallEx"}
        Me.cbWallStruct = New CheckBox With {.AutoSize = True, .Location = New Point(360, 28), .Name = "cbWallStruct", .Text = "Structural"}
        Me.cbWallArch = New CheckBox With {.AutoSize = True, .Location = New Point(360, 52), .Name = "cbWallArch", .Text = "Architectural"}
        Me.TabPage10.Controls.AddRange(New Control() {Me.Label30, Me.cbWallName, Me.cbWallBaseLevel, Me.cbWallTopLevel, _
            Me.cbWallHeight, Me.txtWallHeight, Me.cbWallWidth, Me.txtWallWidth, Me.cbWallMat, Me.cbWallFaceArea, _
            Me.txtWallFaceArea, Me.cbWallLoc, Me.txtWallLoc, Me.cbWallEx, Me.txtWallEx, Me.cbWallStruct, Me.cbWallArch})
        Me.TabPage11 = New TabPage With {.Name = "TabPage11", .Text = "Windows"}
        Me.Label43 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label43", .Text = "Tolerance"}
        Me.cbWinName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbWinName", .Text = "Name"}
        Me.cbWinLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbWinLevel", .Text = "Level"}
        Me.cbWinSillheight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbWinSillheight", .Text = "Sill Height"}
        Me.txtWinSillHeight = New TextBox With {.Location = New Point(230, 75), .Name = "txtWinSillHeight"}
        Me.cbWinHeadHeight = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbWinHeadHeight", .Text = "Head Height"}
        Me.txtWinHeadHeight = New TextBox With {.Location = New Point(230, 99), .Name = "txtWinHeadHeight"}
        Me.cbWinMat = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbWinMat", .Text = "Material"}
        Me.cbWinLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbWinLoc", .Text = "Location Point"}
        Me.txtWinLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtWinLoc"}
        Me.cbWinEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbWinEx", .Text = "Extended Geometry"}
        Me.txtWinEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtWinEx"}
        Me.TabPage11.Controls.AddRange(New Control() {Me.Label43, Me.cbWinName, Me.cbWinLevel, Me.cbWinSillheight, _
            Me.txtWinSillHeight, Me.cbWinHeadHeight, Me.txtWinHeadHeight, Me.cbWinMat, Me.cbWinLoc, Me.txtWinLoc, _
            Me.cbWinEx, Me.txtWinEx})
        Me.TabPage12 = New TabPage With {.Name = "TabPage12", .Text = "MEP"}
        Me.TabControl2 = New TabControl With {.Name = "TabControl2", .Dock = DockStyle.Fill}
        Me.TabPage101 = New TabPage With {.Name = "TabPage101", .Text = "Air Terminals"}
        Me.Label85 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label85", .Text = "Tolerance"}
        Me.cbmAirTermName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmAirTermName", .Text = "Name"}
        Me.cbmAirTermSystemCl = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmAirTermSystemCl", .Text = "System Classification"}
        Me.cbmAirTermLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmAirTermLevel", .Text = "Level"}
        Me.cbmAirTermOffset = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmAirTermOffset", .Text = "Offset"}
        Me.txtmAirTermOffset = New TextBox With {.Location = New Point(230, 99), .Name = "txtmAirTermOffset"}
        Me.cbmAirTermSize = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmAirTermSize", .Text = "Size"}
        Me.cbmAirTermLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmAirTermLoc", .Text = "Location Point"}
        Me.txtmAirTermLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtmAirTermLoc"}
        Me.cbmAirTermEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmAirTermEx", .Text = "Bounding Box"}
        Me.txtmAirTermEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtmAirTermEx"}
        Me.TabPage101.Controls.AddRange(New Control() {Me.Label85, Me.cbmAirTermName, Me.cbmAirTermSystemCl, _
            Me.cbmAirTermLevel, Me.cbmAirTermOffset, Me.txtmAirTermOffset, Me.cbmAirTermSize, Me.cbmAirTermLoc, _
            Me.txtmAirTermLoc, Me.cbmAirTermEx, Me.txtmAirTermEx})
        Me.TabPage102 = New TabPage With {.Name = "TabPage102", .Text = "Ducts"}
        Me.Label84 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label84", .Text = "Tolerance"}
        Me.cbmDuctName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmDuctName", .Text = "Name"}
        Me.cbmDuctSystemCl = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmDuctSystemCl", .Text = "System Classification"}
        Me.cbmDuctRefLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmDuctRefLevel", .Text = "Level"}
        Me.cbmDuctLevelO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmDuctLevelO", .Text = "Offset"}
        Me.txtmDuctLevelO = New TextBox With {.Location = New Point(230, 99), .Name = "txtmDuctLevelO"}
        Me.cbmDuctStartO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmDuctStartO", .Text = "Start Offset"}
        Me.txtmDuctStartO = New TextBox With {.Location = New Point(230, 123), .Name = "txtmDuctStartO"}
        Me.cbmDuctEndO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmDuctEndO", .Text = "End Offset"}
        Me.txtmDuctEndO = New TextBox With {.Location = New Point(230, 147), .Name = "txtmDuctEndO"}
        Me.cbmDuctSize = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmDuctSize", .Text = "Size"}
        Me.cbmDuctLength = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbmDuctLength", .Text = "Length"}
        Me.txtmDuctLength = New TextBox With {.Location = New Point(230, 195), .Name = "txtmDuctLength"}
        Me.cbmDuctLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbmDuctLoc", .Text = "Location Point"}
        Me.txtmDuctLoc = New TextBox With {.Location = New Point(230, 219), .Name = "txtmDuctLoc"}
        Me.cbmDuctEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbmDuctEx", .Text = "Bounding Box"}
        Me.txtmDuctEx = New TextBox With {.Location = New Point(230, 243), .Name = "txtmDuctEx"}
        Me.TabPage102.Controls.AddRange(New Control() {Me.Label84, Me.cbmDuctName, Me.cbmDuctSystemCl, _
            Me.cbmDuctRefLevel, Me.cbmDuctLevelO, Me.txtmDuctLevelO, Me.cbmDuctStartO, Me.txtmDuctStartO, _
            Me.cbmDuctEndO, Me.txtmDuctEndO, Me.cbmDuctSize, Me.cbmDuctLength, Me.txtmDuctLength, Me.cbmDuctLoc, _
            Me.txtmDuctLoc, Me.cbmDuctEx, Me.txtmDuctEx})
        Me.TabPage103 = New TabPage With {.Name = "TabPage103", .Text = "Flex Ducts"}
        Me.Label99 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label99", .Text = "Tolerance"}
        Me.cbmFDuctName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmFDuctName", .Text = "Name"}
        Me.cbmFDuctSystemCl = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmFDuctSystemCl", .Text = "System Classification"}
        Me.cbmFDuctRefLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmFDuctRefLevel", .Text = "Level"}
        Me.cbmFDuctDia = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmFDuctDia", .Text = "Diameter"}
        Me.txtmFDuctDia = New TextBox With {.Location = New Point(230, 99), .Name = "txtmFDuctDia"}
        Me.cbmFDuctLength = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmFDuctLength", .Text = "Length"}
        Me.txtmFDuctLength = New TextBox With {.Location = New Point(230, 123), .Name = "txtmFDuctLength"}
        Me.cbmFDuctLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmFDuctLoc", .Text = "Location Point"}
        Me.txtmFDuctLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtmFDuctLoc"}
        Me.cbmFDuctEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmFDuctEx", .Text = "Bounding Box"}
        Me.txtmFDuctEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtmFDuctEx"}
        Me.TabPage103.Controls.AddRange(New Control() {Me.Label99, Me.cbmFDuctName, Me.cbmFDuctSystemCl, _
            Me.cbmFDuctRefLevel, Me.cbmFDuctDia, Me.txtmFDuctDia, Me.cbmFDuctLength, Me.txtmFDuctLength, _
            Me.cbmFDuctLoc, Me.txtmFDuctLoc, Me.cbmFDuctEx, Me.txtmFDuctEx})
        Me.TabPage104 = New TabPage With {.Name = "TabPage104", .Text = "Pipes"}
        Me.Label98 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label98", .Text = "Tolerance"}
        Me.cbmPipeName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmPipeName", .Text = "Name"}
        Me.cbmPipeSystemCl = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmPipeSystemCl", .Text = "System Classification"}
        Me.cbmPipeRefLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmPipeRefLevel", .Text = "Level"}
        Me.cbmPipeOffset = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmPipeOffset", .Text = "Offset"}
        Me.txtmPipeOffset = New TextBox With {.Location = New Point(230, 99), .Name = "txtmPipeOffset"}
        Me.cbmPipeStartO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmPipeStartO", .Text = "Start Offset"}
        Me.txtmPipeStartO = New TextBox With {.Location = New Point(230, 123), .Name = "txtmPipeStartO"}
        Me.cbmPipeEndO = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmPipeEndO", .Text = "End Offset"}
        Me.txtmPipeEndO = New TextBox With {.Location = New Point(230, 147), .Name = "txtmPipeEndO"}
        Me.cbmPipeSize = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmPipeSize", .Text = "Size"}
        Me.cbmPipeLength = New CheckBox With {.AutoSize = True, .Location = New Point(10, 196), .Name = "cbmPipeLength", .Text = "Length"}
        Me.txtmPipeLength = New TextBox With {.Location = New Point(230, 195), .Name = "txtmPipeLength"}
        Me.cbmPipeLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 220), .Name = "cbmPipeLoc", .Text = "Location Point"}
        Me.txtmPipeLoc = New TextBox With {.Location = New Point(230, 219), .Name = "txtmPipeLoc"}
        Me.cbmPipeEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 244), .Name = "cbmPipeEx", .Text = "Bounding Box"}
        Me.txtmPipeEx = New TextBox With {.Location = New Point(230, 243), .Name = "txtmPipeEx"}
        Me.TabPage104.Controls.AddRange(New Control() {Me.Label98, Me.cbmPipeName, Me.cbmPipeSystemCl, _
            Me.cbmPipeRefLevel, Me.cbmPipeOffset, Me.txtmPipeOffset, Me.cbmPipeStartO, Me.txtmPipeStartO, _
            Me.cbmPipeEndO, Me.txtmPipeEndO, Me.cbmPipeSize, Me.cbmPipeLength, Me.txtmPipeLength, Me.cbmPipeLoc, _
            Me.txtmPipeLoc, Me.cbmPipeEx, Me.txtmPipeEx})
        Me.TabPage105 = New TabPage With {.Name = "TabPage105", .Text = "Electrical Fixtures"}
        Me.Label113 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label113", .Text = "Tolerance"}
        Me.cbmEFName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmEFName", .Text = "Name"}
        Me.cbmEFElecData = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmEFElecData", .Text = "Electrical Data"}
        Me.cbmEFSchedLevel = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmEFSchedLevel", .Text = "Level"}
        Me.cbmEFElev = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmEFElev", .Text = "Elevation"}
        Me.txtmEFElev = New TextBox With {.Location = New Point(230, 99), .Name = "txtmEFElev"}
        Me.cbmEFOffset = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmEFOffset", .Text = "Offset"}
        Me.txtmEFOffset = New TextBox With {.Location = New Point(230, 123), .Name = "txtmEFOffset"}
        Me.cbmEFLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmEFLoc", .Text = "Location Point"}
        Me.txtmEFLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtmEFLoc"}
        Me.cbmEFEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmEFEx", .Text = "Bounding Box"}
        Me.txtmEFEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtmEFEx"}
        Me.TabPage105.Controls.AddRange(New Control() {Me.Label113, Me.cbmEFName, Me.cbmEFElecData, Me.cbmEFSchedLevel, _
            Me.cbmEFElev, Me.txtmEFElev, Me.cbmEFOffset, Me.txtmEFOffset, Me.cbmEFLoc, Me.txtmEFLoc, Me.cbmEFEx, _
            Me.txtmEFEx})
        Me.TabPage106 = New TabPage With {.Name = "TabPage106", .Text = "Lighting Fixtures"}
        Me.Label119 = New Label With {.AutoSize = True, .Location = New Point(230, 8), .Name = "Label119", .Text = "Tolerance"}
        Me.cbmLFName = New CheckBox With {.AutoSize = True, .Location = New Point(10, 28), .Name = "cbmLFName", .Text = "Name"}
        Me.cbmLFElecData = New CheckBox With {.AutoSize = True, .Location = New Point(10, 52), .Name = "cbmLFElecData", .Text = "Electrical Data"}
        Me.cbmLFSchedLev = New CheckBox With {.AutoSize = True, .Location = New Point(10, 76), .Name = "cbmLFSchedLev", .Text = "Level"}
        Me.cbmLFElev = New CheckBox With {.AutoSize = True, .Location = New Point(10, 100), .Name = "cbmLFElev", .Text = "Elevation"}
        Me.txtmLFElev = New TextBox With {.Location = New Point(230, 99), .Name = "txtmLFElev"}
        Me.cbmLFOffset = New CheckBox With {.AutoSize = True, .Location = New Point(10, 124), .Name = "cbmLFOffset", .Text = "Offset"}
        Me.txtmLFOffset = New TextBox With {.Location = New Point(230, 123), .Name = "txtmLFOffset"}
        Me.cbmLFLoc = New CheckBox With {.AutoSize = True, .Location = New Point(10, 148), .Name = "cbmLFLoc", .Text = "Location Point"}
        Me.txtmLFLoc = New TextBox With {.Location = New Point(230, 147), .Name = "txtmLFLoc"}
        Me.cbmLFEx = New CheckBox With {.AutoSize = True, .Location = New Point(10, 172), .Name = "cbmLFEx", .Text = "Bounding Box"}
        Me.txtmLFEx = New TextBox With {.Location = New Point(230, 171), .Name = "txtmLFEx"}
        Me.TabPage106.Controls.AddRange(New Control() {Me.Label119, Me.cbmLFName, Me.cbmLFElecData, Me.cbmLFSchedLev, _
            Me.cbmLFElev, Me.txtmLFElev, Me.cbmLFOffset, Me.txtmLFOffset, Me.cbmLFLoc, Me.txtmLFLoc, Me.cbmLFEx, _
            Me.txtmLFEx})
        Me.TabControl2.Controls.AddRange(New Control() {Me.TabPage101, Me.TabPage102, Me.TabPage103, Me.TabPage104, _
            Me.TabPage105, Me.TabPage106})
        Me.TabPage12.Controls.Add(Me.TabControl2)
        Me.TabControl1.Controls.AddRange(New Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, _
            Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.TabPage8, Me.TabPage9, Me.TabPage10, Me.TabPage11, Me.TabPage12})
        Me.Button5 = New Button With {.Location = New Point(12, 496), .Name = "Button5", .Text = "Check All"}
        Me.Button6 = New Button With {.Location = New Point(93, 496), .Name = "Button6", .Text = "Clear All"}
        Me.Button7 = New Button With {.Location = New Point(174, 496), .Name = "Button7", .Text = "Help"}
        Me.Button8 = New Button With {.Location = New Point(255, 496), .Name = "Button8", .Text = "Info"}
        Me.Button3 = New Button With {.Location = New Point(556, 496), .Name = "Button3", .Text = "Compare"}
        Me.Button9 = New Button With {.Location = New Point(637, 496), .Name = "Button9", .Text = "Cancel"}
        Me.OpenFileDialog1 = New OpenFileDialog With {.Filter = "Revit Project|*.rvt"}
        Me.SaveFileDialog1 = New SaveFileDialog()
        Me.ClientSize = New Size(724, 531)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.basetxtCurMod, Me.Button1, Me.Label2, Me.basetxtPrevMod, _
            Me.Button2, Me.Label5, Me.basetxtTemplate, Me.Button4, Me.TabControl1, Me.Button5, Me.Button6, Me.Button7, _
            Me.Button8, Me.Button3, Me.Button9})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Name = "frmOpenDocs"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "ZenveTro - Compare Models"
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents basetxtCurMod As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents basetxtPrevMod As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents basetxtTemplate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents cbColBaseLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbColBaseLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbColName As System.Windows.Forms.CheckBox
    Friend WithEvents cbColStruct As System.Windows.Forms.CheckBox
    Friend WithEvents cbColArch As System.Windows.Forms.CheckBox
    Friend WithEvents cbColMat As System.Windows.Forms.CheckBox
    Friend WithEvents cbColVol As System.Windows.Forms.CheckBox
    Friend WithEvents cbColLoc As System.Windows.Forms.CheckBox
    Friend WithEvents cbColTopLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbColTopLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbColEx As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtColVol As System.Windows.Forms.TextBox
    Friend WithEvents txtColLoc As System.Windows.Forms.TextBox
    Friend WithEvents txtColTopLevelO As System.Windows.Forms.TextBox
    Friend WithEvents txtColBaseLevelO As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtColEx As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtFlrFaceArea As System.Windows.Forms.TextBox
    Friend WithEvents cbFlrFaceArea As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFlrEx As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtFlrVol As System.Windows.Forms.TextBox
    Friend WithEvents txtFlrThk As System.Windows.Forms.TextBox
    Friend WithEvents txtFlrLevelO As System.Windows.Forms.TextBox
    Friend WithEvents cbFlrEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrVol As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrThickness As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrBotLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrTopLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrName As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrStruct As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlrNonStruct As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbFlrMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtBmEx As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtBmStartLevelO As System.Windows.Forms.TextBox
    Friend WithEvents cbBmEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmEndLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmStartLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmName As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbBmMat As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBmEndLevelO As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtWallLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbWallLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtWallEx As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtWallFaceArea As System.Windows.Forms.TextBox
    Friend WithEvents txtWallWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtWallHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbWallEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallFaceArea As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallWidth As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallTopLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallBaseLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallName As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallStruct As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallArch As System.Windows.Forms.CheckBox
    Friend WithEvents cbWallMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtDoorLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbDoorLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtDoorHeadHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtDoorEx As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtDoorSillHeight As System.Windows.Forms.TextBox
    Friend WithEvents cbDoorEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoorHeadHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoorSillHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoorLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoorName As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cbDoorMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtBmVol As System.Windows.Forms.TextBox
    Friend WithEvents cbBmVol As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtBmElevatTop As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtBmLength As System.Windows.Forms.TextBox
    Friend WithEvents cbBmLength As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtBmRot As System.Windows.Forms.TextBox
    Friend WithEvents txtBmElevatBot As System.Windows.Forms.TextBox
    Friend WithEvents cbBmRot As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmElevatBot As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmElevatTop As System.Windows.Forms.CheckBox
    Friend WithEvents cbBmRefLevel As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtWinLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbWinLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtWinHeadHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtWinEx As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtWinSillHeight As System.Windows.Forms.TextBox
    Friend WithEvents cbWinEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbWinHeadHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbWinSillheight As System.Windows.Forms.CheckBox
    Friend WithEvents cbWinLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbWinName As System.Windows.Forms.CheckBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cbWinMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtGenBB As System.Windows.Forms.TextBox
    Friend WithEvents cbGenBB As System.Windows.Forms.CheckBox
    Friend WithEvents cbGenName As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cbGenMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtMassLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbMassLoc As System.Windows.Forms.CheckBox
    Friend WithEvents txtMassVol As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtMassEx As System.Windows.Forms.TextBox
    Friend WithEvents txtMassArea As System.Windows.Forms.TextBox
    Friend WithEvents cbMassEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbMassVol As System.Windows.Forms.CheckBox
    Friend WithEvents cbMassArea As System.Windows.Forms.CheckBox
    Friend WithEvents cbMassElev As System.Windows.Forms.CheckBox
    Friend WithEvents cbMassName As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cbMassMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtGenVol As System.Windows.Forms.TextBox
    Friend WithEvents cbGenVol As System.Windows.Forms.CheckBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtRoofLocBB As System.Windows.Forms.TextBox
    Friend WithEvents cbRoofBB As System.Windows.Forms.CheckBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtRoofEx As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtRoofOffset As System.Windows.Forms.TextBox
    Friend WithEvents cbRoofEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofConstructionP As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofName As System.Windows.Forms.CheckBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cbRoofMat As System.Windows.Forms.CheckBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtMassElev As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtRoofSlope As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtRoofThk As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtRoofArea As System.Windows.Forms.TextBox
    Friend WithEvents cbRoofArea As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofThk As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoofSlope As System.Windows.Forms.CheckBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtStrTreadDepth As System.Windows.Forms.TextBox
    Friend WithEvents cbStrTreadDepth As System.Windows.Forms.CheckBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtStrRiserHeight As System.Windows.Forms.TextBox
    Friend WithEvents cbStrRiserHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrNrRisers As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtStrHeight As System.Windows.Forms.TextBox
    Friend WithEvents cbStrHeight As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtStrEx As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtStrBB As System.Windows.Forms.TextBox
    Friend WithEvents txtStrTopLevelO As System.Windows.Forms.TextBox
    Friend WithEvents txtStrBaseLevelO As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents cbStrEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrBB As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrTopLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrTopLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrBaseLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrBaseLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrName As System.Windows.Forms.CheckBox
    Friend WithEvents cbStrMat As System.Windows.Forms.CheckBox
    Friend WithEvents cbFoundElevBot As System.Windows.Forms.CheckBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txtFoundVol As System.Windows.Forms.TextBox
    Friend WithEvents cbFoundVol As System.Windows.Forms.CheckBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents txtFoundBB As System.Windows.Forms.TextBox
    Friend WithEvents cbFoundBB As System.Windows.Forms.CheckBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtFoundEx As System.Windows.Forms.TextBox
    Friend WithEvents cbFoundEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbFoundElevTop As System.Windows.Forms.CheckBox
    Friend WithEvents cbFoundName As System.Windows.Forms.CheckBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents cbFoundMat As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage101 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage102 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage104 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage105 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage106 As System.Windows.Forms.TabPage
    Friend WithEvents cbmAirTermSize As System.Windows.Forms.CheckBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtmAirTermOffset As System.Windows.Forms.TextBox
    Friend WithEvents cbmAirTermOffset As System.Windows.Forms.CheckBox
    Friend WithEvents lblAirTerm As System.Windows.Forms.Label
    Friend WithEvents txtmAirTermLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmAirTermLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txtmAirTermEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmAirTermEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmAirTermLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbmAirTermName As System.Windows.Forms.CheckBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents cbmAirTermSystemCl As System.Windows.Forms.CheckBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctEndO As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctEndO As System.Windows.Forms.CheckBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctStartO As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctStartO As System.Windows.Forms.CheckBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctLength As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctLength As System.Windows.Forms.CheckBox
    Friend WithEvents cbmDuctSize As System.Windows.Forms.CheckBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctLevelO As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctLevelO As System.Windows.Forms.CheckBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents txtmDuctEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmDuctEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmDuctRefLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbmDuctName As System.Windows.Forms.CheckBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents cbmDuctSystemCl As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage103 As System.Windows.Forms.TabPage
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents txtmFDuctLength As System.Windows.Forms.TextBox
    Friend WithEvents cbmFDuctLength As System.Windows.Forms.CheckBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtmFDuctDia As System.Windows.Forms.TextBox
    Friend WithEvents cbmFDuctDia As System.Windows.Forms.CheckBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents txtmFDuctLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmFDuctLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtmFDuctEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmFDuctEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmFDuctRefLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbmFDuctName As System.Windows.Forms.CheckBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents cbmFDuctSystemCl As System.Windows.Forms.CheckBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeEndO As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeEndO As System.Windows.Forms.CheckBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeStartO As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeStartO As System.Windows.Forms.CheckBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeLength As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeLength As System.Windows.Forms.CheckBox
    Friend WithEvents cbmPipeSize As System.Windows.Forms.CheckBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeOffset As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeOffset As System.Windows.Forms.CheckBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents txtmPipeEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmPipeEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmPipeRefLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbmPipeName As System.Windows.Forms.CheckBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents cbmPipeSystemCl As System.Windows.Forms.CheckBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents txtmEFOffset As System.Windows.Forms.TextBox
    Friend WithEvents cbmEFOffset As System.Windows.Forms.CheckBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents txtmEFElev As System.Windows.Forms.TextBox
    Friend WithEvents cbmEFElev As System.Windows.Forms.CheckBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents txtmEFLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmEFLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents txtmEFEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmEFEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmEFSchedLevel As System.Windows.Forms.CheckBox
    Friend WithEvents cbmEFName As System.Windows.Forms.CheckBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents cbmEFElecData As System.Windows.Forms.CheckBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents txtmLFOffset As System.Windows.Forms.TextBox
    Friend WithEvents cbmLFOffset As System.Windows.Forms.CheckBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtmLFElev As System.Windows.Forms.TextBox
    Friend WithEvents cbmLFElev As System.Windows.Forms.CheckBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txtmLFLoc As System.Windows.Forms.TextBox
    Friend WithEvents cbmLFLoc As System.Windows.Forms.CheckBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents txtmLFEx As System.Windows.Forms.TextBox
    Friend WithEvents cbmLFEx As System.Windows.Forms.CheckBox
    Friend WithEvents cbmLFSchedLev As System.Windows.Forms.CheckBox
    Friend WithEvents cbmLFName As System.Windows.Forms.CheckBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents cbmLFElecData As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStrWidth As System.Windows.Forms.TextBox
    Friend WithEvents cbStrWidth As System.Windows.Forms.CheckBox
    Public Shared tbi As Integer
End Class
