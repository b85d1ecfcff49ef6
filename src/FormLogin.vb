Public Class FormLogin

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AcceptButton = ButtonLogin

        ' Check for Database Upgrade
        Database.UpgradeDatabase(Database.DbPathMain)

        ' Read Table
        Database.ReadUsers(Database.DbPathMain, Database.DbTableUsers)

        ' Get the current password
        General.MasterPassword = Crypt.Decrypt(Database.DbTableUsers.Rows(0).Item("Login_Password"))

        ' Check for password to enable/disable password text box and forget password link
        If General.MasterPassword <> "None" Then

            ' Enable the password form
            TextPassword.Enabled = True

            ' Check for password reminder
            If Database.DbTableUsers.Rows(0).Item("Password_Reminder") = True Then

                ' Enable password reminder
                LinkForgotPassword.Enabled = True

            End If
        End If

    End Sub

    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click

        ' End Application     
        End
    End Sub

    Private Sub ButtonLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLogin.Click

        If General.MasterPassword = "None" Or General.MasterPassword = TextPassword.Text Then

            ' Start Main Form
            Dim MainForm As New FormMain
            MainForm.Show()

            'Hide Login
            Me.Hide()

        Else

            ' Invalid Password, show error message
            MsgBox("Password is incorrect, Please try again.", MsgBoxStyle.Exclamation)

        End If

    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click

        ' Show Help Form
        General.ShowHelp(Me)

    End Sub

    Private Sub LinkForgotPassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkForgotPassword.LinkClicked

        ' Show Password Restore 
        Dim RestorePassword As New FormRestorePassword
        RestorePassword.ActiveDataTable = Database.DbTableUsers
        RestorePassword.ShowDialog()

    End Sub
End Class
