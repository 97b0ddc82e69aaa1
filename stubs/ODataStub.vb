' Stand-in for the WCF Data Services behind AutenticacioEntities (CampusNET), PhotoEntities
' (SilverlightApplication10) and NorthwindEntities (AdoNetDataServices): one root a context, on HttpListener,
' speaking the Atom format that the WCF Data Services client reads and writes.
' - GET of a set answers every entity stored in it; GET of one entity by its key answers it, or 404.
' - POST of a new entity stores it with the properties and types sent and answers 201 with the entity and
'   its Location; a key already stored gets 409.
' - The sets are the context's query properties, each keyed as its class's DataServiceKey says, and each
'   entry is typed as the model's name, a dot and the set's name. Data is held in memory per root.
' - A query option ($filter, $orderby, $top and the like), or any other method, gets 501.
Imports System.Data.Services.Client
Imports System.Data.Services.Common
Imports System.Net
Imports System.Xml
Imports System.Xml.Linq

Namespace Stubs

    Public Class ODataStub
        Implements IDisposable

        Private Shared ReadOnly Atom As XNamespace = "http://www.w3.org/2005/Atom"
        Private Shared ReadOnly D As XNamespace = "http://schemas.microsoft.com/ado/2007/08/dataservices"
        Private Shared ReadOnly M As XNamespace = "http://schemas.microsoft.com/ado/2007/08/dataservices/metadata"

        Private ReadOnly root As Uri
        Private ReadOnly model As String
        Private ReadOnly keys As New Dictionary(Of String, String())
        ' The m:properties of each stored entity, by set, in the order they came.
        Private ReadOnly sets As New Dictionary(Of String, List(Of XElement))
        Private ReadOnly listener As New HttpListener()

        ''' <summary>Serves the sets of contextType at address (ending in "/") until disposed.</summary>
        Public Sub New(ByVal address As String, ByVal modelName As String, ByVal contextType As Type)
            root = New Uri(address)
            model = modelName
            For Each query In contextType.GetProperties().Where(Function(p) p.PropertyType.IsGenericType AndAlso p.PropertyType.GetGenericTypeDefinition() Is GetType(DataServiceQuery(Of )))
                Dim entityType = query.PropertyType.GetGenericArguments()(0)
                keys(query.Name) = entityType.GetCustomAttributes(GetType(DataServiceKeyAttribute), False).Cast(Of DataServiceKeyAttribute)().First().KeyNames.ToArray()
                sets(query.Name) = New List(Of XElement)
            Next
            listener.Prefixes.Add(address)
            listener.Start()
            Dim worker As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            worker.Start()
        End Sub

        Private Sub Serve()
            While listener.IsListening
                Dim context As HttpListenerContext
                Try
                    context = listener.GetContext()
                Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                    Return
                End Try
                Try
                    Handle(context)
                Catch ex As Exception
                    ' A body that is no Atom entry must not end the loop that serves every later request.
                    Fail(context, 400, ex.Message)
                End Try
            End While
        End Sub

        Private Sub Handle(ByVal context As HttpListenerContext)
            Dim request = context.Request
            If request.QueryString.AllKeys.Any(Function(k) k IsNot Nothing AndAlso k.StartsWith("$")) Then
                Fail(context, 501, "Query options are not implemented.")
                Return
            End If
            Dim path = Uri.UnescapeDataString(request.Url.AbsolutePath.Substring(root.AbsolutePath.Length))
            Dim open = path.IndexOf("("c)
            Dim setName = If(open < 0, path, path.Substring(0, open))
            Dim key = If(open < 0, Nothing, path.Substring(open + 1).TrimEnd(")"c))
            If Not sets.ContainsKey(setName) Then
                Fail(context, 404, "No set " & setName & ".")
                Return
            End If
            Dim entities = sets(setName)
            If request.HttpMethod = "GET" AndAlso key Is Nothing Then
                Dim feed = New XElement(Atom + "feed", New XAttribute(XNamespace.Xml + "base", root.AbsoluteUri),
                    New XElement(Atom + "title", New XAttribute("type", "text"), setName),
                    New XElement(Atom + "id", New Uri(root, setName).AbsoluteUri),
                    New XElement(Atom + "updated", XmlConvert.ToString(Date.UtcNow, XmlDateTimeSerializationMode.Utc)),
                    New XElement(Atom + "link", New XAttribute("rel", "self"), New XAttribute("title", setName), New XAttribute("href", setName)),
                    entities.Select(Function(p) Entry(setName, p)))
                Respond(context, 200, feed)
            ElseIf request.HttpMethod = "GET" Then
                Dim found = entities.FirstOrDefault(Function(p) KeyOf(setName, p) = key)
                If found Is Nothing Then
                    Fail(context, 404, "No entity " & path & ".")
                Else
                    Respond(context, 200, Entry(setName, found))
                End If
            ElseIf request.HttpMethod = "POST" AndAlso key Is Nothing Then
                Dim properties = XDocument.Load(request.InputStream).Root.Element(Atom + "content").Element(M + "properties")
                key = KeyOf(setName, properties)
                If entities.Any(Function(p) KeyOf(setName, p) = key) Then
                    Fail(context, 409, "The key " & key & " is stored already.")
                    Return
                End If
                entities.Add(properties)
                context.Response.AddHeader("Location", New Uri(root, setName & "(" & key & ")").AbsoluteUri)
                Respond(context, 201, Entry(setName, properties))
            Else
                Fail(context, 501, request.HttpMethod & " is not implemented.")
            End If
        End Sub

        ''' <summary>The key as it stands in a URI: 1, 'text', or Name=1,Other=2 for several.</summary>
        Private Function KeyOf(ByVal setName As String, ByVal properties As XElement) As String
            Dim names = keys(setName)
            Dim literals = names.Select(Function(n) Literal(properties.Element(D + n))).ToArray()
            If names.Length = 1 Then Return literals(0)
            Return String.Join(",", names.Zip(literals, Function(n, l) n & "=" & l))
        End Function

        Private Shared Function Literal(ByVal value As XElement) As String
            Dim type = CStr(value.Attribute(M + "type"))
            If type Is Nothing OrElse type = "Edm.String" Then Return "'" & value.Value.Replace("'", "''") & "'"
            Return value.Value
        End Function

        Private Function Entry(ByVal setName As String, ByVal properties As XElement) As XElement
            Dim href = setName & "(" & KeyOf(setName, properties) & ")"
            Return New XElement(Atom + "entry",
                New XAttribute(XNamespace.Xmlns + "d", D.NamespaceName), New XAttribute(XNamespace.Xmlns + "m", M.NamespaceName),
                New XElement(Atom + "id", New Uri(root, href).AbsoluteUri),
                New XElement(Atom + "title", New XAttribute("type", "text")),
                New XElement(Atom + "updated", XmlConvert.ToString(Date.UtcNow, XmlDateTimeSerializationMode.Utc)),
                New XElement(Atom + "author", New XElement(Atom + "name")),
                New XElement(Atom + "link", New XAttribute("rel", "edit"), New XAttribute("title", setName), New XAttribute("href", href)),
                New XElement(Atom + "category", New XAttribute("term", model & "." & setName), New XAttribute("scheme", "http://schemas.microsoft.com/ado/2007/08/dataservices/scheme")),
                New XElement(Atom + "content", New XAttribute("type", "application/xml"), properties))
        End Function

        Private Shared Sub Fail(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal message As String)
            Respond(context, status, New XElement(M + "error", New XElement(M + "code"), New XElement(M + "message", message)), "application/xml")
        End Sub

        Private Shared Sub Respond(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal body As XElement, Optional ByVal contentType As String = "application/atom+xml")
            Dim bytes = Text.Encoding.UTF8.GetBytes(body.ToString(SaveOptions.DisableFormatting))
            context.Response.StatusCode = status
            context.Response.ContentType = contentType & ";charset=utf-8"
            context.Response.AddHeader("DataServiceVersion", "1.0;")
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class
End Namespace
