' Stand-in for the first version of the user services (contract DataAccess.ServiceReference1.IUserServices).
' Accounts, recipes and ingredients are held in memory.
Imports System.ServiceModel
Imports DataAccess.ServiceReference1

Namespace Stubs

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class DataAccessUserServicesStub
        Implements IUserServices

        ' By user name: first name, last name, user name, password, e-mail, protected flag.
        Private ReadOnly accounts As New Dictionary(Of String, Object())
        Private ReadOnly ingredients As New List(Of IUserServicesIngredientTable)

        ''' <summary>Each saved recipe, its values in the order saveRecipe takes them.</summary>
        Public ReadOnly Recipes As New List(Of Object())

        Public Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Boolean Implements IUserServices.saveAccount
            If accounts.ContainsKey(userName) Then Return False
            accounts.Add(userName, {firstName, lastName, userName, password, email, isProtected})
            Return True
        End Function

        Public Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean Implements IUserServices.authenticateUser
            Return accounts.ContainsKey(userName) AndAlso password = accounts(userName)(3)
        End Function

        Public Function saveRecipe(ByVal recipeName As String, ByVal cookTime As Integer, ByVal prepTime As Integer, ByVal temperature As Integer, ByVal directions As String, ByVal courseTypeID As Integer, ByVal cuisineTypeID As Integer, ByVal photoPath As String, ByVal calories As Double, ByVal caloriesFromFat As Double, ByVal totalFat As Double, ByVal saturatedFat As Double, ByVal transFat As Double, ByVal cholesteral As Double, ByVal sodium As Double, ByVal totalCarbohydrates As Double, ByVal dietaryFiber As Double, ByVal sugar As Double, ByVal protein As Double, ByVal vitaminA As Integer, ByVal vitaminC As Integer, ByVal calcium As Integer, ByVal iron As Integer) As Boolean Implements IUserServices.saveRecipe
            Recipes.Add({recipeName, cookTime, prepTime, temperature, directions, courseTypeID, cuisineTypeID, photoPath, calories, caloriesFromFat, totalFat, saturatedFat, transFat, cholesteral, sodium, totalCarbohydrates, dietaryFiber, sugar, protein, vitaminA, vitaminC, calcium, iron})
            Return True
        End Function

        Public Sub addIngredient(ByVal ingredientToAdd As IUserServicesIngredientTable) Implements IUserServices.addIngredient
            ingredients.Add(ingredientToAdd)
        End Sub

        Public Function getIngredient() As IUserServicesIngredientTable() Implements IUserServices.getIngredient
            Return ingredients.ToArray()
        End Function
    End Class
End Namespace
