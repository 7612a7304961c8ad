<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.Add("Category", 160)
        Me.ListView1.Columns.Add("New", 70)
        Me.ListView1.Columns.Add("Removed", 70)
        Me.ListView1.Columns.Add("Modified", 70)
        Me.ListView1.Columns.Add("Unchanged", 70)
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(460, 240)
        Me.ListView1.TabIndex = 1
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 260)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(460, 50)
        Me.Label1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(397, 318)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'frmResults
        '
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(484, 353)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmResults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZenveTro - Results"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Counts the statuses in column 1 of a category sheet, rows 1 to the last used row: new,
    ''' removed, modified and unchanged, in that order. Empty statuses are not counted.
    ''' </summary>
    Public Shared Function CountStatuses(ByVal sheet As SpreadsheetGear.IWorksheet) As Integer()
        ' Four counters: index 0 for new, 1 for removed, 2 for modified and 3 for unchanged. This
        ' order matches the ListView columns after the category, so the load handler can append
        ' them in order.
        Dim n(3) As Integer
        ' The loop runs from 1 through RowCount - 1. For example, a used range of 10 rows reads i
        ' = 1 to 9, which is nine rows.
        For i = 1 To sheet.UsedRange.RowCount - 1
            ' Convert.ToString turns an empty cell's Nothing into "", so blank cells land in the
            ' empty case and are not counted.
            Select Case Convert.ToString(sheet.Cells(i, 1).Value)
                Case ""
                Case "New Element, not present in older version" : n(0) += 1
                Case "Removed Element, not present in this version" : n(1) += 1
                Case "No Change" : n(3) += 1
                ' Any other non-empty text counts as modified, including unexpected wording.
                Case Else : n(2) += 1
            End Select
        Next
        Return n
    End Function

    Private Sub frmResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Finally block releases the workbook lock even if reading a sheet throws.
        SharedParams.wb.GetLock()
        Try
            ' Worksheets 1 through PageCounter each get one row: the sheet name, then the four
            ' counts.
            For j = 1 To SharedParams.PageCounter
                Dim sheet As SpreadsheetGear.IWorksheet = SharedParams.wb.ActiveWorkbook.Worksheets(j)
                Dim item As ListViewItem = ListView1.Items.Add(sheet.Name)
                For Each c In CountStatuses(sheet)
                    item.SubItems.Add(c.ToString())
                Next
            Next
        Finally
            SharedParams.wb.ReleaseLock()
        End Try
        Label1.Text = "Results project: " & SharedParams.SaveAsPath & vbCrLf & "Report: " & SharedParams.XLSPath
    End Sub
End Class
