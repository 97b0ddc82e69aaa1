' Client-side WCF access to a remote recipe and account service, where IUserServices declares the
' operations and UserServicesClient implements them by forwarding each call over a channel.
' ClientBase builds that channel from endpoint configuration, or from an explicit binding and
' address, and opens it on first use of Channel. Each proxy method passes its arguments unchanged
' to MyBase.Channel and returns the deserialized reply. Data crosses the wire as typed DataSets
' and DataTables from EntitiesLayer, so every result is a new copy and never a live link to the
' service's data. One client instance serves many calls, but once it faults it cannot be reused
' and must be aborted and replaced.
Option Strict On
Option Explicit On

Imports System.ServiceModel
Imports EntitiesLayer

Namespace RecipeHolder.ServiceReference1
    
    ''' <summary>
    ''' Proxy whose methods hold no logic of their own; DebuggerStepThrough makes the debugger step
    ''' over them, so to see a call's outcome break after it returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class UserServicesClient
        Inherits System.ServiceModel.ClientBase(Of RecipeHolder.ServiceReference1.IUserServices)
        Implements RecipeHolder.ServiceReference1.IUserServices
        
        ''' <summary>
        ''' Reads the endpoint for this contract from configuration, matched by the
        ''' ConfigurationName given at the interface; this fails when configuration has no such
        ''' endpoint or has more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks one endpoint element by its name attribute, which is needed when configuration
        ''' declares several endpoints for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviours but sends calls to remoteAddress
        ''' instead of the address held in configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration at all, so the binding must match the one the service exposes or
        ''' the first call fails.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Although it returns nothing, the operation is not marked one-way, so the caller waits
        ''' for the reply and sees service faults. The contract declares no session mode, so whether
        ''' getAccountId later returns this value depends on the binding and the service.
        ''' </summary>
        Public Sub setAccountID(ByVal accountId As Integer) Implements RecipeHolder.ServiceReference1.IUserServices.setAccountID
            MyBase.Channel.setAccountID(accountId)
        End Sub
        
        ''' <summary>
        ''' userName and password travel as ordinary message parameters; the Boolean reply is the
        ''' service's verdict, and this proxy keeps no login state of its own.
        ''' </summary>
        Public Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.authenticateUser
            Return MyBase.Channel.authenticateUser(userName, password)
        End Function
        
        ''' <summary>
        ''' Because recipes is ByRef, the DataSet is serialized to the service and the service's
        ''' version is deserialized back into the caller's variable as a new object. Other
        ''' references to the old DataSet, such as bound controls, keep the old rows.
        ''' </summary>
        Public Function saveRecipe(ByRef recipes As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.saveRecipe
            Return MyBase.Channel.saveRecipe(recipes)
        End Function
        
        ''' <summary>
        ''' The meaning of the returned Integer is set by the service; the proxy passes it back
        ''' untouched.
        ''' </summary>
        Public Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Integer Implements RecipeHolder.ServiceReference1.IUserServices.saveAccount
            Return MyBase.Channel.saveAccount(firstName, lastName, userName, password, email, isProtected)
        End Function
        
        ''' <summary>
        ''' The order differs from saveAccount: here isProtected comes before email, and email is
        ''' sixth rather than fifth. Since four of the other parameters are also strings, swapping
        ''' them by position still compiles.
        ''' </summary>
        Public Function updateAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal newPassword As String, ByVal isProtected As Boolean, ByVal email As String, ByVal accountId As Integer) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateAccount
            Return MyBase.Channel.updateAccount(firstName, lastName, userName, newPassword, isProtected, email, accountId)
        End Function
        
        ''' <summary>
        ''' Returns a deserialized table detached from the service's DataSet, so edits to it go
        ''' nowhere unless they are sent back through an update call.
        ''' </summary>
        Public Function getAccountProfiles(ByVal isProtected As Boolean) As EntitiesLayer.RecipeHolderDatabaseDataSet.AccountsDataTable Implements RecipeHolder.ServiceReference1.IUserServices.getAccountProfiles
            Return MyBase.Channel.getAccountProfiles(isProtected)
        End Function
        
        ''' <summary>
        ''' dateCreated and isProtected are nullable, so Nothing can be sent for them, but accountId
        ''' is a plain Integer and always carries a value.
        ''' </summary>
        Public Function searchAccountProfile(ByVal accountId As Integer, ByVal firstName As String, ByVal lastName As String, ByVal eMail As String, ByVal dateCreated As System.Nullable(Of Date), ByVal isProtected As System.Nullable(Of Boolean)) As EntitiesLayer.RecipeHolderDatabaseDataSet.AccountsDataTable Implements RecipeHolder.ServiceReference1.IUserServices.searchAccountProfile
            Return MyBase.Channel.searchAccountProfile(accountId, firstName, lastName, eMail, dateCreated, isProtected)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, so its result comes entirely from state held on the service side.
        ''' </summary>
        Public Function getAccountId() As Integer Implements RecipeHolder.ServiceReference1.IUserServices.getAccountId
            Return MyBase.Channel.getAccountId
        End Function
        
        ''' <summary>
        ''' This and the next four lookups are each a full round trip that returns a fresh table;
        ''' cache the results if they are read often.
        ''' </summary>
        Public Function retrieveCourses() As EntitiesLayer.RecipeHolderDatabaseDataSet.CoursesDataTable Implements RecipeHolder.ServiceReference1.IUserServices.retrieveCourses
            Return MyBase.Channel.retrieveCourses
        End Function
        
        ''' <summary>
        ''' Returns ingredients as a detached IngredientsDataTable; compare
        ''' viewIngredientsFoodTypes, which returns a different table type.
        ''' </summary>
        Public Function retrieveIngredients() As EntitiesLayer.RecipeHolderDatabaseDataSet.IngredientsDataTable Implements RecipeHolder.ServiceReference1.IUserServices.retrieveIngredients
            Return MyBase.Channel.retrieveIngredients
        End Function
        
        Public Function retrieveFoodTypes() As EntitiesLayer.RecipeHolderDatabaseDataSet.FoodTypesDataTable Implements RecipeHolder.ServiceReference1.IUserServices.retrieveFoodTypes
            Return MyBase.Channel.retrieveFoodTypes
        End Function
        
        ''' <summary>
        ''' Unit measurements come back as a new table on each call, so a list bound to an earlier
        ''' result is not refreshed.
        ''' </summary>
        Public Function retrieveUnitMeasurements() As EntitiesLayer.RecipeHolderDatabaseDataSet.UnitMeasurementsDataTable Implements RecipeHolder.ServiceReference1.IUserServices.retrieveUnitMeasurements
            Return MyBase.Channel.retrieveUnitMeasurements
        End Function
        
        Public Function retrieveCuisines() As EntitiesLayer.RecipeHolderDatabaseDataSet.CuisineTypesDataTable Implements RecipeHolder.ServiceReference1.IUserServices.retrieveCuisines
            Return MyBase.Channel.retrieveCuisines
        End Function
        
        ''' <summary>
        ''' Results arrive through ByRef recipeData as a new DataSet replacing the caller's. Both
        ''' prep-time bounds are plain Integers and are always sent, unlike the nullable bounds in
        ''' searchRecipeIngredientTable.
        ''' </summary>
        Public Sub searchRecipes(ByRef recipeData As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal prepTimeMin As Integer, ByVal prepTimeMax As Integer, ByVal courseTypeId As Integer, ByVal cuisinetypeId As Integer, ByVal accountId As Integer) Implements RecipeHolder.ServiceReference1.IUserServices.searchRecipes
            MyBase.Channel.searchRecipes(recipeData, recipeName, prepTimeMin, prepTimeMax, courseTypeId, cuisinetypeId, accountId)
        End Sub
        
        ''' <summary>
        ''' Filters by names rather than ids, and prepMin or prepMax may be Nothing, so one or both
        ''' bounds can be left out; results replace recipedata as in searchRecipes.
        ''' </summary>
        Public Sub searchRecipeIngredientTable(ByRef recipedata As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal ingredientName As String, ByVal courseName As String, ByVal cuisineName As String, ByVal prepMin As System.Nullable(Of Integer), ByVal prepMax As System.Nullable(Of Integer)) Implements RecipeHolder.ServiceReference1.IUserServices.searchRecipeIngredientTable
            MyBase.Channel.searchRecipeIngredientTable(recipedata, recipeName, ingredientName, courseName, cuisineName, prepMin, prepMax)
        End Sub
        
        ''' <summary>
        ''' Same ByRef pattern: the service fills the DataSet for accountID and the caller's
        ''' variable receives the returned instance.
        ''' </summary>
        Public Sub retrieveRecipeIngredientTableByAccount(ByRef recipeData As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal accountID As Integer) Implements RecipeHolder.ServiceReference1.IUserServices.retrieveRecipeIngredientTableByAccount
            MyBase.Channel.retrieveRecipeIngredientTableByAccount(recipeData, accountID)
        End Sub
        
        ''' <summary>
        ''' This and insertIngredient are separate round trips; nothing in this proxy ties a check
        ''' here to a later insert, so another client can act between them.
        ''' </summary>
        Public Function checkIngredientExist(ByVal ingredientName As String) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.checkIngredientExist
            Return MyBase.Channel.checkIngredientExist(ingredientName)
        End Function
        
        ''' <summary>
        ''' foodTypeId is sent as given, and the Integer result is whatever the service returns for
        ''' the insert.
        ''' </summary>
        Public Function insertIngredient(ByVal ingredientName As String, ByVal foodTypeId As Integer) As Integer Implements RecipeHolder.ServiceReference1.IUserServices.insertIngredient
            Return MyBase.Channel.insertIngredient(ingredientName, foodTypeId)
        End Function
        
        ''' <summary>
        ''' Returns a ViewIngredientsFoodTypesDataTable, a different type from the
        ''' IngredientsDataTable of retrieveIngredients, so the two cannot be used in place of each
        ''' other.
        ''' </summary>
        Public Function viewIngredientsFoodTypes() As EntitiesLayer.RecipeHolderDatabaseDataSet.ViewIngredientsFoodTypesDataTable Implements RecipeHolder.ServiceReference1.IUserServices.viewIngredientsFoodTypes
            Return MyBase.Channel.viewIngredientsFoodTypes
        End Function
        
        ''' <summary>
        ''' ByVal here, unlike saveRecipe: the DataSet goes to the service, but nothing it changes,
        ''' such as row states or new key values, comes back. After a True result the caller's copy
        ''' still shows its rows as pending.
        ''' </summary>
        Public Function updateIngredients(ByVal ingredientsTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateIngredients
            Return MyBase.Channel.updateIngredients(ingredientsTable)
        End Function
        
        ''' <summary>
        ''' Sends the whole DataSet even though the service presumably reads only one table; the
        ''' full DataSet is serialized either way.
        ''' </summary>
        Public Function updateCourses(ByVal recipData As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateCourses
            Return MyBase.Channel.updateCourses(recipData)
        End Function
        
        ''' <summary>
        ''' Same one-way ByVal transfer as updateIngredients; only the Boolean result reports the
        ''' outcome.
        ''' </summary>
        Public Function updateCuisines(ByVal cuisinesTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateCuisines
            Return MyBase.Channel.updateCuisines(cuisinesTable)
        End Function
        
        ''' <summary>
        ''' Food-type changes go out in the shared DataSet type, and the caller keeps its own
        ''' unchanged copy.
        ''' </summary>
        Public Function updateFoodTypes(ByVal foodTypesTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateFoodTypes
            Return MyBase.Channel.updateFoodTypes(foodTypesTable)
        End Function
        
        ''' <summary>
        ''' Last of the update calls; like the others, it sends its DataSet by value and returns
        ''' only a Boolean.
        ''' </summary>
        Public Function updateUnitMeasurements(ByVal unitMeasurementsTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean Implements RecipeHolder.ServiceReference1.IUserServices.updateUnitMeasurements
            Return MyBase.Channel.updateUnitMeasurements(unitMeasurementsTable)
        End Function
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the value that a client endpoint's contract attribute in configuration
    ''' must equal; renaming the interface does not change it.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.IUserServices"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface IUserServices
        
        ''' <summary>
        ''' Action and ReplyAction name each operation on the wire and must equal the service's
        ''' values; the method names can change freely as long as these strings stay the same.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/setAccountID", ReplyAction:="http://tempuri.org/IUserServices/setAccountIDResponse")>  _
        Sub setAccountID(ByVal accountId As Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/authenticateUser", ReplyAction:="http://tempuri.org/IUserServices/authenticateUserResponse")>  _
        Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean
        
        ''' <summary>
        ''' A ByRef parameter in the contract makes it an in/out message part, so the reply carries
        ''' the DataSet back; changing it to ByVal drops the returned data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/saveRecipe", ReplyAction:="http://tempuri.org/IUserServices/saveRecipeResponse")>  _
        Function saveRecipe(ByRef recipes As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/saveAccount", ReplyAction:="http://tempuri.org/IUserServices/saveAccountResponse")>  _
        Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateAccount", ReplyAction:="http://tempuri.org/IUserServices/updateAccountResponse")>  _
        Function updateAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal newPassword As String, ByVal isProtected As Boolean, ByVal email As String, ByVal accountId As Integer) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/getAccountProfiles", ReplyAction:="http://tempuri.org/IUserServices/getAccountProfilesResponse")>  _
        Function getAccountProfiles(ByVal isProtected As Boolean) As EntitiesLayer.RecipeHolderDatabaseDataSet.AccountsDataTable
        
        ''' <summary>
        ''' Nullable parameters let the message carry an absent value instead of a default Date or
        ''' Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/searchAccountProfile", ReplyAction:="http://tempuri.org/IUserServices/searchAccountProfileResponse")>  _
        Function searchAccountProfile(ByVal accountId As Integer, ByVal firstName As String, ByVal lastName As String, ByVal eMail As String, ByVal dateCreated As System.Nullable(Of Date), ByVal isProtected As System.Nullable(Of Boolean)) As EntitiesLayer.RecipeHolderDatabaseDataSet.AccountsDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/getAccountId", ReplyAction:="http://tempuri.org/IUserServices/getAccountIdResponse")>  _
        Function getAccountId() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveCourses", ReplyAction:="http://tempuri.org/IUserServices/retrieveCoursesResponse")>  _
        Function retrieveCourses() As EntitiesLayer.RecipeHolderDatabaseDataSet.CoursesDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveIngredients", ReplyAction:="http://tempuri.org/IUserServices/retrieveIngredientsResponse")>  _
        Function retrieveIngredients() As EntitiesLayer.RecipeHolderDatabaseDataSet.IngredientsDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveFoodTypes", ReplyAction:="http://tempuri.org/IUserServices/retrieveFoodTypesResponse")>  _
        Function retrieveFoodTypes() As EntitiesLayer.RecipeHolderDatabaseDataSet.FoodTypesDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveUnitMeasurements", ReplyAction:="http://tempuri.org/IUserServices/retrieveUnitMeasurementsResponse")>  _
        Function retrieveUnitMeasurements() As EntitiesLayer.RecipeHolderDatabaseDataSet.UnitMeasurementsDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveCuisines", ReplyAction:="http://tempuri.org/IUserServices/retrieveCuisinesResponse")>  _
        Function retrieveCuisines() As EntitiesLayer.RecipeHolderDatabaseDataSet.CuisineTypesDataTable
        
        ''' <summary>
        ''' As with saveRecipe, ByRef makes recipeData travel both ways, and the reply carries the
        ''' filled DataSet.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/searchRecipes", ReplyAction:="http://tempuri.org/IUserServices/searchRecipesResponse")>  _
        Sub searchRecipes(ByRef recipeData As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal prepTimeMin As Integer, ByVal prepTimeMax As Integer, ByVal courseTypeId As Integer, ByVal cuisinetypeId As Integer, ByVal accountId As Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/searchRecipeIngredientTable", ReplyAction:="http://tempuri.org/IUserServices/searchRecipeIngredientTableResponse")>  _
        Sub searchRecipeIngredientTable(ByRef recipedata As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal ingredientName As String, ByVal courseName As String, ByVal cuisineName As String, ByVal prepMin As System.Nullable(Of Integer), ByVal prepMax As System.Nullable(Of Integer))
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/retrieveRecipeIngredientTableByAccount", ReplyAction:="http://tempuri.org/IUserServices/retrieveRecipeIngredientTableByAccountResponse")>  _
        Sub retrieveRecipeIngredientTableByAccount(ByRef recipeData As EntitiesLayer.RecipeHolderDatabaseDataSet, ByVal accountID As Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/checkIngredientExist", ReplyAction:="http://tempuri.org/IUserServices/checkIngredientExistResponse")>  _
        Function checkIngredientExist(ByVal ingredientName As String) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/insertIngredient", ReplyAction:="http://tempuri.org/IUserServices/insertIngredientResponse")>  _
        Function insertIngredient(ByVal ingredientName As String, ByVal foodTypeId As Integer) As Integer
        
        ''' <summary>
        ''' The return type must remain a type the service can serialize and the client can resolve
        ''' from EntitiesLayer, or deserializing the reply fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/viewIngredientsFoodTypes", ReplyAction:="http://tempuri.org/IUserServices/viewIngredientsFoodTypesResponse")>  _
        Function viewIngredientsFoodTypes() As EntitiesLayer.RecipeHolderDatabaseDataSet.ViewIngredientsFoodTypesDataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateIngredients", ReplyAction:="http://tempuri.org/IUserServices/updateIngredientsResponse")>  _
        Function updateIngredients(ByVal ingredientsTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateCourses", ReplyAction:="http://tempuri.org/IUserServices/updateCoursesResponse")>  _
        Function updateCourses(ByVal recipData As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateCuisines", ReplyAction:="http://tempuri.org/IUserServices/updateCuisinesResponse")>  _
        Function updateCuisines(ByVal cuisinesTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateFoodTypes", ReplyAction:="http://tempuri.org/IUserServices/updateFoodTypesResponse")>  _
        Function updateFoodTypes(ByVal foodTypesTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
        
        ''' <summary>
        ''' Every operation in this contract is request-reply; none sets IsOneWay, so each call
        ''' blocks until the service answers or the binding's timeout expires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/updateUnitMeasurements", ReplyAction:="http://tempuri.org/IUserServices/updateUnitMeasurementsResponse")>  _
        Function updateUnitMeasurements(ByVal unitMeasurementsTable As EntitiesLayer.RecipeHolderDatabaseDataSet) As Boolean
    End Interface
End Namespace
