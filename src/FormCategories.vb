' Lets the user add, rename and delete category names in the shared Database.DbTableCategories
' table, with the list box kept as a mirror of the table's non-deleted rows in the same order.
' Each edit changes the list and the table row together, and CategoryRow maps a list position back
' to its row. Save writes the pending changes through Database, rereads the table, refreshes the
' main form and closes. Cancel and any other close reject whatever changes are still pending, so
' edits survive only through Save.
Imports System.ComponentModel

Public Class FormCategories

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Category Form Functionality "

    ''' <summary>
    ''' Draws a white header band over the top 49 pixels with a black rule at y=50, and a second
    ''' rule at y=300, all 616 pixels wide.
    ''' </summary>
    Private Sub FormCategories_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim MyPen As New Pen(Color.Black)
        Dim MyBrush As New SolidBrush(Color.White)
        Dim MyGraphics As Graphics = CreateGraphics()
        MyGraphics.DrawLine(MyPen, 0, 50, 616, 50)
        MyGraphics.FillRectangle(MyBrush, 0, 0, 616, 49)
        MyGraphics.DrawLine(MyPen, 0, 300, 616, 300)
        MyGraphics.Dispose()
        MyBrush.Dispose()
        MyPen.Dispose()
    End Sub

    ''' <summary>
    ''' Lists rows in table order, which is the order CategoryRow counts in.
    ''' </summary>
    Private Sub FormCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Row As DataRow
        For Each Row In Database.DbTableCategories.Rows
            ListBoxCategories.Items.Add(Row("Category_Name"))
        Next
    End Sub

    ''' <summary>
    ''' Walks the rows, counting only non-deleted ones, so list positions stay aligned after
    ''' deletions. With rows A, B (deleted), C, index 1 skips A, ignores B and returns C. Returns
    ''' Nothing when the index is past the last live row.
    ''' </summary>
    Private Function CategoryRow(ByVal ListIndex As Integer) As DataRow
        Dim Row As DataRow
        For Each Row In Database.DbTableCategories.Rows
            If Row.RowState <> DataRowState.Deleted Then
                If ListIndex = 0 Then Return Row
                ListIndex -= 1
            End If
        Next
        Return Nothing
    End Function

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If ListBoxCategories.SelectedIndex <> -1 Then
            If MsgBox("Are you sure that you want to delete this item?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' The row is deleted before the list item is removed, because removal shifts the
                ' indexes that CategoryRow must count against.
                CategoryRow(ListBoxCategories.SelectedIndex).Delete()
                ListBoxCategories.Items.RemoveAt(ListBoxCategories.SelectedIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The table is reread after the update so that this form and the main form's view reflect the
    ''' stored data.
    ''' </summary>
    Private Sub ButtonSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveChanges.Click
        Database.UpdateCategories()
        Database.ReadCategories()
        General.FormMainInstance.UpdateCategoriesView()
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Database.DbTableCategories.RejectChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including after Save and Cancel.
    ''' </summary>
    Private Sub FormCategories_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        Database.DbTableCategories.RejectChanges()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Dim FormNewCategory As New FormInputBox
        FormNewCategory.TextBoxInput.MaxLength = 39
        FormNewCategory.LabelMessage.Text = "Please enter category name."
        FormNewCategory.ShowDialog()
        Dim MyRow As DataRow
        Dim CategoryName As String = FormNewCategory.TextBoxInput.Text
        FormNewCategory.Dispose()
        ' An empty name is rejected with a warning, while "-1" is ignored without a message.
        If CategoryName <> "" And CategoryName <> "-1" Then
            ListBoxCategories.Items.Add(CategoryName)
            MyRow = Database.DbTableCategories.NewRow()
            MyRow("Category_Name") = CategoryName
            Database.DbTableCategories.Rows.Add(MyRow)
        ElseIf CategoryName = "" Then
            MsgBox("Category name can not be empty!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        If ListBoxCategories.SelectedIndex <> -1 Then
            Dim CategoryName As String
            Dim FormEditCategory As New FormInputBox
            FormEditCategory.TextBoxInput.MaxLength = 39
            FormEditCategory.LabelMessage.Text = "Please enter new category name."
            FormEditCategory.TextBoxInput.Text = ListBoxCategories.Items(ListBoxCategories.SelectedIndex)
            FormEditCategory.ShowDialog()
            CategoryName = FormEditCategory.TextBoxInput.Text
            FormEditCategory.Dispose()
            If CategoryName <> "" And CategoryName <> "-1" Then
                ListBoxCategories.Items(ListBoxCategories.SelectedIndex) = CategoryName
                ' The same selected index addresses both the list item and its row through
                ' CategoryRow.
                CategoryRow(ListBoxCategories.SelectedIndex)("Category_Name") = CategoryName
            ElseIf CategoryName = "" Then
                MsgBox("Category name can not be empty!", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

#End Region

End Class
