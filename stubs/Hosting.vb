' Part of the stand-ins: opens one stand-in service object on BasicHttpBinding at an address.
Imports System.Net
Imports System.Net.Sockets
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

        ''' <summary>An address on a port of 127.0.0.1 that is free now, for a stand-in opened in-process.</summary>
        Public Function FreeLocalAddress() As String
            Dim listener As New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
            listener.Stop()
            Return "http://127.0.0.1:" & port & "/"
        End Function
    End Module
End Namespace
