Namespace Matab_Managment.ServiceReference1
    
    ''' <summary>
    ''' Result of one send call. Members are read in Order; an element arriving out of that order is
    ''' skipped by the serializer and left at its default rather than raising an error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendSmsResponseBody
        
        ''' <summary>
        ''' Always written, even when it is 0, because EmitDefaultValue is left on.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsResult As Integer
        
        ''' <summary>
        ''' With EmitDefaultValue off, a Nothing array is left out of the XML entirely. A reply that
        ''' omits it therefore deserializes to Nothing, not to an empty list, so callers must check
        ''' for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public recId As ArrayOfLong
        
        ''' <summary>
        ''' Held as a Byte array, which the data contract serializer writes as base64 text inside
        ''' one element, not as a list of items. With EmitDefaultValue off, a Nothing array is
        ''' omitted. On read, a missing element leaves status as Nothing, and SendSoapClient.SendSms
        ''' then hands that Nothing back to its caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public status() As Byte
        
        ''' <summary>
        ''' Leaves SendSmsResult at 0 and both arrays at Nothing, the same state a reply with only
        ''' the result element would produce.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the three fields in the same order as their Order values. Both arrays are stored
        ''' as the references passed in, so later changes to the caller's list or array show through
        ''' this object.
        ''' </summary>
        Public Sub New(ByVal SendSmsResult As Integer, ByVal recId As ArrayOfLong, ByVal status() As Byte)
            MyBase.New
            Me.SendSmsResult = SendSmsResult
            Me.recId = recId
            Me.status = status
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped is off, so no extra wrapper element is added. The Name on Body becomes the
    ''' operation element itself and must stay "GetInboxCount" in the tempuri namespace for the
    ''' service to match it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInboxCountRequest
        
        ''' <summary>
        ''' Body is the only body member, so Order 0 has no rival. With the wrapper turned off, the
        ''' element named GetInboxCount carries username, password and isRead as its direct
        ''' children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInboxCount", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetInboxCountRequestBody
        
        ''' <summary>
        ''' Body stays Nothing here. The plain-parameter GetInboxCount in SendSoapClient creates a
        ''' GetInboxCountRequestBody right after calling this, and sending with Body still Nothing
        ''' would give an operation element with no fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body as it is. Nothing is not rejected here.
        ''' </summary>
        Public Sub New(ByVal Body As GetInboxCountRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for GetInboxCount, unwrapped like its request. DebuggerStepThrough makes the
    ''' debugger step over its constructors, as it does for the other message classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInboxCountResponse
        
        ''' <summary>
        ''' The reply element is matched by this exact name and namespace. If it differs, Body stays
        ''' Nothing and reading GetInboxCountResult throws.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInboxCountResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetInboxCountResponseBody
        
        ''' <summary>
        ''' Body starts as Nothing. On a real reply the serializer fills it from the
        ''' GetInboxCountResponse element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetInboxCountResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single integer that GetInboxCount returns. It is a data contract in the tempuri
    ''' namespace, so its child element is read by the name GetInboxCountResult in that namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetInboxCountResponseBody
        
        ''' <summary>
        ''' An Integer has no Nothing state, so a reply that leaves this element out still
        ''' deserializes, and the field stays 0. A result of 0 therefore cannot be told apart from a
        ''' missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetInboxCountResult As Integer
        
        ''' <summary>
        ''' GetInboxCountResult starts at 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the count directly. No range check is applied.
        ''' </summary>
        Public Sub New(ByVal GetInboxCountResult As Integer)
            MyBase.New
            Me.GetInboxCountResult = GetInboxCountResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply of getMessages, unwrapped in the same way as the other message contracts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMessagesResponse
        
        ''' <summary>
        ''' The reply is matched by the element name getMessagesResponse, with a lower-case g, in
        ''' the tempuri namespace. Writing it as GetMessagesResponse would not match, and Body would
        ''' stay Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getMessagesResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As getMessagesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As getMessagesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps the array of MessagesBL that the service returns. SendSoapClient.getMessages returns
    ''' this array unchanged, without copying or filtering it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class getMessagesResponseBody
        
        ''' <summary>
        ''' The service may leave this array out. An empty inbox can then reach callers as Nothing
        ''' instead of a zero-length array.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public getMessagesResult() As MessagesBL
        
        ''' <summary>
        ''' getMessagesResult starts as Nothing, the same value it has after a reply that omits the
        ''' array.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps a reference to the caller's array rather than a copy.
        ''' </summary>
        Public Sub New(ByVal getMessagesResult() As MessagesBL)
            MyBase.New
            Me.getMessagesResult = getMessagesResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for ScheduleSms. Its Body is sent as the ScheduleSms element, with the
    ''' fields of ScheduleSmsRequestBody directly beneath it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ScheduleSmsRequest
        
        ''' <summary>
        ''' The name ScheduleSms in the tempuri namespace must match the operation element the
        ''' service expects. Changing Name or Namespace changes the element that goes on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ScheduleSms", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ScheduleSmsRequestBody
        
        ''' <summary>
        ''' Body is Nothing until the caller assigns it. The plain-parameter ScheduleSms does this
        ''' immediately.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body without checking it.
        ''' </summary>
        Public Sub New(ByVal Body As ScheduleSmsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for ScheduleSms. The client reads only Body.ScheduleSmsResult from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ScheduleSmsResponse
        
        ''' <summary>
        ''' Matched by the name ScheduleSmsResponse. If no element matches, Body stays Nothing and
        ''' the plain-parameter ScheduleSms throws when it reads the result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ScheduleSmsResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As ScheduleSmsResponseBody
        
        ''' <summary>
        ''' Body starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps a ready-made body, for a hand-built reply.
        ''' </summary>
        Public Sub New(ByVal Body As ScheduleSmsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Single-value body for the ScheduleSms reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ScheduleSmsResponseBody
        
        ''' <summary>
        ''' Always written because it is a value type with EmitDefaultValue left on. A missing
        ''' element on read leaves 0, so 0 does not prove that the service sent 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ScheduleSmsResult As Integer
        
        ''' <summary>
        ''' ScheduleSmsResult starts at 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result as given.
        ''' </summary>
        Public Sub New(ByVal ScheduleSmsResult As Integer)
            MyBase.New
            Me.ScheduleSmsResult = ScheduleSmsResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for SendSms. Body becomes the SendSms element, and the nine fields of
    ''' SendSmsRequestBody sit directly beneath it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSms", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As SendSmsRequestBody
        
        ''' <summary>
        ''' Body is left Nothing. The plain-parameter SendSms fills it before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body as given, so one body object can be reused for several requests.
        ''' </summary>
        Public Sub New(ByVal Body As SendSmsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries every input of SendSms in the order the service reads them, 0 through 8. Reordering
    ''' the Order values changes the element order on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendSmsRequestBody
        
        ''' <summary>
        ''' Omitted from the XML when Nothing. Any other string is written as it is, with no
        ''' trimming here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public username As String
        
        ''' <summary>
        ''' Like username, it is left out only when Nothing. It is sent as plain element text in the
        ''' body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        ''' <summary>
        ''' A list of recipients, serialized as an ArrayOfString element holding one string item per
        ''' entry. A Nothing list is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public [to] As ArrayOfString
        
        ''' <summary>
        ''' Sender field, omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public from As String
        
        ''' <summary>
        ''' Message text, omitted when Nothing. No length or encoding check is done on this side.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public text As String
        
        ''' <summary>
        ''' A Boolean is a value type and EmitDefaultValue is left on, so isflash is always written,
        ''' including when it is False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public isflash As Boolean
        
        ''' <summary>
        ''' Passed through as a string and omitted when Nothing. Its content is not checked or built
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public udh As String
        
        ''' <summary>
        ''' Sent with the request as well as read back from the reply. SendSoapClient.SendSms copies
        ''' the caller's ByRef value into this field before the call.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public recId As ArrayOfLong
        
        ''' <summary>
        ''' Written as base64 when present and omitted when Nothing, the same as status in
        ''' SendSmsResponseBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public status() As Byte
        
        ''' <summary>
        ''' Every field starts at its default: strings and arrays Nothing, isflash False.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order follows the Order values 0 to 8. Arrays and lists are stored by
        ''' reference, not copied.
        ''' </summary>
        Public Sub New(ByVal username As String, ByVal password As String, ByVal [to] As ArrayOfString, ByVal from As String, ByVal text As String, ByVal isflash As Boolean, ByVal udh As String, ByVal recId As ArrayOfLong, ByVal status() As Byte)
            MyBase.New
            Me.username = username
            Me.password = password
            Me.[to] = [to]
            Me.from = from
            Me.text = text
            Me.isflash = isflash
            Me.udh = udh
            Me.recId = recId
            Me.status = status
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for SendSms. Its body carries the integer result plus the recId and status
    ''' arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsResponse
        
        ''' <summary>
        ''' Matched by the name SendSmsResponse in the tempuri namespace. A mismatch leaves Body
        ''' Nothing, and SendSoapClient.SendSms then throws when it reads retVal.Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As SendSmsResponseBody
        
        ''' <summary>
        ''' Body starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an existing SendSmsResponseBody.
        ''' </summary>
        Public Sub New(ByVal Body As SendSmsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for GetCredit. Only a username and password travel in its body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCreditRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCredit", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetCreditRequestBody
        
        ''' <summary>
        ''' Body is Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body as it is.
        ''' </summary>
        Public Sub New(ByVal Body As GetCreditRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Credentials-only body, reused in shape by the GetInboxCount and getMessages bodies, which
    ''' add more fields after Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCreditRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing. It is sent after username because of its Order value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        ''' <summary>
        ''' Both strings start as Nothing, so sending this unchanged puts an empty GetCredit element
        ''' on the wire.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both fields as passed.
        ''' </summary>
        Public Sub New(ByVal username As String, ByVal password As String)
            MyBase.New
            Me.username = username
            Me.password = password
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for GetCredit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCreditResponse
        
        ''' <summary>
        ''' Must match the reply element name GetCreditResponse, or Body stays Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCreditResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetCreditResponseBody
        
        ''' <summary>
        ''' Body starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps a ready-made body.
        ''' </summary>
        Public Sub New(ByVal Body As GetCreditResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the credit as a Double.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetCreditResponseBody
        
        ''' <summary>
        ''' A Double, so fractional credit survives the round trip. A missing element reads as 0.0,
        ''' the same as a true zero balance.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetCreditResult As Double
        
        ''' <summary>
        ''' GetCreditResult starts at 0.0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the credit value as given.
        ''' </summary>
        Public Sub New(ByVal GetCreditResult As Double)
            MyBase.New
            Me.GetCreditResult = GetCreditResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of GetInboxCountRequest. It extends the username and password pair with a Boolean
    ''' filter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetInboxCountRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        ''' <summary>
        ''' Always written, because a Boolean cannot be Nothing and EmitDefaultValue is on. False is
        ''' sent explicitly, never left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public isRead As Boolean
        
        ''' <summary>
        ''' username and password start as Nothing, and isRead starts as False.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns all three fields in their wire order.
        ''' </summary>
        Public Sub New(ByVal username As String, ByVal password As String, ByVal isRead As Boolean)
            MyBase.New
            Me.username = username
            Me.password = password
            Me.isRead = isRead
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for getMessages. Its body carries credentials, a location, a sender filter,
    ''' and index and count paging values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMessagesRequest
        
        ''' <summary>
        ''' The lower-case name getMessages must stay as it is. It matches both the Action on the
        ''' interface and the element the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getMessages", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As getMessagesRequestBody
        
        ''' <summary>
        ''' Body is Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body.
        ''' </summary>
        Public Sub New(ByVal Body As getMessagesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of getMessages. Its three Integer fields are always written, while its String fields
    ''' are left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class getMessagesRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        ''' <summary>
        ''' An Integer that is always sent, so leaving it unset sends 0 rather than no value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public location As Integer
        
        ''' <summary>
        ''' Omitted when Nothing, so leaving it unset sends no from element at all, while the
        ''' Integer fields around it are still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public from As String
        
        ''' <summary>
        ''' Always written. The default 0 is sent when it is not set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public index As Integer
        
        ''' <summary>
        ''' Always written. Leaving it unset sends 0, and how the service treats a count of 0 is up
        ''' to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public count As Integer
        
        ''' <summary>
        ''' All strings start as Nothing and all Integers as 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order matches the wire order, Order 0 through 5.
        ''' </summary>
        Public Sub New(ByVal username As String, ByVal password As String, ByVal location As Integer, ByVal from As String, ByVal index As Integer, ByVal count As Integer)
            MyBase.New
            Me.username = username
            Me.password = password
            Me.location = location
            Me.from = from
            Me.index = index
            Me.count = count
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of ScheduleSms. Unlike SendSmsRequestBody, it has one recipient string, adds a date and
    ''' a repeat period, and has no udh, recId or status fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ScheduleSmsRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        ''' <summary>
        ''' A single String, so several recipients cannot be passed as a list here. Any joining of
        ''' recipients into this string is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public [to] As String
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public from As String
        
        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public text As String
        
        ''' <summary>
        ''' Always written, including when it is False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public isflash As Boolean
        
        ''' <summary>
        ''' A Date is a value type and is always written. Left unset, it sends Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public scheduleDateTime As Date
        
        ''' <summary>
        ''' An enum field, always written by member name. Left unset, it holds 0, which is
        ''' PeriodType.Once.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public period As PeriodType
        
        ''' <summary>
        ''' Fields start at their defaults, so an untouched body asks for a single send at
        ''' Date.MinValue.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets every field in wire order. The Date keeps the Kind the caller gave it.
        ''' </summary>
        Public Sub New(ByVal username As String, ByVal password As String, ByVal [to] As String, ByVal from As String, ByVal text As String, ByVal isflash As Boolean, ByVal scheduleDateTime As Date, ByVal period As PeriodType)
            MyBase.New
            Me.username = username
            Me.password = password
            Me.[to] = [to]
            Me.from = from
            Me.text = text
            Me.isflash = isflash
            Me.scheduleDateTime = scheduleDateTime
            Me.period = period
        End Sub
    End Class
    
    ''' <summary>
    ''' One message of a box, as getMessages returns it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MessagesBL
        
        ''' <summary>
        ''' A Long, always written. If the element is missing on read, Id stays 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Id As Long
        
        ''' <summary>
        ''' Can come back as Nothing when the service omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Sender As String
        
        ''' <summary>
        ''' Can be Nothing for the same reason as Sender.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Recipient As String
        
        ''' <summary>
        ''' Can be Nothing when the service leaves the text out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Text As String
        
        ''' <summary>
        ''' Always present as a value. If the element is missing, it stays Date.MinValue instead of
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public SendDate As Date
        
        ''' <summary>
        ''' Defaults to False when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public IsRead As Boolean
        
        ''' <summary>
        ''' Id starts at 0, the strings at Nothing, SendDate at Date.MinValue and IsRead at False.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets all six fields in their wire order, for building items by hand.
        ''' </summary>
        Public Sub New(ByVal Id As Long, ByVal Sender As String, ByVal Recipient As String, ByVal Text As String, ByVal SendDate As Date, ByVal IsRead As Boolean)
            MyBase.New
            Me.Id = Id
            Me.Sender = Sender
            Me.Recipient = Recipient
            Me.Text = Text
            Me.SendDate = SendDate
            Me.IsRead = IsRead
        End Sub
    End Class
    
    ''' <summary>
    ''' A List(Of String) that serializes as an element named ArrayOfString, with each entry in its
    ''' own string element in the tempuri namespace. Callers fill it with Add before passing it as
    ''' the to argument of SendSms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://tempuri.org/", ItemName:="string")>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
    End Class
    
    ''' <summary>
    ''' A List(Of Long) written as ArrayOfLong, with each value in its own long element. SendSms
    ''' both sends and returns it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfLong", [Namespace]:="http://tempuri.org/", ItemName:="long")>  _
    Public Class ArrayOfLong
        Inherits System.Collections.Generic.List(Of Long)
    End Class
    
    ''' <summary>
    ''' Proxy for the SMS web service. Each operation has two forms: one takes a whole request
    ''' object and is hidden from IntelliSense, and one takes plain parameters and builds that
    ''' request for you.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SendSoapClient
        Inherits System.ServiceModel.ClientBase(Of Matab_Managment.ServiceReference1.SendSoap)
        Implements Matab_Managment.ServiceReference1.SendSoap
        
        ''' <summary>
        ''' Takes the endpoint for contract "ServiceReference1.SendSoap" from the config file.
        ''' ClientBase throws if there is no such endpoint, or if there is more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Chooses the config endpoint whose name attribute equals this string, instead of looking
        ''' it up by contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The given address replaces the one in the named config endpoint. Binding and behaviours
        ''' still come from the config.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the String overload, but the address comes as an EndpointAddress, which can also
        ''' carry an identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads nothing from the config file. Both binding and address come from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSms(ByVal request As Matab_Managment.ServiceReference1.SendSmsRequest) As Matab_Managment.ServiceReference1.SendSmsResponse Implements Matab_Managment.ServiceReference1.SendSoap.SendSms
            ' Hands the request unchanged to the channel that ClientBase holds and returns the
            ' reply as it is. Faults and communication errors reach the caller as exceptions.
            Return MyBase.Channel.SendSms(request)
        End Function
        
        ''' <summary>
        ''' recId and status are sent to the service and then overwritten by the reply. If the call
        ''' throws, both are left as the caller passed them.
        ''' </summary>
        Public Function SendSms(ByVal username As String, ByVal password As String, ByVal [to] As Matab_Managment.ServiceReference1.ArrayOfString, ByVal from As String, ByVal text As String, ByVal isflash As Boolean, ByVal udh As String, ByRef recId As Matab_Managment.ServiceReference1.ArrayOfLong, ByRef status() As Byte) As Integer
            Dim inValue As Matab_Managment.ServiceReference1.SendSmsRequest = New Matab_Managment.ServiceReference1.SendSmsRequest()
            ' Must come before the field assignments below. The request constructor leaves Body as
            ' Nothing, so setting a field first would throw a NullReferenceException.
            inValue.Body = New Matab_Managment.ServiceReference1.SendSmsRequestBody()
            inValue.Body.username = username
            inValue.Body.password = password
            inValue.Body.[to] = [to]
            inValue.Body.from = from
            inValue.Body.text = text
            inValue.Body.isflash = isflash
            inValue.Body.udh = udh
            ' Because recId is ByRef, the value sent is whatever the caller's variable holds at
            ' this moment, and the same variable receives the reply's list afterwards.
            inValue.Body.recId = recId
            inValue.Body.status = status
            ' The call goes through the interface so that the request-object overload above
            ' performs the channel call.
            Dim retVal As Matab_Managment.ServiceReference1.SendSmsResponse = CType(Me,Matab_Managment.ServiceReference1.SendSoap).SendSms(inValue)
            ' Both arrays may be omitted in the reply, so the caller's variables can come back as
            ' Nothing even if they were non-empty before.
            recId = retVal.Body.recId
            status = retVal.Body.status
            ' The result is returned as the service sent it, or 0 if the element was missing. Its
            ' meaning is not interpreted here.
            Return retVal.Body.SendSmsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCredit(ByVal request As Matab_Managment.ServiceReference1.GetCreditRequest) As Matab_Managment.ServiceReference1.GetCreditResponse Implements Matab_Managment.ServiceReference1.SendSoap.GetCredit
            Return MyBase.Channel.GetCredit(request)
        End Function
        
        ''' <summary>
        ''' The credit comes back as a Double. Only the username and password are sent.
        ''' </summary>
        Public Function GetCredit(ByVal username As String, ByVal password As String) As Double
            ' Same build pattern as SendSms: create the request, then its body, then copy in the
            ' arguments.
            Dim inValue As Matab_Managment.ServiceReference1.GetCreditRequest = New Matab_Managment.ServiceReference1.GetCreditRequest()
            inValue.Body = New Matab_Managment.ServiceReference1.GetCreditRequestBody()
            inValue.Body.username = username
            inValue.Body.password = password
            ' Goes through the SendSoap interface, so the request-object GetCredit overload
            ' performs the channel call.
            Dim retVal As Matab_Managment.ServiceReference1.GetCreditResponse = CType(Me,Matab_Managment.ServiceReference1.SendSoap).GetCredit(inValue)
            ' Throws a NullReferenceException if the reply element was not matched and Body stayed
            ' Nothing.
            Return retVal.Body.GetCreditResult
        End Function
        
        ''' <summary>
        ''' Uses plain parameters with no message contract. The id is sent as-is, and it is expected
        ''' to be one of the recId values that SendSms returned.
        ''' </summary>
        Public Function GetDelivery(ByVal recId As Long) As Integer Implements Matab_Managment.ServiceReference1.SendSoap.GetDelivery
            ' There is no request-object overload here, so the Long goes straight to the channel,
            ' and the Integer reply is returned without a Body to unwrap.
            Return MyBase.Channel.GetDelivery(recId)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetInboxCount(ByVal request As Matab_Managment.ServiceReference1.GetInboxCountRequest) As Matab_Managment.ServiceReference1.GetInboxCountResponse Implements Matab_Managment.ServiceReference1.SendSoap.GetInboxCount
            ' Forwards to the channel unchanged.
            Return MyBase.Channel.GetInboxCount(request)
        End Function
        
        ''' <summary>
        ''' isRead is passed straight to the service, so the count depends on it. Which messages it
        ''' selects is decided by the service.
        ''' </summary>
        Public Function GetInboxCount(ByVal username As String, ByVal password As String, ByVal isRead As Boolean) As Integer
            ' Builds the request in the required order: the request first, then its Body, then the
            ' fields.
            Dim inValue As Matab_Managment.ServiceReference1.GetInboxCountRequest = New Matab_Managment.ServiceReference1.GetInboxCountRequest()
            inValue.Body = New Matab_Managment.ServiceReference1.GetInboxCountRequestBody()
            inValue.Body.username = username
            inValue.Body.password = password
            inValue.Body.isRead = isRead
            ' Goes through the interface, so the request-object GetInboxCount overload above makes
            ' the channel call.
            Dim retVal As Matab_Managment.ServiceReference1.GetInboxCountResponse = CType(Me,Matab_Managment.ServiceReference1.SendSoap).GetInboxCount(inValue)
            ' Returns 0 if the reply had no GetInboxCountResult element, because the Integer
            ' default is never replaced.
            Return retVal.Body.GetInboxCountResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMessages(ByVal request As Matab_Managment.ServiceReference1.getMessagesRequest) As Matab_Managment.ServiceReference1.getMessagesResponse Implements Matab_Managment.ServiceReference1.SendSoap.getMessages
            ' Forwards to the channel unchanged.
            Return MyBase.Channel.getMessages(request)
        End Function
        
        ''' <summary>
        ''' location, from, index and count are forwarded unchanged, with no range check on this
        ''' side.
        ''' </summary>
        Public Function getMessages(ByVal username As String, ByVal password As String, ByVal location As Integer, ByVal from As String, ByVal index As Integer, ByVal count As Integer) As Matab_Managment.ServiceReference1.MessagesBL()
            ' Request first, then Body, because the default constructor leaves Body as Nothing.
            Dim inValue As Matab_Managment.ServiceReference1.getMessagesRequest = New Matab_Managment.ServiceReference1.getMessagesRequest()
            inValue.Body = New Matab_Managment.ServiceReference1.getMessagesRequestBody()
            inValue.Body.username = username
            inValue.Body.password = password
            inValue.Body.location = location
            inValue.Body.from = from
            inValue.Body.index = index
            inValue.Body.count = count
            ' Goes through the interface, so the request-object getMessages overload performs the
            ' channel call.
            Dim retVal As Matab_Managment.ServiceReference1.getMessagesResponse = CType(Me,Matab_Managment.ServiceReference1.SendSoap).getMessages(inValue)
            ' This can be Nothing when the service omits the array, so check for Nothing before
            ' looping.
            Return retVal.Body.getMessagesResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ScheduleSms(ByVal request As Matab_Managment.ServiceReference1.ScheduleSmsRequest) As Matab_Managment.ServiceReference1.ScheduleSmsResponse Implements Matab_Managment.ServiceReference1.SendSoap.ScheduleSms
            ' Forwards to the channel unchanged.
            Return MyBase.Channel.ScheduleSms(request)
        End Function
        
        ''' <summary>
        ''' Here [to] is a single String, whereas SendSms takes an ArrayOfString. period sets
        ''' whether the message repeats, and Once means a single send.
        ''' </summary>
        Public Function ScheduleSms(ByVal username As String, ByVal password As String, ByVal [to] As String, ByVal from As String, ByVal text As String, ByVal isflash As Boolean, ByVal scheduleDateTime As Date, ByVal period As Matab_Managment.ServiceReference1.PeriodType) As Integer
            ' Request first, then Body, as in the other plain-parameter methods.
            Dim inValue As Matab_Managment.ServiceReference1.ScheduleSmsRequest = New Matab_Managment.ServiceReference1.ScheduleSmsRequest()
            inValue.Body = New Matab_Managment.ServiceReference1.ScheduleSmsRequestBody()
            inValue.Body.username = username
            inValue.Body.password = password
            inValue.Body.[to] = [to]
            inValue.Body.from = from
            inValue.Body.text = text
            inValue.Body.isflash = isflash
            ' The Date is serialized with its Kind as it stands, so a Local or Unspecified value
            ' goes out without conversion to UTC.
            inValue.Body.scheduleDateTime = scheduleDateTime
            ' Sent by member name. A value cast from an Integer that matches no member, such as 9,
            ' cannot be written as a name, so serialization fails before anything is sent.
            inValue.Body.period = period
            Dim retVal As Matab_Managment.ServiceReference1.ScheduleSmsResponse = CType(Me,Matab_Managment.ServiceReference1.SendSoap).ScheduleSms(inValue)
            ' Returns the service's integer as it came back, or 0 if the element was missing.
            Return retVal.Body.ScheduleSmsResult
        End Function
    End Class
    
    ''' <summary>
    ''' On the wire the member names are sent as text, not the numbers. Renaming a member breaks the
    ''' exchange with the service. Changing a number only affects code that casts to or from
    ''' Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PeriodType", [Namespace]:="http://tempuri.org/")>  _
    Public Enum PeriodType As Integer
        
        ''' <summary>
        ''' Value 0 is the default of the enum, so any PeriodType field that is never set holds
        ''' Once.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Once = 0
        
        ''' <summary>
        ''' Sent on the wire as the text Daily.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Daily = 1
        
        ''' <summary>
        ''' Sent on the wire as the text Weekly.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Weekly = 2
        
        ''' <summary>
        ''' Sent on the wire as the text Monthly.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Monthly = 3
        
        ''' <summary>
        ''' Sent on the wire as the text Yearly.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Yearly = 4
        
        ''' <summary>
        ''' Sent on the wire as the text Custom. No field in ScheduleSmsRequestBody carries further
        ''' detail for this choice.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Custom = 5
    End Enum
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of the endpoint in the config file, or
    ''' the parameterless constructors cannot find an endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.SendSoap")>  _
    Public Interface SendSoap
        
        ''' <summary>
        ''' Action is sent as the SOAP action and must match what the service expects. ReplyAction
        ''' "*" accepts a reply whatever its action header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSms", ReplyAction:="*")>  _
        Function SendSms(ByVal request As Matab_Managment.ServiceReference1.SendSmsRequest) As Matab_Managment.ServiceReference1.SendSmsResponse
        
        ''' <summary>
        ''' Runs through GetCreditRequest and GetCreditResponse. The Action must match what the
        ''' service expects for GetCredit.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCredit", ReplyAction:="*")>  _
        Function GetCredit(ByVal request As Matab_Managment.ServiceReference1.GetCreditRequest) As Matab_Managment.ServiceReference1.GetCreditResponse
        
        ''' <summary>
        ''' Its parameter and return value are plain types rather than message contracts, so the
        ''' parameter name recId becomes the element name in the request. Renaming the parameter
        ''' changes what the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetDelivery", ReplyAction:="*")>  _
        Function GetDelivery(ByVal recId As Long) As Integer
        
        ''' <summary>
        ''' Uses GetInboxCountRequest and GetInboxCountResponse. ReplyAction "*" accepts the reply
        ''' whatever its action header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetInboxCount", ReplyAction:="*")>  _
        Function GetInboxCount(ByVal request As Matab_Managment.ServiceReference1.GetInboxCountRequest) As Matab_Managment.ServiceReference1.GetInboxCountResponse
        
        ''' <summary>
        ''' The Action ends in a lower-case getMessages, matching the request element name in
        ''' getMessagesRequest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/getMessages", ReplyAction:="*")>  _
        Function getMessages(ByVal request As Matab_Managment.ServiceReference1.getMessagesRequest) As Matab_Managment.ServiceReference1.getMessagesResponse
        
        ''' <summary>
        ''' Uses ScheduleSmsRequest and ScheduleSmsResponse, whose Body element names must agree
        ''' with this Action for the service to route the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ScheduleSms", ReplyAction:="*")>  _
        Function ScheduleSms(ByVal request As Matab_Managment.ServiceReference1.ScheduleSmsRequest) As Matab_Managment.ServiceReference1.ScheduleSmsResponse
    End Interface
End Namespace
