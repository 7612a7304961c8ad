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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.basetxtCurMod = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.basetxtPrevMod = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.basetxtTemplate = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbColName = New System.Windows.Forms.CheckBox()
        Me.cbColBaseLevel = New System.Windows.Forms.CheckBox()
        Me.cbColBaseLevelO = New System.Windows.Forms.CheckBox()
        Me.txtColBaseLevelO = New System.Windows.Forms.TextBox()
        Me.cbColTopLevel = New System.Windows.Forms.CheckBox()
        Me.cbColTopLevelO = New System.Windows.Forms.CheckBox()
        Me.txtColTopLevelO = New System.Windows.Forms.TextBox()
        Me.cbColLoc = New System.Windows.Forms.CheckBox()
        Me.txtColLoc = New System.Windows.Forms.TextBox()
        Me.cbColVol = New System.Windows.Forms.CheckBox()
        Me.txtColVol = New System.Windows.Forms.TextBox()
        Me.cbColMat = New System.Windows.Forms.CheckBox()
        Me.cbColEx = New System.Windows.Forms.CheckBox()
        Me.txtColEx = New System.Windows.Forms.TextBox()
        Me.cbColArch = New System.Windows.Forms.CheckBox()
        Me.cbColStruct = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbDoorName = New System.Windows.Forms.CheckBox()
        Me.cbDoorLevel = New System.Windows.Forms.CheckBox()
        Me.cbDoorSillHeight = New System.Windows.Forms.CheckBox()
        Me.txtDoorSillHeight = New System.Windows.Forms.TextBox()
        Me.cbDoorHeadHeight = New System.Windows.Forms.CheckBox()
        Me.txtDoorHeadHeight = New System.Windows.Forms.TextBox()
        Me.cbDoorMat = New System.Windows.Forms.CheckBox()
        Me.cbDoorLoc = New System.Windows.Forms.CheckBox()
        Me.txtDoorLoc = New System.Windows.Forms.TextBox()
        Me.cbDoorEx = New System.Windows.Forms.CheckBox()
        Me.txtDoorEx = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbFlrName = New System.Windows.Forms.CheckBox()
        Me.cbFlrLevel = New System.Windows.Forms.CheckBox()
        Me.cbFlrLevelO = New System.Windows.Forms.CheckBox()
        Me.txtFlrLevelO = New System.Windows.Forms.TextBox()
        Me.cbFlrTopLevel = New System.Windows.Forms.CheckBox()
        Me.cbFlrBotLevel = New System.Windows.Forms.CheckBox()
        Me.cbFlrVol = New System.Windows.Forms.CheckBox()
        Me.txtFlrVol = New System.Windows.Forms.TextBox()
        Me.cbFlrThickness = New System.Windows.Forms.CheckBox()
        Me.txtFlrThk = New System.Windows.Forms.TextBox()
        Me.cbFlrMat = New System.Windows.Forms.CheckBox()
        Me.cbFlrFaceArea = New System.Windows.Forms.CheckBox()
        Me.txtFlrFaceArea = New System.Windows.Forms.TextBox()
        Me.cbFlrEx = New System.Windows.Forms.CheckBox()
        Me.txtFlrEx = New System.Windows.Forms.TextBox()
        Me.cbFlrStruct = New System.Windows.Forms.CheckBox()
        Me.cbFlrNonStruct = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbGenName = New System.Windows.Forms.CheckBox()
        Me.cbGenVol = New System.Windows.Forms.CheckBox()
        Me.txtGenVol = New System.Windows.Forms.TextBox()
        Me.cbGenMat = New System.Windows.Forms.CheckBox()
        Me.cbGenBB = New System.Windows.Forms.CheckBox()
        Me.txtGenBB = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cbMassName = New System.Windows.Forms.CheckBox()
        Me.cbMassElev = New System.Windows.Forms.CheckBox()
        Me.txtMassElev = New System.Windows.Forms.TextBox()
        Me.cbMassArea = New System.Windows.Forms.CheckBox()
        Me.txtMassArea = New System.Windows.Forms.TextBox()
        Me.cbMassVol = New System.Windows.Forms.CheckBox()
        Me.txtMassVol = New System.Windows.Forms.TextBox()
        Me.cbMassMat = New System.Windows.Forms.CheckBox()
        Me.cbMassLoc = New System.Windows.Forms.CheckBox()
        Me.txtMassLoc = New System.Windows.Forms.TextBox()
        Me.cbMassEx = New System.Windows.Forms.CheckBox()
        Me.txtMassEx = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cbRoofName = New System.Windows.Forms.CheckBox()
        Me.cbRoofLevel = New System.Windows.Forms.CheckBox()
        Me.cbRoofLevelO = New System.Windows.Forms.CheckBox()
        Me.txtRoofOffset = New System.Windows.Forms.TextBox()
        Me.cbRoofConstructionP = New System.Windows.Forms.CheckBox()
        Me.cbRoofSlope = New System.Windows.Forms.CheckBox()
        Me.txtRoofSlope = New System.Windows.Forms.TextBox()
        Me.cbRoofThk = New System.Windows.Forms.CheckBox()
        Me.txtRoofThk = New System.Windows.Forms.TextBox()
        Me.cbRoofArea = New System.Windows.Forms.CheckBox()
        Me.txtRoofArea = New System.Windows.Forms.TextBox()
        Me.cbRoofMat = New System.Windows.Forms.CheckBox()
        Me.cbRoofBB = New System.Windows.Forms.CheckBox()
        Me.txtRoofLocBB = New System.Windows.Forms.TextBox()
        Me.cbRoofEx = New System.Windows.Forms.CheckBox()
        Me.txtRoofEx = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbStrName = New System.Windows.Forms.CheckBox()
        Me.cbStrBaseLevel = New System.Windows.Forms.CheckBox()
        Me.cbStrBaseLevelO = New System.Windows.Forms.CheckBox()
        Me.txtStrBaseLevelO = New System.Windows.Forms.TextBox()
        Me.cbStrTopLevel = New System.Windows.Forms.CheckBox()
        Me.cbStrTopLevelO = New System.Windows.Forms.CheckBox()
        Me.txtStrTopLevelO = New System.Windows.Forms.TextBox()
        Me.cbStrHeight = New System.Windows.Forms.CheckBox()
        Me.txtStrHeight = New System.Windows.Forms.TextBox()
        Me.cbStrWidth = New System.Windows.Forms.CheckBox()
        Me.txtStrWidth = New System.Windows.Forms.TextBox()
        Me.cbStrNrRisers = New System.Windows.Forms.CheckBox()
        Me.cbStrRiserHeight = New System.Windows.Forms.CheckBox()
        Me.txtStrRiserHeight = New System.Windows.Forms.TextBox()
        Me.cbStrTreadDepth = New System.Windows.Forms.CheckBox()
        Me.txtStrTreadDepth = New System.Windows.Forms.TextBox()
        Me.cbStrMat = New System.Windows.Forms.CheckBox()
        Me.cbStrBB = New System.Windows.Forms.CheckBox()
        Me.txtStrBB = New System.Windows.Forms.TextBox()
        Me.cbStrEx = New System.Windows.Forms.CheckBox()
        Me.txtStrEx = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbBmName = New System.Windows.Forms.CheckBox()
        Me.cbBmRefLevel = New System.Windows.Forms.CheckBox()
        Me.cbBmStartLevelO = New System.Windows.Forms.CheckBox()
        Me.txtBmStartLevelO = New System.Windows.Forms.TextBox()
        Me.cbBmEndLevelO = New System.Windows.Forms.CheckBox()
        Me.txtBmEndLevelO = New System.Windows.Forms.TextBox()
        Me.cbBmElevatTop = New System.Windows.Forms.CheckBox()
        Me.txtBmElevatTop = New System.Windows.Forms.TextBox()
        Me.cbBmElevatBot = New System.Windows.Forms.CheckBox()
        Me.txtBmElevatBot = New System.Windows.Forms.TextBox()
        Me.cbBmRot = New System.Windows.Forms.CheckBox()
        Me.txtBmRot = New System.Windows.Forms.TextBox()
        Me.cbBmLength = New System.Windows.Forms.CheckBox()
        Me.txtBmLength = New System.Windows.Forms.TextBox()
        Me.cbBmVol = New System.Windows.Forms.CheckBox()
        Me.txtBmVol = New System.Windows.Forms.TextBox()
        Me.cbBmMat = New System.Windows.Forms.CheckBox()
        Me.cbBmEx = New System.Windows.Forms.CheckBox()
        Me.txtBmEx = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.cbFoundName = New System.Windows.Forms.CheckBox()
        Me.cbFoundElevTop = New System.Windows.Forms.CheckBox()
        Me.cbFoundElevBot = New System.Windows.Forms.CheckBox()
        Me.cbFoundVol = New System.Windows.Forms.CheckBox()
        Me.txtFoundVol = New System.Windows.Forms.TextBox()
        Me.cbFoundMat = New System.Windows.Forms.CheckBox()
        Me.cbFoundBB = New System.Windows.Forms.CheckBox()
        Me.txtFoundBB = New System.Windows.Forms.TextBox()
        Me.cbFoundEx = New System.Windows.Forms.CheckBox()
        Me.txtFoundEx = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbWallName = New System.Windows.Forms.CheckBox()
        Me.cbWallBaseLevel = New System.Windows.Forms.CheckBox()
        Me.cbWallTopLevel = New System.Windows.Forms.CheckBox()
        Me.cbWallHeight = New System.Windows.Forms.CheckBox()
        Me.txtWallHeight = New System.Windows.Forms.TextBox()
        Me.cbWallWidth = New System.Windows.Forms.CheckBox()
        Me.txtWallWidth = New System.Windows.Forms.TextBox()
        Me.cbWallMat = New System.Windows.Forms.CheckBox()
        Me.cbWallFaceArea = New System.Windows.Forms.CheckBox()
        Me.txtWallFaceArea = New System.Windows.Forms.TextBox()
        Me.cbWallLoc = New System.Windows.Forms.CheckBox()
        Me.txtWallLoc = New System.Windows.Forms.TextBox()
        Me.cbWallEx = New System.Windows.Forms.CheckBox()
        Me.txtWallEx = New System.Windows.Forms.TextBox()
        Me.cbWallStruct = New System.Windows.Forms.CheckBox()
        Me.cbWallArch = New System.Windows.Forms.CheckBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cbWinName = New System.Windows.Forms.CheckBox()
        Me.cbWinLevel = New System.Windows.Forms.CheckBox()
        Me.cbWinSillheight = New System.Windows.Forms.CheckBox()
        Me.txtWinSillHeight = New System.Windows.Forms.TextBox()
        Me.cbWinHeadHeight = New System.Windows.Forms.CheckBox()
        Me.txtWinHeadHeight = New System.Windows.Forms.TextBox()
        Me.cbWinMat = New System.Windows.Forms.CheckBox()
        Me.cbWinLoc = New System.Windows.Forms.CheckBox()
        Me.txtWinLoc = New System.Windows.Forms.TextBox()
        Me.cbWinEx = New System.Windows.Forms.CheckBox()
        Me.txtWinEx = New System.Windows.Forms.TextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage101 = New System.Windows.Forms.TabPage()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.cbmAirTermName = New System.Windows.Forms.CheckBox()
        Me.cbmAirTermSystemCl = New System.Windows.Forms.CheckBox()
        Me.cbmAirTermLevel = New System.Windows.Forms.CheckBox()
        Me.cbmAirTermOffset = New System.Windows.Forms.CheckBox()
        Me.txtmAirTermOffset = New System.Windows.Forms.TextBox()
        Me.cbmAirTermSize = New System.Windows.Forms.CheckBox()
        Me.cbmAirTermLoc = New System.Windows.Forms.CheckBox()
        Me.txtmAirTermLoc = New System.Windows.Forms.TextBox()
        Me.cbmAirTermEx = New System.Windows.Forms.CheckBox()
        Me.txtmAirTermEx = New System.Windows.Forms.TextBox()
        Me.TabPage102 = New System.Windows.Forms.TabPage()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.cbmDuctName = New System.Windows.Forms.CheckBox()
        Me.cbmDuctSystemCl = New System.Windows.Forms.CheckBox()
        Me.cbmDuctRefLevel = New System.Windows.Forms.CheckBox()
        Me.cbmDuctLevelO = New System.Windows.Forms.CheckBox()
        Me.txtmDuctLevelO = New System.Windows.Forms.TextBox()
        Me.cbmDuctStartO = New System.Windows.Forms.CheckBox()
        Me.txtmDuctStartO = New System.Windows.Forms.TextBox()
        Me.cbmDuctEndO = New System.Windows.Forms.CheckBox()
        Me.txtmDuctEndO = New System.Windows.Forms.TextBox()
        Me.cbmDuctSize = New System.Windows.Forms.CheckBox()
        Me.cbmDuctLength = New System.Windows.Forms.CheckBox()
        Me.txtmDuctLength = New System.Windows.Forms.TextBox()
        Me.cbmDuctLoc = New System.Windows.Forms.CheckBox()
        Me.txtmDuctLoc = New System.Windows.Forms.TextBox()
        Me.cbmDuctEx = New System.Windows.Forms.CheckBox()
        Me.txtmDuctEx = New System.Windows.Forms.TextBox()
        Me.TabPage103 = New System.Windows.Forms.TabPage()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.cbmFDuctName = New System.Windows.Forms.CheckBox()
        Me.cbmFDuctSystemCl = New System.Windows.Forms.CheckBox()
        Me.cbmFDuctRefLevel = New System.Windows.Forms.CheckBox()
        Me.cbmFDuctDia = New System.Windows.Forms.CheckBox()
        Me.txtmFDuctDia = New System.Windows.Forms.TextBox()
        Me.cbmFDuctLength = New System.Windows.Forms.CheckBox()
        Me.txtmFDuctLength = New System.Windows.Forms.TextBox()
        Me.cbmFDuctLoc = New System.Windows.Forms.CheckBox()
        Me.txtmFDuctLoc = New System.Windows.Forms.TextBox()
        Me.cbmFDuctEx = New System.Windows.Forms.CheckBox()
        Me.txtmFDuctEx = New System.Windows.Forms.TextBox()
        Me.TabPage104 = New System.Windows.Forms.TabPage()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.cbmPipeName = New System.Windows.Forms.CheckBox()
        Me.cbmPipeSystemCl = New System.Windows.Forms.CheckBox()
        Me.cbmPipeRefLevel = New System.Windows.Forms.CheckBox()
        Me.cbmPipeOffset = New System.Windows.Forms.CheckBox()
        Me.txtmPipeOffset = New System.Windows.Forms.TextBox()
        Me.cbmPipeStartO = New System.Windows.Forms.CheckBox()
        Me.txtmPipeStartO = New System.Windows.Forms.TextBox()
        Me.cbmPipeEndO = New System.Windows.Forms.CheckBox()
        Me.txtmPipeEndO = New System.Windows.Forms.TextBox()
        Me.cbmPipeSize = New System.Windows.Forms.CheckBox()
        Me.cbmPipeLength = New System.Windows.Forms.CheckBox()
        Me.txtmPipeLength = New System.Windows.Forms.TextBox()
        Me.cbmPipeLoc = New System.Windows.Forms.CheckBox()
        Me.txtmPipeLoc = New System.Windows.Forms.TextBox()
        Me.cbmPipeEx = New System.Windows.Forms.CheckBox()
        Me.txtmPipeEx = New System.Windows.Forms.TextBox()
        Me.TabPage105 = New System.Windows.Forms.TabPage()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.cbmEFName = New System.Windows.Forms.CheckBox()
        Me.cbmEFElecData = New System.Windows.Forms.CheckBox()
        Me.cbmEFSchedLevel = New System.Windows.Forms.CheckBox()
        Me.cbmEFElev = New System.Windows.Forms.CheckBox()
        Me.txtmEFElev = New System.Windows.Forms.TextBox()
        Me.cbmEFOffset = New System.Windows.Forms.CheckBox()
        Me.txtmEFOffset = New System.Windows.Forms.TextBox()
        Me.cbmEFLoc = New System.Windows.Forms.CheckBox()
        Me.txtmEFLoc = New System.Windows.Forms.TextBox()
        Me.cbmEFEx = New System.Windows.Forms.CheckBox()
        Me.txtmEFEx = New System.Windows.Forms.TextBox()
        Me.TabPage106 = New System.Windows.Forms.TabPage()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.cbmLFName = New System.Windows.Forms.CheckBox()
        Me.cbmLFElecData = New System.Windows.Forms.CheckBox()
        Me.cbmLFSchedLev = New System.Windows.Forms.CheckBox()
        Me.cbmLFElev = New System.Windows.Forms.CheckBox()
        Me.txtmLFElev = New System.Windows.Forms.TextBox()
        Me.cbmLFOffset = New System.Windows.Forms.CheckBox()
        Me.txtmLFOffset = New System.Windows.Forms.TextBox()
        Me.cbmLFLoc = New System.Windows.Forms.CheckBox()
        Me.txtmLFLoc = New System.Windows.Forms.TextBox()
        Me.cbmLFEx = New System.Windows.Forms.CheckBox()
        Me.txtmLFEx = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Current model"
        Me.basetxtCurMod.Location = New System.Drawing.Point(110, 12)
        Me.basetxtCurMod.Name = "basetxtCurMod"
        Me.basetxtCurMod.Size = New System.Drawing.Size(560, 20)
        Me.Button1.Location = New System.Drawing.Point(676, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 22)
        Me.Button1.Text = "..."
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Previous model"
        Me.basetxtPrevMod.Location = New System.Drawing.Point(110, 40)
        Me.basetxtPrevMod.Name = "basetxtPrevMod"
        Me.basetxtPrevMod.Size = New System.Drawing.Size(560, 20)
        Me.Button2.Location = New System.Drawing.Point(676, 39)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 22)
        Me.Button2.Text = "..."
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Template"
        Me.basetxtTemplate.Location = New System.Drawing.Point(110, 68)
        Me.basetxtTemplate.Name = "basetxtTemplate"
        Me.basetxtTemplate.Size = New System.Drawing.Size(560, 20)
        Me.Button4.Location = New System.Drawing.Point(676, 67)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 22)
        Me.Button4.Text = "..."
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Location = New System.Drawing.Point(12, 96)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(700, 390)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.cbColName)
        Me.TabPage1.Controls.Add(Me.cbColBaseLevel)
        Me.TabPage1.Controls.Add(Me.cbColBaseLevelO)
        Me.TabPage1.Controls.Add(Me.txtColBaseLevelO)
        Me.TabPage1.Controls.Add(Me.cbColTopLevel)
        Me.TabPage1.Controls.Add(Me.cbColTopLevelO)
        Me.TabPage1.Controls.Add(Me.txtColTopLevelO)
        Me.TabPage1.Controls.Add(Me.cbColLoc)
        Me.TabPage1.Controls.Add(Me.txtColLoc)
        Me.TabPage1.Controls.Add(Me.cbColVol)
        Me.TabPage1.Controls.Add(Me.txtColVol)
        Me.TabPage1.Controls.Add(Me.cbColMat)
        Me.TabPage1.Controls.Add(Me.cbColEx)
        Me.TabPage1.Controls.Add(Me.txtColEx)
        Me.TabPage1.Controls.Add(Me.cbColArch)
        Me.TabPage1.Controls.Add(Me.cbColStruct)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Columns"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Tolerance"
        Me.cbColName.AutoSize = True
        Me.cbColName.Location = New System.Drawing.Point(10, 28)
        Me.cbColName.Name = "cbColName"
        Me.cbColName.Text = "Name"
        Me.cbColBaseLevel.AutoSize = True
        Me.cbColBaseLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbColBaseLevel.Name = "cbColBaseLevel"
        Me.cbColBaseLevel.Text = "Base Level"
        Me.cbColBaseLevelO.AutoSize = True
        Me.cbColBaseLevelO.Location = New System.Drawing.Point(10, 76)
        Me.cbColBaseLevelO.Name = "cbColBaseLevelO"
        Me.cbColBaseLevelO.Text = "Base Offset"
        Me.txtColBaseLevelO.Location = New System.Drawing.Point(230, 75)
        Me.txtColBaseLevelO.Name = "txtColBaseLevelO"
        Me.cbColTopLevel.AutoSize = True
        Me.cbColTopLevel.Location = New System.Drawing.Point(10, 100)
        Me.cbColTopLevel.Name = "cbColTopLevel"
        Me.cbColTopLevel.Text = "Top Level"
        Me.cbColTopLevelO.AutoSize = True
        Me.cbColTopLevelO.Location = New System.Drawing.Point(10, 124)
        Me.cbColTopLevelO.Name = "cbColTopLevelO"
        Me.cbColTopLevelO.Text = "Top Offset"
        Me.txtColTopLevelO.Location = New System.Drawing.Point(230, 123)
        Me.txtColTopLevelO.Name = "txtColTopLevelO"
        Me.cbColLoc.AutoSize = True
        Me.cbColLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbColLoc.Name = "cbColLoc"
        Me.cbColLoc.Text = "Location"
        Me.txtColLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtColLoc.Name = "txtColLoc"
        Me.cbColVol.AutoSize = True
        Me.cbColVol.Location = New System.Drawing.Point(10, 172)
        Me.cbColVol.Name = "cbColVol"
        Me.cbColVol.Text = "Volume"
        Me.txtColVol.Location = New System.Drawing.Point(230, 171)
        Me.txtColVol.Name = "txtColVol"
        Me.cbColMat.AutoSize = True
        Me.cbColMat.Location = New System.Drawing.Point(10, 196)
        Me.cbColMat.Name = "cbColMat"
        Me.cbColMat.Text = "Material"
        Me.cbColEx.AutoSize = True
        Me.cbColEx.Location = New System.Drawing.Point(10, 220)
        Me.cbColEx.Name = "cbColEx"
        Me.cbColEx.Text = "Extended Geometry"
        Me.txtColEx.Location = New System.Drawing.Point(230, 219)
        Me.txtColEx.Name = "txtColEx"
        Me.cbColArch.AutoSize = True
        Me.cbColArch.Location = New System.Drawing.Point(360, 28)
        Me.cbColArch.Name = "cbColArch"
        Me.cbColArch.Text = "Architectural"
        Me.cbColStruct.AutoSize = True
        Me.cbColStruct.Location = New System.Drawing.Point(360, 52)
        Me.cbColStruct.Name = "cbColStruct"
        Me.cbColStruct.Text = "Structural"
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.cbDoorName)
        Me.TabPage2.Controls.Add(Me.cbDoorLevel)
        Me.TabPage2.Controls.Add(Me.cbDoorSillHeight)
        Me.TabPage2.Controls.Add(Me.txtDoorSillHeight)
        Me.TabPage2.Controls.Add(Me.cbDoorHeadHeight)
        Me.TabPage2.Controls.Add(Me.txtDoorHeadHeight)
        Me.TabPage2.Controls.Add(Me.cbDoorMat)
        Me.TabPage2.Controls.Add(Me.cbDoorLoc)
        Me.TabPage2.Controls.Add(Me.txtDoorLoc)
        Me.TabPage2.Controls.Add(Me.cbDoorEx)
        Me.TabPage2.Controls.Add(Me.txtDoorEx)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Doors"
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(230, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Tolerance"
        Me.cbDoorName.AutoSize = True
        Me.cbDoorName.Location = New System.Drawing.Point(10, 28)
        Me.cbDoorName.Name = "cbDoorName"
        Me.cbDoorName.Text = "Name"
        Me.cbDoorLevel.AutoSize = True
        Me.cbDoorLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbDoorLevel.Name = "cbDoorLevel"
        Me.cbDoorLevel.Text = "Level"
        Me.cbDoorSillHeight.AutoSize = True
        Me.cbDoorSillHeight.Location = New System.Drawing.Point(10, 76)
        Me.cbDoorSillHeight.Name = "cbDoorSillHeight"
        Me.cbDoorSillHeight.Text = "Sill Height"
        Me.txtDoorSillHeight.Location = New System.Drawing.Point(230, 75)
        Me.txtDoorSillHeight.Name = "txtDoorSillHeight"
        Me.cbDoorHeadHeight.AutoSize = True
        Me.cbDoorHeadHeight.Location = New System.Drawing.Point(10, 100)
        Me.cbDoorHeadHeight.Name = "cbDoorHeadHeight"
        Me.cbDoorHeadHeight.Text = "Head Height"
        Me.txtDoorHeadHeight.Location = New System.Drawing.Point(230, 99)
        Me.txtDoorHeadHeight.Name = "txtDoorHeadHeight"
        Me.cbDoorMat.AutoSize = True
        Me.cbDoorMat.Location = New System.Drawing.Point(10, 124)
        Me.cbDoorMat.Name = "cbDoorMat"
        Me.cbDoorMat.Text = "Material"
        Me.cbDoorLoc.AutoSize = True
        Me.cbDoorLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbDoorLoc.Name = "cbDoorLoc"
        Me.cbDoorLoc.Text = "Location Point"
        Me.txtDoorLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtDoorLoc.Name = "txtDoorLoc"
        Me.cbDoorEx.AutoSize = True
        Me.cbDoorEx.Location = New System.Drawing.Point(10, 172)
        Me.cbDoorEx.Name = "cbDoorEx"
        Me.cbDoorEx.Text = "Extended Geometry"
        Me.txtDoorEx.Location = New System.Drawing.Point(230, 171)
        Me.txtDoorEx.Name = "txtDoorEx"
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.cbFlrName)
        Me.TabPage3.Controls.Add(Me.cbFlrLevel)
        Me.TabPage3.Controls.Add(Me.cbFlrLevelO)
        Me.TabPage3.Controls.Add(Me.txtFlrLevelO)
        Me.TabPage3.Controls.Add(Me.cbFlrTopLevel)
        Me.TabPage3.Controls.Add(Me.cbFlrBotLevel)
        Me.TabPage3.Controls.Add(Me.cbFlrVol)
        Me.TabPage3.Controls.Add(Me.txtFlrVol)
        Me.TabPage3.Controls.Add(Me.cbFlrThickness)
        Me.TabPage3.Controls.Add(Me.txtFlrThk)
        Me.TabPage3.Controls.Add(Me.cbFlrMat)
        Me.TabPage3.Controls.Add(Me.cbFlrFaceArea)
        Me.TabPage3.Controls.Add(Me.txtFlrFaceArea)
        Me.TabPage3.Controls.Add(Me.cbFlrEx)
        Me.TabPage3.Controls.Add(Me.txtFlrEx)
        Me.TabPage3.Controls.Add(Me.cbFlrStruct)
        Me.TabPage3.Controls.Add(Me.cbFlrNonStruct)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Floors"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(230, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Tolerance"
        Me.cbFlrName.AutoSize = True
        Me.cbFlrName.Location = New System.Drawing.Point(10, 28)
        Me.cbFlrName.Name = "cbFlrName"
        Me.cbFlrName.Text = "Name"
        Me.cbFlrLevel.AutoSize = True
        Me.cbFlrLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbFlrLevel.Name = "cbFlrLevel"
        Me.cbFlrLevel.Text = "Level"
        Me.cbFlrLevelO.AutoSize = True
        Me.cbFlrLevelO.Location = New System.Drawing.Point(10, 76)
        Me.cbFlrLevelO.Name = "cbFlrLevelO"
        Me.cbFlrLevelO.Text = "Level Offset"
        Me.txtFlrLevelO.Location = New System.Drawing.Point(230, 75)
        Me.txtFlrLevelO.Name = "txtFlrLevelO"
        Me.cbFlrTopLevel.AutoSize = True
        Me.cbFlrTopLevel.Location = New System.Drawing.Point(10, 100)
        Me.cbFlrTopLevel.Name = "cbFlrTopLevel"
        Me.cbFlrTopLevel.Text = "Elevation at Top"
        Me.cbFlrBotLevel.AutoSize = True
        Me.cbFlrBotLevel.Location = New System.Drawing.Point(10, 124)
        Me.cbFlrBotLevel.Name = "cbFlrBotLevel"
        Me.cbFlrBotLevel.Text = "Elevation at Bottom"
        Me.cbFlrVol.AutoSize = True
        Me.cbFlrVol.Location = New System.Drawing.Point(10, 148)
        Me.cbFlrVol.Name = "cbFlrVol"
        Me.cbFlrVol.Text = "Volume"
        Me.txtFlrVol.Location = New System.Drawing.Point(230, 147)
        Me.txtFlrVol.Name = "txtFlrVol"
        Me.cbFlrThickness.AutoSize = True
        Me.cbFlrThickness.Location = New System.Drawing.Point(10, 172)
        Me.cbFlrThickness.Name = "cbFlrThickness"
        Me.cbFlrThickness.Text = "Thickness"
        Me.txtFlrThk.Location = New System.Drawing.Point(230, 171)
        Me.txtFlrThk.Name = "txtFlrThk"
        Me.cbFlrMat.AutoSize = True
        Me.cbFlrMat.Location = New System.Drawing.Point(10, 196)
        Me.cbFlrMat.Name = "cbFlrMat"
        Me.cbFlrMat.Text = "Material"
        Me.cbFlrFaceArea.AutoSize = True
        Me.cbFlrFaceArea.Location = New System.Drawing.Point(10, 220)
        Me.cbFlrFaceArea.Name = "cbFlrFaceArea"
        Me.cbFlrFaceArea.Text = "Total Face Area"
        Me.txtFlrFaceArea.Location = New System.Drawing.Point(230, 219)
        Me.txtFlrFaceArea.Name = "txtFlrFaceArea"
        Me.cbFlrEx.AutoSize = True
        Me.cbFlrEx.Location = New System.Drawing.Point(10, 244)
        Me.cbFlrEx.Name = "cbFlrEx"
        Me.cbFlrEx.Text = "Extended Geometry"
        Me.txtFlrEx.Location = New System.Drawing.Point(230, 243)
        Me.txtFlrEx.Name = "txtFlrEx"
        Me.cbFlrStruct.AutoSize = True
        Me.cbFlrStruct.Location = New System.Drawing.Point(360, 28)
        Me.cbFlrStruct.Name = "cbFlrStruct"
        Me.cbFlrStruct.Text = "Structural"
        Me.cbFlrNonStruct.AutoSize = True
        Me.cbFlrNonStruct.Location = New System.Drawing.Point(360, 52)
        Me.cbFlrNonStruct.Name = "cbFlrNonStruct"
        Me.cbFlrNonStruct.Text = "Non-structural"
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.cbGenName)
        Me.TabPage4.Controls.Add(Me.cbGenVol)
        Me.TabPage4.Controls.Add(Me.txtGenVol)
        Me.TabPage4.Controls.Add(Me.cbGenMat)
        Me.TabPage4.Controls.Add(Me.cbGenBB)
        Me.TabPage4.Controls.Add(Me.txtGenBB)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Generic Models"
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(230, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Tolerance"
        Me.cbGenName.AutoSize = True
        Me.cbGenName.Location = New System.Drawing.Point(10, 28)
        Me.cbGenName.Name = "cbGenName"
        Me.cbGenName.Text = "Name"
        Me.cbGenVol.AutoSize = True
        Me.cbGenVol.Location = New System.Drawing.Point(10, 52)
        Me.cbGenVol.Name = "cbGenVol"
        Me.cbGenVol.Text = "Volume"
        Me.txtGenVol.Location = New System.Drawing.Point(230, 51)
        Me.txtGenVol.Name = "txtGenVol"
        Me.cbGenMat.AutoSize = True
        Me.cbGenMat.Location = New System.Drawing.Point(10, 76)
        Me.cbGenMat.Name = "cbGenMat"
        Me.cbGenMat.Text = "Material"
        Me.cbGenBB.AutoSize = True
        Me.cbGenBB.Location = New System.Drawing.Point(10, 100)
        Me.cbGenBB.Name = "cbGenBB"
        Me.cbGenBB.Text = "Bounding Box"
        Me.txtGenBB.Location = New System.Drawing.Point(230, 99)
        Me.txtGenBB.Name = "txtGenBB"
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.cbMassName)
        Me.TabPage5.Controls.Add(Me.cbMassElev)
        Me.TabPage5.Controls.Add(Me.txtMassElev)
        Me.TabPage5.Controls.Add(Me.cbMassArea)
        Me.TabPage5.Controls.Add(Me.txtMassArea)
        Me.TabPage5.Controls.Add(Me.cbMassVol)
        Me.TabPage5.Controls.Add(Me.txtMassVol)
        Me.TabPage5.Controls.Add(Me.cbMassMat)
        Me.TabPage5.Controls.Add(Me.cbMassLoc)
        Me.TabPage5.Controls.Add(Me.txtMassLoc)
        Me.TabPage5.Controls.Add(Me.cbMassEx)
        Me.TabPage5.Controls.Add(Me.txtMassEx)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Mass"
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(230, 8)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Tolerance"
        Me.cbMassName.AutoSize = True
        Me.cbMassName.Location = New System.Drawing.Point(10, 28)
        Me.cbMassName.Name = "cbMassName"
        Me.cbMassName.Text = "Name"
        Me.cbMassElev.AutoSize = True
        Me.cbMassElev.Location = New System.Drawing.Point(10, 52)
        Me.cbMassElev.Name = "cbMassElev"
        Me.cbMassElev.Text = "Elevation"
        Me.txtMassElev.Location = New System.Drawing.Point(230, 51)
        Me.txtMassElev.Name = "txtMassElev"
        Me.cbMassArea.AutoSize = True
        Me.cbMassArea.Location = New System.Drawing.Point(10, 76)
        Me.cbMassArea.Name = "cbMassArea"
        Me.cbMassArea.Text = "Surface Area"
        Me.txtMassArea.Location = New System.Drawing.Point(230, 75)
        Me.txtMassArea.Name = "txtMassArea"
        Me.cbMassVol.AutoSize = True
        Me.cbMassVol.Location = New System.Drawing.Point(10, 100)
        Me.cbMassVol.Name = "cbMassVol"
        Me.cbMassVol.Text = "Volume"
        Me.txtMassVol.Location = New System.Drawing.Point(230, 99)
        Me.txtMassVol.Name = "txtMassVol"
        Me.cbMassMat.AutoSize = True
        Me.cbMassMat.Location = New System.Drawing.Point(10, 124)
        Me.cbMassMat.Name = "cbMassMat"
        Me.cbMassMat.Text = "Material"
        Me.cbMassLoc.AutoSize = True
        Me.cbMassLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbMassLoc.Name = "cbMassLoc"
        Me.cbMassLoc.Text = "Location Point"
        Me.txtMassLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtMassLoc.Name = "txtMassLoc"
        Me.cbMassEx.AutoSize = True
        Me.cbMassEx.Location = New System.Drawing.Point(10, 172)
        Me.cbMassEx.Name = "cbMassEx"
        Me.cbMassEx.Text = "Extended Geometry"
        Me.txtMassEx.Location = New System.Drawing.Point(230, 171)
        Me.txtMassEx.Name = "txtMassEx"
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.cbRoofName)
        Me.TabPage6.Controls.Add(Me.cbRoofLevel)
        Me.TabPage6.Controls.Add(Me.cbRoofLevelO)
        Me.TabPage6.Controls.Add(Me.txtRoofOffset)
        Me.TabPage6.Controls.Add(Me.cbRoofConstructionP)
        Me.TabPage6.Controls.Add(Me.cbRoofSlope)
        Me.TabPage6.Controls.Add(Me.txtRoofSlope)
        Me.TabPage6.Controls.Add(Me.cbRoofThk)
        Me.TabPage6.Controls.Add(Me.txtRoofThk)
        Me.TabPage6.Controls.Add(Me.cbRoofArea)
        Me.TabPage6.Controls.Add(Me.txtRoofArea)
        Me.TabPage6.Controls.Add(Me.cbRoofMat)
        Me.TabPage6.Controls.Add(Me.cbRoofBB)
        Me.TabPage6.Controls.Add(Me.txtRoofLocBB)
        Me.TabPage6.Controls.Add(Me.cbRoofEx)
        Me.TabPage6.Controls.Add(Me.txtRoofEx)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Roofs"
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(230, 8)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Tolerance"
        Me.cbRoofName.AutoSize = True
        Me.cbRoofName.Location = New System.Drawing.Point(10, 28)
        Me.cbRoofName.Name = "cbRoofName"
        Me.cbRoofName.Text = "Name"
        Me.cbRoofLevel.AutoSize = True
        Me.cbRoofLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbRoofLevel.Name = "cbRoofLevel"
        Me.cbRoofLevel.Text = "Base Level"
        Me.cbRoofLevelO.AutoSize = True
        Me.cbRoofLevelO.Location = New System.Drawing.Point(10, 76)
        Me.cbRoofLevelO.Name = "cbRoofLevelO"
        Me.cbRoofLevelO.Text = "Base Level Offset"
        Me.txtRoofOffset.Location = New System.Drawing.Point(230, 75)
        Me.txtRoofOffset.Name = "txtRoofOffset"
        Me.cbRoofConstructionP.AutoSize = True
        Me.cbRoofConstructionP.Location = New System.Drawing.Point(10, 100)
        Me.cbRoofConstructionP.Name = "cbRoofConstructionP"
        Me.cbRoofConstructionP.Text = "Construction Parameters"
        Me.cbRoofSlope.AutoSize = True
        Me.cbRoofSlope.Location = New System.Drawing.Point(10, 124)
        Me.cbRoofSlope.Name = "cbRoofSlope"
        Me.cbRoofSlope.Text = "Slope"
        Me.txtRoofSlope.Location = New System.Drawing.Point(230, 123)
        Me.txtRoofSlope.Name = "txtRoofSlope"
        Me.cbRoofThk.AutoSize = True
        Me.cbRoofThk.Location = New System.Drawing.Point(10, 148)
        Me.cbRoofThk.Name = "cbRoofThk"
        Me.cbRoofThk.Text = "Thickness"
        Me.txtRoofThk.Location = New System.Drawing.Point(230, 147)
        Me.txtRoofThk.Name = "txtRoofThk"
        Me.cbRoofArea.AutoSize = True
        Me.cbRoofArea.Location = New System.Drawing.Point(10, 172)
        Me.cbRoofArea.Name = "cbRoofArea"
        Me.cbRoofArea.Text = "Area"
        Me.txtRoofArea.Location = New System.Drawing.Point(230, 171)
        Me.txtRoofArea.Name = "txtRoofArea"
        Me.cbRoofMat.AutoSize = True
        Me.cbRoofMat.Location = New System.Drawing.Point(10, 196)
        Me.cbRoofMat.Name = "cbRoofMat"
        Me.cbRoofMat.Text = "Material"
        Me.cbRoofBB.AutoSize = True
        Me.cbRoofBB.Location = New System.Drawing.Point(10, 220)
        Me.cbRoofBB.Name = "cbRoofBB"
        Me.cbRoofBB.Text = "Bounding Box"
        Me.txtRoofLocBB.Location = New System.Drawing.Point(230, 219)
        Me.txtRoofLocBB.Name = "txtRoofLocBB"
        Me.cbRoofEx.AutoSize = True
        Me.cbRoofEx.Location = New System.Drawing.Point(10, 244)
        Me.cbRoofEx.Name = "cbRoofEx"
        Me.cbRoofEx.Text = "Extended Geometry"
        Me.txtRoofEx.Location = New System.Drawing.Point(230, 243)
        Me.txtRoofEx.Name = "txtRoofEx"
        Me.TabPage7.Controls.Add(Me.Label61)
        Me.TabPage7.Controls.Add(Me.cbStrName)
        Me.TabPage7.Controls.Add(Me.cbStrBaseLevel)
        Me.TabPage7.Controls.Add(Me.cbStrBaseLevelO)
        Me.TabPage7.Controls.Add(Me.txtStrBaseLevelO)
        Me.TabPage7.Controls.Add(Me.cbStrTopLevel)
        Me.TabPage7.Controls.Add(Me.cbStrTopLevelO)
        Me.TabPage7.Controls.Add(Me.txtStrTopLevelO)
        Me.TabPage7.Controls.Add(Me.cbStrHeight)
        Me.TabPage7.Controls.Add(Me.txtStrHeight)
        Me.TabPage7.Controls.Add(Me.cbStrWidth)
        Me.TabPage7.Controls.Add(Me.txtStrWidth)
        Me.TabPage7.Controls.Add(Me.cbStrNrRisers)
        Me.TabPage7.Controls.Add(Me.cbStrRiserHeight)
        Me.TabPage7.Controls.Add(Me.txtStrRiserHeight)
        Me.TabPage7.Controls.Add(Me.cbStrTreadDepth)
        Me.TabPage7.Controls.Add(Me.txtStrTreadDepth)
        Me.TabPage7.Controls.Add(Me.cbStrMat)
        Me.TabPage7.Controls.Add(Me.cbStrBB)
        Me.TabPage7.Controls.Add(Me.txtStrBB)
        Me.TabPage7.Controls.Add(Me.cbStrEx)
        Me.TabPage7.Controls.Add(Me.txtStrEx)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Stairs"
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(230, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Tolerance"
        Me.cbStrName.AutoSize = True
        Me.cbStrName.Location = New System.Drawing.Point(10, 28)
        Me.cbStrName.Name = "cbStrName"
        Me.cbStrName.Text = "Name"
        Me.cbStrBaseLevel.AutoSize = True
        Me.cbStrBaseLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbStrBaseLevel.Name = "cbStrBaseLevel"
        Me.cbStrBaseLevel.Text = "Base Level"
        Me.cbStrBaseLevelO.AutoSize = True
        Me.cbStrBaseLevelO.Location = New System.Drawing.Point(10, 76)
        Me.cbStrBaseLevelO.Name = "cbStrBaseLevelO"
        Me.cbStrBaseLevelO.Text = "Base Level Offset"
        Me.txtStrBaseLevelO.Location = New System.Drawing.Point(230, 75)
        Me.txtStrBaseLevelO.Name = "txtStrBaseLevelO"
        Me.cbStrTopLevel.AutoSize = True
        Me.cbStrTopLevel.Location = New System.Drawing.Point(10, 100)
        Me.cbStrTopLevel.Name = "cbStrTopLevel"
        Me.cbStrTopLevel.Text = "Top Level"
        Me.cbStrTopLevelO.AutoSize = True
        Me.cbStrTopLevelO.Location = New System.Drawing.Point(10, 124)
        Me.cbStrTopLevelO.Name = "cbStrTopLevelO"
        Me.cbStrTopLevelO.Text = "Top Level Offset"
        Me.txtStrTopLevelO.Location = New System.Drawing.Point(230, 123)
        Me.txtStrTopLevelO.Name = "txtStrTopLevelO"
        Me.cbStrHeight.AutoSize = True
        Me.cbStrHeight.Location = New System.Drawing.Point(10, 148)
        Me.cbStrHeight.Name = "cbStrHeight"
        Me.cbStrHeight.Text = "Height"
        Me.txtStrHeight.Location = New System.Drawing.Point(230, 147)
        Me.txtStrHeight.Name = "txtStrHeight"
        Me.cbStrWidth.AutoSize = True
        Me.cbStrWidth.Location = New System.Drawing.Point(10, 172)
        Me.cbStrWidth.Name = "cbStrWidth"
        Me.cbStrWidth.Text = "Width"
        Me.txtStrWidth.Location = New System.Drawing.Point(230, 171)
        Me.txtStrWidth.Name = "txtStrWidth"
        Me.cbStrNrRisers.AutoSize = True
        Me.cbStrNrRisers.Location = New System.Drawing.Point(10, 196)
        Me.cbStrNrRisers.Name = "cbStrNrRisers"
        Me.cbStrNrRisers.Text = "Number of Risers"
        Me.cbStrRiserHeight.AutoSize = True
        Me.cbStrRiserHeight.Location = New System.Drawing.Point(10, 220)
        Me.cbStrRiserHeight.Name = "cbStrRiserHeight"
        Me.cbStrRiserHeight.Text = "Riser Height"
        Me.txtStrRiserHeight.Location = New System.Drawing.Point(230, 219)
        Me.txtStrRiserHeight.Name = "txtStrRiserHeight"
        Me.cbStrTreadDepth.AutoSize = True
        Me.cbStrTreadDepth.Location = New System.Drawing.Point(10, 244)
        Me.cbStrTreadDepth.Name = "cbStrTreadDepth"
        Me.cbStrTreadDepth.Text = "Tread Depth"
        Me.txtStrTreadDepth.Location = New System.Drawing.Point(230, 243)
        Me.txtStrTreadDepth.Name = "txtStrTreadDepth"
        Me.cbStrMat.AutoSize = True
        Me.cbStrMat.Location = New System.Drawing.Point(10, 268)
        Me.cbStrMat.Name = "cbStrMat"
        Me.cbStrMat.Text = "Material"
        Me.cbStrBB.AutoSize = True
        Me.cbStrBB.Location = New System.Drawing.Point(10, 292)
        Me.cbStrBB.Name = "cbStrBB"
        Me.cbStrBB.Text = "Bounding Box"
        Me.txtStrBB.Location = New System.Drawing.Point(230, 291)
        Me.txtStrBB.Name = "txtStrBB"
        Me.cbStrEx.AutoSize = True
        Me.cbStrEx.Location = New System.Drawing.Point(10, 316)
        Me.cbStrEx.Name = "cbStrEx"
        Me.cbStrEx.Text = "Extended Geometry"
        Me.txtStrEx.Location = New System.Drawing.Point(230, 315)
        Me.txtStrEx.Name = "txtStrEx"
        Me.TabPage8.Controls.Add(Me.Label21)
        Me.TabPage8.Controls.Add(Me.cbBmName)
        Me.TabPage8.Controls.Add(Me.cbBmRefLevel)
        Me.TabPage8.Controls.Add(Me.cbBmStartLevelO)
        Me.TabPage8.Controls.Add(Me.txtBmStartLevelO)
        Me.TabPage8.Controls.Add(Me.cbBmEndLevelO)
        Me.TabPage8.Controls.Add(Me.txtBmEndLevelO)
        Me.TabPage8.Controls.Add(Me.cbBmElevatTop)
        Me.TabPage8.Controls.Add(Me.txtBmElevatTop)
        Me.TabPage8.Controls.Add(Me.cbBmElevatBot)
        Me.TabPage8.Controls.Add(Me.txtBmElevatBot)
        Me.TabPage8.Controls.Add(Me.cbBmRot)
        Me.TabPage8.Controls.Add(Me.txtBmRot)
        Me.TabPage8.Controls.Add(Me.cbBmLength)
        Me.TabPage8.Controls.Add(Me.txtBmLength)
        Me.TabPage8.Controls.Add(Me.cbBmVol)
        Me.TabPage8.Controls.Add(Me.txtBmVol)
        Me.TabPage8.Controls.Add(Me.cbBmMat)
        Me.TabPage8.Controls.Add(Me.cbBmEx)
        Me.TabPage8.Controls.Add(Me.txtBmEx)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "Beams"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(230, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Tolerance"
        Me.cbBmName.AutoSize = True
        Me.cbBmName.Location = New System.Drawing.Point(10, 28)
        Me.cbBmName.Name = "cbBmName"
        Me.cbBmName.Text = "Name"
        Me.cbBmRefLevel.AutoSize = True
        Me.cbBmRefLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbBmRefLevel.Name = "cbBmRefLevel"
        Me.cbBmRefLevel.Text = "Reference Level"
        Me.cbBmStartLevelO.AutoSize = True
        Me.cbBmStartLevelO.Location = New System.Drawing.Point(10, 76)
        Me.cbBmStartLevelO.Name = "cbBmStartLevelO"
        Me.cbBmStartLevelO.Text = "Start Level Offset"
        Me.txtBmStartLevelO.Location = New System.Drawing.Point(230, 75)
        Me.txtBmStartLevelO.Name = "txtBmStartLevelO"
        Me.cbBmEndLevelO.AutoSize = True
        Me.cbBmEndLevelO.Location = New System.Drawing.Point(10, 100)
        Me.cbBmEndLevelO.Name = "cbBmEndLevelO"
        Me.cbBmEndLevelO.Text = "End Level Offset"
        Me.txtBmEndLevelO.Location = New System.Drawing.Point(230, 99)
        Me.txtBmEndLevelO.Name = "txtBmEndLevelO"
        Me.cbBmElevatTop.AutoSize = True
        Me.cbBmElevatTop.Location = New System.Drawing.Point(10, 124)
        Me.cbBmElevatTop.Name = "cbBmElevatTop"
        Me.cbBmElevatTop.Text = "Elevation at Top"
        Me.txtBmElevatTop.Location = New System.Drawing.Point(230, 123)
        Me.txtBmElevatTop.Name = "txtBmElevatTop"
        Me.cbBmElevatBot.AutoSize = True
        Me.cbBmElevatBot.Location = New System.Drawing.Point(10, 148)
        Me.cbBmElevatBot.Name = "cbBmElevatBot"
        Me.cbBmElevatBot.Text = "Elevation at Bottom"
        Me.txtBmElevatBot.Location = New System.Drawing.Point(230, 147)
        Me.txtBmElevatBot.Name = "txtBmElevatBot"
        Me.cbBmRot.AutoSize = True
        Me.cbBmRot.Location = New System.Drawing.Point(10, 172)
        Me.cbBmRot.Name = "cbBmRot"
        Me.cbBmRot.Text = "Rotation"
        Me.txtBmRot.Location = New System.Drawing.Point(230, 171)
        Me.txtBmRot.Name = "txtBmRot"
        Me.cbBmLength.AutoSize = True
        Me.cbBmLength.Location = New System.Drawing.Point(10, 196)
        Me.cbBmLength.Name = "cbBmLength"
        Me.cbBmLength.Text = "Length"
        Me.txtBmLength.Location = New System.Drawing.Point(230, 195)
        Me.txtBmLength.Name = "txtBmLength"
        Me.cbBmVol.AutoSize = True
        Me.cbBmVol.Location = New System.Drawing.Point(10, 220)
        Me.cbBmVol.Name = "cbBmVol"
        Me.cbBmVol.Text = "Volume"
        Me.txtBmVol.Location = New System.Drawing.Point(230, 219)
        Me.txtBmVol.Name = "txtBmVol"
        Me.cbBmMat.AutoSize = True
        Me.cbBmMat.Location = New System.Drawing.Point(10, 244)
        Me.cbBmMat.Name = "cbBmMat"
        Me.cbBmMat.Text = "Material"
        Me.cbBmEx.AutoSize = True
        Me.cbBmEx.Location = New System.Drawing.Point(10, 268)
        Me.cbBmEx.Name = "cbBmEx"
        Me.cbBmEx.Text = "Extended Geometry"
        Me.txtBmEx.Location = New System.Drawing.Point(230, 267)
        Me.txtBmEx.Name = "txtBmEx"
        Me.TabPage9.Controls.Add(Me.Label78)
        Me.TabPage9.Controls.Add(Me.cbFoundName)
        Me.TabPage9.Controls.Add(Me.cbFoundElevTop)
        Me.TabPage9.Controls.Add(Me.cbFoundElevBot)
        Me.TabPage9.Controls.Add(Me.cbFoundVol)
        Me.TabPage9.Controls.Add(Me.txtFoundVol)
        Me.TabPage9.Controls.Add(Me.cbFoundMat)
        Me.TabPage9.Controls.Add(Me.cbFoundBB)
        Me.TabPage9.Controls.Add(Me.txtFoundBB)
        Me.TabPage9.Controls.Add(Me.cbFoundEx)
        Me.TabPage9.Controls.Add(Me.txtFoundEx)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "Foundations"
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(230, 8)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Tolerance"
        Me.cbFoundName.AutoSize = True
        Me.cbFoundName.Location = New System.Drawing.Point(10, 28)
        Me.cbFoundName.Name = "cbFoundName"
        Me.cbFoundName.Text = "Name"
        Me.cbFoundElevTop.AutoSize = True
        Me.cbFoundElevTop.Location = New System.Drawing.Point(10, 52)
        Me.cbFoundElevTop.Name = "cbFoundElevTop"
        Me.cbFoundElevTop.Text = "Elevation at Top"
        Me.cbFoundElevBot.AutoSize = True
        Me.cbFoundElevBot.Location = New System.Drawing.Point(10, 76)
        Me.cbFoundElevBot.Name = "cbFoundElevBot"
        Me.cbFoundElevBot.Text = "Elevation at Bottom"
        Me.cbFoundVol.AutoSize = True
        Me.cbFoundVol.Location = New System.Drawing.Point(10, 100)
        Me.cbFoundVol.Name = "cbFoundVol"
        Me.cbFoundVol.Text = "Volume"
        Me.txtFoundVol.Location = New System.Drawing.Point(230, 99)
        Me.txtFoundVol.Name = "txtFoundVol"
        Me.cbFoundMat.AutoSize = True
        Me.cbFoundMat.Location = New System.Drawing.Point(10, 124)
        Me.cbFoundMat.Name = "cbFoundMat"
        Me.cbFoundMat.Text = "Material"
        Me.cbFoundBB.AutoSize = True
        Me.cbFoundBB.Location = New System.Drawing.Point(10, 148)
        Me.cbFoundBB.Name = "cbFoundBB"
        Me.cbFoundBB.Text = "Location"
        Me.txtFoundBB.Location = New System.Drawing.Point(230, 147)
        Me.txtFoundBB.Name = "txtFoundBB"
        Me.cbFoundEx.AutoSize = True
        Me.cbFoundEx.Location = New System.Drawing.Point(10, 172)
        Me.cbFoundEx.Name = "cbFoundEx"
        Me.cbFoundEx.Text = "Extended Geometry"
        Me.txtFoundEx.Location = New System.Drawing.Point(230, 171)
        Me.txtFoundEx.Name = "txtFoundEx"
        Me.TabPage10.Controls.Add(Me.Label30)
        Me.TabPage10.Controls.Add(Me.cbWallName)
        Me.TabPage10.Controls.Add(Me.cbWallBaseLevel)
        Me.TabPage10.Controls.Add(Me.cbWallTopLevel)
        Me.TabPage10.Controls.Add(Me.cbWallHeight)
        Me.TabPage10.Controls.Add(Me.txtWallHeight)
        Me.TabPage10.Controls.Add(Me.cbWallWidth)
        Me.TabPage10.Controls.Add(Me.txtWallWidth)
        Me.TabPage10.Controls.Add(Me.cbWallMat)
        Me.TabPage10.Controls.Add(Me.cbWallFaceArea)
        Me.TabPage10.Controls.Add(Me.txtWallFaceArea)
        Me.TabPage10.Controls.Add(Me.cbWallLoc)
        Me.TabPage10.Controls.Add(Me.txtWallLoc)
        Me.TabPage10.Controls.Add(Me.cbWallEx)
        Me.TabPage10.Controls.Add(Me.txtWallEx)
        Me.TabPage10.Controls.Add(Me.cbWallStruct)
        Me.TabPage10.Controls.Add(Me.cbWallArch)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "Walls"
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(230, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Tolerance"
        Me.cbWallName.AutoSize = True
        Me.cbWallName.Location = New System.Drawing.Point(10, 28)
        Me.cbWallName.Name = "cbWallName"
        Me.cbWallName.Text = "Name"
        Me.cbWallBaseLevel.AutoSize = True
        Me.cbWallBaseLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbWallBaseLevel.Name = "cbWallBaseLevel"
        Me.cbWallBaseLevel.Text = "Base Level"
        Me.cbWallTopLevel.AutoSize = True
        Me.cbWallTopLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbWallTopLevel.Name = "cbWallTopLevel"
        Me.cbWallTopLevel.Text = "Top Level"
        Me.cbWallHeight.AutoSize = True
        Me.cbWallHeight.Location = New System.Drawing.Point(10, 100)
        Me.cbWallHeight.Name = "cbWallHeight"
        Me.cbWallHeight.Text = "Height"
        Me.txtWallHeight.Location = New System.Drawing.Point(230, 99)
        Me.txtWallHeight.Name = "txtWallHeight"
        Me.cbWallWidth.AutoSize = True
        Me.cbWallWidth.Location = New System.Drawing.Point(10, 124)
        Me.cbWallWidth.Name = "cbWallWidth"
        Me.cbWallWidth.Text = "Width"
        Me.txtWallWidth.Location = New System.Drawing.Point(230, 123)
        Me.txtWallWidth.Name = "txtWallWidth"
        Me.cbWallMat.AutoSize = True
        Me.cbWallMat.Location = New System.Drawing.Point(10, 148)
        Me.cbWallMat.Name = "cbWallMat"
        Me.cbWallMat.Text = "Material"
        Me.cbWallFaceArea.AutoSize = True
        Me.cbWallFaceArea.Location = New System.Drawing.Point(10, 172)
        Me.cbWallFaceArea.Name = "cbWallFaceArea"
        Me.cbWallFaceArea.Text = "Total Face Area"
        Me.txtWallFaceArea.Location = New System.Drawing.Point(230, 171)
        Me.txtWallFaceArea.Name = "txtWallFaceArea"
        Me.cbWallLoc.AutoSize = True
        Me.cbWallLoc.Location = New System.Drawing.Point(10, 196)
        Me.cbWallLoc.Name = "cbWallLoc"
        Me.cbWallLoc.Text = "Location"
        Me.txtWallLoc.Location = New System.Drawing.Point(230, 195)
        Me.txtWallLoc.Name = "txtWallLoc"
        Me.cbWallEx.AutoSize = True
        Me.cbWallEx.Location = New System.Drawing.Point(10, 220)
        Me.cbWallEx.Name = "cbWallEx"
        Me.cbWallEx.Text = "Extended Geometry"
        Me.txtWallEx.Location = New System.Drawing.Point(230, 219)
        Me.txtWallEx.Name = "txtWallEx"
        Me.cbWallStruct.AutoSize = True
        Me.cbWallStruct.Location = New System.Drawing.Point(360, 28)
        Me.cbWallStruct.Name = "cbWallStruct"
        Me.cbWallStruct.Text = "Structural"
        Me.cbWallArch.AutoSize = True
        Me.cbWallArch.Location = New System.Drawing.Point(360, 52)
        Me.cbWallArch.Name = "cbWallArch"
        Me.cbWallArch.Text = "Architectural"
        Me.TabPage11.Controls.Add(Me.Label43)
        Me.TabPage11.Controls.Add(Me.cbWinName)
        Me.TabPage11.Controls.Add(Me.cbWinLevel)
        Me.TabPage11.Controls.Add(Me.cbWinSillheight)
        Me.TabPage11.Controls.Add(Me.txtWinSillHeight)
        Me.TabPage11.Controls.Add(Me.cbWinHeadHeight)
        Me.TabPage11.Controls.Add(Me.txtWinHeadHeight)
        Me.TabPage11.Controls.Add(Me.cbWinMat)
        Me.TabPage11.Controls.Add(Me.cbWinLoc)
        Me.TabPage11.Controls.Add(Me.txtWinLoc)
        Me.TabPage11.Controls.Add(Me.cbWinEx)
        Me.TabPage11.Controls.Add(Me.txtWinEx)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Text = "Windows"
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(230, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Tolerance"
        Me.cbWinName.AutoSize = True
        Me.cbWinName.Location = New System.Drawing.Point(10, 28)
        Me.cbWinName.Name = "cbWinName"
        Me.cbWinName.Text = "Name"
        Me.cbWinLevel.AutoSize = True
        Me.cbWinLevel.Location = New System.Drawing.Point(10, 52)
        Me.cbWinLevel.Name = "cbWinLevel"
        Me.cbWinLevel.Text = "Level"
        Me.cbWinSillheight.AutoSize = True
        Me.cbWinSillheight.Location = New System.Drawing.Point(10, 76)
        Me.cbWinSillheight.Name = "cbWinSillheight"
        Me.cbWinSillheight.Text = "Sill Height"
        Me.txtWinSillHeight.Location = New System.Drawing.Point(230, 75)
        Me.txtWinSillHeight.Name = "txtWinSillHeight"
        Me.cbWinHeadHeight.AutoSize = True
        Me.cbWinHeadHeight.Location = New System.Drawing.Point(10, 100)
        Me.cbWinHeadHeight.Name = "cbWinHeadHeight"
        Me.cbWinHeadHeight.Text = "Head Height"
        Me.txtWinHeadHeight.Location = New System.Drawing.Point(230, 99)
        Me.txtWinHeadHeight.Name = "txtWinHeadHeight"
        Me.cbWinMat.AutoSize = True
        Me.cbWinMat.Location = New System.Drawing.Point(10, 124)
        Me.cbWinMat.Name = "cbWinMat"
        Me.cbWinMat.Text = "Material"
        Me.cbWinLoc.AutoSize = True
        Me.cbWinLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbWinLoc.Name = "cbWinLoc"
        Me.cbWinLoc.Text = "Location Point"
        Me.txtWinLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtWinLoc.Name = "txtWinLoc"
        Me.cbWinEx.AutoSize = True
        Me.cbWinEx.Location = New System.Drawing.Point(10, 172)
        Me.cbWinEx.Name = "cbWinEx"
        Me.cbWinEx.Text = "Extended Geometry"
        Me.txtWinEx.Location = New System.Drawing.Point(230, 171)
        Me.txtWinEx.Name = "txtWinEx"
        Me.TabPage12.Controls.Add(Me.TabControl2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Text = "MEP"
        Me.TabControl2.Controls.Add(Me.TabPage101)
        Me.TabControl2.Controls.Add(Me.TabPage102)
        Me.TabControl2.Controls.Add(Me.TabPage103)
        Me.TabControl2.Controls.Add(Me.TabPage104)
        Me.TabControl2.Controls.Add(Me.TabPage105)
        Me.TabControl2.Controls.Add(Me.TabPage106)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage101.Controls.Add(Me.Label85)
        Me.TabPage101.Controls.Add(Me.cbmAirTermName)
        Me.TabPage101.Controls.Add(Me.cbmAirTermSystemCl)
        Me.TabPage101.Controls.Add(Me.cbmAirTermLevel)
        Me.TabPage101.Controls.Add(Me.cbmAirTermOffset)
        Me.TabPage101.Controls.Add(Me.txtmAirTermOffset)
        Me.TabPage101.Controls.Add(Me.cbmAirTermSize)
        Me.TabPage101.Controls.Add(Me.cbmAirTermLoc)
        Me.TabPage101.Controls.Add(Me.txtmAirTermLoc)
        Me.TabPage101.Controls.Add(Me.cbmAirTermEx)
        Me.TabPage101.Controls.Add(Me.txtmAirTermEx)
        Me.TabPage101.Name = "TabPage101"
        Me.TabPage101.Text = "Air Terminals"
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(230, 8)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "Tolerance"
        Me.cbmAirTermName.AutoSize = True
        Me.cbmAirTermName.Location = New System.Drawing.Point(10, 28)
        Me.cbmAirTermName.Name = "cbmAirTermName"
        Me.cbmAirTermName.Text = "Name"
        Me.cbmAirTermSystemCl.AutoSize = True
        Me.cbmAirTermSystemCl.Location = New System.Drawing.Point(10, 52)
        Me.cbmAirTermSystemCl.Name = "cbmAirTermSystemCl"
        Me.cbmAirTermSystemCl.Text = "System Classification"
        Me.cbmAirTermLevel.AutoSize = True
        Me.cbmAirTermLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbmAirTermLevel.Name = "cbmAirTermLevel"
        Me.cbmAirTermLevel.Text = "Level"
        Me.cbmAirTermOffset.AutoSize = True
        Me.cbmAirTermOffset.Location = New System.Drawing.Point(10, 100)
        Me.cbmAirTermOffset.Name = "cbmAirTermOffset"
        Me.cbmAirTermOffset.Text = "Offset"
        Me.txtmAirTermOffset.Location = New System.Drawing.Point(230, 99)
        Me.txtmAirTermOffset.Name = "txtmAirTermOffset"
        Me.cbmAirTermSize.AutoSize = True
        Me.cbmAirTermSize.Location = New System.Drawing.Point(10, 124)
        Me.cbmAirTermSize.Name = "cbmAirTermSize"
        Me.cbmAirTermSize.Text = "Size"
        Me.cbmAirTermLoc.AutoSize = True
        Me.cbmAirTermLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbmAirTermLoc.Name = "cbmAirTermLoc"
        Me.cbmAirTermLoc.Text = "Location Point"
        Me.txtmAirTermLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtmAirTermLoc.Name = "txtmAirTermLoc"
        Me.cbmAirTermEx.AutoSize = True
        Me.cbmAirTermEx.Location = New System.Drawing.Point(10, 172)
        Me.cbmAirTermEx.Name = "cbmAirTermEx"
        Me.cbmAirTermEx.Text = "Bounding Box"
        Me.txtmAirTermEx.Location = New System.Drawing.Point(230, 171)
        Me.txtmAirTermEx.Name = "txtmAirTermEx"
        Me.TabPage102.Controls.Add(Me.Label84)
        Me.TabPage102.Controls.Add(Me.cbmDuctName)
        Me.TabPage102.Controls.Add(Me.cbmDuctSystemCl)
        Me.TabPage102.Controls.Add(Me.cbmDuctRefLevel)
        Me.TabPage102.Controls.Add(Me.cbmDuctLevelO)
        Me.TabPage102.Controls.Add(Me.txtmDuctLevelO)
        Me.TabPage102.Controls.Add(Me.cbmDuctStartO)
        Me.TabPage102.Controls.Add(Me.txtmDuctStartO)
        Me.TabPage102.Controls.Add(Me.cbmDuctEndO)
        Me.TabPage102.Controls.Add(Me.txtmDuctEndO)
        Me.TabPage102.Controls.Add(Me.cbmDuctSize)
        Me.TabPage102.Controls.Add(Me.cbmDuctLength)
        Me.TabPage102.Controls.Add(Me.txtmDuctLength)
        Me.TabPage102.Controls.Add(Me.cbmDuctLoc)
        Me.TabPage102.Controls.Add(Me.txtmDuctLoc)
        Me.TabPage102.Controls.Add(Me.cbmDuctEx)
        Me.TabPage102.Controls.Add(Me.txtmDuctEx)
        Me.TabPage102.Name = "TabPage102"
        Me.TabPage102.Text = "Ducts"
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(230, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "Tolerance"
        Me.cbmDuctName.AutoSize = True
        Me.cbmDuctName.Location = New System.Drawing.Point(10, 28)
        Me.cbmDuctName.Name = "cbmDuctName"
        Me.cbmDuctName.Text = "Name"
        Me.cbmDuctSystemCl.AutoSize = True
        Me.cbmDuctSystemCl.Location = New System.Drawing.Point(10, 52)
        Me.cbmDuctSystemCl.Name = "cbmDuctSystemCl"
        Me.cbmDuctSystemCl.Text = "System Classification"
        Me.cbmDuctRefLevel.AutoSize = True
        Me.cbmDuctRefLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbmDuctRefLevel.Name = "cbmDuctRefLevel"
        Me.cbmDuctRefLevel.Text = "Level"
        Me.cbmDuctLevelO.AutoSize = True
        Me.cbmDuctLevelO.Location = New System.Drawing.Point(10, 100)
        Me.cbmDuctLevelO.Name = "cbmDuctLevelO"
        Me.cbmDuctLevelO.Text = "Offset"
        Me.txtmDuctLevelO.Location = New System.Drawing.Point(230, 99)
        Me.txtmDuctLevelO.Name = "txtmDuctLevelO"
        Me.cbmDuctStartO.AutoSize = True
        Me.cbmDuctStartO.Location = New System.Drawing.Point(10, 124)
        Me.cbmDuctStartO.Name = "cbmDuctStartO"
        Me.cbmDuctStartO.Text = "Start Offset"
        Me.txtmDuctStartO.Location = New System.Drawing.Point(230, 123)
        Me.txtmDuctStartO.Name = "txtmDuctStartO"
        Me.cbmDuctEndO.AutoSize = True
        Me.cbmDuctEndO.Location = New System.Drawing.Point(10, 148)
        Me.cbmDuctEndO.Name = "cbmDuctEndO"
        Me.cbmDuctEndO.Text = "End Offset"
        Me.txtmDuctEndO.Location = New System.Drawing.Point(230, 147)
        Me.txtmDuctEndO.Name = "txtmDuctEndO"
        Me.cbmDuctSize.AutoSize = True
        Me.cbmDuctSize.Location = New System.Drawing.Point(10, 172)
        Me.cbmDuctSize.Name = "cbmDuctSize"
        Me.cbmDuctSize.Text = "Size"
        Me.cbmDuctLength.AutoSize = True
        Me.cbmDuctLength.Location = New System.Drawing.Point(10, 196)
        Me.cbmDuctLength.Name = "cbmDuctLength"
        Me.cbmDuctLength.Text = "Length"
        Me.txtmDuctLength.Location = New System.Drawing.Point(230, 195)
        Me.txtmDuctLength.Name = "txtmDuctLength"
        Me.cbmDuctLoc.AutoSize = True
        Me.cbmDuctLoc.Location = New System.Drawing.Point(10, 220)
        Me.cbmDuctLoc.Name = "cbmDuctLoc"
        Me.cbmDuctLoc.Text = "Location Point"
        Me.txtmDuctLoc.Location = New System.Drawing.Point(230, 219)
        Me.txtmDuctLoc.Name = "txtmDuctLoc"
        Me.cbmDuctEx.AutoSize = True
        Me.cbmDuctEx.Location = New System.Drawing.Point(10, 244)
        Me.cbmDuctEx.Name = "cbmDuctEx"
        Me.cbmDuctEx.Text = "Bounding Box"
        Me.txtmDuctEx.Location = New System.Drawing.Point(230, 243)
        Me.txtmDuctEx.Name = "txtmDuctEx"
        Me.TabPage103.Controls.Add(Me.Label99)
        Me.TabPage103.Controls.Add(Me.cbmFDuctName)
        Me.TabPage103.Controls.Add(Me.cbmFDuctSystemCl)
        Me.TabPage103.Controls.Add(Me.cbmFDuctRefLevel)
        Me.TabPage103.Controls.Add(Me.cbmFDuctDia)
        Me.TabPage103.Controls.Add(Me.txtmFDuctDia)
        Me.TabPage103.Controls.Add(Me.cbmFDuctLength)
        Me.TabPage103.Controls.Add(Me.txtmFDuctLength)
        Me.TabPage103.Controls.Add(Me.cbmFDuctLoc)
        Me.TabPage103.Controls.Add(Me.txtmFDuctLoc)
        Me.TabPage103.Controls.Add(Me.cbmFDuctEx)
        Me.TabPage103.Controls.Add(Me.txtmFDuctEx)
        Me.TabPage103.Name = "TabPage103"
        Me.TabPage103.Text = "Flex Ducts"
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(230, 8)
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Tolerance"
        Me.cbmFDuctName.AutoSize = True
        Me.cbmFDuctName.Location = New System.Drawing.Point(10, 28)
        Me.cbmFDuctName.Name = "cbmFDuctName"
        Me.cbmFDuctName.Text = "Name"
        Me.cbmFDuctSystemCl.AutoSize = True
        Me.cbmFDuctSystemCl.Location = New System.Drawing.Point(10, 52)
        Me.cbmFDuctSystemCl.Name = "cbmFDuctSystemCl"
        Me.cbmFDuctSystemCl.Text = "System Classification"
        Me.cbmFDuctRefLevel.AutoSize = True
        Me.cbmFDuctRefLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbmFDuctRefLevel.Name = "cbmFDuctRefLevel"
        Me.cbmFDuctRefLevel.Text = "Level"
        Me.cbmFDuctDia.AutoSize = True
        Me.cbmFDuctDia.Location = New System.Drawing.Point(10, 100)
        Me.cbmFDuctDia.Name = "cbmFDuctDia"
        Me.cbmFDuctDia.Text = "Diameter"
        Me.txtmFDuctDia.Location = New System.Drawing.Point(230, 99)
        Me.txtmFDuctDia.Name = "txtmFDuctDia"
        Me.cbmFDuctLength.AutoSize = True
        Me.cbmFDuctLength.Location = New System.Drawing.Point(10, 124)
        Me.cbmFDuctLength.Name = "cbmFDuctLength"
        Me.cbmFDuctLength.Text = "Length"
        Me.txtmFDuctLength.Location = New System.Drawing.Point(230, 123)
        Me.txtmFDuctLength.Name = "txtmFDuctLength"
        Me.cbmFDuctLoc.AutoSize = True
        Me.cbmFDuctLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbmFDuctLoc.Name = "cbmFDuctLoc"
        Me.cbmFDuctLoc.Text = "Location Point"
        Me.txtmFDuctLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtmFDuctLoc.Name = "txtmFDuctLoc"
        Me.cbmFDuctEx.AutoSize = True
        Me.cbmFDuctEx.Location = New System.Drawing.Point(10, 172)
        Me.cbmFDuctEx.Name = "cbmFDuctEx"
        Me.cbmFDuctEx.Text = "Bounding Box"
        Me.txtmFDuctEx.Location = New System.Drawing.Point(230, 171)
        Me.txtmFDuctEx.Name = "txtmFDuctEx"
        Me.TabPage104.Controls.Add(Me.Label98)
        Me.TabPage104.Controls.Add(Me.cbmPipeName)
        Me.TabPage104.Controls.Add(Me.cbmPipeSystemCl)
        Me.TabPage104.Controls.Add(Me.cbmPipeRefLevel)
        Me.TabPage104.Controls.Add(Me.cbmPipeOffset)
        Me.TabPage104.Controls.Add(Me.txtmPipeOffset)
        Me.TabPage104.Controls.Add(Me.cbmPipeStartO)
        Me.TabPage104.Controls.Add(Me.txtmPipeStartO)
        Me.TabPage104.Controls.Add(Me.cbmPipeEndO)
        Me.TabPage104.Controls.Add(Me.txtmPipeEndO)
        Me.TabPage104.Controls.Add(Me.cbmPipeSize)
        Me.TabPage104.Controls.Add(Me.cbmPipeLength)
        Me.TabPage104.Controls.Add(Me.txtmPipeLength)
        Me.TabPage104.Controls.Add(Me.cbmPipeLoc)
        Me.TabPage104.Controls.Add(Me.txtmPipeLoc)
        Me.TabPage104.Controls.Add(Me.cbmPipeEx)
        Me.TabPage104.Controls.Add(Me.txtmPipeEx)
        Me.TabPage104.Name = "TabPage104"
        Me.TabPage104.Text = "Pipes"
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(230, 8)
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Tolerance"
        Me.cbmPipeName.AutoSize = True
        Me.cbmPipeName.Location = New System.Drawing.Point(10, 28)
        Me.cbmPipeName.Name = "cbmPipeName"
        Me.cbmPipeName.Text = "Name"
        Me.cbmPipeSystemCl.AutoSize = True
        Me.cbmPipeSystemCl.Location = New System.Drawing.Point(10, 52)
        Me.cbmPipeSystemCl.Name = "cbmPipeSystemCl"
        Me.cbmPipeSystemCl.Text = "System Classification"
        Me.cbmPipeRefLevel.AutoSize = True
        Me.cbmPipeRefLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbmPipeRefLevel.Name = "cbmPipeRefLevel"
        Me.cbmPipeRefLevel.Text = "Level"
        Me.cbmPipeOffset.AutoSize = True
        Me.cbmPipeOffset.Location = New System.Drawing.Point(10, 100)
        Me.cbmPipeOffset.Name = "cbmPipeOffset"
        Me.cbmPipeOffset.Text = "Offset"
        Me.txtmPipeOffset.Location = New System.Drawing.Point(230, 99)
        Me.txtmPipeOffset.Name = "txtmPipeOffset"
        Me.cbmPipeStartO.AutoSize = True
        Me.cbmPipeStartO.Location = New System.Drawing.Point(10, 124)
        Me.cbmPipeStartO.Name = "cbmPipeStartO"
        Me.cbmPipeStartO.Text = "Start Offset"
        Me.txtmPipeStartO.Location = New System.Drawing.Point(230, 123)
        Me.txtmPipeStartO.Name = "txtmPipeStartO"
        Me.cbmPipeEndO.AutoSize = True
        Me.cbmPipeEndO.Location = New System.Drawing.Point(10, 148)
        Me.cbmPipeEndO.Name = "cbmPipeEndO"
        Me.cbmPipeEndO.Text = "End Offset"
        Me.txtmPipeEndO.Location = New System.Drawing.Point(230, 147)
        Me.txtmPipeEndO.Name = "txtmPipeEndO"
        Me.cbmPipeSize.AutoSize = True
        Me.cbmPipeSize.Location = New System.Drawing.Point(10, 172)
        Me.cbmPipeSize.Name = "cbmPipeSize"
        Me.cbmPipeSize.Text = "Size"
        Me.cbmPipeLength.AutoSize = True
        Me.cbmPipeLength.Location = New System.Drawing.Point(10, 196)
        Me.cbmPipeLength.Name = "cbmPipeLength"
        Me.cbmPipeLength.Text = "Length"
        Me.txtmPipeLength.Location = New System.Drawing.Point(230, 195)
        Me.txtmPipeLength.Name = "txtmPipeLength"
        Me.cbmPipeLoc.AutoSize = True
        Me.cbmPipeLoc.Location = New System.Drawing.Point(10, 220)
        Me.cbmPipeLoc.Name = "cbmPipeLoc"
        Me.cbmPipeLoc.Text = "Location Point"
        Me.txtmPipeLoc.Location = New System.Drawing.Point(230, 219)
        Me.txtmPipeLoc.Name = "txtmPipeLoc"
        Me.cbmPipeEx.AutoSize = True
        Me.cbmPipeEx.Location = New System.Drawing.Point(10, 244)
        Me.cbmPipeEx.Name = "cbmPipeEx"
        Me.cbmPipeEx.Text = "Bounding Box"
        Me.txtmPipeEx.Location = New System.Drawing.Point(230, 243)
        Me.txtmPipeEx.Name = "txtmPipeEx"
        Me.TabPage105.Controls.Add(Me.Label113)
        Me.TabPage105.Controls.Add(Me.cbmEFName)
        Me.TabPage105.Controls.Add(Me.cbmEFElecData)
        Me.TabPage105.Controls.Add(Me.cbmEFSchedLevel)
        Me.TabPage105.Controls.Add(Me.cbmEFElev)
        Me.TabPage105.Controls.Add(Me.txtmEFElev)
        Me.TabPage105.Controls.Add(Me.cbmEFOffset)
        Me.TabPage105.Controls.Add(Me.txtmEFOffset)
        Me.TabPage105.Controls.Add(Me.cbmEFLoc)
        Me.TabPage105.Controls.Add(Me.txtmEFLoc)
        Me.TabPage105.Controls.Add(Me.cbmEFEx)
        Me.TabPage105.Controls.Add(Me.txtmEFEx)
        Me.TabPage105.Name = "TabPage105"
        Me.TabPage105.Text = "Electrical Fixtures"
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(230, 8)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "Tolerance"
        Me.cbmEFName.AutoSize = True
        Me.cbmEFName.Location = New System.Drawing.Point(10, 28)
        Me.cbmEFName.Name = "cbmEFName"
        Me.cbmEFName.Text = "Name"
        Me.cbmEFElecData.AutoSize = True
        Me.cbmEFElecData.Location = New System.Drawing.Point(10, 52)
        Me.cbmEFElecData.Name = "cbmEFElecData"
        Me.cbmEFElecData.Text = "Electrical Data"
        Me.cbmEFSchedLevel.AutoSize = True
        Me.cbmEFSchedLevel.Location = New System.Drawing.Point(10, 76)
        Me.cbmEFSchedLevel.Name = "cbmEFSchedLevel"
        Me.cbmEFSchedLevel.Text = "Level"
        Me.cbmEFElev.AutoSize = True
        Me.cbmEFElev.Location = New System.Drawing.Point(10, 100)
        Me.cbmEFElev.Name = "cbmEFElev"
        Me.cbmEFElev.Text = "Elevation"
        Me.txtmEFElev.Location = New System.Drawing.Point(230, 99)
        Me.txtmEFElev.Name = "txtmEFElev"
        Me.cbmEFOffset.AutoSize = True
        Me.cbmEFOffset.Location = New System.Drawing.Point(10, 124)
        Me.cbmEFOffset.Name = "cbmEFOffset"
        Me.cbmEFOffset.Text = "Offset"
        Me.txtmEFOffset.Location = New System.Drawing.Point(230, 123)
        Me.txtmEFOffset.Name = "txtmEFOffset"
        Me.cbmEFLoc.AutoSize = True
        Me.cbmEFLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbmEFLoc.Name = "cbmEFLoc"
        Me.cbmEFLoc.Text = "Location Point"
        Me.txtmEFLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtmEFLoc.Name = "txtmEFLoc"
        Me.cbmEFEx.AutoSize = True
        Me.cbmEFEx.Location = New System.Drawing.Point(10, 172)
        Me.cbmEFEx.Name = "cbmEFEx"
        Me.cbmEFEx.Text = "Bounding Box"
        Me.txtmEFEx.Location = New System.Drawing.Point(230, 171)
        Me.txtmEFEx.Name = "txtmEFEx"
        Me.TabPage106.Controls.Add(Me.Label119)
        Me.TabPage106.Controls.Add(Me.cbmLFName)
        Me.TabPage106.Controls.Add(Me.cbmLFElecData)
        Me.TabPage106.Controls.Add(Me.cbmLFSchedLev)
        Me.TabPage106.Controls.Add(Me.cbmLFElev)
        Me.TabPage106.Controls.Add(Me.txtmLFElev)
        Me.TabPage106.Controls.Add(Me.cbmLFOffset)
        Me.TabPage106.Controls.Add(Me.txtmLFOffset)
        Me.TabPage106.Controls.Add(Me.cbmLFLoc)
        Me.TabPage106.Controls.Add(Me.txtmLFLoc)
        Me.TabPage106.Controls.Add(Me.cbmLFEx)
        Me.TabPage106.Controls.Add(Me.txtmLFEx)
        Me.TabPage106.Name = "TabPage106"
        Me.TabPage106.Text = "Lighting Fixtures"
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(230, 8)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "Tolerance"
        Me.cbmLFName.AutoSize = True
        Me.cbmLFName.Location = New System.Drawing.Point(10, 28)
        Me.cbmLFName.Name = "cbmLFName"
        Me.cbmLFName.Text = "Name"
        Me.cbmLFElecData.AutoSize = True
        Me.cbmLFElecData.Location = New System.Drawing.Point(10, 52)
        Me.cbmLFElecData.Name = "cbmLFElecData"
        Me.cbmLFElecData.Text = "Electrical Data"
        Me.cbmLFSchedLev.AutoSize = True
        Me.cbmLFSchedLev.Location = New System.Drawing.Point(10, 76)
        Me.cbmLFSchedLev.Name = "cbmLFSchedLev"
        Me.cbmLFSchedLev.Text = "Level"
        Me.cbmLFElev.AutoSize = True
        Me.cbmLFElev.Location = New System.Drawing.Point(10, 100)
        Me.cbmLFElev.Name = "cbmLFElev"
        Me.cbmLFElev.Text = "Elevation"
        Me.txtmLFElev.Location = New System.Drawing.Point(230, 99)
        Me.txtmLFElev.Name = "txtmLFElev"
        Me.cbmLFOffset.AutoSize = True
        Me.cbmLFOffset.Location = New System.Drawing.Point(10, 124)
        Me.cbmLFOffset.Name = "cbmLFOffset"
        Me.cbmLFOffset.Text = "Offset"
        Me.txtmLFOffset.Location = New System.Drawing.Point(230, 123)
        Me.txtmLFOffset.Name = "txtmLFOffset"
        Me.cbmLFLoc.AutoSize = True
        Me.cbmLFLoc.Location = New System.Drawing.Point(10, 148)
        Me.cbmLFLoc.Name = "cbmLFLoc"
        Me.cbmLFLoc.Text = "Location Point"
        Me.txtmLFLoc.Location = New System.Drawing.Point(230, 147)
        Me.txtmLFLoc.Name = "txtmLFLoc"
        Me.cbmLFEx.AutoSize = True
        Me.cbmLFEx.Location = New System.Drawing.Point(10, 172)
        Me.cbmLFEx.Name = "cbmLFEx"
        Me.cbmLFEx.Text = "Bounding Box"
        Me.txtmLFEx.Location = New System.Drawing.Point(230, 171)
        Me.txtmLFEx.Name = "txtmLFEx"
        Me.Button5.Location = New System.Drawing.Point(12, 496)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Check All"
        Me.Button6.Location = New System.Drawing.Point(93, 496)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Clear All"
        Me.Button7.Location = New System.Drawing.Point(174, 496)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Help"
        Me.Button8.Location = New System.Drawing.Point(255, 496)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "Info"
        Me.Button3.Location = New System.Drawing.Point(556, 496)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Compare"
        Me.Button9.Location = New System.Drawing.Point(637, 496)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "Cancel"
        Me.OpenFileDialog1.Filter = "Revit Project|*.rvt"
        Me.ClientSize = New System.Drawing.Size(724, 531)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmOpenDocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZenveTro - Compare Models"
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.basetxtCurMod)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.basetxtPrevMod)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.basetxtTemplate)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button9)
        Me.ResumeLayout(False)
        Me.PerformLayout()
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
