Imports System.Net
Imports System.Net.Sockets
Imports System.ServiceModel

' Opens a stand-in in-process on a free port of 127.0.0.1 for one test class.
Public Class StandIn(Of TContract)
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly host As ServiceHost

    Public Sub New(ByVal service As Object)
        Address = FreeAddress()
        host = Stubs.OpenService(Of TContract)(service, Address)
    End Sub

    Public Shared Function FreeAddress() As String
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    Public Function Endpoint() As EndpointAddress
        Return New EndpointAddress(Address)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Close()
    End Sub
End Class
