Imports Mono.Data.Sqlite

Module Database

    ' The database file, beside the program
    Public DbPathMain As String = IO.Path.Combine(Application.StartupPath, "MyWallet.db")

    ' The tables that the forms read
    Public DbTableUsers As New DataTable
    Public DbTableCategories As New DataTable

    Private Const CategoriesQuery As String = "SELECT Category_ID, Category_Name FROM Categories ORDER BY Category_ID"

    Private Function ConnectionString(ByVal DbPath As String) As String
        Return "Data Source=" & DbPath
    End Function

    ''' <summary>
    ''' Creates the database file and any table it lacks, and the Users row with no password when
    ''' there is none. Data already stored is kept.
    ''' </summary>
    Public Sub UpgradeDatabase(ByVal DbPath As String)
        Using Connection As New SqliteConnection(ConnectionString(DbPath))
            Connection.Open()
            Dim Command As SqliteCommand = Connection.CreateCommand()
            Command.CommandText = "CREATE TABLE IF NOT EXISTS Users (Login_Password TEXT, Password_Reminder BOOLEAN, Reminder_Question TEXT, Reminder_Answer TEXT);" & _
                "CREATE TABLE IF NOT EXISTS Categories (Category_ID INTEGER PRIMARY KEY AUTOINCREMENT, Category_Name TEXT)"
            Command.ExecuteNonQuery()
            Command.CommandText = "SELECT COUNT(*) FROM Users"
            If CLng(Command.ExecuteScalar()) = 0 Then
                Command.CommandText = "INSERT INTO Users (Login_Password, Password_Reminder) VALUES (@Password, @Reminder)"
                Command.Parameters.AddWithValue("@Password", Crypt.Encrypt("None"))
                Command.Parameters.AddWithValue("@Reminder", False)
                Command.ExecuteNonQuery()
            End If
        End Using
    End Sub

    Public Sub ReadUsers(ByVal DbPath As String, ByVal Table As DataTable)
        Table.Clear()
        Using Adapter As New SqliteDataAdapter("SELECT * FROM Users", ConnectionString(DbPath))
            Adapter.Fill(Table)
        End Using
    End Sub

    Public Sub ReadCategories()
        DbTableCategories.Clear()
        Using Adapter As New SqliteDataAdapter(CategoriesQuery, ConnectionString(DbPathMain))
            Adapter.Fill(DbTableCategories)
        End Using
    End Sub

    ''' <summary>
    ''' Writes the added, edited and deleted rows of DbTableCategories.
    ''' </summary>
    Public Sub UpdateCategories()
        Using Adapter As New SqliteDataAdapter(CategoriesQuery, ConnectionString(DbPathMain))
            Using Builder As New SqliteCommandBuilder(Adapter)
                Adapter.Update(DbTableCategories)
            End Using
        End Using
    End Sub

End Module
