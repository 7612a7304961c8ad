Imports Autodesk.Revit.DB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSelector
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Current model"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 38)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Previous model"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 30)
        Me.Label1.TabIndex = 2
        '
        'frmSelector
        '
        Me.ClientSize = New System.Drawing.Size(284, 105)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelector"
        Me.Text = "ZenveTro - Models"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private doc As Document
    Private curLinks, prevLinks As List(Of ElementId)

    ''' <summary>
    ''' Sorts the link instances of the active document by model. A link whose name holds both
    ''' file names goes to the model with the longer one (e.g. "House" and "House_old").
    ''' </summary>
    Private Sub frmSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        doc = c_cmdChangeManager.gvlf.globalapp.ActiveUIDocument.Document
        ' The compared files' names, without extensions, are matched as substrings of each link
        ' instance's name. A link that contains neither name is ignored.
        Dim n1 As String = IO.Path.GetFileNameWithoutExtension(SharedParams.compFile1)
        Dim n2 As String = IO.Path.GetFileNameWithoutExtension(SharedParams.compFile2)
        curLinks = New List(Of ElementId)
        prevLinks = New List(Of ElementId)
        For Each link As Element In New FilteredElementCollector(doc).OfClass(GetType(RevitLinkInstance))
            Dim c1 As Boolean = link.Name.Contains(n1), c2 As Boolean = link.Name.Contains(n2)
            ' Both statements after Then belong to the single-line If. For example, with n1 =
            ' "House" and n2 = "House_old", a link named "House_old.rvt" contains both names.
            ' Since 5 < 9, it goes only to the previous model. When the lengths are equal, it goes
            ' to the current model.
            If c1 AndAlso c2 Then c1 = n1.Length >= n2.Length : c2 = Not c1
            If c1 Then curLinks.Add(link.Id)
            If c2 Then prevLinks.Add(link.Id)
        Next
        ' A model with no matching links gets a disabled box, because there is nothing to hide or
        ' show.
        CheckBox1.Enabled = curLinks.Count > 0
        CheckBox2.Enabled = prevLinks.Count > 0
        If curLinks.Count + prevLinks.Count = 0 Then Label1.Text = "The active view holds no link of the compared models."
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged
        ' Any sender other than CheckBox1 is treated as the previous-model box.
        Dim ids As List(Of ElementId) = If(sender Is CheckBox1, curLinks, prevLinks)
        ' Setting Checked in InitializeComponent raises this event before Load has built the
        ' lists, so this guard returns while the lists are still Nothing.
        If ids Is Nothing OrElse ids.Count = 0 Then Return
        ' Checked is read late-bound from Object. Ticking a box unhides that model's links in the
        ' active view, and clearing it hides them.
        If sender.Checked Then doc.ActiveView.UnhideElements(ids) Else doc.ActiveView.HideElements(ids)
    End Sub
End Class
