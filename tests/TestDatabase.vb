Imports Mono.Data.Sqlite

''' <summary>
''' Database files of the tests' own, written and read with SQL of their own.
''' </summary>
Module TestDatabase

    ''' <summary>
    ''' Points the program at a new file, made by its own upgrade, that holds Password (with the
    ''' reminder question "Your pet?" and answer "Rex", turned on by Reminder) and Categories.
    ''' </summary>
    Sub NewDatabase(ByVal Password As String, ByVal Reminder As Boolean, ByVal ParamArray Categories() As String)
        Database.DbPathMain = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".db")
        Database.UpgradeDatabase(Database.DbPathMain)
        Query("UPDATE Users SET Login_Password = @P0, Password_Reminder = @P1, Reminder_Question = 'Your pet?', Reminder_Answer = 'Rex'", _
            Crypt.Encrypt(Password), Reminder)
        For Each Name As String In Categories
            Query("INSERT INTO Categories (Category_Name) VALUES (@P0)", Name)
        Next
    End Sub

    ''' <summary>Runs Sql on the program's database file, with Values as @P0, @P1 …</summary>
    Function Query(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Using Connection As New SqliteConnection("Data Source=" & Database.DbPathMain)
            Connection.Open()
            Using Command As SqliteCommand = Connection.CreateCommand()
                Command.CommandText = Sql
                For Index As Integer = 0 To Values.Length - 1
                    Command.Parameters.AddWithValue("@P" & Index, Values(Index))
                Next
                Dim Table As New DataTable
                Table.Load(Command.ExecuteReader())
                Return Table
            End Using
        End Using
    End Function

    ''' <summary>The password of the one Users row, decrypted.</summary>
    Function StoredPassword() As String
        Return Crypt.Decrypt(Query("SELECT Login_Password FROM Users").Rows.Cast(Of DataRow)().Single()(0))
    End Function

    Function StoredCategories() As String()
        Return Query("SELECT Category_Name FROM Categories ORDER BY Category_ID").Rows.Cast(Of DataRow)().Select(Function(Row) CStr(Row(0))).ToArray()
    End Function

    Function Items(ByVal List As ListBox) As String()
        Return List.Items.Cast(Of Object)().Select(Function(Item) CStr(Item)).ToArray()
    End Function

End Module
