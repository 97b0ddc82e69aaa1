' Uses the Nordwind customer client as a caller would, against the endpoint in App.config.
Imports WindowsApplication1.ServiceReference1

Module NordwindExample

    Sub Main()
        Dim client As New NordwindServiceClient()
        client.KundeEinfuegen(New KundenRecord With {.KuCode = "ALFKI", .Firma = "Alfreds Futterkiste", .Kontaktperson = "Maria Anders", .Funktion = "Vertrieb"})
        client.KundeEinfuegen(New KundenRecord With {.KuCode = "BLAUS", .Firma = "Blauer See Delikatessen", .Kontaktperson = "Hanna Moos", .Funktion = "Inhaberin"})
        ' Sends the full BLAUS record again with only Firma changed from the one inserted above,
        ' so the other fields are repeated as they stand.
        client.KundeAktualisieren(New KundenRecord With {.KuCode = "BLAUS", .Firma = "Blauer See Feinkost", .Kontaktperson = "Hanna Moos", .Funktion = "Inhaberin"})
        Show(client)
        ' Show runs before and after this removal so the two listings can be compared.
        client.KundeLoeschen("ALFKI")
        Show(client)
        ' Closing the client ends its channel, so no call may follow it.
        client.Close()
    End Sub

    Private Sub Show(ByVal client As NordwindServiceClient)
        Console.WriteLine("Customers:")
        For Each kunde In client.AlleKundenLaden()
            Console.WriteLine("  {0}  {1}, {2} ({3})", kunde.KuCode, kunde.Firma, kunde.Kontaktperson, kunde.Funktion)
        Next
    End Sub
End Module
