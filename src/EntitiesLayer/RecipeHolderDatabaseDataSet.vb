Option Strict On
Option Explicit On

Imports System.Data

Namespace EntitiesLayer

    ''' <summary>
    ''' The tables of the recipe holder database as the user services carry them. Each table is
    ''' created with its columns and primary key by the constructor.
    ''' </summary>
    Partial Public Class RecipeHolderDatabaseDataSet
        Inherits DataSet

        ''' <summary>
        ''' Each table class sets its own name, columns and key in its own constructor, so this one
        ''' only builds the tables and adds them. The array's order is the order of Tables by index.
        ''' </summary>
        Public Sub New()
            ' The name given here becomes the DataSetName, which DataSet uses as the root element
            ' when it writes or reads itself as XML.
            MyBase.New("RecipeHolderDatabaseDataSet")
            For Each table As DataTable In New DataTable() {New AccountsDataTable(), New CoursesDataTable(), New CuisineTypesDataTable(), New FoodTypesDataTable(), New UnitMeasurementsDataTable(), New IngredientsDataTable(), New ViewIngredientsFoodTypesDataTable(), New RecipesDataTable(), New RecipeIngredientsDataTable()}
                ' Tables.Add throws a DuplicateNameException for a table name already present, so
                ' each class here must keep a name of its own. The properties below look the
                ' tables up by these names.
                Me.Tables.Add(table)
            Next
        End Sub

        ''' <summary>
        ''' Each property looks its table up by name and casts it to its class. The cast holds
        ''' because the constructor put an instance of that class under that name; a plain DataTable
        ''' of the same name in its place would make it throw InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Accounts() As AccountsDataTable
            Get
                Return CType(Me.Tables("Accounts"), AccountsDataTable)
            End Get
        End Property

        Public ReadOnly Property Courses() As CoursesDataTable
            Get
                Return CType(Me.Tables("Courses"), CoursesDataTable)
            End Get
        End Property

        Public ReadOnly Property CuisineTypes() As CuisineTypesDataTable
            Get
                Return CType(Me.Tables("CuisineTypes"), CuisineTypesDataTable)
            End Get
        End Property

        Public ReadOnly Property FoodTypes() As FoodTypesDataTable
            Get
                Return CType(Me.Tables("FoodTypes"), FoodTypesDataTable)
            End Get
        End Property

        Public ReadOnly Property UnitMeasurements() As UnitMeasurementsDataTable
            Get
                Return CType(Me.Tables("UnitMeasurements"), UnitMeasurementsDataTable)
            End Get
        End Property

        Public ReadOnly Property Ingredients() As IngredientsDataTable
            Get
                Return CType(Me.Tables("Ingredients"), IngredientsDataTable)
            End Get
        End Property

        Public ReadOnly Property ViewIngredientsFoodTypes() As ViewIngredientsFoodTypesDataTable
            Get
                Return CType(Me.Tables("ViewIngredientsFoodTypes"), ViewIngredientsFoodTypesDataTable)
            End Get
        End Property

        Public ReadOnly Property Recipes() As RecipesDataTable
            Get
                Return CType(Me.Tables("Recipes"), RecipesDataTable)
            End Get
        End Property

        Public ReadOnly Property RecipeIngredients() As RecipeIngredientsDataTable
            Get
                Return CType(Me.Tables("RecipeIngredients"), RecipeIngredientsDataTable)
            End Get
        End Property

        ''' <summary>
        ''' Adds the columns, name and type in turn, and makes the first keyCount of them the
        ''' primary key, named after the table so that each key keeps its own name in the schema.
        ''' </summary>
        Private Shared Sub Define(ByVal table As DataTable, ByVal keyCount As Integer, ByVal ParamArray columns() As Object)
            ' The list alternates name and type, so i walks the even indexes. CoursesDataTable
            ' passes four items, i takes 0 and 2, and two columns result; an odd count makes
            ' columns(i + 1) run past the end.
            For i As Integer = 0 To columns.Length - 1 Step 2
                table.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
            Next
            ' Take keeps the first keyCount columns in the order they were added, so key columns
            ' must lead the list. The True makes the constraint the table's PrimaryKey, which also
            ' disallows nulls in those columns. Accounts thus gets AccountsKey on AccountId.
            table.Constraints.Add(table.TableName & "Key", table.Columns.Cast(Of DataColumn)().Take(keyCount).ToArray(), True)
        End Sub

        Public Class AccountsDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Accounts")
                ' Only AccountId is keyed, so nothing at this level keeps two rows from sharing a
                ' UserName.
                Define(Me, 1, "AccountId", GetType(Integer), "FirstName", GetType(String), "LastName", GetType(String), "UserName", GetType(String), "Password", GetType(String), "Email", GetType(String), "IsProtected", GetType(Boolean), "DateCreated", GetType(Date))
            End Sub
        End Class

        Public Class CoursesDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Courses")
                Define(Me, 1, "CourseTypeId", GetType(Integer), "CourseName", GetType(String))
            End Sub
        End Class

        Public Class CuisineTypesDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("CuisineTypes")
                Define(Me, 1, "CuisineTypeId", GetType(Integer), "CuisineName", GetType(String))
            End Sub
        End Class

        Public Class FoodTypesDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("FoodTypes")
                Define(Me, 1, "FoodTypeId", GetType(Integer), "FoodTypeName", GetType(String))
            End Sub
        End Class

        Public Class UnitMeasurementsDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("UnitMeasurements")
                Define(Me, 1, "UnitMeasurementId", GetType(Integer), "UnitMeasurementName", GetType(String))
            End Sub
        End Class

        Public Class IngredientsDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Ingredients")
                Define(Me, 1, "IngredientId", GetType(Integer), "IngredientName", GetType(String), "FoodTypeId", GetType(Integer))
            End Sub
        End Class

        Public Class ViewIngredientsFoodTypesDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("ViewIngredientsFoodTypes")
                ' Keyed by IngredientId alone, this table holds at most one row per ingredient,
                ' with its food type name beside the id.
                Define(Me, 1, "IngredientId", GetType(Integer), "IngredientName", GetType(String), "FoodTypeId", GetType(Integer), "FoodTypeName", GetType(String))
            End Sub
        End Class

        ''' <summary>
        ''' RecipeId counts down from -1 for rows added here, until the service gives the new id.
        ''' </summary>
        Public Class RecipesDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Recipes")
                ' Rows.Add with a value list and ItemArray fill columns by position, so code that
                ' builds rows that way depends on this order.
                Define(Me, 1, "RecipeId", GetType(Integer), "RecipeName", GetType(String), "CookTime", GetType(Integer), "PrepTime", GetType(Integer), "Temperature", GetType(Integer), "Directions", GetType(String), "PhotoPath", GetType(String), "CourseTypeId", GetType(Integer), "CuisineTypeId", GetType(Integer), "AccountId", GetType(Integer))
                Me.Columns("RecipeId").AutoIncrement = True
                ' With a seed and step of -1, new rows get -1, -2, -3 and so on when RecipeId is
                ' not set, so they cannot meet a positive id.
                Me.Columns("RecipeId").AutoIncrementSeed = -1
                Me.Columns("RecipeId").AutoIncrementStep = -1
            End Sub
        End Class

        Public Class RecipeIngredientsDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("RecipeIngredients")
                ' A keyCount of 2 makes RecipeId and IngredientId a joint key: a recipe may list
                ' an ingredient only once, while the same ingredient may appear in many recipes.
                Define(Me, 2, "RecipeId", GetType(Integer), "IngredientId", GetType(Integer), "Amount", GetType(Decimal), "UnitMeasurementId", GetType(Integer))
            End Sub
        End Class
    End Class
End Namespace
