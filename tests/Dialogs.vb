Imports System.Reflection

''' <summary>
''' Answers, one after another, the modal windows that the code under test opens, so that no test
''' waits on them, and keeps the message of each one. A window with no answer left is cancelled.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Public ReadOnly Answered As New List(Of Form)
    Private WithEvents Clock As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray Answers() As Action(Of Form))
        For Each Answer As Action(Of Form) In Answers
            Me.Answers.Enqueue(Answer)
        Next
        Clock.Start()
    End Sub

    ''' <summary>Closes a message box or dialog with the given result.</summary>
    Public Shared Function Press(ByVal Result As DialogResult) As Action(Of Form)
        Return Sub(Window) Window.DialogResult = Result
    End Function

    ''' <summary>Types Text into FormInputBox and clicks OK.</summary>
    Public Shared Function Type(ByVal Text As String) As Action(Of Form)
        Return Sub(Window)
                   CType(Window, FormInputBox).TextBoxInput.Text = Text
                   CType(Window, FormInputBox).ButtonOK.PerformClick()
               End Sub
    End Function

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each Window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Window.Modal AndAlso Window.Visible AndAlso Not Answered.Contains(Window) Then
                Answered.Add(Window)
                ' A message box of Mono's keeps its message in a field of its own
                Dim MessageField As FieldInfo = Window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(MessageField Is Nothing, Window.Text, CStr(MessageField.GetValue(Window))))
                Dim Answer As Action(Of Form) = If(Answers.Count > 0, Answers.Dequeue(), Press(DialogResult.Cancel))
                Window.BeginInvoke(Answer, Window)
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub

End Class
