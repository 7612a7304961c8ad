Imports System.IO
Imports System.Reflection
Imports Autodesk.Revit.UI

''' <summary>
''' Answers the modal dialogs that the code under test opens, as a user would: each new dialog is handed
''' once to the test's handler; what it leaves is answered here (message boxes "No" or "OK", the save
''' dialog "Save", the help, info and results forms closed).
''' </summary>
Public Class Answerer
    Implements IDisposable
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button that message boxes are answered with, where they have it; else "OK".</summary>
    Public Answer As String = "No"
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly handler As Func(Of Form, Boolean)
    Private WithEvents Clock As New Timer With {.Interval = 50}

    Public Sub New(Optional handler As Func(Of Form, Boolean) = Nothing)
        Me.handler = handler
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso seen.Add(x)).ToList()
            If handler IsNot Nothing AndAlso handler(f) Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then Messages.Add(text.GetValue(f))
            If TypeOf f Is ZenveTro.frmHelp OrElse TypeOf f Is ZenveTro.frmInfo OrElse TypeOf f Is ZenveTro.frmResults Then
                Messages.Add(f.GetType().Name)
                f.Close()
            ElseIf Not Click(f, Answer) AndAlso Not Click(f, "OK") Then
                Click(f, "Save")
            End If
        Next
    End Sub

    ''' <summary>Clicks the button of that text anywhere on the form.</summary>
    Public Shared Function Click(f As Control, text As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then CType(c, Button).PerformClick() : Return True
            If Click(c, text) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Runs the action on the form's own thread once the current message is done; True.</summary>
    Public Shared Function Post(f As Form, action As Action) As Boolean
        f.BeginInvoke(action)
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class

Public Module Support
    ''' <summary>A new empty folder for one test.</summary>
    Public Function NewFolder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "zenvetro-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Writes a model: one element a line, fields separated by "|" here for readability.</summary>
    Public Function Model(folder As String, name As String, ParamArray lines As String()) As String
        Dim p = Path.Combine(folder, name)
        File.WriteAllLines(p, lines.Select(Function(l) l.Replace("|", vbTab)))
        Return p
    End Function

    ''' <summary>Clears the state that the options dialog leaves behind, as a fresh Revit session has it.</summary>
    Public Sub Fresh()
        ' A fault in a handler fails the test instead of waiting on the exception dialog.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        For Each f In GetType(ZenveTro.SharedParams).GetFields()
            f.SetValue(Nothing, If(f.FieldType.IsValueType, Activator.CreateInstance(f.FieldType), Nothing))
        Next
        ZenveTro.Licensing.ActiveLic = False
        ZenveTro.My.Settings.Ran = True
        ZenveTro.c_cmdChangeManager.gvlf = New ZenveTro.globalvars With {.globalapp = New UIApplication(New Autodesk.Revit.ApplicationServices.Application())}
    End Sub

    ''' <summary>
    ''' Runs the comparison as the command does, frmChanges shown modally over the compared files, and
    ''' returns the report workbook that it hands on in SharedParams.wb.
    ''' </summary>
    Public Function Compare(file1 As String, file2 As String, Optional ByRef form As ZenveTro.frmChanges = Nothing) As SpreadsheetGear.IWorkbook
        ZenveTro.SharedParams.compFile1 = file1
        ZenveTro.SharedParams.compFile2 = file2
        form = New ZenveTro.frmChanges
        Using New Answerer()
            form.ShowDialog()
        End Using
        Return ZenveTro.SharedParams.wb.ActiveWorkbook
    End Function

    ''' <summary>Column 0 and 1 (id and status) of the rows of a sheet, as "id=status".</summary>
    Public Function Rows(wb As SpreadsheetGear.IWorkbook, sheet As String) As String()
        Dim ws = wb.Worksheets(sheet)
        Return Enumerable.Range(1, ws.UsedRange.RowCount - 1).Select(Function(r) CStr(ws.Cells(r, 0).Value & "=" & ws.Cells(r, 1).Value)).ToArray()
    End Function
End Module
