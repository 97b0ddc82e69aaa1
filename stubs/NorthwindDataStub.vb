' Stand-in for the DataDrivenSL Northwind customer service (contract NorthwindDataSoap,
' src/DataDrivenSL/ServiceReference1). Its customers come from a data file, NorthwindCustomers.xml,
' and are held in memory from then on.
Imports System.ServiceModel
Imports System.Xml.Linq
Imports DataDrivenSL.ServiceReference1

Namespace Stubs

    ''' <summary>The service's side of NorthwindDataSoap: the same actions and messages, answered at once.</summary>
    <ServiceContract(Name:="NorthwindDataSoap", [Namespace]:="http://service.example/DataDrivenSL/")>
    Public Interface INorthwindDataService

        <OperationContract(Action:="http://service.example/DataDrivenSL/GetCustomer", ReplyAction:="*")>
        Function GetCustomer(ByVal request As GetCustomerRequest) As GetCustomerResponse

        <OperationContract(Action:="http://service.example/DataDrivenSL/GetCustomers", ReplyAction:="*")>
        Function GetCustomers(ByVal request As GetCustomersRequest) As GetCustomersResponse

        <OperationContract(Action:="http://service.example/DataDrivenSL/Update", ReplyAction:="*")>
        Function Update(ByVal request As UpdateRequest) As UpdateResponse
    End Interface

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class NorthwindDataStub
        Implements INorthwindDataService

        Private ReadOnly customers As New List(Of Customer)

        Public Sub New(ByVal dataFile As String)
            For Each c In XDocument.Load(dataFile).Root.Elements("Customer")
                customers.Add(New Customer With {.CustomerID = c.@CustomerID, .CompanyName = c.@CompanyName, .ContactName = c.@ContactName})
            Next
        End Sub

        Public Function GetCustomer(ByVal request As GetCustomerRequest) As GetCustomerResponse Implements INorthwindDataService.GetCustomer
            Return New GetCustomerResponse(New GetCustomerResponseBody(customers.Find(Function(c) c.CustomerID = request.Body.customerID)))
        End Function

        Public Function GetCustomers(ByVal request As GetCustomersRequest) As GetCustomersResponse Implements INorthwindDataService.GetCustomers
            Return New GetCustomersResponse(New GetCustomersResponseBody(customers.ToArray()))
        End Function

        Public Function Update(ByVal request As UpdateRequest) As UpdateResponse Implements INorthwindDataService.Update
            Dim index = customers.FindIndex(Function(c) c.CustomerID = request.Body.customer.CustomerID)
            If index >= 0 Then customers(index) = request.Body.customer
            Return New UpdateResponse(New UpdateResponseBody())
        End Function
    End Class
End Namespace
