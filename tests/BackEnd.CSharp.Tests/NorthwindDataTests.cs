/*
 * Runs the generated SOAP client against a service host opened in the test process, backed by a
 * stub read from an XML file beside the test assembly. xUnit builds a new instance of the class
 * for each test, so every test gets its own host, stub and client, and Dispose tears them down.
 * The helpers pair each Begin call with its End call, so every call blocks.
 */
using System;
using System.IO;
using System.Linq;
using System.ServiceModel;
using DataDrivenSL.ServiceReference1;
using Stubs;
using Xunit;

// Mono's configuration system is not safe to load from several threads at once, so the test classes run one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class NorthwindDataTests : IDisposable
{
    private readonly ServiceHost host;
    private readonly NorthwindDataSoapClient client;

    public NorthwindDataTests()
    {
        string address = Hosting.FreeLocalAddress();
        var stub = new NorthwindDataStub(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NorthwindCustomers.xml"));
        host = Hosting.OpenService<INorthwindDataService>(stub, address);
        client = new NorthwindDataSoapClient(new BasicHttpBinding(), new EndpointAddress(address));
    }

    public void Dispose()
    {
        // Abort ends the client channel without the closing exchange that Close would attempt; the
        // host is closed after it.
        client.Abort();
        host.Close();
    }

    private Customer GetCustomer(string id)
    {
        // There is no callback or state; End waits until the reply arrives. The customer is then
        // taken out of the response body, and it is null when the service sent none.
        return client.EndGetCustomer(client.BeginGetCustomer(new GetCustomerRequest(new GetCustomerRequestBody(id)), null, null)).Body.GetCustomerResult;
    }

    private Customer[] GetCustomers()
    {
        return client.EndGetCustomers(client.BeginGetCustomers(new GetCustomersRequest(new GetCustomersRequestBody()), null, null)).Body.GetCustomersResult;
    }

    [Fact]
    public void S1_GetCustomer_ReturnsTheOneWithThatId()
    {
        Customer bravo = GetCustomer("BRAVO");
        Assert.Equal(new[] { "BRAVO", "Bravo Delicatessen", "Ben Cole" }, new[] { bravo.CustomerID, bravo.CompanyName, bravo.ContactName });
    }

    [Fact]
    public void S2_GetCustomers_ReturnsThemAll()
    {
        // Order matters here as well as membership, so the stub must return the customers in this
        // order.
        Assert.Equal(new[] { "ALPHA", "BRAVO", "CHARL" }, GetCustomers().Select(c => c.CustomerID));
    }

    [Fact]
    public void S3_Update_ReplacesTheStoredCustomer()
    {
        var changed = new Customer { CustomerID = "CHARL", CompanyName = "Charlie Supermarket", ContactName = "Carl Dunn" };
        // Both read-backs go through the service again: the second assertion shows the other two
        // customers are unchanged and the list still has three.
        client.EndUpdate(client.BeginUpdate(new UpdateRequest(new UpdateRequestBody(changed)), null, null));
        Assert.Equal("Carl Dunn", GetCustomer("CHARL").ContactName);
        Assert.Equal(new[] { "Alpha Foods", "Bravo Delicatessen", "Charlie Supermarket" }, GetCustomers().Select(c => c.CompanyName));
    }

    [Fact]
    public void UnknownId_GetsNoCustomer()
    {
        Assert.Null(GetCustomer("NOONE"));
    }
}
