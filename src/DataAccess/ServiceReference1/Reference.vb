' Declares the client-side contracts and proxy for a remote user service: an ingredient data
' contract, the service contract naming five operations, and a client class that implements that
' contract. UserServicesClient forwards every call unchanged to the channel supplied by
' ClientBase. Ingredient objects returned by getIngredient or passed to addIngredient are
' serialized by DataContractSerializer using the wire names fixed by the attributes below. The
' ingredient class raises PropertyChanged from its setters, but only when the stored value
' actually changes, so UI bindings can observe edits.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace DataAccess.ServiceReference1
    
    ''' <summary>
    ''' The contract Name and Namespace, not the CLR class name, decide how incoming XML maps onto
    ''' this type, so changing either stops the service's ingredient data from deserializing into
    ''' it.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="IUserServices.IngredientTable", [Namespace]:="http://schemas.datacontract.org/2004/07/"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    Public Class IUserServicesIngredientTable
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any members the service sends that this class does not declare, so a
        ''' read-then-send round trip keeps them; NonSerialized keeps it out of classic Serializable
        ''' (binary) serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets classic deserialization of a payload without this member succeed,
        ''' leaving the default of 0D; the same holds for the other optional fields below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _ingredientAmountField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _ingredientNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _ingredientNameIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _ingredientTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _ingredientTypeIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _unitMeasurementField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private _unitMeasurementIdField As Integer
        
        ''' <summary>
        ''' DataContractSerializer fills this on read and writes its contents back on write; callers
        ''' normally leave it alone.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name argument, the property name itself, including the leading underscore,
        ''' becomes the XML element name, so renaming any of these properties changes the wire
        ''' format.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _ingredientAmount() As Decimal
            Get
                Return Me._ingredientAmountField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale, so setting 1.00D over a stored
                ' 1.0D counts as no change and raises no event.
                If (Me._ingredientAmountField.Equals(value) <> True) Then
                    Me._ingredientAmountField = value
                    Me.RaisePropertyChanged("_ingredientAmount")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _ingredientName() As String
            Get
                Return Me._ingredientNameField
            End Get
            Set
                ' The comparison is by reference, so assigning an equal string held in a different
                ' instance still raises PropertyChanged, while reassigning the same instance, or
                ' Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me._ingredientNameField, value) <> True) Then
                    Me._ingredientNameField = value
                    Me.RaisePropertyChanged("_ingredientName")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _ingredientNameId() As Integer
            Get
                Return Me._ingredientNameIdField
            End Get
            Set
                ' Integer comparison is by value: setting 5 when 5 is already stored neither
                ' writes nor raises the event.
                If (Me._ingredientNameIdField.Equals(value) <> True) Then
                    Me._ingredientNameIdField = value
                    Me.RaisePropertyChanged("_ingredientNameId")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _ingredientType() As String
            Get
                Return Me._ingredientTypeField
            End Get
            Set
                ' Same reference test as the other string setters, so equal text from a new string
                ' instance still raises the event.
                If (Object.ReferenceEquals(Me._ingredientTypeField, value) <> True) Then
                    Me._ingredientTypeField = value
                    Me.RaisePropertyChanged("_ingredientType")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _ingredientTypeId() As Integer
            Get
                Return Me._ingredientTypeIdField
            End Get
            Set
                ' Value comparison, as with the other integer identifiers.
                If (Me._ingredientTypeIdField.Equals(value) <> True) Then
                    Me._ingredientTypeIdField = value
                    Me.RaisePropertyChanged("_ingredientTypeId")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _unitMeasurement() As String
            Get
                Return Me._unitMeasurementField
            End Get
            Set
                ' Reference comparison again; Nothing replacing a non-Nothing value is a change
                ' and raises the event.
                If (Object.ReferenceEquals(Me._unitMeasurementField, value) <> True) Then
                    Me._unitMeasurementField = value
                    Me.RaisePropertyChanged("_unitMeasurement")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property _unitMeasurementId() As Integer
            Get
                Return Me._unitMeasurementIdField
            End Get
            Set
                ' Value comparison; unchanged values keep listeners quiet.
                If (Me._unitMeasurementIdField.Equals(value) <> True) Then
                    Me._unitMeasurementIdField = value
                    Me.RaisePropertyChanged("_unitMeasurementId")
                End If
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters are cheap without
        ''' listeners; the name passed must match the property name exactly for bindings to refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the contract name that endpoint entries in the application
    ''' configuration must use for the client constructors to find them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.IUserServices")>  _
    Public Interface IUserServices
        
        ''' <summary>
        ''' Action and ReplyAction must match the service's message actions exactly, or the service
        ''' cannot dispatch the request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/authenticateUser", ReplyAction:="http://tempuri.org/IUserServices/authenticateUserResponse")>  _
        Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/saveAccount", ReplyAction:="http://tempuri.org/IUserServices/saveAccountResponse")>  _
        Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Boolean
        
        ''' <summary>
        ''' The parameters are positional and many are adjacent Doubles or Integers, so swapping two
        ''' of them still compiles and sends wrong values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/saveRecipe", ReplyAction:="http://tempuri.org/IUserServices/saveRecipeResponse")>  _
        Function saveRecipe(ByVal recipeName As String, ByVal cookTime As Integer, ByVal prepTime As Integer, ByVal temperature As Integer, ByVal directions As String, ByVal courseTypeID As Integer, ByVal cuisineTypeID As Integer, ByVal photoPath As String, ByVal calories As Double, ByVal caloriesFromFat As Double, ByVal totalFat As Double, ByVal saturatedFat As Double, ByVal transFat As Double, ByVal cholesteral As Double, ByVal sodium As Double, ByVal totalCarbohydrates As Double, ByVal dietaryFiber As Double, ByVal sugar As Double, ByVal protein As Double, ByVal vitaminA As Integer, ByVal vitaminC As Integer, ByVal calcium As Integer, ByVal iron As Integer) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/getIngredient", ReplyAction:="http://tempuri.org/IUserServices/getIngredientResponse")>  _
        Function getIngredient() As IUserServicesIngredientTable()
        
        ''' <summary>
        ''' Although it returns nothing, this operation is not marked one-way, so the call still
        ''' waits for the service's reply and faults reach the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IUserServices/addIngredient", ReplyAction:="http://tempuri.org/IUserServices/addIngredientResponse")>  _
        Sub addIngredient(ByVal ingredientToAdd As IUserServicesIngredientTable)
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class UserServicesClient
        Inherits System.ServiceModel.ClientBase(Of DataAccess.ServiceReference1.IUserServices)
        Implements DataAccess.ServiceReference1.IUserServices
        
        ''' <summary>
        ''' Uses the sole endpoint configured for this contract; ClientBase raises an error when
        ''' none or more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint from configuration, useful when several endpoints share this
        ''' contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding settings but sends to the given address instead of
        ''' the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from the binding and address, with no configuration
        ''' entry needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Every operation below follows this pattern: the base class's Channel is opened on first
        ''' use, the call blocks until the reply arrives, and communication, timeout or fault
        ''' exceptions propagate to the caller unchanged.
        ''' </summary>
        Public Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean Implements DataAccess.ServiceReference1.IUserServices.authenticateUser
            Return MyBase.Channel.authenticateUser(userName, password)
        End Function
        
        ''' <summary>
        ''' Arguments travel in the order listed; the Boolean result is whatever the service
        ''' returns.
        ''' </summary>
        Public Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Boolean Implements DataAccess.ServiceReference1.IUserServices.saveAccount
            Return MyBase.Channel.saveAccount(firstName, lastName, userName, password, email, isProtected)
        End Function
        
        ''' <summary>
        ''' Forwards all twenty-three arguments in declaration order, which must match the interface
        ''' order above.
        ''' </summary>
        Public Function saveRecipe(ByVal recipeName As String, ByVal cookTime As Integer, ByVal prepTime As Integer, ByVal temperature As Integer, ByVal directions As String, ByVal courseTypeID As Integer, ByVal cuisineTypeID As Integer, ByVal photoPath As String, ByVal calories As Double, ByVal caloriesFromFat As Double, ByVal totalFat As Double, ByVal saturatedFat As Double, ByVal transFat As Double, ByVal cholesteral As Double, ByVal sodium As Double, ByVal totalCarbohydrates As Double, ByVal dietaryFiber As Double, ByVal sugar As Double, ByVal protein As Double, ByVal vitaminA As Integer, ByVal vitaminC As Integer, ByVal calcium As Integer, ByVal iron As Integer) As Boolean Implements DataAccess.ServiceReference1.IUserServices.saveRecipe
            Return MyBase.Channel.saveRecipe(recipeName, cookTime, prepTime, temperature, directions, courseTypeID, cuisineTypeID, photoPath, calories, caloriesFromFat, totalFat, saturatedFat, transFat, cholesteral, sodium, totalCarbohydrates, dietaryFiber, sugar, protein, vitaminA, vitaminC, calcium, iron)
        End Function
        
        ''' <summary>
        ''' Returns the array the service sends back, already deserialized into
        ''' IUserServicesIngredientTable objects.
        ''' </summary>
        Public Function getIngredient() As DataAccess.ServiceReference1.IUserServicesIngredientTable() Implements DataAccess.ServiceReference1.IUserServices.getIngredient
            Return MyBase.Channel.getIngredient
        End Function
        
        ''' <summary>
        ''' The ingredient is serialized with its DataMember properties and any ExtensionData it
        ''' carries.
        ''' </summary>
        Public Sub addIngredient(ByVal ingredientToAdd As DataAccess.ServiceReference1.IUserServicesIngredientTable) Implements DataAccess.ServiceReference1.IUserServices.addIngredient
            MyBase.Channel.addIngredient(ingredientToAdd)
        End Sub
    End Class
End Namespace
