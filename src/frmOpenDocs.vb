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

    ''' <summary>
    ''' Button1 sends the chosen file path to basetxtCurMod. Buttons 2 and 4 do the same for their
    ''' own boxes, and all three share OpenFileDialog1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Browse(basetxtCurMod)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Browse(basetxtPrevMod)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Browse(basetxtTemplate)
    End Sub

    ''' <summary>
    ''' Puts the Revit project picked in OpenFileDialog1 into the given box; Cancel leaves it as it is.
    ''' </summary>
    Private Sub Browse(box As System.Windows.Forms.TextBox)
        ' Only an OK result writes the dialog's FileName into the box, replacing any text typed
        ' there.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then box.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Button5 ticks every box on the visible page, and Button6 clears them.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        CheckPage(True)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        CheckPage(False)
    End Sub

    ''' <summary>
    ''' Sets every checkbox of the tab page shown; on the MEP page, of the inner tab page shown.
    ''' </summary>
    Private Sub CheckPage(value As Boolean)
        Dim page As TabPage = TabControl1.SelectedTab
        ' TabPage12 holds TabControl2 rather than checkboxes, so the loop moves to the inner page
        ' that is showing.
        If page Is TabPage12 Then page = TabControl2.SelectedTab
        ' Only direct children are visited, so checkboxes nested inside panels or group boxes keep
        ' their state.
        For Each ctrl As Control In page.Controls
            ' Each checkbox whose value actually changes raises its CheckedChanged event.
            If TypeOf ctrl Is CheckBox Then CType(ctrl, CheckBox).Checked = value
        Next
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' ShowDialog makes the help form modal, so this form waits until it closes.
        Call New frmHelp().ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Call New frmInfo().ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Closes this form without reading any of its boxes.
        Me.Close()
    End Sub

End Class
