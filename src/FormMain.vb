Public Class FormMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Let the categories form refresh this window
        General.FormMainInstance = Me

        ' Read and show the categories
        Database.ReadCategories()
        UpdateCategoriesView()

    End Sub

    ''' <summary>
    ''' Lists the name of each live row of Database.DbTableCategories.
    ''' </summary>
    Public Sub UpdateCategoriesView()
        Dim Row As DataRow
        ListBoxCategories.Items.Clear()
        For Each Row In Database.DbTableCategories.Rows
            If Row.RowState <> DataRowState.Deleted Then
                ListBoxCategories.Items.Add(Row("Category_Name"))
            End If
        Next
    End Sub

    Private Sub ButtonManageCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonManageCategories.Click

        ' Show Categories Form
        Dim Categories As New FormCategories
        Categories.ShowDialog(Me)

    End Sub

    Private Sub FormMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' The hidden login window is the main form: end the application
        End

    End Sub

End Class
