Imports Autodesk.Revit.ApplicationServices
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.DB.Architecture
Imports Autodesk.Revit.DB.Electrical
Imports Autodesk.Revit.DB.Mechanical
Imports Autodesk.Revit.DB.Plumbing
Imports Autodesk.Revit.DB.Structure
Imports Autodesk.Revit.UI
Imports Autodesk.Revit.UI.Selection
Imports System.Windows.Forms
Imports SpreadsheetGear
Imports System.Drawing.Color
Imports Autodesk.Revit.UI.Events
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.Integration
Imports System.Windows

Partial Public Class frmOpenDocs
    Inherits System.Windows.Forms.Form

End Class
