Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The jobs of My Wallet, through its own forms as the program joins them, and the rules they rest on.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own login window. Tests run one
    ''' at a time because they share Database.DbPathMain and Application.OpenForms.
    ''' </summary>
    Private ReadOnly Login As New FormLogin

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, since disposing a form removes it from OpenForms during the
        ' loop.
        For Each Window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Window.Dispose()
        Next
        Login.Dispose()
        ' Each test points DbPathMain at a new random file, so this removes only that test's
        ' database.
        IO.File.Delete(Database.DbPathMain)
    End Sub

    Private Shared Function MainWindow() As FormMain
        ' Single fails unless exactly one main window is open.
        Return Application.OpenForms.OfType(Of FormMain)().Single()
    End Function

    <Fact>
    Sub Start_CreatesTheDatabaseAndOpensTheLoginWindow()
        ' The file does not exist yet, so the assertions show that showing the login window
        ' created it with the password "None" and no categories.
        Database.DbPathMain = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".db")
        Login.Show()
        Assert.Equal("None", StoredPassword())
        Assert.Empty(StoredCategories())
        Assert.Equal("None", General.MasterPassword)
        Assert.False(Login.TextPassword.Enabled)
        Assert.False(Login.LinkForgotPassword.Enabled)
    End Sub

    <Fact>
    Sub Upgrade_KeepsStoredDataAndAddsMissingTables()
        NewDatabase("secret", True, "Food")
        Database.UpgradeDatabase(Database.DbPathMain)
        Assert.Equal("secret", StoredPassword())
        Assert.Equal({"Food"}, StoredCategories())
        ' After the drop, the upgrade must recreate an empty Categories table.
        Query("DROP TABLE Categories")
        Database.UpgradeDatabase(Database.DbPathMain)
        Assert.Empty(StoredCategories())
    End Sub

    <Fact>
    Sub LogIn_OpensTheMainWindowForTheRightPasswordOnly()
        NewDatabase("secret", False)
        Login.Show()
        Assert.True(Login.TextPassword.Enabled)
        Assert.False(Login.LinkForgotPassword.Enabled)
        Login.TextPassword.Text = "wrong"
        ' PerformClick blocks in the modal message box. The Dialogs timer keeps ticking in that
        ' loop, records the message and presses OK.
        Using Boxes As New Dialogs(Dialogs.Press(DialogResult.OK))
            Login.ButtonLogin.PerformClick()
            Assert.Equal({"Password is incorrect, Please try again."}, Boxes.Messages)
        End Using
        Assert.Empty(Application.OpenForms.OfType(Of FormMain)())
        Login.TextPassword.Text = "secret"
        Login.ButtonLogin.PerformClick()
        Assert.True(MainWindow().Visible)
        Assert.False(Login.Visible)
    End Sub

    <Fact>
    Sub Exit_EndsTheProgram()
        NewDatabase("None", False)
        ' Ending the program would end the test runner, so it runs in a child process. Exit code 0
        ' rather than 2 means the program ended before Application.Run returned.
        Assert.Equal(0, ProgramProcess.Run(Database.DbPathMain, "Exit"))
    End Sub

    <Fact>
    Sub Help_ShowsTheHelpOverTheLoginWindow()
        NewDatabase("None", False)
        Login.Show()
        Using Boxes As New Dialogs(Dialogs.Press(DialogResult.OK))
            Login.ButtonHelp.PerformClick()
            Assert.Contains("Manage Categories", Boxes.Messages.Single())
        End Using
    End Sub

    <Fact>
    Sub RestorePassword_GivesThePasswordForTheRightAnswerOnly()
        NewDatabase("secret", True)
        Login.Show()
        Assert.True(Login.LinkForgotPassword.Enabled)
        Dim Question As String = Nothing
        Dim OpenAfterWrongAnswer As Boolean
        ' The answers are used in order. The first fills the restore dialog. Each of its OK clicks
        ' blocks on a message box, which the next Press(OK) closes.
        Using Boxes As New Dialogs( _
            Sub(Window)
                Dim Restore As FormRestorePassword = CType(Window, FormRestorePassword)
                Question = Restore.LabelQuestion.Text
                Restore.TextBoxAnswer.Text = "Tom"
                Restore.ButtonOK.PerformClick()
                OpenAfterWrongAnswer = Restore.Visible
                Restore.TextBoxAnswer.Text = "Rex"
                Restore.ButtonOK.PerformClick()
            End Sub, Dialogs.Press(DialogResult.OK), Dialogs.Press(DialogResult.OK))
            ' LinkLabel has no PerformClick, so OnLinkClicked is invoked by reflection to raise
            ' LinkClicked.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
                .Invoke(Login.LinkForgotPassword, {New LinkLabelLinkClickedEventArgs(Login.LinkForgotPassword.Links(0))})
            ' The restore dialog has no message field, so its title is recorded as the first
            ' message.
            Assert.Equal({"Restore Password", "The answer is incorrect, Please try again.", "Your password is: secret"}, Boxes.Messages)
        End Using
        Assert.Equal("Your pet?", Question)
        Assert.True(OpenAfterWrongAnswer)
    End Sub

    <Fact>
    Sub MainWindow_ListsTheCategoriesAndEndsTheProgramWhenClosed()
        NewDatabase("None", False, "Food", "Travel")
        Login.Show()
        Login.ButtonLogin.PerformClick()
        Assert.Equal({"Food", "Travel"}, Items(MainWindow().ListBoxCategories))
        Assert.False(Login.Visible)
        ' Closing the main window ends the process, so this job also runs in a child process.
        Assert.Equal(0, ProgramProcess.Run(Database.DbPathMain, "CloseMain"))
    End Sub

    <Fact>
    Sub ManageCategories_SavesTheAddedCategoryAndRefreshesTheMainWindow()
        NewDatabase("None", False, "Food")
        Login.Show()
        Login.ButtonLogin.PerformClick()
        ' Add opens an input box from inside the first answer. Type("Rent") answers it from that
        ' nested loop before Save Changes runs.
        Using Boxes As New Dialogs( _
            Sub(Window)
                CType(Window, FormCategories).ButtonAdd.PerformClick()
                CType(Window, FormCategories).ButtonSaveChanges.PerformClick()
            End Sub, Dialogs.Type("Rent"))
            MainWindow().ButtonManageCategories.PerformClick()
        End Using
        Assert.Equal({"Food", "Rent"}, StoredCategories())
        Assert.Equal({"Food", "Rent"}, Items(MainWindow().ListBoxCategories))
    End Sub

    <Fact>
    Sub ManageCategories_EditsAndDeletesTheChosenRowsAndWarnsOnAnEmptyName()
        NewDatabase("None", False, "Food", "Travel", "Rent")
        ' No login here. Loading the main window sets General.FormMainInstance and reads the
        ' categories.
        Dim Main As New FormMain
        Main.Show()
        Dim Categories As New FormCategories
        Categories.Show()
        ' In order: the first delete is refused and the second confirmed. The edit gets "Home".
        ' The first Add gets an empty name and its warning gets OK. The second Add's box is
        ' cancelled.
        Using Boxes As New Dialogs(Dialogs.Press(DialogResult.No), Dialogs.Press(DialogResult.Yes), Dialogs.Type("Home"), _
                Dialogs.Type(""), Dialogs.Press(DialogResult.OK), Sub(Window) CType(Window, FormInputBox).ButtonCancel.PerformClick())
            Categories.ListBoxCategories.SelectedIndex = 1
            Categories.ButtonDelete.PerformClick()
            Categories.ButtonDelete.PerformClick()
            ' Rent, now second in the list, past the deleted row
            Categories.ListBoxCategories.SelectedIndex = 1
            Categories.ButtonEdit.PerformClick()
            Categories.ButtonAdd.PerformClick()
            Categories.ButtonAdd.PerformClick()
            Categories.ButtonSaveChanges.PerformClick()
            Assert.Equal("Category name can not be empty!", Boxes.Messages(4))
            ' Six messages for six answers: no window fell back to the default Cancel, so Save
            ' Changes opened none.
            Assert.Equal(6, Boxes.Messages.Count)
            Assert.All(Boxes.Answered.OfType(Of FormInputBox)(), Sub(Box) Assert.True(Box.IsDisposed))
        End Using
        ' Travel was deleted, Rent renamed to Home, and neither Add stored a row.
        Assert.Equal({"Food", "Home"}, StoredCategories())
        Assert.Equal({"Food", "Home"}, Items(Main.ListBoxCategories))
    End Sub

    <Fact>
    Sub ManageCategories_CancelAndClosingDiscardTheChanges()
        NewDatabase("None", False, "Food")
        ' No main window loads the categories here, so they are read directly.
        Database.ReadCategories()
        ' The same check runs for both ways out: the Cancel button and closing the form.
        For Each Leave As Action(Of FormCategories) In New Action(Of FormCategories)() {Sub(Categories) Categories.ButtonCancel.PerformClick(), Sub(Categories) Categories.Close()}
            Dim Categories As New FormCategories
            Categories.Show()
            Using Boxes As New Dialogs(Dialogs.Type("Rent"))
                Categories.ButtonAdd.PerformClick()
            End Using
            Leave(Categories)
            ' GetChanges returns Nothing when no change is pending, so the added Rent row was
            ' undone in memory as well as left out of the file.
            Assert.Null(Database.DbTableCategories.GetChanges())
            Assert.Equal({"Food"}, StoredCategories())
        Next
    End Sub

End Class
