' Client context and entity type for an "Autenticacio" entity set reached through a data service
' at a given root URI. The constructor hooks two resolvers that convert between the server's
' "AutenticacioModel."-prefixed type names and the client types in this namespace, so results are
' materialized as Autenticacio objects and sent back under the server's names. The Autenticacio
' property builds the query for the set once and caches it. AddToAutenticacio only queues a new
' entity in the context's tracking.
Option Strict On
Option Explicit On


Namespace CampusNET.ServiceReference1
    
    '''<summary>
    '''There are no comments for AutenticacioEntities in the schema.
    '''</summary>
    Public Class AutenticacioEntities
        Inherits Global.System.Data.Services.Client.DataServiceContext
        
        '''<summary>
        '''Initialize a new AutenticacioEntities object.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Sub New(ByVal serviceRoot As Global.System.Uri)
            MyBase.New(serviceRoot)
            ' Both resolvers must be set together: one is used when sending entities and the other
            ' when reading them, and each undoes the other's mapping.
            Me.ResolveName = AddressOf Me.ResolveNameFromType
            Me.ResolveType = AddressOf Me.ResolveTypeFromName
        End Sub
        
        ''' <summary>
        ''' Cuts off "ServiceReference1" and everything after its last occurrence, so
        ''' "CampusNET.ServiceReference1" becomes "CampusNET.", and the resolvers append
        ''' "ServiceReference1" back onto that prefix.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private Shared ROOTNAMESPACE As String = GetType(AutenticacioEntities).Namespace.Remove(GetType(AutenticacioEntities).Namespace.LastIndexOf("ServiceReference1"))
        
        ''' <summary>
        ''' Turns a server type name into a client type; the prefix test ignores case.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Protected Function ResolveTypeFromName(ByVal typeName As String) As Global.System.Type
            If typeName.StartsWith("AutenticacioModel", Global.System.StringComparison.OrdinalIgnoreCase) Then
                ' Substring(17) drops the 17 characters of "AutenticacioModel", so
                ' "AutenticacioModel.Autenticacio" keeps ".Autenticacio" and resolves to
                ' "CampusNET.ServiceReference1.Autenticacio". Passing False makes an unknown name
                ' yield Nothing instead of an exception.
                Return Me.GetType().Assembly.GetType(String.Concat(ROOTNAMESPACE + "ServiceReference1", typeName.Substring(17)), False)
            Else
                ' Nothing leaves names without the prefix to the context's default type
                ' resolution.
                Return Nothing
            End If
        End Function
        
        ''' <summary>
        ''' Reverse mapping: only types whose namespace equals this one, ignoring case, get the
        ''' "AutenticacioModel." prefix plus their short name.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Protected Function ResolveNameFromType(ByVal clientType As Global.System.Type) As String
            If clientType.Namespace.Equals((ROOTNAMESPACE + "ServiceReference1"), Global.System.StringComparison.OrdinalIgnoreCase) Then
                Return String.Concat("AutenticacioModel.", clientType.Name)
            Else
                Return Nothing
            End If
        End Function
        
        '''<summary>
        '''There are no comments for Autenticacio.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public ReadOnly Property Autenticacio() As Global.System.Data.Services.Client.DataServiceQuery(Of Autenticacio)
            Get
                ' The query object is created on first access and reused for the lifetime of this
                ' context.
                If (Me._Autenticacio Is Nothing) Then
                    Me._Autenticacio = MyBase.CreateQuery(Of Autenticacio)("Autenticacio")
                End If
                Return Me._Autenticacio
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Autenticacio As Global.System.Data.Services.Client.DataServiceQuery(Of Autenticacio)
        
        '''<summary>
        '''There are no comments for Autenticacio.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Sub AddToAutenticacio(ByVal autenticacio As Autenticacio)
            ' AddObject only marks the entity as added in the context; nothing reaches the service
            ' until changes are saved through the context.
            MyBase.AddObject("Autenticacio", autenticacio)
        End Sub
    End Class
    
    ''' <summary>
    ''' UserId is the key the context uses to identify and track each Autenticacio entity, so two
    ''' entities with the same UserId count as one.
    ''' </summary>
    <Global.System.Data.Services.Common.DataServiceKeyAttribute("UserId")>  _
    Public Class Autenticacio
        
        '''<summary>
        '''Create a new Autenticacio object.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateAutenticacio(ByVal userId As String, ByVal nomUsuari As String, ByVal password As String, ByVal estat As Integer) As Autenticacio
            ' Fills all four properties in one call, passing values through unchecked, with
            ' Nothing allowed for the strings.
            Dim autenticacio As Autenticacio = New Autenticacio()
            autenticacio.UserId = userId
            autenticacio.NomUsuari = nomUsuari
            autenticacio.Password = password
            autenticacio.Estat = estat
            Return autenticacio
        End Function
        
        '''<summary>
        '''There are no comments for Property UserId in the schema.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property UserId() As String
            Get
                Return Me._UserId
            End Get
            Set
                Me._UserId = value
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _UserId As String
        
        '''<summary>
        '''There are no comments for Property NomUsuari in the schema.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property NomUsuari() As String
            Get
                Return Me._NomUsuari
            End Get
            Set
                Me._NomUsuari = value
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _NomUsuari As String
        
        '''<summary>
        '''There are no comments for Property Password in the schema.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Password() As String
            Get
                Return Me._Password
            End Get
            Set
                Me._Password = value
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Password As String
        
        '''<summary>
        '''There are no comments for Property Estat in the schema.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Estat() As Integer
            Get
                Return Me._Estat
            End Get
            Set
                Me._Estat = value
            End Set
        End Property
        
        ''' <summary>
        ''' Being an Integer, Estat is 0 on an object that was built without a value for it.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Estat As Integer
        
    End Class
    
End Namespace
