' The stand-in host: serves every stand-in on 127.0.0.1 at the addresses in App.config until it is stopped.
Imports System.Configuration
Imports WindowsApplication1.ServiceReference1

Namespace Stubs

    Public Module Program

        Public Sub Main()
            Dim settings = ConfigurationManager.AppSettings
            OpenService(Of INordwindService)(New NordwindStub(), settings("NordwindAddress"))
            OpenService(Of DataAccess.ServiceReference1.IUserServices)(New DataAccessUserServicesStub(), settings("DataAccessUserServicesAddress"))
            OpenService(Of Matab_Managment.ServiceReference1.SendSoap)(New SmsStub(settings("SmsAccounts")), settings("SmsAddress"))
            OpenService(Of RecipeHolder.ServiceReference1.IUserServices)(New RecipeHolderUserServicesStub(), settings("RecipeHolderUserServicesAddress"))
            OpenService(Of INorthwindDataService)(New NorthwindDataStub(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NorthwindCustomers.xml")), settings("NorthwindDataAddress"))
            Dim odata = {New ODataStub(settings("AutenticacioAddress"), "AutenticacioModel", GetType(CampusNET.ServiceReference1.AutenticacioEntities)),
                         New ODataStub(settings("PhotoAddress"), "PhotoModel", GetType(SilverlightApplication10.ServiceReference1.PhotoEntities)),
                         New ODataStub(settings("NorthwindAddress"), "NorthwindModel", GetType(AdoNetDataServices.ServiceReference1.NorthwindEntities))}
            Console.WriteLine("Stand-ins are listening; stop the process to end them.")
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Sub
    End Module
End Namespace
