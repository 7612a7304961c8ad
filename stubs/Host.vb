' Stand-in for the Revit host: runs the command of an add-in manifest, then reports the open documents.
Imports System.Xml.Linq

Namespace Autodesk.Revit
    Public Module Host
        ''' <summary>Revit.exe path/to/manifest.addin</summary>
        <STAThread>
        Sub Main(args As String())
            Dim app As New ApplicationServices.Application
            Dim r = RunCommand(args(0), app)
            While Windows.Forms.Application.OpenForms.Count > 0
                Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Console.WriteLine("Result: " & r.ToString())
            For Each d In app.Documents
                Console.WriteLine("Document: " & d.PathName)
                For Each l In New DB.FilteredElementCollector(d).OfCategory(DB.BuiltInCategory.OST_RvtLinks)
                    Console.WriteLine("  Link: " & l.Name)
                Next
                Console.WriteLine("  Hidden: " & String.Join(", ", d.ActiveView.HiddenElementIds))
            Next
        End Sub

        ''' <summary>
        ''' Loads the assembly of the manifest's command (a path relative to the manifest's folder), creates
        ''' the class and executes it with a UIApplication over app.
        ''' </summary>
        Public Function RunCommand(manifestPath As String, app As ApplicationServices.Application) As UI.Result
            Dim addIn = XDocument.Load(manifestPath).<RevitAddIns>.<AddIn>.First(Function(a) a.@Type = "Command")
            Dim dir = IO.Path.GetDirectoryName(IO.Path.GetFullPath(manifestPath))
            Dim asm = Reflection.Assembly.LoadFrom(IO.Path.Combine(dir, addIn.<Assembly>.Value))
            Dim cmd As UI.IExternalCommand = asm.CreateInstance(addIn.<FullClassName>.Value)
            Dim data As New UI.ExternalCommandData With {.Application = New UI.UIApplication(app)}
            Return cmd.Execute(data, "", New DB.ElementSet)
        End Function
    End Module
End Namespace
