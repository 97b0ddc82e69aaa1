namespace DataDrivenSL.ServiceReference1 {
    
    
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://service.example/DataDrivenSL/", ConfigurationName="ServiceReference1.NorthwindDataSoap")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")]
    public interface NorthwindDataSoap {
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://service.example/DataDrivenSL/GetCustomer", ReplyAction="*")]
        System.IAsyncResult BeginGetCustomer(GetCustomerRequest request, System.AsyncCallback callback, object asyncState);
        
        GetCustomerResponse EndGetCustomer(System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://service.example/DataDrivenSL/GetCustomers", ReplyAction="*")]
        System.IAsyncResult BeginGetCustomers(GetCustomersRequest request, System.AsyncCallback callback, object asyncState);
        
        GetCustomersResponse EndGetCustomers(System.IAsyncResult result);
        
        [System.ServiceModel.OperationContractAttribute(AsyncPattern=true, Action="http://service.example/DataDrivenSL/Update", ReplyAction="*")]
        System.IAsyncResult BeginUpdate(UpdateRequest request, System.AsyncCallback callback, object asyncState);
        
        UpdateResponse EndUpdate(System.IAsyncResult result);
    }
}
