''' <summary>
''' What the command hands on to its forms: the running application and the elements it was given.
''' </summary>
Public Class globalvars
    Public globalapp As Autodesk.Revit.UI.UIApplication
    Public selectionSet As Autodesk.Revit.DB.ElementSet
End Class
