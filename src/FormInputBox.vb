''' <summary>
''' Collects a line of text, returning it through TextBoxInput: OK closes with the typed text, while
''' Cancel replaces it with "-1" first.
''' </summary>
Public Class FormInputBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Cancellation is signalled only by this value left in the text box.
        TextBoxInput.Text = "-1"
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub FormInputBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enter then runs ButtonOK_Click, closing with the text unchanged.
        Me.AcceptButton = Me.ButtonOK
    End Sub

End Class
