Imports System.ServiceModel

' Mono's configuration system is not safe to load from several threads at once, so the test classes run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Opens a stand-in in-process on a free port of 127.0.0.1 for one test class.
Public Class StandIn(Of TContract)
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly host As ServiceHost

    Public Sub New(ByVal service As Object)
        Address = Stubs.FreeLocalAddress()
        host = Stubs.OpenService(Of TContract)(service, Address)
    End Sub

    Public Function Endpoint() As EndpointAddress
        Return New EndpointAddress(Address)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Close()
    End Sub
End Class
