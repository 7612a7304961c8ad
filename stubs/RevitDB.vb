' Stand-in for the Revit database API (Autodesk.Revit.DB), which cannot be had here.
' A document is a text file, one element a line: Id<TAB>Category<TAB>Name<TAB>Param=Value...
Imports System.Globalization

Namespace Autodesk.Revit.DB

    Public Enum BuiltInCategory
        INVALID = -1
        OST_Walls
        OST_Floors
        OST_StructuralColumns
        OST_StructuralFraming
        OST_Columns
        OST_Doors
        OST_GenericModel
        OST_Mass
        OST_Roofs
        OST_Stairs
        OST_StructuralFoundation
        OST_Windows
        OST_DuctTerminal
        OST_DuctCurves
        OST_FlexDuctCurves
        OST_PipeCurves
        OST_ElectricalFixtures
        OST_LightingFixtures
        OST_RvtLinks
        OST_LoadCases
    End Enum

    Public Enum StorageType
        None
        [Integer]
        [Double]
        [String]
        ElementId
    End Enum

    Public Enum BuiltInParameterGroup
        PG_GENERAL
    End Enum

    Public Enum TransactionStatus
        Started
        Committed
    End Enum

    Public Class ElementId
        Public ReadOnly Property IntegerValue As Integer

        Public Sub New(id As Integer)
            IntegerValue = id
        End Sub

        Public Overrides Function ToString() As String
            Return IntegerValue.ToString(CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Return TypeOf obj Is ElementId AndAlso CType(obj, ElementId).IntegerValue = IntegerValue
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return IntegerValue
        End Function
    End Class

    Public Class ElementSet
        Inherits List(Of Element)
    End Class

    ''' <summary>A category, one object per name. The names of the BuiltInCategory members come first, in enum order.</summary>
    Public Class Category
        Public ReadOnly Property Name As String
        Public ReadOnly Property Id As ElementId
        Friend ReadOnly BuiltIn As BuiltInCategory
        Friend Shared ReadOnly All As New Dictionary(Of String, Category)

        Shared Sub New()
            Dim names = {"Walls", "Floors", "Structural Columns", "Structural Framing", "Columns", "Doors", "Generic Models", "Mass", "Roofs", "Stairs",
                "Structural Foundations", "Windows", "Air Terminals", "Ducts", "Flex Ducts", "Pipes", "Electrical Fixtures", "Lighting Fixtures", "RVT Links"}
            For i = 0 To names.Length - 1
                All(names(i)) = New Category(names(i), CType(i, BuiltInCategory))
            Next
        End Sub

        Private Sub New(name As String, builtIn As BuiltInCategory)
            Me.Name = name
            Me.BuiltIn = builtIn
            ' Ids here are the enum positions counted from 0, and every category with no
            ' BuiltInCategory shares id -1. In Revit, built-in category ids are large negative
            ' numbers.
            Id = New ElementId(builtIn)
        End Sub

        ''' <summary>The category of that name; an unknown name gets a new one of no BuiltInCategory.</summary>
        Friend Shared Function Named(name As String) As Category
            If Not All.ContainsKey(name) Then All(name) = New Category(name, BuiltInCategory.INVALID)
            Return All(name)
        End Function
    End Class

    Public Class Categories
        Default Public ReadOnly Property Item(name As String) As Category
            Get
                Dim c As Category = Nothing
                Category.All.TryGetValue(name, c)
                Return c
            End Get
        End Property
    End Class

    Public Class Settings
        Public ReadOnly Property Categories As New Categories
    End Class

    Public Class CategorySet
        Friend ReadOnly Items As New List(Of Category)

        Public Function Insert(item As Category) As Boolean
            If item Is Nothing OrElse Items.Contains(item) Then Return False
            Items.Add(item)
            Return True
        End Function
    End Class

    Public MustInherit Class Binding
        Public ReadOnly Property Categories As CategorySet

        Protected Sub New(categories As CategorySet)
            Me.Categories = categories
        End Sub
    End Class

    Public Class TypeBinding
        Inherits Binding

        Public Sub New(categories As CategorySet)
            MyBase.New(categories)
        End Sub
    End Class

    Public Class InstanceBinding
        Inherits Binding

        Public Sub New(categories As CategorySet)
            MyBase.New(categories)
        End Sub
    End Class

    Public Class BindingMap
        Private ReadOnly Doc As Document

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        ''' <summary>Adds an empty String parameter named after key to every element of the bound categories that lacks it.</summary>
        Public Function Insert(key As Definition, item As Binding, parameterGroup As BuiltInParameterGroup) As Boolean
            ' This always returns True, even for a key that is already bound, and it ignores
            ' parameterGroup. Revit's Insert returns False when the definition already has a
            ' binding.
            For Each el In Doc.Elements.Where(Function(e) item.Categories.Items.Contains(e.Category) AndAlso e.LookupParameter(key.Name) Is Nothing)
                el.Parameters.Add(New Parameter(key.Name, ""))
            Next
            Return True
        End Function
    End Class

    Public Class Definition
        Public ReadOnly Property Name As String

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class ExternalDefinition
        Inherits Definition

        Friend Sub New(name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class DefinitionGroup
        Public ReadOnly Property Name As String
        Public ReadOnly Property Definitions As New List(Of Definition)

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class DefinitionFile
        Public ReadOnly Property Groups As New List(Of DefinitionGroup)
    End Class

    ''' <summary>A parameter holds a Double or a String (Integer and ElementId only when set so).</summary>
    Public Class Parameter
        Public ReadOnly Property Definition As Definition
        Public ReadOnly Property StorageType As StorageType
        Private Value As Object

        Friend Sub New(name As String, value As Object)
            Definition = New Definition(name)
            Me.Value = value
            StorageType = If(TypeOf value Is Double, DB.StorageType.Double, DB.StorageType.String)
        End Sub

        Public Function AsString() As String
            Return TryCast(Value, String)
        End Function

        Public Function AsDouble() As Double
            Return If(TypeOf Value Is Double, CDbl(Value), 0)
        End Function

        Public Function AsInteger() As Integer
            Return If(TypeOf Value Is Integer, CInt(Value), 0)
        End Function

        Public Function AsElementId() As ElementId
            Return TryCast(Value, ElementId)
        End Function

        Public Function AsValueString() As String
            Return Convert.ToString(Value, CultureInfo.InvariantCulture)
        End Function

        Public Function [Set](value As Double) As Boolean
            Return Put(value, DB.StorageType.Double)
        End Function

        Public Function [Set](value As Integer) As Boolean
            Return Put(value, DB.StorageType.Integer)
        End Function

        Public Function [Set](value As String) As Boolean
            Return Put(value, DB.StorageType.String)
        End Function

        Public Function [Set](value As ElementId) As Boolean
            Return Put(value, DB.StorageType.ElementId)
        End Function

        ''' <summary>Parses the text invariantly for Double and Integer storage; False otherwise or when it does not parse.</summary>
        Public Function SetValueString(valueString As String) As Boolean
            Dim d As Double, i As Integer
            If StorageType = DB.StorageType.Double Then Return Double.TryParse(valueString, NumberStyles.Float, CultureInfo.InvariantCulture, d) AndAlso [Set](d)
            If StorageType = DB.StorageType.Integer Then Return Integer.TryParse(valueString, NumberStyles.Integer, CultureInfo.InvariantCulture, i) AndAlso [Set](i)
            Return False
        End Function

        Private Function Put(v As Object, type As StorageType) As Boolean
            If StorageType <> type Then Return False
            Value = v
            Return True
        End Function
    End Class

    Public Class ParameterSet
        Inherits List(Of Parameter)
    End Class

    Public Class XYZ
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double

        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format(CultureInfo.InvariantCulture, "({0}, {1}, {2})", X, Y, Z)
        End Function
    End Class

    Public Class BoundingBoxXYZ
        Public Property Min As XYZ
        Public Property Max As XYZ
    End Class

    Public Class Location
    End Class

    Public Class LocationPoint
        Inherits Location
        Public ReadOnly Property Point As XYZ

        Friend Sub New(point As XYZ)
            Me.Point = point
        End Sub
    End Class

    Public Class LocationCurve
        Inherits Location
        Public ReadOnly Property Curve As Curve

        Friend Sub New(ends As XYZ())
            Curve = New Curve(ends)
        End Sub
    End Class

    Public Class Curve
        Private ReadOnly Ends As XYZ()

        Friend Sub New(ends As XYZ())
            Me.Ends = ends
        End Sub

        Public Function GetEndPoint(index As Integer) As XYZ
            Return Ends(index)
        End Function
    End Class

    Public Class Options
    End Class

    Public Class GeometryObject
    End Class

    Public Class GeometryElement
        Inherits List(Of GeometryObject)
    End Class

    Public Class Face
        Public ReadOnly Property Area As Double

        Friend Sub New(area As Double)
            Me.Area = area
        End Sub
    End Class

    Public Class Edge
        Public ReadOnly Property ApproximateLength As Double

        Friend Sub New(length As Double)
            ApproximateLength = length
        End Sub
    End Class

    ''' <summary>The box between two corners: 6 faces, 12 edges.</summary>
    Public Class Solid
        Inherits GeometryObject
        Public ReadOnly Property Faces As New List(Of Face)
        Public ReadOnly Property Edges As New List(Of Edge)
        Public ReadOnly Property Volume As Double
        Private ReadOnly Centre As XYZ

        Friend Sub New(box As BoundingBoxXYZ)
            Dim a = box.Min, b = box.Max
            Dim d = {Math.Abs(b.X - a.X), Math.Abs(b.Y - a.Y), Math.Abs(b.Z - a.Z)}
            For i = 0 To 2
                Faces.Add(New Face(d((i + 1) Mod 3) * d((i + 2) Mod 3)))
                Faces.Add(New Face(d((i + 1) Mod 3) * d((i + 2) Mod 3)))
                For k = 1 To 4
                    Edges.Add(New Edge(d(i)))
                Next
            Next
            Volume = d(0) * d(1) * d(2)
            Centre = New XYZ((a.X + b.X) / 2, (a.Y + b.Y) / 2, (a.Z + b.Z) / 2)
        End Sub

        Public Function ComputeCentroid() As XYZ
            Return Centre
        End Function
    End Class

    Public Class Element
        Public Property Id As ElementId
        Public Property Name As String
        Public Property Category As Category
        Public Property Location As Location
        Public ReadOnly Property Parameters As New ParameterSet
        Friend Box As BoundingBoxXYZ

        ''' <summary>Nothing when the element has no parameter of that name.</summary>
        Public Function LookupParameter(name As String) As Parameter
            Return Parameters.FirstOrDefault(Function(p) p.Definition.Name = name)
        End Function

        ''' <summary>
        ''' The view argument is ignored, and the stored box comes back for any view. Revit gives
        ''' the box as seen in that view when one is passed.
        ''' </summary>
        Public ReadOnly Property BoundingBox(view As View) As BoundingBoxXYZ
            Get
                Return Box
            End Get
        End Property

        ''' <summary>One Solid, the box of the BoundingBox; empty when there is none.</summary>
        Public ReadOnly Property Geometry(options As Options) As GeometryElement
            Get
                ' Options are ignored, and an element with no box gives an empty GeometryElement.
                ' Revit gives Nothing for an element without geometry.
                Dim g As New GeometryElement
                If Box IsNot Nothing Then g.Add(New Solid(Box))
                Return g
            End Get
        End Property
    End Class

    Public Class View
        Public ReadOnly Property HiddenElementIds As New List(Of ElementId)

        Public Sub HideElements(elementIdSet As ICollection(Of ElementId))
            For Each id In elementIdSet
                If Not HiddenElementIds.Contains(id) Then HiddenElementIds.Add(id)
            Next
        End Sub

        Public Sub UnhideElements(elementIdSet As ICollection(Of ElementId))
            HiddenElementIds.RemoveAll(Function(id) elementIdSet.Contains(id))
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Property PathName As String
        Public ReadOnly Property Settings As New Settings
        Public ReadOnly Property ActiveView As New View
        Public ReadOnly Property ParameterBindings As BindingMap
        Friend ReadOnly Elements As New List(Of Element)
        Private ReadOnly App As ApplicationServices.Application

        ''' <summary>Reads the document at path (a full path).</summary>
        Friend Sub New(path As String, app As ApplicationServices.Application)
            PathName = path
            Me.App = app
            ParameterBindings = New BindingMap(Me)
            For Each line In IO.File.ReadAllLines(path)
                If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
                Dim f = line.Split(ControlChars.Tab)
                Dim el = If(f(1) = "RVT Links", New RevitLinkInstance, New Element)
                el.Id = New ElementId(Integer.Parse(f(0), CultureInfo.InvariantCulture))
                el.Category = Category.Named(f(1))
                el.Name = f(2)
                For Each kv In f.Skip(3)
                    Dim k = kv.Substring(0, kv.IndexOf("=")), v = kv.Substring(kv.IndexOf("=") + 1)
                    Dim p = If(k = "Location" OrElse k = "BoundingBox", v.Split(";"c).Select(AddressOf Point).ToArray(), Nothing)
                    Dim d As Double
                    If k = "BoundingBox" Then
                        el.Box = New BoundingBoxXYZ With {.Min = p(0), .Max = p(1)}
                    ElseIf k = "Location" AndAlso p.Length = 1 Then
                        el.Location = New LocationPoint(p(0))
                    ElseIf k = "Location" Then
                        el.Location = New LocationCurve(p)
                    ElseIf Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                        el.Parameters.Add(New Parameter(k, d))
                    Else
                        el.Parameters.Add(New Parameter(k, v))
                    End If
                Next
                Elements.Add(el)
            Next
        End Sub

        ''' <summary>Adds el with the next free id.</summary>
        Friend Function Add(Of T As Element)(el As T, category As String, name As String) As T
            el.Id = New ElementId(If(Elements.Count = 0, 1, Elements.Max(Function(e) e.Id.IntegerValue) + 1))
            el.Category = DB.Category.Named(category)
            el.Name = name
            Elements.Add(el)
            Return el
        End Function

        ''' <summary>Writes the document back to PathName when saveModified, and removes it from the open documents.</summary>
        Public Function Close(saveModified As Boolean) As Boolean
            ' Closing the active document succeeds here and only clears ActiveDocument. Revit
            ' throws when the document active in the user interface is closed through the API.
            If saveModified Then IO.File.WriteAllLines(PathName, Elements.Select(AddressOf ToLine))
            App.Documents.Remove(Me)
            If App.ActiveDocument Is Me Then App.ActiveDocument = Nothing
            Return True
        End Function

        Private Shared Function ToLine(e As Element) As String
            Dim f As New List(Of String) From {e.Id.ToString(), e.Category.Name, e.Name}
            f.AddRange(e.Parameters.Select(Function(p) p.Definition.Name & "=" & If(p.StorageType = StorageType.Double, Text(p.AsDouble()), p.AsValueString())))
            Dim lp = TryCast(e.Location, LocationPoint), lc = TryCast(e.Location, LocationCurve)
            If lp IsNot Nothing Then f.Add("Location=" & Text(lp.Point))
            If lc IsNot Nothing Then f.Add("Location=" & Text(lc.Curve.GetEndPoint(0)) & ";" & Text(lc.Curve.GetEndPoint(1)))
            If e.Box IsNot Nothing Then f.Add("BoundingBox=" & Text(e.Box.Min) & ";" & Text(e.Box.Max))
            Return String.Join(vbTab, f)
        End Function

        Private Shared Function Text(d As Double) As String
            Return d.ToString("R", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Text(p As XYZ) As String
            Return Text(p.X) & "," & Text(p.Y) & "," & Text(p.Z)
        End Function

        Private Shared Function Point(s As String) As XYZ
            Dim n = s.Split(","c).Select(Function(t) Double.Parse(t, CultureInfo.InvariantCulture)).ToArray()
            Return New XYZ(n(0), n(1), n(2))
        End Function
    End Class

    Public Class Transaction
        ''' <summary>
        ''' Document and name are ignored and no state is kept: Start and Commit return fixed
        ''' statuses, and model changes made outside a transaction go through. In Revit, changing
        ''' the model with no open transaction throws, and so does starting a transaction twice.
        ''' </summary>
        Public Sub New(document As Document, name As String)
        End Sub

        Public Function Start() As TransactionStatus
            Return TransactionStatus.Started
        End Function

        Public Function Commit() As TransactionStatus
            Return TransactionStatus.Committed
        End Function
    End Class

    ''' <summary>Starts with every element of the document; each filter narrows it in place.</summary>
    Public Class FilteredElementCollector
        Implements IEnumerable(Of Element)
        Private Items As List(Of Element)

        ''' <summary>
        ''' Iteration and ToElements work here with no filter applied. Revit throws an
        ''' InvalidOperationException when elements are taken from a collector that has no filter.
        ''' </summary>
        Public Sub New(document As Document)
            Items = document.Elements.ToList()
        End Sub

        Public Function OfCategory(category As BuiltInCategory) As FilteredElementCollector
            Items = Items.Where(Function(e) e.Category.BuiltIn = category).ToList()
            Return Me
        End Function

        Public Function OfClass(type As Type) As FilteredElementCollector
            Items = Items.Where(AddressOf type.IsInstanceOfType).ToList()
            Return Me
        End Function

        Public Function UnionWith(other As FilteredElementCollector) As FilteredElementCollector
            Items = Items.Union(other.Items).ToList()
            Return Me
        End Function

        Public Function ToElements() As IList(Of Element)
            Return Items.ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Element) Implements IEnumerable(Of Element).GetEnumerator
            Return Items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class ModelPath
        Friend ReadOnly Path As String

        Friend Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class ModelPathUtils
        Public Shared Function ConvertUserVisiblePathToModelPath(userVisiblePath As String) As ModelPath
            Return New ModelPath(userVisiblePath)
        End Function
    End Class

    Public Class RevitLinkOptions
        Public Sub New(isRelative As Boolean)
        End Sub
    End Class

    Public Class RevitLinkLoadResult
        Public Property ElementId As ElementId
    End Class

    Public Class RevitLinkType
        Inherits Element

        ''' <summary>Adds a link type named after the file; throws when the file does not exist.</summary>
        Public Shared Function Create(document As Document, path As ModelPath, options As RevitLinkOptions) As RevitLinkLoadResult
            If Not IO.File.Exists(path.Path) Then Throw New IO.FileNotFoundException("Cannot link a missing file.", path.Path)
            Dim t = document.Add(New RevitLinkType, "RVT Link Types", IO.Path.GetFileName(path.Path))
            Return New RevitLinkLoadResult With {.ElementId = t.Id}
        End Function
    End Class

    Public Class RevitLinkInstance
        Inherits Element

        ''' <summary>Adds an RVT Links element named after the linked file.</summary>
        Public Shared Function Create(document As Document, revitLinkTypeId As ElementId) As RevitLinkInstance
            Dim t = document.Elements.First(Function(e) e.Id.Equals(revitLinkTypeId))
            Return document.Add(New RevitLinkInstance, "RVT Links", t.Name)
        End Function
    End Class

End Namespace
