Module General

    ' The password that opens the program, "None" when no password is set
    Public MasterPassword As String

    ' The open main window, refreshed when the categories change
    Public FormMainInstance As FormMain

    Public Sub ShowHelp(ByVal Owner As Form)
        ' MsgBox opens over the active window
        Owner.Activate()
        MsgBox( _
            "Login: type your password, if one is set, and click Login (or press Enter)." & vbCrLf & _
            "Forgot your password? asks your reminder question and gives the password back for the right answer." & vbCrLf & vbCrLf & _
            "The main window lists your categories; closing it ends My Wallet." & vbCrLf & vbCrLf & _
            "Manage Categories adds, edits and deletes categories; Save Changes stores them, Cancel discards them.", _
            MsgBoxStyle.Information, Owner.Text & " Help")
    End Sub

End Module
