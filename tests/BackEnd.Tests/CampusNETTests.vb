Imports CampusNET.ServiceReference1
Imports Stubs
Imports Xunit

''' <summary>
''' xUnit builds a new instance for every test, so each test gets its own root address and its own
''' ODataStub, and Dispose disposes that stub after the test, leaving no logins behind for the next
''' one.
''' </summary>
Public Class CampusNETTests
    Implements IDisposable

    ''' <summary>
    ''' The same root Uri starts the stub here and is then passed to every AutenticacioEntities
    ''' context below, so the contexts read and write this test's stub only.
    ''' </summary>
    Private ReadOnly root As New Uri(Stubs.FreeLocalAddress())
    Private ReadOnly stub As New ODataStub(root.AbsoluteUri, "AutenticacioModel", GetType(AutenticacioEntities))

    Public Sub Dispose() Implements IDisposable.Dispose
        stub.Dispose()
    End Sub

    Private Sub AddTwoLogins()
        Dim context As New AutenticacioEntities(root)
        context.AddToAutenticacio(Autenticacio.CreateAutenticacio("u1", "anna", "pw1", 1))
        ' The last argument, 1 here and 0 below, is what C2 expects back as Estat.
        context.AddToAutenticacio(Autenticacio.CreateAutenticacio("u2", "pere", "pw2", 0))
        context.SaveChanges()
    End Sub

    <Fact>
    Public Sub C1_AddToAutenticacio_ThenSaveChanges_StoresTheLogins()
        AddTwoLogins()
        ' A second, fresh context does the reading, so the assertion sees what SaveChanges sent
        ' rather than what the first context tracked; the expected order u1, u2 is the order of
        ' insertion.
        Dim context As New AutenticacioEntities(root)
        Assert.Equal({"u1", "u2"}, context.Autenticacio.ToList().Select(Function(a) a.UserId))
    End Sub

    <Fact>
    Public Sub C2_Autenticacio_ReadsEveryPropertyBack()
        AddTwoLogins()
        Dim logins = New AutenticacioEntities(root).Autenticacio.ToList()
        Assert.Equal({"anna|pw1|1", "pere|pw2|0"}, logins.Select(Function(a) a.NomUsuari & "|" & a.Password & "|" & a.Estat))
    End Sub
End Class
