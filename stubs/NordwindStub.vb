' Stand-in for the Nordwind customer service (contract INordwindService,
' src/WindowsApplication1/ServiceReference1). Customers are held in memory by KuCode.
Imports System.ServiceModel
Imports WindowsApplication1.ServiceReference1

Namespace Stubs

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class NordwindStub
        Implements INordwindService

        Private ReadOnly customers As New SortedDictionary(Of String, KundenRecord)

        Public Function AlleKundenLaden() As KundenRecord() Implements INordwindService.AlleKundenLaden
            Return customers.Values.ToArray()
        End Function

        Public Sub KundeEinfuegen(ByVal krec As KundenRecord) Implements INordwindService.KundeEinfuegen
            If customers.ContainsKey(krec.KuCode) Then Throw New FaultException("Customer " & krec.KuCode & " exists already.")
            customers.Add(krec.KuCode, krec)
        End Sub

        Public Sub KundeAktualisieren(ByVal krec As KundenRecord) Implements INordwindService.KundeAktualisieren
            RequireKnown(krec.KuCode)
            customers(krec.KuCode) = krec
        End Sub

        Public Sub KundeLoeschen(ByVal kcode As String) Implements INordwindService.KundeLoeschen
            RequireKnown(kcode)
            customers.Remove(kcode)
        End Sub

        Private Sub RequireKnown(ByVal kcode As String)
            If kcode Is Nothing OrElse Not customers.ContainsKey(kcode) Then Throw New FaultException("No customer " & kcode & ".")
        End Sub
    End Class
End Namespace
