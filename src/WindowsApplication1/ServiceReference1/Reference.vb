' Defines a customer record that travels as a WCF data contract, and a client proxy that sends
' four operations (load all, insert, update, delete by code) to the service. KundenRecord holds
' four optional string members. It also keeps extension data so members it does not recognize
' survive a round trip, and it raises PropertyChanged when a setter receives a different
' reference. NordwindServiceClient inherits ClientBase, which builds its Channel from the endpoint
' configuration or binding given to a constructor. Each proxy method calls the matching operation
' on that channel. INordwindService declares the contract and the action names that the service
' must match.
Imports System.Runtime.Serialization

Namespace WindowsApplication1.ServiceReference1
    
    ''' <summary>
    ''' The DataContract Name and Namespace set the names used on the wire, so changing either stops
    ''' records from matching what the service serializes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="KundenRecord", [Namespace]:="http://schemas.datacontract.org/2004/07/")>  _
    Public Class KundenRecord
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The DataContractSerializer fills this through IExtensibleDataObject with members it does
        ''' not recognize and writes them back out later. NonSerialized only keeps it out of
        ''' Serializable-style formatting.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets Serializable-style deserialization accept payloads that lack this
        ''' field, which then stays Nothing. The same attribute applies to the next three fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FirmaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FunktionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KontaktpersonField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KuCodeField As String
        
        ''' <summary>
        ''' Browsable(False) keeps extension data out of property grids and designer binding lists.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Firma() As String
            Get
                Return Me.FirmaField
            End Get
            Set
                ' The setter compares references, not string contents. Assigning "ABC" when the
                ' field already holds a separate "ABC" instance still raises PropertyChanged,
                ' while assigning the same instance, or Nothing over Nothing, raises nothing. The
                ' other three setters follow the same rule.
                If (Object.ReferenceEquals(Me.FirmaField, value) <> true) Then
                    Me.FirmaField = value
                    Me.RaisePropertyChanged("Firma")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Funktion() As String
            Get
                Return Me.FunktionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FunktionField, value) <> true) Then
                    Me.FunktionField = value
                    Me.RaisePropertyChanged("Funktion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Kontaktperson() As String
            Get
                Return Me.KontaktpersonField
            End Get
            Set
                If (Object.ReferenceEquals(Me.KontaktpersonField, value) <> true) Then
                    Me.KontaktpersonField = value
                    Me.RaisePropertyChanged("Kontaktperson")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property KuCode() As String
            Get
                Return Me.KuCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.KuCodeField, value) <> true) Then
                    Me.KuCodeField = value
                    Me.RaisePropertyChanged("KuCode")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Because the method is Protected,
        ''' subclasses can raise the event for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class NordwindServiceClient
        Inherits System.ServiceModel.ClientBase(Of WindowsApplication1.ServiceReference1.INordwindService)
        Implements WindowsApplication1.ServiceReference1.INordwindService
        
        ''' <summary>
        ''' The parameterless constructor looks for the client endpoint in configuration whose
        ''' contract is ServiceReference1.INordwindService. It needs exactly one such endpoint, or
        ''' ClientBase throws.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The named configuration supplies the binding and behaviors, and remoteAddress replaces
        ''' the address it lists.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This constructor needs no configuration file: the caller provides both the binding and
        ''' the address directly.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function AlleKundenLaden() As WindowsApplication1.ServiceReference1.KundenRecord() Implements WindowsApplication1.ServiceReference1.INordwindService.AlleKundenLaden
            ' ClientBase opens the channel on first use. Each call blocks until the reply arrives,
            ' and service faults or transport failures surface here as exceptions.
            Return MyBase.Channel.AlleKundenLaden
        End Function
        
        Public Sub KundeEinfuegen(ByVal krec As WindowsApplication1.ServiceReference1.KundenRecord) Implements WindowsApplication1.ServiceReference1.INordwindService.KundeEinfuegen
            MyBase.Channel.KundeEinfuegen(krec)
        End Sub
        
        Public Sub KundeAktualisieren(ByVal krec As WindowsApplication1.ServiceReference1.KundenRecord) Implements WindowsApplication1.ServiceReference1.INordwindService.KundeAktualisieren
            MyBase.Channel.KundeAktualisieren(krec)
        End Sub
        
        ''' <summary>
        ''' Only the code string crosses the wire, not a whole record.
        ''' </summary>
        Public Sub KundeLoeschen(ByVal kcode As String) Implements WindowsApplication1.ServiceReference1.INordwindService.KundeLoeschen
            MyBase.Channel.KundeLoeschen(kcode)
        End Sub
    End Class
End Namespace

Namespace WindowsApplication1.ServiceReference1
    
    ''' <summary>
    ''' ConfigurationName is the value that the contract attribute of client endpoint elements must
    ''' equal for the proxy to find its endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.INordwindService")>  _
    Public Interface INordwindService
        
        ''' <summary>
        ''' Action and ReplyAction must equal the service's values exactly, or the service will not
        ''' dispatch the message to this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INordwindService/AlleKundenLaden", ReplyAction:="http://tempuri.org/INordwindService/AlleKundenLadenResponse")>  _
        Function AlleKundenLaden() As WindowsApplication1.ServiceReference1.KundenRecord()
        
        ''' <summary>
        ''' Because a ReplyAction is declared, this Sub is request-reply rather than one-way. The
        ''' caller waits for the empty response and receives any fault the service returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INordwindService/KundeEinfuegen", ReplyAction:="http://tempuri.org/INordwindService/KundeEinfuegenResponse")>  _
        Sub KundeEinfuegen(ByVal krec As WindowsApplication1.ServiceReference1.KundenRecord)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INordwindService/KundeAktualisieren", ReplyAction:="http://tempuri.org/INordwindService/KundeAktualisierenResponse")>  _
        Sub KundeAktualisieren(ByVal krec As WindowsApplication1.ServiceReference1.KundenRecord)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/INordwindService/KundeLoeschen", ReplyAction:="http://tempuri.org/INordwindService/KundeLoeschenResponse")>  _
        Sub KundeLoeschen(ByVal kcode As String)
    End Interface
End Namespace
