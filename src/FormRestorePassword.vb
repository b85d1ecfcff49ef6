Public Class FormRestorePassword

    ' The Users table whose first row holds the password and its reminder, set before ShowDialog
    Public ActiveDataTable As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormRestorePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Pressing Enter clicks OK.
        Me.AcceptButton = Me.ButtonOK

        ' Ask the reminder question
        LabelQuestion.Text = ActiveDataTable.Rows(0).Item("Reminder_Question")

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        If TextBoxAnswer.Text = ActiveDataTable.Rows(0).Item("Reminder_Answer") Then

            ' Right answer, give the password back
            MsgBox("Your password is: " & Crypt.Decrypt(ActiveDataTable.Rows(0).Item("Login_Password")), MsgBoxStyle.Information)
            Me.Close()

        Else

            ' Wrong answer, let the user try again
            MsgBox("The answer is incorrect, Please try again.", MsgBoxStyle.Exclamation)

        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

End Class
