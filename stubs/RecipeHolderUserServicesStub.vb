' Stand-in for the recipe holder user services (contract RecipeHolder.ServiceReference1.IUserServices).
' Its data is one RecipeHolderDatabaseDataSet in memory; the stand-in gives the new ids.
Imports System.Data
Imports System.ServiceModel
Imports EntitiesLayer
Imports RecipeHolder.ServiceReference1

Namespace Stubs

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class RecipeHolderUserServicesStub
        Implements IUserServices

        Private ReadOnly data As New RecipeHolderDatabaseDataSet()
        Private currentAccountId As Integer

        Private Shared Function NextId(ByVal table As DataTable) As Integer
            Return If(table.Rows.Count = 0, 1, table.AsEnumerable().Max(Function(r) CInt(r(0))) + 1)
        End Function

        ''' <summary>True where part is empty, or stands in value, ignoring case.</summary>
        Private Shared Function Matches(ByVal value As Object, ByVal part As String) As Boolean
            Return String.IsNullOrEmpty(part) OrElse (TypeOf value Is String AndAlso CStr(value).IndexOf(part, StringComparison.OrdinalIgnoreCase) >= 0)
        End Function

        Public Function saveAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal password As String, ByVal email As String, ByVal isProtected As Boolean) As Integer Implements IUserServices.saveAccount
            If data.Accounts.AsEnumerable().Any(Function(r) r("UserName").Equals(userName)) Then Return 0
            Dim id = NextId(data.Accounts)
            data.Accounts.Rows.Add(id, firstName, lastName, userName, password, email, isProtected, Date.Today)
            Return id
        End Function

        Public Function authenticateUser(ByVal userName As String, ByVal password As String) As Boolean Implements IUserServices.authenticateUser
            Return data.Accounts.AsEnumerable().Any(Function(r) r("UserName").Equals(userName) AndAlso r("Password").Equals(password))
        End Function

        Public Sub setAccountID(ByVal accountId As Integer) Implements IUserServices.setAccountID
            currentAccountId = accountId
        End Sub

        Public Function getAccountId() As Integer Implements IUserServices.getAccountId
            Return currentAccountId
        End Function

        Public Function updateAccount(ByVal firstName As String, ByVal lastName As String, ByVal userName As String, ByVal newPassword As String, ByVal isProtected As Boolean, ByVal email As String, ByVal accountId As Integer) As Boolean Implements IUserServices.updateAccount
            Dim row = data.Accounts.Rows.Find(accountId)
            If row Is Nothing Then Return False
            row.ItemArray = {accountId, firstName, lastName, userName, newPassword, email, isProtected, row("DateCreated")}
            data.AcceptChanges()
            Return True
        End Function

        Private Function AccountsWhere(ByVal condition As Func(Of DataRow, Boolean)) As RecipeHolderDatabaseDataSet.AccountsDataTable
            Dim result As New RecipeHolderDatabaseDataSet.AccountsDataTable()
            For Each row In data.Accounts.AsEnumerable().Where(condition)
                result.ImportRow(row)
            Next
            Return result
        End Function

        Public Function getAccountProfiles(ByVal isProtected As Boolean) As RecipeHolderDatabaseDataSet.AccountsDataTable Implements IUserServices.getAccountProfiles
            Return AccountsWhere(Function(r) CBool(r("IsProtected")) = isProtected)
        End Function

        Public Function searchAccountProfile(ByVal accountId As Integer, ByVal firstName As String, ByVal lastName As String, ByVal eMail As String, ByVal dateCreated As Date?, ByVal isProtected As Boolean?) As RecipeHolderDatabaseDataSet.AccountsDataTable Implements IUserServices.searchAccountProfile
            Return AccountsWhere(Function(r) (accountId <= 0 OrElse CInt(r("AccountId")) = accountId) AndAlso
                Matches(r("FirstName"), firstName) AndAlso Matches(r("LastName"), lastName) AndAlso Matches(r("Email"), eMail) AndAlso
                (Not dateCreated.HasValue OrElse CDate(r("DateCreated")).Date = dateCreated.Value.Date) AndAlso
                (Not isProtected.HasValue OrElse CBool(r("IsProtected")) = isProtected.Value))
        End Function

        Public Function saveRecipe(ByRef recipes As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.saveRecipe
            Dim nextRecipeId = NextId(data.Recipes)
            For Each recipe In recipes.Recipes.Select("", "", DataViewRowState.Added)
                For Each ingredient In IngredientRows(recipes, recipe).ToList()
                    ingredient("RecipeId") = nextRecipeId
                Next
                recipe("RecipeId") = nextRecipeId
                nextRecipeId += 1
            Next
            data.Merge(recipes.Recipes)
            data.Merge(recipes.RecipeIngredients)
            data.AcceptChanges()
            recipes.AcceptChanges()
            Return True
        End Function

        Private Shared Function IngredientRows(ByVal recipeData As RecipeHolderDatabaseDataSet, ByVal recipe As DataRow) As IEnumerable(Of DataRow)
            Return recipeData.RecipeIngredients.AsEnumerable().Where(Function(i) i.RowState <> DataRowState.Deleted AndAlso i("RecipeId").Equals(recipe("RecipeId")))
        End Function

        ''' <summary>Puts the recipes, with their ingredient rows, into recipeData in place of the ones it held.</summary>
        Private Sub Fill(ByRef recipeData As RecipeHolderDatabaseDataSet, ByVal recipes As IEnumerable(Of DataRow))
            If recipeData Is Nothing Then recipeData = New RecipeHolderDatabaseDataSet()
            recipeData.RecipeIngredients.Clear()
            recipeData.Recipes.Clear()
            Dim rows = recipes.ToList()
            recipeData.Merge(rows.Concat(rows.SelectMany(Function(r) IngredientRows(data, r))).ToArray())
        End Sub

        Public Sub searchRecipes(ByRef recipeData As RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal prepTimeMin As Integer, ByVal prepTimeMax As Integer, ByVal courseTypeId As Integer, ByVal cuisinetypeId As Integer, ByVal accountId As Integer) Implements IUserServices.searchRecipes
            Fill(recipeData, data.Recipes.AsEnumerable().Where(Function(r) Matches(r("RecipeName"), recipeName) AndAlso
                CInt(r("PrepTime")) >= prepTimeMin AndAlso CInt(r("PrepTime")) <= prepTimeMax AndAlso
                (courseTypeId <= 0 OrElse CInt(r("CourseTypeId")) = courseTypeId) AndAlso
                (cuisinetypeId <= 0 OrElse CInt(r("CuisineTypeId")) = cuisinetypeId) AndAlso
                (accountId <= 0 OrElse CInt(r("AccountId")) = accountId)))
        End Sub

        Private Function LookupName(ByVal table As DataTable, ByVal id As Object) As Object
            Dim row = table.Rows.Find(id)
            Return If(row Is Nothing, Nothing, row(1))
        End Function

        Public Sub searchRecipeIngredientTable(ByRef recipedata As RecipeHolderDatabaseDataSet, ByVal recipeName As String, ByVal ingredientName As String, ByVal courseName As String, ByVal cuisineName As String, ByVal prepMin As Integer?, ByVal prepMax As Integer?) Implements IUserServices.searchRecipeIngredientTable
            Fill(recipedata, data.Recipes.AsEnumerable().Where(Function(r) Matches(r("RecipeName"), recipeName) AndAlso
                (String.IsNullOrEmpty(ingredientName) OrElse IngredientRows(data, r).Any(Function(i) Matches(LookupName(data.Ingredients, i("IngredientId")), ingredientName))) AndAlso
                Matches(LookupName(data.Courses, r("CourseTypeId")), courseName) AndAlso Matches(LookupName(data.CuisineTypes, r("CuisineTypeId")), cuisineName) AndAlso
                (Not prepMin.HasValue OrElse CInt(r("PrepTime")) >= prepMin.Value) AndAlso (Not prepMax.HasValue OrElse CInt(r("PrepTime")) <= prepMax.Value)))
        End Sub

        Public Sub retrieveRecipeIngredientTableByAccount(ByRef recipeData As RecipeHolderDatabaseDataSet, ByVal accountID As Integer) Implements IUserServices.retrieveRecipeIngredientTableByAccount
            Fill(recipeData, data.Recipes.AsEnumerable().Where(Function(r) CInt(r("AccountId")) = accountID))
        End Sub

        Public Function retrieveCourses() As RecipeHolderDatabaseDataSet.CoursesDataTable Implements IUserServices.retrieveCourses
            Return CType(data.Courses.Copy(), RecipeHolderDatabaseDataSet.CoursesDataTable)
        End Function

        Public Function retrieveCuisines() As RecipeHolderDatabaseDataSet.CuisineTypesDataTable Implements IUserServices.retrieveCuisines
            Return CType(data.CuisineTypes.Copy(), RecipeHolderDatabaseDataSet.CuisineTypesDataTable)
        End Function

        Public Function retrieveFoodTypes() As RecipeHolderDatabaseDataSet.FoodTypesDataTable Implements IUserServices.retrieveFoodTypes
            Return CType(data.FoodTypes.Copy(), RecipeHolderDatabaseDataSet.FoodTypesDataTable)
        End Function

        Public Function retrieveUnitMeasurements() As RecipeHolderDatabaseDataSet.UnitMeasurementsDataTable Implements IUserServices.retrieveUnitMeasurements
            Return CType(data.UnitMeasurements.Copy(), RecipeHolderDatabaseDataSet.UnitMeasurementsDataTable)
        End Function

        Public Function retrieveIngredients() As RecipeHolderDatabaseDataSet.IngredientsDataTable Implements IUserServices.retrieveIngredients
            Return CType(data.Ingredients.Copy(), RecipeHolderDatabaseDataSet.IngredientsDataTable)
        End Function

        ''' <summary>Applies the added, changed and deleted rows of the sent table to the stored one.</summary>
        Private Function Apply(ByVal sent As RecipeHolderDatabaseDataSet, ByVal tableName As String) As Boolean
            data.Tables(tableName).Merge(sent.Tables(tableName))
            data.AcceptChanges()
            Return True
        End Function

        Public Function updateCourses(ByVal recipData As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.updateCourses
            Return Apply(recipData, "Courses")
        End Function

        Public Function updateCuisines(ByVal cuisinesTable As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.updateCuisines
            Return Apply(cuisinesTable, "CuisineTypes")
        End Function

        Public Function updateFoodTypes(ByVal foodTypesTable As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.updateFoodTypes
            Return Apply(foodTypesTable, "FoodTypes")
        End Function

        Public Function updateUnitMeasurements(ByVal unitMeasurementsTable As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.updateUnitMeasurements
            Return Apply(unitMeasurementsTable, "UnitMeasurements")
        End Function

        Public Function updateIngredients(ByVal ingredientsTable As RecipeHolderDatabaseDataSet) As Boolean Implements IUserServices.updateIngredients
            Return Apply(ingredientsTable, "Ingredients")
        End Function

        Public Function checkIngredientExist(ByVal ingredientName As String) As Boolean Implements IUserServices.checkIngredientExist
            Return data.Ingredients.AsEnumerable().Any(Function(r) String.Equals(CStr(r("IngredientName")), ingredientName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function insertIngredient(ByVal ingredientName As String, ByVal foodTypeId As Integer) As Integer Implements IUserServices.insertIngredient
            Dim id = NextId(data.Ingredients)
            data.Ingredients.Rows.Add(id, ingredientName, foodTypeId)
            data.AcceptChanges()
            Return id
        End Function

        Public Function viewIngredientsFoodTypes() As RecipeHolderDatabaseDataSet.ViewIngredientsFoodTypesDataTable Implements IUserServices.viewIngredientsFoodTypes
            Dim view As New RecipeHolderDatabaseDataSet.ViewIngredientsFoodTypesDataTable()
            For Each row As DataRow In data.Ingredients.Rows
                view.Rows.Add(row("IngredientId"), row("IngredientName"), row("FoodTypeId"), LookupName(data.FoodTypes, row("FoodTypeId")))
            Next
            Return view
        End Function
    End Class
End Namespace
