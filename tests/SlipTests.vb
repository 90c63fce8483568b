Imports Microsoft.Win32

Public Class SlipTests
    Inherits ProgramTest

    ''' <summary>
    ''' A Confirm of Nothing repeats NewPassword. An explicit "" is not Nothing, so If passes it on
    ''' and the confirm box stays blank.
    ''' </summary>
    Private Shared Sub SavePassword(ByVal OldPassword As String, ByVal NewPassword As String, Optional ByVal Confirm As String = Nothing)
        Using Passwords As New FrmPassword
            Passwords.Show()
            Passwords.txtOld.Text = OldPassword
            Passwords.txtNew.Text = NewPassword
            Passwords.txtConfirm.Text = If(Confirm, NewPassword)
            Passwords.btnSave.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub AChangedPasswordIsTheOneReadBack()
        Using Dialogs As New Answers
            ' With globalfirsttime True the first save has no old password to match; from then on
            ' the old one must be entered.
            globalfirsttime = True
            SavePassword("", "apple")
            globalfirsttime = False
            SavePassword("apple", "pear")
            Using Passwords As New FrmPassword
                Passwords.Show()
            End Using
            Assert.Equal("pear", GlobalPassword)
            ' Each accepted save shows one "Settings Updated" box, and showing a new FrmPassword
            ' afterwards leaves GlobalPassword as the last saved value.
            Assert.Equal({"box: Settings Updated", "box: Settings Updated"}, Dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub AWrongOldPasswordABlankOneOrTwoThatDifferAreRefused()
        Call New loginSettings With {.PasswordSetting = "apple"}.WriteUserPassword()
        globalfirsttime = False
        Using Dialogs As New Answers
            SavePassword("pear", "plum")
            SavePassword("apple", "plum", "")
            SavePassword("apple", "plum", "fig")
            ' Each refusal shows its own box, in the order wrong old password, blank confirm, then
            ' differing confirm. The saved password stays "apple".
            Assert.Equal({"box: Inncorrect Password", "box: Blank Password", "box: New Passwords"}, Dialogs.Seen)
        End Using
        Dim Saved As New loginSettings
        Saved.GetUserPassword()
        Assert.Equal("apple", Saved.PasswordSetting)
    End Sub

    <Fact>
    Public Sub OptionsSaveWritesOrDeletesTheRunValueWithoutFailing()
        Using Run As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            ' False makes DeleteValue skip a missing value, so the first save starts with no Run
            ' value.
            Run.DeleteValue("SchoolMarm 1.0", False)
        End Using
        Using Dialogs As New Answers, Settings As New Options
            Settings.Show()
            Settings.RBAllow.Checked = True
            Settings.btnsave.PerformClick()
            Assert.Null(RunValue())
            ' Saving copies the choice into GlobalAllowAll, which compares equal to the string
            ' "True".
            Assert.Equal("True", GlobalAllowAll)
            ' Checking ChkWindows adds the Run value and unchecking removes it again. Each of the
            ' three saves shows one box.
            Settings.ChkWindows.Checked = True
            Settings.btnsave.PerformClick()
            Assert.NotNull(RunValue())
            Settings.ChkWindows.Checked = False
            Settings.btnsave.PerformClick()
            Assert.Null(RunValue())
            Assert.Equal(3, Dialogs.Seen.Count)
        End Using
        Dim Saved As New Blocking
        Saved.GetSavedValues()
        Assert.True(Saved.AllowAll)
    End Sub
End Class
