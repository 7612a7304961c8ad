''' <summary>
''' The licence state. ActiveLic is True only when the licence server grants a licence.
''' </summary>
Public Module Licensing
    Public ActiveLic As Boolean

    ''' <summary>Asks the licence server for a licence of this machine and keeps its answer.</summary>
    Public Sub CheckL()
        ActiveLic = LicenceServer.Server.RequestLicence("ZenveTro", Environment.MachineName)
    End Sub
End Module
