Imports System.Data
Imports System.ServiceModel
Imports EntitiesLayer
Imports RecipeHolder.ServiceReference1
Imports Stubs
Imports Xunit

''' <summary>
''' xUnit makes a new instance per test, so each test starts with a new RecipeHolderUserServicesStub
''' and holds no accounts, recipes or lookup rows from other tests.
''' </summary>
Public Class RecipeHolderTests
    Implements IDisposable

    ''' <summary>
    ''' The stub is not kept in a field, so every check in this class goes through the client.
    ''' </summary>
    Private ReadOnly standIn As New StandIn(Of IUserServices)(New RecipeHolderUserServicesStub())
    Private ReadOnly client As New UserServicesClient(New BasicHttpBinding(), standIn.Endpoint())

    Public Sub Dispose() Implements IDisposable.Dispose
        client.Abort()
        standIn.Dispose()
    End Sub

    ''' <summary>
    ''' Here saveAccount returns the new account id as an Integer; the last argument marks ada
    ''' unprotected and bob protected, which R5 and R6 rely on.
    ''' </summary>
    Private Function TwoAccounts() As Integer()
        Return {client.saveAccount("Ada", "Lovelace", "ada", "secret", "ada@example.org", False),
                client.saveAccount("Bob", "Baker", "bob", "rolls", "bob@bakery.example", True)}
    End Function

    ''' <summary>
    ''' Values come back as Object in row order, so comparisons against Decimal or String arrays
    ''' also compare the boxed types.
    ''' </summary>
    Private Shared Function Column(ByVal table As DataTable, ByVal name As String) As Object()
        Return table.AsEnumerable().Select(Function(r) r(name)).ToArray()
    End Function

    ''' <summary>Lookup tables, then three recipes: soup (ada), bread and cake (bob).</summary>
    Private Function SaveRecipes() As RecipeHolderDatabaseDataSet
        ' Accounts come first because each recipe row below needs an AccountId from ids.
        Dim ids = TwoAccounts()
        Dim lookups As New RecipeHolderDatabaseDataSet()
        lookups.Courses.Rows.Add(1, "Starter")
        lookups.Courses.Rows.Add(2, "Dessert")
        lookups.CuisineTypes.Rows.Add(1, "French")
        lookups.CuisineTypes.Rows.Add(2, "German")
        client.updateCourses(lookups)
        client.updateCuisines(lookups)
        Dim flour = client.insertIngredient("Flour", 1)
        Dim leek = client.insertIngredient("Leek", 2)
        Dim recipes As New RecipeHolderDatabaseDataSet()
        ' RecipeId is given as Nothing, leaving the value to the table; the last three columns are
        ' course id, cuisine id and account, so soup is Starter/French for ada, bread
        ' Starter/German and cake Dessert/French for bob.
        Dim soup = recipes.Recipes.Rows.Add(Nothing, "Leek soup", 30, 10, 100, "Boil.", "soup.jpg", 1, 1, ids(0))
        Dim bread = recipes.Recipes.Rows.Add(Nothing, "Bread", 40, 90, 220, "Bake.", "bread.jpg", 1, 2, ids(1))
        Dim cake = recipes.Recipes.Rows.Add(Nothing, "Cake", 50, 30, 180, "Bake.", "cake.jpg", 2, 1, ids(1))
        ' soup("RecipeId") is the recipe row's local key at this point; R7 expects that after
        ' saving, each ingredient row carries its recipe's new id.
        recipes.RecipeIngredients.Rows.Add(soup("RecipeId"), leek, 2D, 1)
        recipes.RecipeIngredients.Rows.Add(bread("RecipeId"), flour, 500D, 2)
        recipes.RecipeIngredients.Rows.Add(cake("RecipeId"), flour, 250D, 2)
        ' R7 reads the recipe ids back from this same object after the call, so the keys the
        ' service assigns are expected to land in it.
        Assert.True(client.saveRecipe(recipes))
        Return recipes
    End Function


    <Fact>
    Public Sub R1_saveAccount_ReturnsNewIds_AndZeroForATakenUserName()
        Dim ids = TwoAccounts()
        Assert.True(ids(0) > 0 AndAlso ids(1) > 0 AndAlso ids(0) <> ids(1))
        ' "ada" is taken, so the answer is expected to be 0 instead of an id.
        Assert.Equal(0, client.saveAccount("Other", "Ada", "ada", "x", "x@example.org", False))
    End Sub

    <Fact>
    Public Sub R2_authenticateUser_NeedsTheStoredPassword()
        TwoAccounts()
        Assert.True(client.authenticateUser("ada", "secret"))
        Assert.True(client.authenticateUser("bob", "rolls"))
        Assert.False(client.authenticateUser("ada", "rolls"))
        Assert.False(client.authenticateUser("eve", "secret"))
    End Sub

    <Fact>
    Public Sub R3_setAccountID_IsReadBackByGetAccountId()
        Dim ids = TwoAccounts()
        client.setAccountID(ids(1))
        Assert.Equal(ids(1), client.getAccountId())
        ' Setting the other id afterwards shows the stored value is overwritten, not just kept
        ' from the first call.
        client.setAccountID(ids(0))
        Assert.Equal(ids(0), client.getAccountId())
    End Sub

    <Fact>
    Public Sub R4_updateAccount_ReplacesEveryField_AndIsFalseForAnUnknownId()
        Dim ids = TwoAccounts()
        ' Unlike saveAccount, updateAccount takes the protected flag before the e-mail and the
        ' account id last; 999 is no id that TwoAccounts gave, so that update is expected to be
        ' False.
        Assert.True(client.updateAccount("Ada", "King", "ada.king", "newer", True, "ada@king.example", ids(0)))
        Assert.False(client.updateAccount("No", "Body", "nobody", "x", False, "x@example.org", 999))
        Dim ada = client.searchAccountProfile(ids(0), Nothing, Nothing, Nothing, Nothing, Nothing).Rows(0)
        ' Passing only the id picks ada's row; the expected ItemArray runs id, first name, last
        ' name, user name, password, e-mail, protected, and a date equal to today.
        Assert.Equal(New Object() {ids(0), "Ada", "King", "ada.king", "newer", "ada@king.example", True, Date.Today}, ada.ItemArray)
        Assert.True(client.authenticateUser("ada.king", "newer"))
    End Sub

    <Fact>
    Public Sub R5_getAccountProfiles_ByProtectedFlag()
        TwoAccounts()
        client.saveAccount("Cy", "Cook", "cy", "pw", "cy@example.org", True)
        Assert.Equal({"ada"}, Column(client.getAccountProfiles(False), "UserName"))
        ' bob and cy were saved with True, ada with False, so the flag splits the three accounts
        ' this way.
        Assert.Equal({"bob", "cy"}, Column(client.getAccountProfiles(True), "UserName"))
    End Sub

    <Fact>
    Public Sub R6_searchAccountProfile_MatchesEveryGivenCriterion()
        Dim ids = TwoAccounts()
        ' Id 0, empty strings and Nothing are all expected to mean no criterion, so both accounts
        ' come back.
        Assert.Equal({"ada", "bob"}, Column(client.searchAccountProfile(0, "", Nothing, "", Nothing, Nothing), "UserName"))
        ' "BAK" matching Baker shows names match case-insensitively; "bakery" is part of bob's
        ' e-mail, today is the date seen in R4, and True is bob's flag.
        Assert.Equal({"bob"}, Column(client.searchAccountProfile(0, "", "BAK", "bakery", Date.Today, True), "UserName"))
        ' Both e-mails contain "example", so it is the id and the False flag that leave only ada.
        Assert.Equal({"ada"}, Column(client.searchAccountProfile(ids(0), Nothing, Nothing, "example", Nothing, False), "UserName"))
        ' Ada's id with first name Bob matches no one, so the criteria are combined, each one
        ' required.
        Assert.Empty(Column(client.searchAccountProfile(ids(0), "Bob", Nothing, Nothing, Nothing, Nothing), "UserName"))
        ' Today matched at 432 while yesterday matches nobody, so the date criterion is not an
        ' on-or-after filter.
        Assert.Empty(Column(client.searchAccountProfile(0, Nothing, Nothing, Nothing, Date.Today.AddDays(-1), Nothing), "UserName"))
    End Sub

    <Fact>
    Public Sub R7_saveRecipe_GivesNewIds_ThatReachTheIngredientRows()
        Dim recipes = SaveRecipes()
        Dim ids = Column(recipes.Recipes, "RecipeId").Cast(Of Integer)().ToArray()
        Assert.True(ids.All(Function(id) id > 0) AndAlso ids.Distinct().Count() = 3)
        ' The ingredient rows were added in the order soup, bread, cake, so equal arrays mean each
        ' row took its own recipe's new id.
        Assert.Equal(ids, Column(recipes.RecipeIngredients, "RecipeId").Cast(Of Integer)().ToArray())
        ' The DataSet that came back, saved again with one recipe more and one ingredient row less, stores just those changes.
        recipes.Recipes.Rows.Add(Nothing, "Pie", 45, 20, 200, "Bake.", "pie.jpg", 2, 1, recipes.Recipes.Rows(0)("AccountId"))
        recipes.RecipeIngredients.Rows(0).Delete()
        Assert.True(client.saveRecipe(recipes))
        Dim found As RecipeHolderDatabaseDataSet = Nothing
        ' found goes in as Nothing and is read afterwards, so searchRecipes fills it through its
        ' ByRef parameter; an empty name, times 0 to 1000 and zeros for course, cuisine and
        ' account are used here as the widest search.
        client.searchRecipes(found, "", 0, 1000, 0, 0, 0)
        ' Each earlier recipe appears once and Pie is added once, which is how the second save is
        ' expected to store only the changed rows.
        Assert.Equal({"Leek soup", "Bread", "Cake", "Pie"}, Column(found.Recipes, "RecipeName"))
        Assert.Equal({500D, 250D}, Column(found.RecipeIngredients, "Amount"))
    End Sub

    <Fact>
    Public Sub R8_searchRecipes_ByNamePrepTimeCourseCuisineAndAccount()
        SaveRecipes()
        Dim found As RecipeHolderDatabaseDataSet = Nothing
        client.searchRecipes(found, "", 0, 1000, 0, 0, 0)
        Assert.Equal({"Leek soup", "Bread", "Cake"}, Column(found.Recipes, "RecipeName"))
        Assert.Equal(3, found.RecipeIngredients.Rows.Count)
        ' Row 1 is Bread, which was saved for bob.
        Dim bob = CInt(found.Recipes.Rows(1)("AccountId"))
        ' found still holds the previous result going in; the expected two rows show the call is
        ' expected to leave only this search's recipes in it.
        client.searchRecipes(found, "a", 20, 100, 0, 0, bob)
        Assert.Equal({"Bread", "Cake"}, Column(found.Recipes, "RecipeName"))
        found = Nothing
        ' Of the three recipes only Cake has course 2, and it is also French (cuisine 1), so Cake
        ' alone is expected.
        client.searchRecipes(found, "", 20, 60, 2, 1, 0)
        Assert.Equal({"Cake"}, Column(found.Recipes, "RecipeName"))
        ' Only Cake's ingredient row comes back, so ingredient rows are expected to follow the
        ' recipes found.
        Assert.Equal({250D}, Column(found.RecipeIngredients, "Amount"))
    End Sub

    <Fact>
    Public Sub R9_searchRecipeIngredientTable_ByNames()
        SaveRecipes()
        Dim found As RecipeHolderDatabaseDataSet = Nothing
        ' Lowercase "flour" finds the ingredient Flour, which Bread and Cake use; Nothing and ""
        ' both leave a criterion out.
        client.searchRecipeIngredientTable(found, Nothing, "flour", Nothing, "", Nothing, Nothing)
        Assert.Equal({"Bread", "Cake"}, Column(found.Recipes, "RecipeName"))
        found = Nothing
        ' Bread is the only Starter (course 1) that is German (cuisine 2), and the lowercase
        ' course and cuisine names are expected to match too.
        client.searchRecipeIngredientTable(found, "", "", "starter", "german", Nothing, 100)
        Assert.Equal({"Bread"}, Column(found.Recipes, "RecipeName"))
        found = Nothing
        client.searchRecipeIngredientTable(found, "soup", Nothing, Nothing, Nothing, 20, Nothing)
        Assert.Empty(Column(found.Recipes, "RecipeName"))
    End Sub

    <Fact>
    Public Sub R10_retrieveRecipeIngredientTableByAccount_ReadsThatAccountsRecipes()
        Dim saved = SaveRecipes()
        Dim found As RecipeHolderDatabaseDataSet = Nothing
        ' Row 1 of the saved recipes is Bread, so this reads bob's recipes.
        client.retrieveRecipeIngredientTableByAccount(found, CInt(saved.Recipes.Rows(1)("AccountId")))
        Assert.Equal({"Bread", "Cake"}, Column(found.Recipes, "RecipeName"))
        Assert.Equal({500D, 250D}, Column(found.RecipeIngredients, "Amount"))
    End Sub

    <Fact>
    Public Sub R11_R12_LookupTables_AreChangedAndReadBack()
        Dim sent As New RecipeHolderDatabaseDataSet()
        sent.Courses.Rows.Add(1, "Starter")
        sent.Courses.Rows.Add(2, "Main")
        sent.CuisineTypes.Rows.Add(1, "French")
        sent.CuisineTypes.Rows.Add(2, "Thai")
        sent.FoodTypes.Rows.Add(1, "Grain")
        sent.FoodTypes.Rows.Add(2, "Vegetable")
        sent.UnitMeasurements.Rows.Add(1, "cup")
        sent.UnitMeasurements.Rows.Add(2, "gram")
        sent.Ingredients.Rows.Add(1, "Flour", 1)
        sent.Ingredients.Rows.Add(2, "Leek", 2)
        ' And, not AndAlso, so all five updates are called even if one returns False, and every
        ' lookup table is sent before the reads below.
        Assert.True(client.updateCourses(sent) And client.updateCuisines(sent) And client.updateFoodTypes(sent) And client.updateUnitMeasurements(sent) And client.updateIngredients(sent))
        Assert.Equal({"Starter", "Main"}, Column(client.retrieveCourses(), "CourseName"))
        Assert.Equal({"French", "Thai"}, Column(client.retrieveCuisines(), "CuisineName"))
        Assert.Equal({"Grain", "Vegetable"}, Column(client.retrieveFoodTypes(), "FoodTypeName"))
        Assert.Equal({"cup", "gram"}, Column(client.retrieveUnitMeasurements(), "UnitMeasurementName"))
        Assert.Equal({"Flour", "Leek"}, Column(client.retrieveIngredients(), "IngredientName"))
    End Sub

    <Fact>
    Public Sub R12_UpdateAppliesAddedChangedAndDeletedRows()
        Dim sent As New RecipeHolderDatabaseDataSet()
        sent.Courses.Rows.Add(1, "Starter")
        sent.Courses.Rows.Add(2, "Main")
        sent.Courses.Rows.Add(3, "Dessert")
        client.updateCourses(sent)
        ' AcceptChanges marks the three rows unchanged, so the next updateCourses carries only the
        ' rename, the deletion and the new row; Rows.Find looks up the rows by primary key.
        sent.AcceptChanges()
        sent.Courses.Rows.Find(1)("CourseName") = "Appetizer"
        sent.Courses.Rows.Find(2).Delete()
        sent.Courses.Rows.Add(4, "Snack")
        Assert.True(client.updateCourses(sent))
        ' Main is gone, Starter is renamed in place and Snack comes last.
        Assert.Equal({"Appetizer", "Dessert", "Snack"}, Column(client.retrieveCourses(), "CourseName"))
    End Sub

    <Fact>
    Public Sub R13_checkIngredientExist_AndInsertIngredient()
        Dim flour = client.insertIngredient("Flour", 1)
        Dim leek = client.insertIngredient("Leek", 2)
        Assert.True(flour > 0 AndAlso leek > 0 AndAlso flour <> leek)
        ' "LEEK" in upper case is expected to find Leek, so the check ignores case.
        Assert.True(client.checkIngredientExist("LEEK"))
        Assert.False(client.checkIngredientExist("Salt"))
        ' The leek row's FoodTypeId is expected to be the 2 passed to insertIngredient.
        Assert.Equal(New Object() {2}, client.retrieveIngredients().AsEnumerable().Where(Function(r) CInt(r("IngredientId")) = leek).Select(Function(r) r("FoodTypeId")))
    End Sub

    <Fact>
    Public Sub R14_viewIngredientsFoodTypes_NamesEachIngredientsFoodType()
        Dim sent As New RecipeHolderDatabaseDataSet()
        sent.FoodTypes.Rows.Add(1, "Grain")
        sent.FoodTypes.Rows.Add(2, "Vegetable")
        ' The food types are stored before the ingredients so the view can name each ingredient's
        ' food type: Flour takes 1 (Grain) and Leek takes 2 (Vegetable).
        client.updateFoodTypes(sent)
        client.insertIngredient("Flour", 1)
        client.insertIngredient("Leek", 2)
        Dim view = client.viewIngredientsFoodTypes()
        Assert.Equal({"Flour", "Leek"}, Column(view, "IngredientName"))
        Assert.Equal({"Grain", "Vegetable"}, Column(view, "FoodTypeName"))
    End Sub
End Class
