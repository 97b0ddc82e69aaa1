' Part of the stand-ins: opens one stand-in service object on BasicHttpBinding at an address.
Imports System.ServiceModel

Namespace Stubs

    Public Module Hosting

        ''' <summary>
        ''' Serves the given service object (marked InstanceContextMode.Single) for the contract
        ''' TContract at the address until the returned host is closed.
        ''' </summary>
        Public Function OpenService(Of TContract)(ByVal service As Object, ByVal address As String) As ServiceHost
            Dim host As New ServiceHost(service, New Uri(address))
            host.AddServiceEndpoint(GetType(TContract), New BasicHttpBinding(), "")
            host.Open()
            Return host
        End Function
    End Module
End Namespace
