' Stand-in for the Revit application, UI and attribute API (Autodesk.Revit.ApplicationServices, .Creation,
' .UI, .Attributes), which cannot be had here.
Imports Autodesk.Revit.DB

Namespace Autodesk.Revit.ApplicationServices

    Public Class Application
        Public ReadOnly Property Create As New Creation.Application
        Public Property SharedParametersFilename As String
        ''' <summary>The open documents.</summary>
        Public ReadOnly Property Documents As New List(Of Document)
        Friend Property ActiveDocument As Document

        ''' <summary>Reads the shared parameter file; Nothing when none is set or it is missing.</summary>
        Public Function OpenSharedParameterFile() As DefinitionFile
            If String.IsNullOrEmpty(SharedParametersFilename) OrElse Not IO.File.Exists(SharedParametersFilename) Then Return Nothing
            Dim file As New DefinitionFile, groups As New Dictionary(Of String, DefinitionGroup)
            For Each line In IO.File.ReadAllLines(SharedParametersFilename)
                Dim f = line.Split(ControlChars.Tab)
                If f(0) = "GROUP" Then
                    groups(f(1)) = New DefinitionGroup(f(2))
                    file.Groups.Add(groups(f(1)))
                ElseIf f(0) = "PARAM" Then
                    groups(f(5)).Definitions.Add(New ExternalDefinition(f(2)))
                End If
            Next
            Return file
        End Function

        ''' <summary>The open document of that path, else the file read and added to the open documents.</summary>
        Public Function OpenDocumentFile(fileName As String) As Document
            Dim path = IO.Path.GetFullPath(fileName)
            Dim doc = Documents.FirstOrDefault(Function(d) d.PathName = path)
            If doc Is Nothing Then
                doc = New Document(path, Me)
                Documents.Add(doc)
            End If
            Return doc
        End Function
    End Class

End Namespace

Namespace Autodesk.Revit.Creation

    Public Class Application
        Public Function NewCategorySet() As CategorySet
            Return New CategorySet
        End Function

        Public Function NewTypeBinding(categorySet As CategorySet) As TypeBinding
            Return New TypeBinding(categorySet)
        End Function

        Public Function NewInstanceBinding(categorySet As CategorySet) As InstanceBinding
            Return New InstanceBinding(categorySet)
        End Function
    End Class

End Namespace

Namespace Autodesk.Revit.UI

    Public Enum Result
        Failed = -1
        Succeeded = 0
        Cancelled = 1
    End Enum

    Public Interface IExternalCommand
        Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result
    End Interface

    Public Class ExternalCommandData
        Public Property Application As UIApplication
    End Class

    Public Class UIApplication
        Public ReadOnly Property Application As ApplicationServices.Application

        Public Sub New(application As ApplicationServices.Application)
            Me.Application = application
        End Sub

        ''' <summary>The application's active document; Nothing when none.</summary>
        Public ReadOnly Property ActiveUIDocument As UIDocument
            Get
                Return If(Application.ActiveDocument Is Nothing, Nothing, New UIDocument(Application.ActiveDocument))
            End Get
        End Property

        ''' <summary>Opens the document (or takes the open one of that path) and makes it active.</summary>
        Public Function OpenAndActivateDocument(mainModelPath As String) As UIDocument
            Application.ActiveDocument = Application.OpenDocumentFile(mainModelPath)
            Return ActiveUIDocument
        End Function
    End Class

    Public Class UIDocument
        Public ReadOnly Property Document As Document

        Public Sub New(document As Document)
            Me.Document = document
        End Sub

        Public Function GetOpenUIViews() As IList(Of UIView)
            ' Returns one new UIView whatever the document, unlike Revit, which returns the views
            ' open in that document.
            Return {New UIView}
        End Function
    End Class

    Public Class UIView
        ''' <summary>
        ''' Does nothing in this stub, unlike Revit, which zooms the view to fit its contents.
        ''' </summary>
        Public Sub ZoomToFit()
        End Sub
    End Class

End Namespace

Namespace Autodesk.Revit.Attributes

    Public Enum TransactionMode
        Manual
        [ReadOnly]
    End Enum

    Public Class TransactionAttribute
        Inherits Attribute

        ''' <summary>
        ''' The mode is ignored here, while Revit's attribute keeps it in its Mode property.
        ''' </summary>
        Public Sub New(mode As TransactionMode)
        End Sub
    End Class

End Namespace
