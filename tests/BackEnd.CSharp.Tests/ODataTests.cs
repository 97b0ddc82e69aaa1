/*
 * Drives the generated data service clients against two stubs, one for the photo model and one for
 * the Northwind model, each listening on its own free local address. xUnit builds a new instance
 * of the class for each test, so every test starts with empty fresh stubs, seeds them through the
 * client's AddTo and SaveChanges calls, and reads the data back through a second context. The last
 * test checks that refused requests reach the caller as client exceptions that carry the HTTP
 * status.
 */
using System;
using System.Data.Services.Client;
using System.Linq;
using AdoNetDataServices.ServiceReference1;
using SilverlightApplication10.ServiceReference1;
using Stubs;
using Xunit;

public class ODataTests : IDisposable
{
    /// <summary>
    /// Field initializers run before the constructor body, so both roots exist when the stubs are
    /// built from them.
    /// </summary>
    private readonly Uri photoRoot = new Uri(Hosting.FreeLocalAddress());
    private readonly Uri northwindRoot = new Uri(Hosting.FreeLocalAddress());
    private readonly ODataStub photoStub;
    private readonly ODataStub northwindStub;

    public ODataTests()
    {
        photoStub = new ODataStub(photoRoot.AbsoluteUri, "PhotoModel", typeof(PhotoEntities));
        northwindStub = new ODataStub(northwindRoot.AbsoluteUri, "NorthwindModel", typeof(NorthwindEntities));
    }

    public void Dispose()
    {
        photoStub.Dispose();
        northwindStub.Dispose();
    }

    private void AddTwoPhotos()
    {
        var context = new PhotoEntities(photoRoot);
        context.AddToPhotos(new Photos { Id = 1, name = "Beach", path = "/p/beach.jpg", context = "holiday", type = "jpg", Tag = "sea" });
        // context and Tag are left unset, so they come back null.
        context.AddToPhotos(new Photos { Id = 2, name = "Hill", path = "/p/hill.png", type = "png" });
        context.SaveChanges();
    }

    [Fact]
    public void P1_AddToPhotos_ThenSaveChanges_StoresThePhotos()
    {
        AddTwoPhotos();
        // A new context is used, so the entities read back come from the service and not from the
        // ones the adding context still tracks.
        Assert.Equal(new[] { 1, 2 }, new PhotoEntities(photoRoot).Photos.ToList().Select(p => p.Id));
    }

    [Fact]
    public void P2_Photos_ReadsEveryPropertyBack()
    {
        AddTwoPhotos();
        var photos = new PhotoEntities(photoRoot).Photos.ToList();
        // string.Join writes a null as an empty string, so Hill's unset context and Tag give the
        // empty fields in "Hill|/p/hill.png||png|".
        Assert.Equal(new[] { "Beach|/p/beach.jpg|holiday|jpg|sea", "Hill|/p/hill.png||png|" },
            photos.Select(p => string.Join("|", p.name, p.path, p.context, p.type, p.Tag)));
    }

    private void AddToEachSet()
    {
        var context = new NorthwindEntities(northwindRoot);
        // Each pass adds one entity to each of the eleven sets, with keys and values built from i.
        // The single SaveChanges after the loop sends all 22 inserts.
        for (int i = 1; i <= 2; i++)
        {
            context.AddToCategories(new Categories { CategoryID = i, CategoryName = "Category " + i, Picture = new byte[] { 1, (byte)i } });
            context.AddToCustomerDemographics(new CustomerDemographics { CustomerTypeID = "T" + i, CustomerDesc = "Type " + i });
            context.AddToCustomers(Customers.CreateCustomers("Company " + i, "CUST" + i));
            context.AddToEmployees(new Employees { EmployeeID = i, FirstName = "First " + i, LastName = "Last " + i, HireDate = new DateTime(2020, 1, i) });
            context.AddToOrder_Details(Order_Details.CreateOrder_Details(0.5f, 10, i, (short)(i * 3), 9.99m * i));
            context.AddToOrders(new Orders { OrderID = i, ShipName = "Ship " + i, Freight = 1.5m * i });
            context.AddToProducts(new Products { ProductID = i, ProductName = "Product " + i, Discontinued = i == 2, UnitsInStock = (short)(i * 10) });
            context.AddToRegion(new Region { RegionID = i, RegionDescription = "Region " + i });
            context.AddToShippers(new Shippers { ShipperID = i, CompanyName = "Shipper " + i });
            context.AddToSuppliers(new Suppliers { SupplierID = i, CompanyName = "Supplier " + i, HomePage = "http://supplier" + i + ".example" });
            context.AddToTerritories(new Territories { TerritoryID = "TER" + i, TerritoryDescription = "Territory " + i });
        }
        context.SaveChanges();
    }

    [Fact]
    public void A1_AddToEachSet_ThenSaveChanges_StoresTwoEntitiesInEach()
    {
        AddToEachSet();
        var context = new NorthwindEntities(northwindRoot);
        // The eleven counts sit in one array, so a failure shows every set's count at once. Each
        // ToList sends its own query.
        Assert.Equal(new[] { 2, 2, 2, 2, 2, 2, 2, 2, 2, 2, 2 }, new[] {
            context.Categories.ToList().Count, context.CustomerDemographics.ToList().Count, context.Customers.ToList().Count,
            context.Employees.ToList().Count, context.Order_Details.ToList().Count, context.Orders.ToList().Count,
            context.Products.ToList().Count, context.Region.ToList().Count, context.Shippers.ToList().Count,
            context.Suppliers.ToList().Count, context.Territories.ToList().Count });
    }

    [Fact]
    public void A2_EachSet_ReadsItsEntitiesBackWithTheirValues()
    {
        AddToEachSet();
        var context = new NorthwindEntities(northwindRoot);
        // Index 1 depends on the order the service returns and is expected to be the entity added
        // with i = 2, whose Picture is { 1, (byte)2 }.
        Assert.Equal(new byte[] { 1, 2 }, context.Categories.ToList()[1].Picture);
        Assert.Equal(new[] { "Type 1", "Type 2" }, context.CustomerDemographics.ToList().Select(c => c.CustomerDesc));
        Assert.Equal(new[] { "CUST1", "CUST2" }, context.Customers.ToList().Select(c => c.CustomerID));
        Assert.Equal(new DateTime(2020, 1, 2), context.Employees.ToList()[1].HireDate);
        // The test expects UnitPrice to equal 9.99m * i, which gives 9.99 and 19.98. Freight, 1.5m
        // * i, gives 1.5 and 3.0, and Discontinued, i == 2, gives false then true.
        Assert.Equal(new[] { 9.99m, 19.98m }, context.Order_Details.ToList().Select(d => d.UnitPrice));
        Assert.Equal(new decimal?[] { 1.5m, 3.0m }, context.Orders.ToList().Select(o => o.Freight));
        Assert.Equal(new[] { false, true }, context.Products.ToList().Select(p => p.Discontinued));
        Assert.Equal(new[] { "Region 1", "Region 2" }, context.Region.ToList().Select(r => r.RegionDescription));
        Assert.Equal(new[] { "Shipper 1", "Shipper 2" }, context.Shippers.ToList().Select(s => s.CompanyName));
        Assert.Equal("http://supplier2.example", context.Suppliers.ToList()[1].HomePage);
        Assert.Equal(new[] { "TER1", "TER2" }, context.Territories.ToList().Select(t => t.TerritoryID));
    }

    [Fact]
    public void RefusedRequests_ReachTheCallerWithTheirStatus()
    {
        AddTwoPhotos();
        var context = new PhotoEntities(photoRoot);
        // A relative Uri is resolved against the context's base root, so this asks for the photo
        // with key 2.
        Assert.Equal("Hill", context.Execute<Photos>(new Uri("Photos(2)", UriKind.Relative)).Single().name);
        // ToList is inside the lambda, so an error raised while the results are read is caught as
        // well. The status sits on the inner DataServiceClientException.
        var missing = Assert.Throws<DataServiceQueryException>(() => context.Execute<Photos>(new Uri("Photos(99)", UriKind.Relative)).ToList());
        Assert.Equal(404, ((DataServiceClientException)missing.InnerException).StatusCode);
        // The Where clause is translated into a filter in the request URI, and the test expects
        // the stub to refuse it with 501.
        var filtered = Assert.Throws<DataServiceQueryException>(() => context.Photos.Where(p => p.name == "Hill").ToList());
        Assert.Equal(501, ((DataServiceClientException)filtered.InnerException).StatusCode);
        // Key 1 was already stored by AddTwoPhotos, so the insert is expected to be refused with
        // 409, raised from SaveChanges as a DataServiceRequestException.
        context.AddToPhotos(new Photos { Id = 1, name = "Again" });
        var taken = Assert.Throws<DataServiceRequestException>(() => context.SaveChanges());
        Assert.Equal(409, ((DataServiceClientException)taken.InnerException).StatusCode);
    }
}
