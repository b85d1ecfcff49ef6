''' <summary>
''' The program in a process of its own, for the jobs that end it: Exit on the login window, or
''' closing the main window after a login. Arguments: the database file, then Exit or CloseMain.
''' Exit code 2: the login window closed and the program went on.
''' </summary>
Module ProgramProcess

    Sub Main(ByVal Args() As String)
        Database.DbPathMain = Args(0)
        Dim Login As New FormLogin
        AddHandler Login.Shown, _
            Sub()
                If Args(1) = "Exit" Then
                    Login.ButtonExit.PerformClick()
                Else
                    Login.ButtonLogin.PerformClick()
                    General.FormMainInstance.Close()
                End If
            End Sub
        Application.Run(Login)
        Environment.Exit(2)
    End Sub

    ''' <summary>
    ''' Runs the program on DbPath and returns its exit code, or -1 if it is still running after 30 s.
    ''' </summary>
    Function Run(ByVal DbPath As String, ByVal Job As String) As Integer
        Using Child As Process = Process.Start(New ProcessStartInfo("mono", _
                """" & New Uri(GetType(ProgramProcess).Assembly.CodeBase).LocalPath & """ """ & DbPath & """ " & Job) With {.UseShellExecute = False})
            If Not Child.WaitForExit(30000) Then
                Child.Kill()
                Return -1
            End If
            Return Child.ExitCode
        End Using
    End Function

End Module
