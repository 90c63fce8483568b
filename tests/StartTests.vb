''' <summary>
''' Runs ShowForms.main, the program's start, while Answers drives every form it opens. FillPassword
''' sets a new password on FrmPassword and closes FrmMain, and closing FrmMain asks for a login,
''' which Answers fills. Each test checks the order of forms seen and what is saved or left
''' unwritten, depending on whether a password already exists.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' FrmPassword gets "apple" twice and is saved. Closing FrmMain lets main return, after its
    ''' FormClosing login is passed.
    ''' </summary>
    Private Shared Sub FillPassword(ByVal Frm As Form)
        If TypeOf Frm Is FrmPassword Then
            Dim Passwords As FrmPassword = Frm
            Passwords.txtNew.Text = "apple"
            Passwords.txtConfirm.Text = "apple"
            Passwords.btnSave.PerformClick()
        ElseIf TypeOf Frm Is FrmMain Then
            Frm.Close()
        End If
    End Sub

    <Fact>
    Public Sub TheFirstStartAsksForAPasswordThenRunsTheMainWindow()
        ' An empty GlobalPassword is treated as a first start. The password form and its
        ' confirmation come first, then the main window, and its closing login last.
        GlobalPassword = ""
        Call New Blocking With {.AllowAll = True}.WriteOptions()
        Using Dialogs As New Answers With {.Password = "apple", .OnForm = AddressOf FillPassword}
            ShowForms.main()
            Assert.Equal({"FrmPassword", "box: Settings Updated", "FrmMain", "login"}, Dialogs.Seen)
        End Using
        Dim Saved As New loginSettings
        Saved.GetUserPassword()
        Assert.Equal("apple", Saved.PasswordSetting)
        Assert.False(globalfirsttime)
        ' The options saved beforehand reach the globals, and the time frame starts within the
        ' last minute.
        Assert.Equal({"True", "False"}, {GlobalAllowAll, GlobalAllowNone})
        Assert.InRange(CDate(GlobalCurrentTime), Now.AddMinutes(-1), Now)
    End Sub

    <Fact>
    Public Sub ALaterStartRunsTheMainWindowAtOnce()
        ' A saved password skips FrmPassword entirely.
        Call New loginSettings With {.PasswordSetting = "apple"}.WriteUserPassword()
        Using Dialogs As New Answers With {.Password = "apple", .OnForm = AddressOf FillPassword}
            ShowForms.main()
            Assert.Equal({"FrmMain", "login"}, Dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheFirstPasswordEndsTheProgram()
        GlobalPassword = ""
        ' Cancel asks "Cancel Password?", and "Yes" ends the program before PSW.SON is written.
        Using Dialogs As New Answers With {.Button = "Yes", .OnForm = Sub(Frm) CType(Frm, FrmPassword).btnCancel.PerformClick()}
            ShowForms.main()
            Assert.Equal({"FrmPassword", "box: Cancel Password?"}, Dialogs.Seen)
        End Using
        Assert.False(File.Exists(Beside("PSW.SON")))
    End Sub
End Class
