' Stand-in for the maker's licence server, which cannot be had here.
' It refuses every licence request, always; nothing can make it grant one.
Namespace LicenceServer
    Public Module Server
        ''' <summary>Asks for a licence of the product on this machine. The answer is always a refusal.</summary>
        Public Function RequestLicence(product As String, machine As String) As Boolean
            Return False
        End Function
    End Module
End Namespace
