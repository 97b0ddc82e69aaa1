Imports System.ServiceModel
Imports Stubs
Imports WindowsApplication1.ServiceReference1
Imports Xunit

''' <summary>
''' xUnit makes a new instance per test, so every test starts with a new NordwindStub holding no
''' customers.
''' </summary>
Public Class NordwindTests
    Implements IDisposable

    Private ReadOnly standIn As New StandIn(Of INordwindService)(New NordwindStub())
    Private ReadOnly client As New NordwindServiceClient(New BasicHttpBinding(), standIn.Endpoint())

    Private Shared Function Kunde(ByVal code As String, ByVal firma As String) As KundenRecord
        ' Kontaktperson is derived from the code, so N1 can expect "Kontakt BLAUS" for the second
        ' customer without storing it anywhere.
        Return New KundenRecord With {.KuCode = code, .Firma = firma, .Kontaktperson = "Kontakt " & code, .Funktion = "Inhaber"}
    End Function

    Private Sub AddTwoCustomers()
        client.KundeEinfuegen(Kunde("ALFKI", "Alfreds"))
        client.KundeEinfuegen(Kunde("BLAUS", "Blauer See"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The client is aborted first, without the close handshake, and only then is the StandIn
        ' that serves its endpoint disposed.
        client.Abort()
        standIn.Dispose()
    End Sub

    <Fact>
    Public Sub N1_AlleKundenLaden_ReturnsEveryCustomer()
        AddTwoCustomers()
        Dim all = client.AlleKundenLaden()
        ' The expected order ALFKI, BLAUS is the order in which AddTwoCustomers inserted them.
        Assert.Equal({"ALFKI", "BLAUS"}, all.Select(Function(k) k.KuCode))
        Assert.Equal("Kontakt BLAUS", all(1).Kontaktperson)
    End Sub

    <Fact>
    Public Sub N2_KundeEinfuegen_AddsTheCustomer_AndRefusesATakenCode()
        AddTwoCustomers()
        Assert.Throws(Of FaultException)(Sub() client.KundeEinfuegen(Kunde("ALFKI", "Doppelt")))
        Assert.Equal({"Alfreds", "Blauer See"}, client.AlleKundenLaden().Select(Function(k) k.Firma))
    End Sub

    <Fact>
    Public Sub N3_KundeAktualisieren_ReplacesTheCustomerWithThatCode()
        AddTwoCustomers()
        ' The update is matched by KuCode only; the expected result keeps the customer in its
        ' place and replaces its Firma.
        client.KundeAktualisieren(Kunde("BLAUS", "Blauer See Delikatessen"))
        Assert.Equal({"Alfreds", "Blauer See Delikatessen"}, client.AlleKundenLaden().Select(Function(k) k.Firma))
    End Sub

    <Fact>
    Public Sub N4_KundeLoeschen_RemovesOnlyThatCustomer()
        AddTwoCustomers()
        client.KundeLoeschen("ALFKI")
        Assert.Equal({"BLAUS"}, client.AlleKundenLaden().Select(Function(k) k.KuCode))
    End Sub

    <Fact>
    Public Sub UnknownCode_ReachesTheCallerAsFault()
        client.KundeEinfuegen(Kunde("ALFKI", "Alfreds"))
        ' One customer is stored so the store isn't empty; both deleting and updating a code that
        ' is not there are expected to fault rather than do nothing.
        Assert.Throws(Of FaultException)(Sub() client.KundeLoeschen("NOPE"))
        Assert.Throws(Of FaultException)(Sub() client.KundeAktualisieren(Kunde("NOPE", "Niemand")))
    End Sub
End Class
