<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any other member touches TextBox1 or Button1, which stay
    ''' Nothing until it builds them.
    ''' </summary>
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(460, 300)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "ZenveTro compares the current and the previous revision of a model, category by category and property by property. " &
            "It writes the differences to a workbook, tags every element of both models with the ""Delta Status"" parameter, " &
            "links the tagged copies into a results project made from a template and saves an .xlsx report." & vbCrLf & vbCrLf &
            "Steps:" & vbCrLf &
            "1. Pick the current model, the previous model and a template." & vbCrLf &
            "2. On the tabs, check the categories and the properties to compare (for columns, also Architectural and/or Structural) " &
            "and type a tolerance beside a property to ignore smaller differences." & vbCrLf &
            "3. Press Compare and pick where the results project goes." & vbCrLf & vbCrLf &
            "Produced:" & vbCrLf &
            "- a tagged copy of each model beside it, named after it with ""_.rvt"" at the end;" & vbCrLf &
            "- the results project, with both tagged copies linked;" & vbCrLf &
            "- the .xlsx report beside the results project;" & vbCrLf &
            "- a summary of the results and a model selector that shows or hides each linked model in the active view."
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(397, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'frmHelp
        '
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZenveTro - Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' When the form is shown with ShowDialog, pressing this button, or pressing Enter, closes it
    ''' with DialogResult.OK.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
