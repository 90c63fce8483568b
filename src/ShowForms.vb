Module ShowForms
    ''' <summary>
    ''' Starts SchoolMarm: asks for a first password when none is saved, loads the saved options
    ''' and runs the main window.
    ''' </summary>
    Public Sub main()
        Dim UserPassword As New loginSettings
        UserPassword.GetUserPassword()
        GlobalPassword = UserPassword.PasswordSetting
        If GlobalPassword = "" Then
            globalfirsttime = True
            Application.Run(New FrmPassword)
            globalfirsttime = False
            UserPassword.GetUserPassword()
            If UserPassword.PasswordSetting = "" Then Return
        End If
        Dim Blocking As New Blocking
        Blocking.GetSavedValues()
        Blocking.CopyToGlobals()
        GlobalCurrentTime = Now
        Application.Run(New FrmMain)
    End Sub
End Module
