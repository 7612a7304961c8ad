' Stand-in for the ribbon control library that frmChanges' designer code builds. Plain classes; nothing shows them.
Namespace System.Windows.Forms
    Public Class RibbonTab
        Public Property Text As String
        Public ReadOnly Property Panels As New List(Of RibbonPanel)
    End Class

    Public Class RibbonPanel
        Public Property Text As String
        Public Property ButtonMoreVisible As Boolean
        Public ReadOnly Property Items As New List(Of RibbonItem)
    End Class

    Public Class RibbonItem
        Public Property Text As String
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Public Property Image As System.Drawing.Image
        Public Property SmallImage As System.Drawing.Image
        ''' <summary>
        ''' Nothing here raises Click, so handlers attached to it never run.
        ''' </summary>
        Public Event Click As EventHandler
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem
    End Class
End Namespace
