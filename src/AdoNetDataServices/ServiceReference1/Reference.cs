namespace AdoNetDataServices.ServiceReference1 {
    /// <summary>
    /// There are no comments for NorthwindEntities in the schema.
    /// </summary>
    public class NorthwindEntities : global::System.Data.Services.Client.DataServiceContext {
        private global::System.Data.Services.Client.DataServiceQuery<Categories> _Categories;
        private global::System.Data.Services.Client.DataServiceQuery<CustomerDemographics> _CustomerDemographics;
        private global::System.Data.Services.Client.DataServiceQuery<Customers> _Customers;
        private global::System.Data.Services.Client.DataServiceQuery<Employees> _Employees;
        private global::System.Data.Services.Client.DataServiceQuery<Order_Details> _Order_Details;
        private global::System.Data.Services.Client.DataServiceQuery<Orders> _Orders;
        private global::System.Data.Services.Client.DataServiceQuery<Products> _Products;
        private global::System.Data.Services.Client.DataServiceQuery<Region> _Region;
        private global::System.Data.Services.Client.DataServiceQuery<Shippers> _Shippers;
        private global::System.Data.Services.Client.DataServiceQuery<Suppliers> _Suppliers;
        private global::System.Data.Services.Client.DataServiceQuery<Territories> _Territories;
        private static string ROOTNAMESPACE;

        /// <summary>
        /// Runs once per application domain, before the first use of the type. Both resolvers
        /// depend on the prefix it computes.
        /// </summary>
        static NorthwindEntities() {
            // Keeps everything before the last "ServiceReference1" in this class's namespace,
            // including the trailing dot. For example, "AdoNetDataServices.ServiceReference1"
            // gives "AdoNetDataServices.". If the namespace no longer contains
            // "ServiceReference1", LastIndexOf returns -1 and Remove throws. That failure happens
            // inside the static constructor, so the class becomes unusable. Renaming the namespace
            // therefore breaks both name resolvers.
            ROOTNAMESPACE = typeof(NorthwindEntities).Namespace.Remove(typeof(NorthwindEntities).Namespace.LastIndexOf("ServiceReference1"));
        }
        /// <summary>
        /// Initialize a new NorthwindEntities object.
        /// </summary>
        public NorthwindEntities(global::System.Uri serviceRoot) : 
                base(serviceRoot) {
            // Serialization uses this hook to turn a local entity class into the type name it
            // sends to the service. Without it, the service would receive local .NET type names.
            this.ResolveName = new global::System.Func<global::System.Type, string>(this.ResolveNameFromType);
            // Materialization uses this hook to turn a type name from the service back into a
            // local class. Without it, returned entities would not map to the classes in this
            // namespace.
            this.ResolveType = new global::System.Func<string, global::System.Type>(this.ResolveTypeFromName);
        }
        /// <summary>
        /// Maps names in the "NorthwindModel" model namespace to classes in this assembly. Any
        /// other name gives null.
        /// </summary>
        protected System.Type ResolveTypeFromName(string typeName) {
            // The prefix test ignores case, but the type lookup below is case-sensitive. A name
            // that matches the prefix only by case can pass this test and still fail the lookup.
            if (typeName.StartsWith("NorthwindModel", global::System.StringComparison.OrdinalIgnoreCase)) {
                // Substring(14) drops exactly the 14 characters of "NorthwindModel" and keeps the
                // dot that follows. For example, "NorthwindModel.Orders" becomes ".Orders", and
                // the result is "AdoNetDataServices.ServiceReference1.Orders". The true argument
                // makes a missing class throw instead of returning null, so a service type with no
                // local class fails the load. If the model namespace prefix changes, the 14 must
                // change with it.
                return this.GetType().Assembly.GetType(string.Concat(ROOTNAMESPACE + "ServiceReference1", typeName.Substring(14)), true);
            }
            // Null leaves names from any other namespace unresolved by this context.
            return null;
        }
        /// <summary>
        /// This is the reverse of ResolveTypeFromName. A class in this namespace is sent as
        /// "NorthwindModel." plus its simple name. For example, Orders is sent as
        /// "NorthwindModel.Orders".
        /// </summary>
        protected string ResolveNameFromType(System.Type clientType) {
            // The namespace must equal the computed one exactly, apart from case; types in
            // sub-namespaces do not match. A type with no namespace has a null Namespace, so this
            // call throws for it.
            if (clientType.Namespace.Equals(ROOTNAMESPACE + "ServiceReference1", global::System.StringComparison.OrdinalIgnoreCase)) {
                // Only the simple class name is used, so the local class name must equal the
                // model's entity type name.
                return "NorthwindModel." + clientType.Name;
            }
            // Types outside this namespace get no name from this resolver.
            return null;
        }
        /// <summary>
        /// There are no comments for Categories in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Categories> Categories {
            get {
                // The query is created on first access and then reused for the life of this
                // context. Every later read returns the same query object.
                if ((this._Categories == null)) {
                    // The string must match the service's entity set name exactly, because it
                    // becomes part of the request address.
                    this._Categories = base.CreateQuery<Categories>("Categories");
                }
                return this._Categories;
            }
        }
        /// <summary>
        /// There are no comments for CustomerDemographics in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<CustomerDemographics> CustomerDemographics {
            get {
                if ((this._CustomerDemographics == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._CustomerDemographics = base.CreateQuery<CustomerDemographics>("CustomerDemographics");
                }
                return this._CustomerDemographics;
            }
        }
        /// <summary>
        /// There are no comments for Customers in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Customers> Customers {
            get {
                if ((this._Customers == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Customers = base.CreateQuery<Customers>("Customers");
                }
                return this._Customers;
            }
        }
        /// <summary>
        /// There are no comments for Employees in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Employees> Employees {
            get {
                if ((this._Employees == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Employees = base.CreateQuery<Employees>("Employees");
                }
                return this._Employees;
            }
        }
        /// <summary>
        /// There are no comments for Order_Details in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Order_Details> Order_Details {
            get {
                if ((this._Order_Details == null)) {
                    // The underscore is part of the entity set name and must match the service.
                    this._Order_Details = base.CreateQuery<Order_Details>("Order_Details");
                }
                return this._Order_Details;
            }
        }
        /// <summary>
        /// There are no comments for Orders in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Orders> Orders {
            get {
                if ((this._Orders == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Orders = base.CreateQuery<Orders>("Orders");
                }
                return this._Orders;
            }
        }
        /// <summary>
        /// There are no comments for Products in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Products> Products {
            get {
                if ((this._Products == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Products = base.CreateQuery<Products>("Products");
                }
                return this._Products;
            }
        }
        /// <summary>
        /// There are no comments for Region in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Region> Region {
            get {
                if ((this._Region == null)) {
                    // This set name is singular, unlike most of the others, and must stay as the
                    // service names it.
                    this._Region = base.CreateQuery<Region>("Region");
                }
                return this._Region;
            }
        }
        /// <summary>
        /// There are no comments for Shippers in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Shippers> Shippers {
            get {
                if ((this._Shippers == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Shippers = base.CreateQuery<Shippers>("Shippers");
                }
                return this._Shippers;
            }
        }
        /// <summary>
        /// There are no comments for Suppliers in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Suppliers> Suppliers {
            get {
                if ((this._Suppliers == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Suppliers = base.CreateQuery<Suppliers>("Suppliers");
                }
                return this._Suppliers;
            }
        }
        /// <summary>
        /// There are no comments for Territories in the schema.
        /// </summary>
        public global::System.Data.Services.Client.DataServiceQuery<Territories> Territories {
            get {
                if ((this._Territories == null)) {
                    // The entity set name must match the service exactly. The query is built once
                    // per context.
                    this._Territories = base.CreateQuery<Territories>("Territories");
                }
                return this._Territories;
            }
        }
        /// <summary>
        /// There are no comments for Categories in the schema.
        /// </summary>
        public void AddToCategories(Categories categories) {
            // This only starts tracking the object as a new entity in the "Categories" set.
            // Nothing is sent to the service until SaveChanges is called on this context. The set
            // name must match the query property above.
            base.AddObject("Categories", categories);
        }
        /// <summary>
        /// There are no comments for CustomerDemographics in the schema.
        /// </summary>
        public void AddToCustomerDemographics(CustomerDemographics customerDemographics) {
            // Tracks the object for insert into "CustomerDemographics". The insert is sent only on
            // SaveChanges.
            base.AddObject("CustomerDemographics", customerDemographics);
        }
        /// <summary>
        /// There are no comments for Customers in the schema.
        /// </summary>
        public void AddToCustomers(Customers customers) {
            // Tracks the object for insert into "Customers". The insert is sent only on
            // SaveChanges.
            base.AddObject("Customers", customers);
        }
        /// <summary>
        /// There are no comments for Employees in the schema.
        /// </summary>
        public void AddToEmployees(Employees employees) {
            // Tracks the object for insert into "Employees". The insert is sent only on
            // SaveChanges.
            base.AddObject("Employees", employees);
        }
        /// <summary>
        /// There are no comments for Order_Details in the schema.
        /// </summary>
        public void AddToOrder_Details(Order_Details order_Details) {
            // Tracks the object for insert into "Order_Details". The insert is sent only on
            // SaveChanges.
            base.AddObject("Order_Details", order_Details);
        }
        /// <summary>
        /// There are no comments for Orders in the schema.
        /// </summary>
        public void AddToOrders(Orders orders) {
            // Tracks the object for insert into "Orders". The insert is sent only on SaveChanges.
            base.AddObject("Orders", orders);
        }
        /// <summary>
        /// There are no comments for Products in the schema.
        /// </summary>
        public void AddToProducts(Products products) {
            // Tracks the object for insert into "Products". The insert is sent only on
            // SaveChanges.
            base.AddObject("Products", products);
        }
        /// <summary>
        /// There are no comments for Region in the schema.
        /// </summary>
        public void AddToRegion(Region region) {
            // Tracks the object for insert into "Region". The set name is singular here.
            base.AddObject("Region", region);
        }
        /// <summary>
        /// There are no comments for Shippers in the schema.
        /// </summary>
        public void AddToShippers(Shippers shippers) {
            // Tracks the object for insert into "Shippers". The insert is sent only on
            // SaveChanges.
            base.AddObject("Shippers", shippers);
        }
        /// <summary>
        /// There are no comments for Suppliers in the schema.
        /// </summary>
        public void AddToSuppliers(Suppliers suppliers) {
            // Tracks the object for insert into "Suppliers". The insert is sent only on
            // SaveChanges.
            base.AddObject("Suppliers", suppliers);
        }
        /// <summary>
        /// There are no comments for Territories in the schema.
        /// </summary>
        public void AddToTerritories(Territories territories) {
            // Tracks the object for insert into "Territories". The insert is sent only on
            // SaveChanges.
            base.AddObject("Territories", territories);
        }
    }
    /// <summary>
    /// There are no comments for Categories in the schema.
    /// </summary>
    /// <KeyProperties>
    /// CategoryID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("CategoryID")]
    public class Categories {
        private int _CategoryID;
        private string _CategoryName;
        private string _Description;
        private byte[] _Picture;
        private global::System.Collections.ObjectModel.Collection<Products> _Products;

        /// <summary>
        /// Initialize a new Categories object.
        /// </summary>
        public Categories() {
            // The collection starts empty rather than null, so callers can add related products
            // without a null check.
            this._Products = new global::System.Collections.ObjectModel.Collection<Products>();
        }
        /// <summary>
        /// Create a new Categories object.
        /// </summary>
        /// <param name="categoryID">Initial value of CategoryID.</param>
        /// <param name="categoryName">Initial value of CategoryName.</param>
        public static Categories CreateCategories(int categoryID, string categoryName) {
            // Only the fields passed in are set. Every other field keeps its default: null for
            // strings and the array, and an empty collection.
            Categories categories = new Categories();
            categories.CategoryID = categoryID;
            categories.CategoryName = categoryName;
            return categories;
        }
        /// <remarks>
        /// There are no comments for Property CategoryID in the schema.
        /// </remarks>
        public int CategoryID {
            get {
                return this._CategoryID;
            }
            set {
                this._CategoryID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property CategoryName in the schema.
        /// </remarks>
        public string CategoryName {
            get {
                return this._CategoryName;
            }
            set {
                this._CategoryName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Description in the schema.
        /// </remarks>
        public string Description {
            get {
                return this._Description;
            }
            set {
                this._Description = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Picture in the schema.
        /// </remarks>
        public byte[] Picture {
            get {
                // Each read returns a new copy, so changing the returned array never changes the
                // stored bytes. A null value stays null.
                if ((this._Picture != null)) {
                    return ((byte[])(this._Picture.Clone()));
                }
                else {
                    return null;
                }
            }
            set {
                // The setter keeps the array it is given rather than a copy. Later changes to that
                // same array show through in this object.
                this._Picture = value;
            }
        }
        /// <remarks>
        /// There are no comments for Products in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Products> Products {
            get {
                return this._Products;
            }
            set {
                // A null assignment is ignored and the current collection is kept. After
                // construction this property is therefore never null.
                if ((value != null)) {
                    this._Products = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for CustomerDemographics in the schema.
    /// </summary>
    /// <KeyProperties>
    /// CustomerTypeID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("CustomerTypeID")]
    public class CustomerDemographics {
        private string _CustomerDesc;
        private string _CustomerTypeID;
        private global::System.Collections.ObjectModel.Collection<Customers> _Customers;

        /// <summary>
        /// Initialize a new CustomerDemographics object.
        /// </summary>
        public CustomerDemographics() {
            // The collection starts empty rather than null. The string key CustomerTypeID stays
            // null until it is set.
            this._Customers = new global::System.Collections.ObjectModel.Collection<Customers>();
        }
        /// <summary>
        /// Create a new CustomerDemographics object.
        /// </summary>
        /// <param name="customerTypeID">Initial value of CustomerTypeID.</param>
        public static CustomerDemographics CreateCustomerDemographics(string customerTypeID) {
            // Only the key is set. CustomerDesc stays null.
            CustomerDemographics customerDemographics = new CustomerDemographics();
            customerDemographics.CustomerTypeID = customerTypeID;
            return customerDemographics;
        }
        /// <remarks>
        /// There are no comments for Property CustomerDesc in the schema.
        /// </remarks>
        public string CustomerDesc {
            get {
                return this._CustomerDesc;
            }
            set {
                this._CustomerDesc = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property CustomerTypeID in the schema.
        /// </remarks>
        public string CustomerTypeID {
            get {
                return this._CustomerTypeID;
            }
            set {
                this._CustomerTypeID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Customers in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Customers> Customers {
            get {
                return this._Customers;
            }
            set {
                // A null assignment is ignored, so this collection is never null.
                if ((value != null)) {
                    this._Customers = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Customers in the schema.
    /// </summary>
    /// <KeyProperties>
    /// CustomerID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("CustomerID")]
    public class Customers {
        private string _Address;
        private string _City;
        private string _CompanyName;
        private string _ContactName;
        private string _ContactTitle;
        private string _Country;
        private string _CustomerID;
        private string _Fax;
        private string _Phone;
        private string _PostalCode;
        private string _Region;
        private global::System.Collections.ObjectModel.Collection<Orders> _Orders;
        private global::System.Collections.ObjectModel.Collection<CustomerDemographics> _CustomerDemographics;

        /// <summary>
        /// Initialize a new Customers object.
        /// </summary>
        public Customers() {
            // Both navigation collections start empty rather than null.
            this._Orders = new global::System.Collections.ObjectModel.Collection<Orders>();
            this._CustomerDemographics = new global::System.Collections.ObjectModel.Collection<CustomerDemographics>();
        }
        /// <summary>
        /// Create a new Customers object.
        /// </summary>
        /// <param name="companyName">Initial value of CompanyName.</param>
        /// <param name="customerID">Initial value of CustomerID.</param>
        public static Customers CreateCustomers(string companyName, string customerID) {
            // Only the company name and the string key are set. All other fields stay null.
            Customers customers = new Customers();
            customers.CompanyName = companyName;
            customers.CustomerID = customerID;
            return customers;
        }
        /// <remarks>
        /// There are no comments for Property Address in the schema.
        /// </remarks>
        public string Address {
            get {
                return this._Address;
            }
            set {
                this._Address = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property City in the schema.
        /// </remarks>
        public string City {
            get {
                return this._City;
            }
            set {
                this._City = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property CompanyName in the schema.
        /// </remarks>
        public string CompanyName {
            get {
                return this._CompanyName;
            }
            set {
                this._CompanyName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ContactName in the schema.
        /// </remarks>
        public string ContactName {
            get {
                return this._ContactName;
            }
            set {
                this._ContactName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ContactTitle in the schema.
        /// </remarks>
        public string ContactTitle {
            get {
                return this._ContactTitle;
            }
            set {
                this._ContactTitle = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Country in the schema.
        /// </remarks>
        public string Country {
            get {
                return this._Country;
            }
            set {
                this._Country = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property CustomerID in the schema.
        /// </remarks>
        public string CustomerID {
            get {
                return this._CustomerID;
            }
            set {
                this._CustomerID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Fax in the schema.
        /// </remarks>
        public string Fax {
            get {
                return this._Fax;
            }
            set {
                this._Fax = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Phone in the schema.
        /// </remarks>
        public string Phone {
            get {
                return this._Phone;
            }
            set {
                this._Phone = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property PostalCode in the schema.
        /// </remarks>
        public string PostalCode {
            get {
                return this._PostalCode;
            }
            set {
                this._PostalCode = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Region in the schema.
        /// </remarks>
        public string Region {
            get {
                return this._Region;
            }
            set {
                this._Region = value;
            }
        }
        /// <remarks>
        /// There are no comments for Orders in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Orders> Orders {
            get {
                return this._Orders;
            }
            set {
                // A null assignment is ignored, so Orders is never null.
                if ((value != null)) {
                    this._Orders = value;
                }
            }
        }
        /// <remarks>
        /// There are no comments for CustomerDemographics in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<CustomerDemographics> CustomerDemographics {
            get {
                return this._CustomerDemographics;
            }
            set {
                // A null assignment is ignored, so this collection is never null.
                if ((value != null)) {
                    this._CustomerDemographics = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Employees in the schema.
    /// </summary>
    /// <KeyProperties>
    /// EmployeeID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("EmployeeID")]
    public class Employees {
        private string _Address;
        private System.Nullable<System.DateTime> _BirthDate;
        private string _City;
        private string _Country;
        private int _EmployeeID;
        private string _Extension;
        private string _FirstName;
        private System.Nullable<System.DateTime> _HireDate;
        private string _HomePhone;
        private string _LastName;
        private string _Notes;
        private byte[] _Photo;
        private string _PhotoPath;
        private string _PostalCode;
        private string _Region;
        private string _Title;
        private string _TitleOfCourtesy;
        private global::System.Collections.ObjectModel.Collection<Employees> _Employees1;
        private Employees _Employees2;
        private global::System.Collections.ObjectModel.Collection<Orders> _Orders;
        private global::System.Collections.ObjectModel.Collection<Territories> _Territories;

        /// <summary>
        /// Initialize a new Employees object.
        /// </summary>
        public Employees() {
            // All three collections start empty. The single reference Employees2 is left null
            // until it is set or loaded.
            this._Employees1 = new global::System.Collections.ObjectModel.Collection<Employees>();
            this._Orders = new global::System.Collections.ObjectModel.Collection<Orders>();
            this._Territories = new global::System.Collections.ObjectModel.Collection<Territories>();
        }
        /// <summary>
        /// Create a new Employees object.
        /// </summary>
        /// <param name="employeeID">Initial value of EmployeeID.</param>
        /// <param name="firstName">Initial value of FirstName.</param>
        /// <param name="lastName">Initial value of LastName.</param>
        public static Employees CreateEmployees(int employeeID, string firstName, string lastName) {
            // Only the key and the two names are set. Dates stay null, and strings and the photo
            // stay null.
            Employees employees = new Employees();
            employees.EmployeeID = employeeID;
            employees.FirstName = firstName;
            employees.LastName = lastName;
            return employees;
        }
        /// <remarks>
        /// There are no comments for Property Address in the schema.
        /// </remarks>
        public string Address {
            get {
                return this._Address;
            }
            set {
                this._Address = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property BirthDate in the schema.
        /// </remarks>
        public System.Nullable<System.DateTime> BirthDate {
            get {
                return this._BirthDate;
            }
            set {
                this._BirthDate = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property City in the schema.
        /// </remarks>
        public string City {
            get {
                return this._City;
            }
            set {
                this._City = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Country in the schema.
        /// </remarks>
        public string Country {
            get {
                return this._Country;
            }
            set {
                this._Country = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property EmployeeID in the schema.
        /// </remarks>
        public int EmployeeID {
            get {
                return this._EmployeeID;
            }
            set {
                this._EmployeeID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Extension in the schema.
        /// </remarks>
        public string Extension {
            get {
                return this._Extension;
            }
            set {
                this._Extension = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property FirstName in the schema.
        /// </remarks>
        public string FirstName {
            get {
                return this._FirstName;
            }
            set {
                this._FirstName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property HireDate in the schema.
        /// </remarks>
        public System.Nullable<System.DateTime> HireDate {
            get {
                return this._HireDate;
            }
            set {
                this._HireDate = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property HomePhone in the schema.
        /// </remarks>
        public string HomePhone {
            get {
                return this._HomePhone;
            }
            set {
                this._HomePhone = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property LastName in the schema.
        /// </remarks>
        public string LastName {
            get {
                return this._LastName;
            }
            set {
                this._LastName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Notes in the schema.
        /// </remarks>
        public string Notes {
            get {
                return this._Notes;
            }
            set {
                this._Notes = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Photo in the schema.
        /// </remarks>
        public byte[] Photo {
            get {
                // Each read returns a copy, so changes to the returned array do not affect the
                // stored photo.
                if ((this._Photo != null)) {
                    return ((byte[])(this._Photo.Clone()));
                }
                else {
                    return null;
                }
            }
            set {
                // The array passed in is stored as is, not copied.
                this._Photo = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property PhotoPath in the schema.
        /// </remarks>
        public string PhotoPath {
            get {
                return this._PhotoPath;
            }
            set {
                this._PhotoPath = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property PostalCode in the schema.
        /// </remarks>
        public string PostalCode {
            get {
                return this._PostalCode;
            }
            set {
                this._PostalCode = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Region in the schema.
        /// </remarks>
        public string Region {
            get {
                return this._Region;
            }
            set {
                this._Region = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Title in the schema.
        /// </remarks>
        public string Title {
            get {
                return this._Title;
            }
            set {
                this._Title = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property TitleOfCourtesy in the schema.
        /// </remarks>
        public string TitleOfCourtesy {
            get {
                return this._TitleOfCourtesy;
            }
            set {
                this._TitleOfCourtesy = value;
            }
        }
        /// <remarks>
        /// There are no comments for Employees in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Employees> Employees1 {
            get {
                return this._Employees1;
            }
            set {
                // A null assignment is ignored, so Employees1 is never null.
                if ((value != null)) {
                    this._Employees1 = value;
                }
            }
        }
        /// <remarks>
        /// There are no comments for Employees in the schema.
        /// </remarks>
        public Employees Employees2 {
            get {
                return this._Employees2;
            }
            set {
                // Unlike the collections, this reference accepts null and holds it.
                this._Employees2 = value;
            }
        }
        /// <remarks>
        /// There are no comments for Orders in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Orders> Orders {
            get {
                return this._Orders;
            }
            set {
                // A null assignment is ignored, so Orders is never null.
                if ((value != null)) {
                    this._Orders = value;
                }
            }
        }
        /// <remarks>
        /// There are no comments for Territories in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Territories> Territories {
            get {
                return this._Territories;
            }
            set {
                // A null assignment is ignored, so Territories is never null.
                if ((value != null)) {
                    this._Territories = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Order_Details in the schema.
    /// </summary>
    /// <KeyProperties>
    /// OrderID
    /// ProductID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("OrderID", "ProductID")]
    public class Order_Details {
        /// <summary>
        /// This class identifies a row by two keys, OrderID and ProductID, taken together. The
        /// class declares no constructor, so it has no collection to initialise and both references
        /// start null.
        /// </summary>
        private float _Discount;
        private int _OrderID;
        private int _ProductID;
        private short _Quantity;
        private decimal _UnitPrice;
        private Orders _Orders;
        private Products _Products;

        /// <summary>
        /// Create a new Order_Details object.
        /// </summary>
        /// <param name="discount">Initial value of Discount.</param>
        /// <param name="orderID">Initial value of OrderID.</param>
        /// <param name="productID">Initial value of ProductID.</param>
        /// <param name="quantity">Initial value of Quantity.</param>
        /// <param name="unitPrice">Initial value of UnitPrice.</param>
        public static Order_Details CreateOrder_Details(float discount, int orderID, int productID, short quantity, decimal unitPrice) {
            // Every field that has a non-nullable type is set here, including both parts of the
            // key.
            Order_Details order_Details = new Order_Details();
            order_Details.Discount = discount;
            order_Details.OrderID = orderID;
            order_Details.ProductID = productID;
            order_Details.Quantity = quantity;
            order_Details.UnitPrice = unitPrice;
            return order_Details;
        }
        /// <remarks>
        /// There are no comments for Property Discount in the schema.
        /// </remarks>
        public float Discount {
            get {
                return this._Discount;
            }
            set {
                this._Discount = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property OrderID in the schema.
        /// </remarks>
        public int OrderID {
            get {
                return this._OrderID;
            }
            set {
                this._OrderID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ProductID in the schema.
        /// </remarks>
        public int ProductID {
            get {
                return this._ProductID;
            }
            set {
                this._ProductID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Quantity in the schema.
        /// </remarks>
        public short Quantity {
            get {
                return this._Quantity;
            }
            set {
                this._Quantity = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property UnitPrice in the schema.
        /// </remarks>
        public decimal UnitPrice {
            get {
                return this._UnitPrice;
            }
            set {
                this._UnitPrice = value;
            }
        }
        /// <remarks>
        /// There are no comments for Orders in the schema.
        /// </remarks>
        public Orders Orders {
            get {
                return this._Orders;
            }
            set {
                // Setting this reference does not change OrderID; the two are separate fields.
                this._Orders = value;
            }
        }
        /// <remarks>
        /// There are no comments for Products in the schema.
        /// </remarks>
        public Products Products {
            get {
                return this._Products;
            }
            set {
                // Setting this reference does not change ProductID; the two are separate fields.
                this._Products = value;
            }
        }
    }
    /// <summary>
    /// There are no comments for Orders in the schema.
    /// </summary>
    /// <KeyProperties>
    /// OrderID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("OrderID")]
    public class Orders {
        /// <summary>
        /// Nullable fields such as Freight and the dates stay null unless they are set or loaded.
        /// </summary>
        private System.Nullable<decimal> _Freight;
        private System.Nullable<System.DateTime> _OrderDate;
        private int _OrderID;
        private System.Nullable<System.DateTime> _RequiredDate;
        private string _ShipAddress;
        private string _ShipCity;
        private string _ShipCountry;
        private string _ShipName;
        private System.Nullable<System.DateTime> _ShippedDate;
        private string _ShipPostalCode;
        private string _ShipRegion;
        private Customers _Customers;
        private Employees _Employees;
        private global::System.Collections.ObjectModel.Collection<Order_Details> _Order_Details;
        private Shippers _Shippers;

        /// <summary>
        /// Initialize a new Orders object.
        /// </summary>
        public Orders() {
            // The line collection starts empty rather than null. The references to the customer,
            // employee and shipper start null.
            this._Order_Details = new global::System.Collections.ObjectModel.Collection<Order_Details>();
        }
        /// <summary>
        /// Create a new Orders object.
        /// </summary>
        /// <param name="orderID">Initial value of OrderID.</param>
        public static Orders CreateOrders(int orderID) {
            // Only the key is set. Every other field stays null.
            Orders orders = new Orders();
            orders.OrderID = orderID;
            return orders;
        }
        /// <remarks>
        /// There are no comments for Property Freight in the schema.
        /// </remarks>
        public System.Nullable<decimal> Freight {
            get {
                return this._Freight;
            }
            set {
                this._Freight = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property OrderDate in the schema.
        /// </remarks>
        public System.Nullable<System.DateTime> OrderDate {
            get {
                return this._OrderDate;
            }
            set {
                this._OrderDate = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property OrderID in the schema.
        /// </remarks>
        public int OrderID {
            get {
                return this._OrderID;
            }
            set {
                this._OrderID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property RequiredDate in the schema.
        /// </remarks>
        public System.Nullable<System.DateTime> RequiredDate {
            get {
                return this._RequiredDate;
            }
            set {
                this._RequiredDate = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipAddress in the schema.
        /// </remarks>
        public string ShipAddress {
            get {
                return this._ShipAddress;
            }
            set {
                this._ShipAddress = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipCity in the schema.
        /// </remarks>
        public string ShipCity {
            get {
                return this._ShipCity;
            }
            set {
                this._ShipCity = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipCountry in the schema.
        /// </remarks>
        public string ShipCountry {
            get {
                return this._ShipCountry;
            }
            set {
                this._ShipCountry = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipName in the schema.
        /// </remarks>
        public string ShipName {
            get {
                return this._ShipName;
            }
            set {
                this._ShipName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShippedDate in the schema.
        /// </remarks>
        public System.Nullable<System.DateTime> ShippedDate {
            get {
                return this._ShippedDate;
            }
            set {
                this._ShippedDate = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipPostalCode in the schema.
        /// </remarks>
        public string ShipPostalCode {
            get {
                return this._ShipPostalCode;
            }
            set {
                this._ShipPostalCode = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipRegion in the schema.
        /// </remarks>
        public string ShipRegion {
            get {
                return this._ShipRegion;
            }
            set {
                this._ShipRegion = value;
            }
        }
        /// <remarks>
        /// There are no comments for Customers in the schema.
        /// </remarks>
        public Customers Customers {
            get {
                return this._Customers;
            }
            set {
                // This reference can be null. It is independent of the other fields on this
                // object.
                this._Customers = value;
            }
        }
        /// <remarks>
        /// There are no comments for Employees in the schema.
        /// </remarks>
        public Employees Employees {
            get {
                return this._Employees;
            }
            set {
                this._Employees = value;
            }
        }
        /// <remarks>
        /// There are no comments for Order_Details in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Order_Details> Order_Details {
            get {
                return this._Order_Details;
            }
            set {
                // A null assignment is ignored, so Order_Details is never null.
                if ((value != null)) {
                    this._Order_Details = value;
                }
            }
        }
        /// <remarks>
        /// There are no comments for Shippers in the schema.
        /// </remarks>
        public Shippers Shippers {
            get {
                return this._Shippers;
            }
            set {
                this._Shippers = value;
            }
        }
    }
    /// <summary>
    /// There are no comments for Products in the schema.
    /// </summary>
    /// <KeyProperties>
    /// ProductID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("ProductID")]
    public class Products {
        private bool _Discontinued;
        private int _ProductID;
        private string _ProductName;
        private string _QuantityPerUnit;
        /// <summary>
        /// The stock and price fields are nullable; null is distinct from zero.
        /// </summary>
        private System.Nullable<short> _ReorderLevel;
        private System.Nullable<decimal> _UnitPrice;
        private System.Nullable<short> _UnitsInStock;
        private System.Nullable<short> _UnitsOnOrder;
        private Categories _Categories;
        private global::System.Collections.ObjectModel.Collection<Order_Details> _Order_Details;
        private Suppliers _Suppliers;

        /// <summary>
        /// Initialize a new Products object.
        /// </summary>
        public Products() {
            // The line collection starts empty. The category and supplier references start null.
            this._Order_Details = new global::System.Collections.ObjectModel.Collection<Order_Details>();
        }
        /// <summary>
        /// Create a new Products object.
        /// </summary>
        /// <param name="discontinued">Initial value of Discontinued.</param>
        /// <param name="productID">Initial value of ProductID.</param>
        /// <param name="productName">Initial value of ProductName.</param>
        public static Products CreateProducts(bool discontinued, int productID, string productName) {
            // Discontinued, the key and the name are set. Nullable quantities and the price stay
            // null.
            Products products = new Products();
            products.Discontinued = discontinued;
            products.ProductID = productID;
            products.ProductName = productName;
            return products;
        }
        /// <remarks>
        /// There are no comments for Property Discontinued in the schema.
        /// </remarks>
        public bool Discontinued {
            get {
                return this._Discontinued;
            }
            set {
                this._Discontinued = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ProductID in the schema.
        /// </remarks>
        public int ProductID {
            get {
                return this._ProductID;
            }
            set {
                this._ProductID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ProductName in the schema.
        /// </remarks>
        public string ProductName {
            get {
                return this._ProductName;
            }
            set {
                this._ProductName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property QuantityPerUnit in the schema.
        /// </remarks>
        public string QuantityPerUnit {
            get {
                return this._QuantityPerUnit;
            }
            set {
                this._QuantityPerUnit = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ReorderLevel in the schema.
        /// </remarks>
        public System.Nullable<short> ReorderLevel {
            get {
                return this._ReorderLevel;
            }
            set {
                this._ReorderLevel = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property UnitPrice in the schema.
        /// </remarks>
        public System.Nullable<decimal> UnitPrice {
            get {
                return this._UnitPrice;
            }
            set {
                this._UnitPrice = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property UnitsInStock in the schema.
        /// </remarks>
        public System.Nullable<short> UnitsInStock {
            get {
                return this._UnitsInStock;
            }
            set {
                this._UnitsInStock = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property UnitsOnOrder in the schema.
        /// </remarks>
        public System.Nullable<short> UnitsOnOrder {
            get {
                return this._UnitsOnOrder;
            }
            set {
                this._UnitsOnOrder = value;
            }
        }
        /// <remarks>
        /// There are no comments for Categories in the schema.
        /// </remarks>
        public Categories Categories {
            get {
                return this._Categories;
            }
            set {
                this._Categories = value;
            }
        }
        /// <remarks>
        /// There are no comments for Order_Details in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Order_Details> Order_Details {
            get {
                return this._Order_Details;
            }
            set {
                // A null assignment is ignored, so Order_Details is never null.
                if ((value != null)) {
                    this._Order_Details = value;
                }
            }
        }
        /// <remarks>
        /// There are no comments for Suppliers in the schema.
        /// </remarks>
        public Suppliers Suppliers {
            get {
                return this._Suppliers;
            }
            set {
                this._Suppliers = value;
            }
        }
    }
    /// <summary>
    /// There are no comments for Region in the schema.
    /// </summary>
    /// <KeyProperties>
    /// RegionID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("RegionID")]
    public class Region {
        private string _RegionDescription;
        private int _RegionID;
        private global::System.Collections.ObjectModel.Collection<Territories> _Territories;

        /// <summary>
        /// Initialize a new Region object.
        /// </summary>
        public Region() {
            // The collection starts empty rather than null.
            this._Territories = new global::System.Collections.ObjectModel.Collection<Territories>();
        }
        /// <summary>
        /// Create a new Region object.
        /// </summary>
        /// <param name="regionDescription">Initial value of RegionDescription.</param>
        /// <param name="regionID">Initial value of RegionID.</param>
        public static Region CreateRegion(string regionDescription, int regionID) {
            // Both fields are set. The collection stays empty.
            Region region = new Region();
            region.RegionDescription = regionDescription;
            region.RegionID = regionID;
            return region;
        }
        /// <remarks>
        /// There are no comments for Property RegionDescription in the schema.
        /// </remarks>
        public string RegionDescription {
            get {
                return this._RegionDescription;
            }
            set {
                this._RegionDescription = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property RegionID in the schema.
        /// </remarks>
        public int RegionID {
            get {
                return this._RegionID;
            }
            set {
                this._RegionID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Territories in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Territories> Territories {
            get {
                return this._Territories;
            }
            set {
                // A null assignment is ignored, so Territories is never null.
                if ((value != null)) {
                    this._Territories = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Shippers in the schema.
    /// </summary>
    /// <KeyProperties>
    /// ShipperID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("ShipperID")]
    public class Shippers {
        private string _CompanyName;
        private string _Phone;
        private int _ShipperID;
        private global::System.Collections.ObjectModel.Collection<Orders> _Orders;

        /// <summary>
        /// Initialize a new Shippers object.
        /// </summary>
        public Shippers() {
            // The collection starts empty rather than null.
            this._Orders = new global::System.Collections.ObjectModel.Collection<Orders>();
        }
        /// <summary>
        /// Create a new Shippers object.
        /// </summary>
        /// <param name="companyName">Initial value of CompanyName.</param>
        /// <param name="shipperID">Initial value of ShipperID.</param>
        public static Shippers CreateShippers(string companyName, int shipperID) {
            // Only the company name and the key are set. Phone stays null.
            Shippers shippers = new Shippers();
            shippers.CompanyName = companyName;
            shippers.ShipperID = shipperID;
            return shippers;
        }
        /// <remarks>
        /// There are no comments for Property CompanyName in the schema.
        /// </remarks>
        public string CompanyName {
            get {
                return this._CompanyName;
            }
            set {
                this._CompanyName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Phone in the schema.
        /// </remarks>
        public string Phone {
            get {
                return this._Phone;
            }
            set {
                this._Phone = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ShipperID in the schema.
        /// </remarks>
        public int ShipperID {
            get {
                return this._ShipperID;
            }
            set {
                this._ShipperID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Orders in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Orders> Orders {
            get {
                return this._Orders;
            }
            set {
                // A null assignment is ignored, so Orders is never null.
                if ((value != null)) {
                    this._Orders = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Suppliers in the schema.
    /// </summary>
    /// <KeyProperties>
    /// SupplierID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("SupplierID")]
    public class Suppliers {
        private string _Address;
        private string _City;
        private string _CompanyName;
        private string _ContactName;
        private string _ContactTitle;
        private string _Country;
        private string _Fax;
        private string _HomePage;
        private string _Phone;
        private string _PostalCode;
        private string _Region;
        private int _SupplierID;
        private global::System.Collections.ObjectModel.Collection<Products> _Products;

        /// <summary>
        /// Initialize a new Suppliers object.
        /// </summary>
        public Suppliers() {
            // The collection starts empty rather than null.
            this._Products = new global::System.Collections.ObjectModel.Collection<Products>();
        }
        /// <summary>
        /// Create a new Suppliers object.
        /// </summary>
        /// <param name="companyName">Initial value of CompanyName.</param>
        /// <param name="supplierID">Initial value of SupplierID.</param>
        public static Suppliers CreateSuppliers(string companyName, int supplierID) {
            // Only the company name and the key are set. All other strings stay null.
            Suppliers suppliers = new Suppliers();
            suppliers.CompanyName = companyName;
            suppliers.SupplierID = supplierID;
            return suppliers;
        }
        /// <remarks>
        /// There are no comments for Property Address in the schema.
        /// </remarks>
        public string Address {
            get {
                return this._Address;
            }
            set {
                this._Address = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property City in the schema.
        /// </remarks>
        public string City {
            get {
                return this._City;
            }
            set {
                this._City = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property CompanyName in the schema.
        /// </remarks>
        public string CompanyName {
            get {
                return this._CompanyName;
            }
            set {
                this._CompanyName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ContactName in the schema.
        /// </remarks>
        public string ContactName {
            get {
                return this._ContactName;
            }
            set {
                this._ContactName = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property ContactTitle in the schema.
        /// </remarks>
        public string ContactTitle {
            get {
                return this._ContactTitle;
            }
            set {
                this._ContactTitle = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Country in the schema.
        /// </remarks>
        public string Country {
            get {
                return this._Country;
            }
            set {
                this._Country = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Fax in the schema.
        /// </remarks>
        public string Fax {
            get {
                return this._Fax;
            }
            set {
                this._Fax = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property HomePage in the schema.
        /// </remarks>
        public string HomePage {
            get {
                return this._HomePage;
            }
            set {
                this._HomePage = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Phone in the schema.
        /// </remarks>
        public string Phone {
            get {
                return this._Phone;
            }
            set {
                this._Phone = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property PostalCode in the schema.
        /// </remarks>
        public string PostalCode {
            get {
                return this._PostalCode;
            }
            set {
                this._PostalCode = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property Region in the schema.
        /// </remarks>
        public string Region {
            get {
                return this._Region;
            }
            set {
                this._Region = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property SupplierID in the schema.
        /// </remarks>
        public int SupplierID {
            get {
                return this._SupplierID;
            }
            set {
                this._SupplierID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Products in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Products> Products {
            get {
                return this._Products;
            }
            set {
                // A null assignment is ignored, so Products is never null.
                if ((value != null)) {
                    this._Products = value;
                }
            }
        }
    }
    /// <summary>
    /// There are no comments for Territories in the schema.
    /// </summary>
    /// <KeyProperties>
    /// TerritoryID
    /// </KeyProperties>
    [global::System.Data.Services.Common.DataServiceKeyAttribute("TerritoryID")]
    public class Territories {
        private string _TerritoryDescription;
        /// <summary>
        /// The key is a string here, not an int.
        /// </summary>
        private string _TerritoryID;
        private Region _Region;
        private global::System.Collections.ObjectModel.Collection<Employees> _Employees;

        /// <summary>
        /// Initialize a new Territories object.
        /// </summary>
        public Territories() {
            // The collection starts empty. The Region reference starts null.
            this._Employees = new global::System.Collections.ObjectModel.Collection<Employees>();
        }
        /// <summary>
        /// Create a new Territories object.
        /// </summary>
        /// <param name="territoryDescription">Initial value of TerritoryDescription.</param>
        /// <param name="territoryID">Initial value of TerritoryID.</param>
        public static Territories CreateTerritories(string territoryDescription, string territoryID) {
            // The description and the string key are set. Region stays null.
            Territories territories = new Territories();
            territories.TerritoryDescription = territoryDescription;
            territories.TerritoryID = territoryID;
            return territories;
        }
        /// <remarks>
        /// There are no comments for Property TerritoryDescription in the schema.
        /// </remarks>
        public string TerritoryDescription {
            get {
                return this._TerritoryDescription;
            }
            set {
                this._TerritoryDescription = value;
            }
        }
        /// <remarks>
        /// There are no comments for Property TerritoryID in the schema.
        /// </remarks>
        public string TerritoryID {
            get {
                return this._TerritoryID;
            }
            set {
                this._TerritoryID = value;
            }
        }
        /// <remarks>
        /// There are no comments for Region in the schema.
        /// </remarks>
        public Region Region {
            get {
                return this._Region;
            }
            set {
                this._Region = value;
            }
        }
        /// <remarks>
        /// There are no comments for Employees in the schema.
        /// </remarks>
        public global::System.Collections.ObjectModel.Collection<Employees> Employees {
            get {
                return this._Employees;
            }
            set {
                // A null assignment is ignored, so Employees is never null.
                if ((value != null)) {
                    this._Employees = value;
                }
            }
        }
    }
}
