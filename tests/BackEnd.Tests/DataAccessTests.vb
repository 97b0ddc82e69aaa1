Imports System.ServiceModel
Imports DataAccess.ServiceReference1
Imports Stubs
Imports Xunit

''' <summary>
''' xUnit makes a new instance per test, so every test starts with an empty
''' DataAccessUserServicesStub and its own client and endpoint.
''' </summary>
Public Class DataAccessTests
    Implements IDisposable

    ''' <summary>
    ''' The stub is kept in its own field so that D3 can read stub.Recipes directly and check what
    ''' reached the service, not only what the client returns.
    ''' </summary>
    Private ReadOnly stub As New DataAccessUserServicesStub()
    Private ReadOnly standIn As New StandIn(Of IUserServices)(stub)
    Private ReadOnly client As New UserServicesClient(New BasicHttpBinding(), standIn.Endpoint())

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The client is aborted before the StandIn is disposed; Abort tears the channel down
        ' without the close handshake and does not throw on a faulted channel.
        client.Abort()
        standIn.Dispose()
    End Sub

    <Fact>
    Public Sub D1_saveAccount_IsTrueForNewUserNames()
        Assert.True(client.saveAccount("Ada", "Lovelace", "ada", "secret", "ada@example.org", False))
        Assert.True(client.saveAccount("Bob", "Baker", "bob", "rolls", "bob@example.org", True))
    End Sub

    <Fact>
    Public Sub D2_authenticateUser_AcceptsStoredUserWithPassword()
        client.saveAccount("Ada", "Lovelace", "ada", "secret", "ada@example.org", False)
        client.saveAccount("Bob", "Baker", "bob", "rolls", "bob@example.org", True)
        Assert.True(client.authenticateUser("ada", "secret"))
        Assert.True(client.authenticateUser("bob", "rolls"))
    End Sub

    <Fact>
    Public Sub WrongPassword_AndTakenUserName_AreFalse()
        client.saveAccount("Ada", "Lovelace", "ada", "secret", "ada@example.org", False)
        Assert.False(client.authenticateUser("ada", "rolls"))
        Assert.False(client.authenticateUser("nobody", "secret"))
        ' The user name "ada" is already stored, so this save is expected to fail even though
        ' first name, last name, password and e-mail all differ: the user name alone decides.
        Assert.False(client.saveAccount("Other", "Ada", "ada", "x", "other@example.org", True))
    End Sub

    <Fact>
    Public Sub D3_saveRecipe_StoresEveryValueSent()
        ' The expectation at 240 lists the same 23 values in the same order, so stub.Recipes(0) is
        ' expected to hold exactly the arguments of the first call, in parameter order.
        Assert.True(client.saveRecipe("Soup", 30, 10, 180, "Boil.", 1, 2, "soup.jpg", 120.5, 20.5, 3.5, 1.5, 0.5, 5.5, 300.5, 15.5, 2.5, 4.5, 6.5, 10, 20, 30, 40))
        Assert.True(client.saveRecipe("Bread", 45, 90, 220, "Bake.", 3, 4, "bread.jpg", 250, 10, 2, 0.5, 0, 0, 450, 48, 3, 2, 8, 0, 0, 2, 12))
        Assert.Equal(New Object() {"Soup", 30, 10, 180, "Boil.", 1, 2, "soup.jpg", 120.5, 20.5, 3.5, 1.5, 0.5, 5.5, 300.5, 15.5, 2.5, 4.5, 6.5, 10, 20, 30, 40}, stub.Recipes(0))
        Assert.Equal(New Object() {"Bread", 45, 90, 220, "Bake.", 3, 4, "bread.jpg", 250.0, 10.0, 2.0, 0.5, 0.0, 0.0, 450.0, 48.0, 3.0, 2.0, 8.0, 0, 0, 2, 12}, stub.Recipes(1))
    End Sub

    <Fact>
    Public Sub D4_D5_addIngredient_ThenGetIngredient_ReturnsThemAsStored()
        client.addIngredient(New IUserServicesIngredientTable With {._ingredientName = "Flour", ._ingredientNameId = 1, ._ingredientAmount = 2.5D, ._ingredientType = "Grain", ._ingredientTypeId = 7, ._unitMeasurement = "cup", ._unitMeasurementId = 3})
        client.addIngredient(New IUserServicesIngredientTable With {._ingredientName = "Salt", ._ingredientNameId = 2, ._ingredientAmount = 0.25D, ._ingredientType = "Spice", ._ingredientTypeId = 8, ._unitMeasurement = "tsp", ._unitMeasurementId = 4})
        Dim stored = client.getIngredient()
        Assert.Equal({"Flour", "Salt"}, stored.Select(Function(i) i._ingredientName))
        Assert.Equal({2.5D, 0.25D}, stored.Select(Function(i) i._ingredientAmount))
        Dim salt = stored(1)
        ' Only the second stored item is checked field by field, which also shows getIngredient is
        ' expected to return the items in the order they were added.
        Assert.Equal({2, 8, 4}, {salt._ingredientNameId, salt._ingredientTypeId, salt._unitMeasurementId})
        Assert.Equal({"Spice", "tsp"}, {salt._ingredientType, salt._unitMeasurement})
    End Sub
End Class
