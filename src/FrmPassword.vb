''' <summary>
''' Lets the user set or change the program's password. On load it reads the stored password through
''' a loginSettings object into GlobalPassword, and on a first run it hides the old-password field.
''' Save checks the old password, requires the new one typed twice, writes it and updates
''' GlobalPassword. Cancelling while no password exists offers to quit the application.
''' </summary>
Public Class FrmPassword
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created in the Load handler, so btnSave_Click relies on Load having run first.
    ''' </summary>
    Dim UserPassword As loginSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' An empty GlobalPassword means no password is stored yet, so closing here would leave the
        ' program without one.
        If GlobalPassword = "" Then
            If MsgBox("You must enter a password in order to use SchoolMarm do you still wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Cancel Password?") = MsgBoxResult.Yes Then
                Application.Exit()
            Else
                Return
            End If
        Else
            Me.Dispose()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If globalfirsttime = True Then
            If txtNew.Text = "" Then
                MsgBox("You must enter a password to start and stop SchoolMarm", MsgBoxStyle.Information, "Passwords")
            End If
        End If
        ' Both sides are lowercased, so "Abc" matches "abc". On a first run txtOld is hidden and
        ' empty, so this passes only while GlobalPassword is empty.
        If LCase(txtOld.Text) = LCase(GlobalPassword) Then
            If LCase(txtConfirm.Text) = "" Then
                MsgBox("The password for SchoolMarm can not be entered blank.", MsgBoxStyle.Information, "Blank Password")
                Return
            Else
                If LCase(txtConfirm.Text) = LCase(txtNew.Text) Then
                Else
                    MsgBox("Your new two passwords are not that same please try again.", MsgBoxStyle.Information, "New Passwords")
                    Return
                End If
            End If
        Else
            MsgBox("Your old password is inncorrect please try again! ", MsgBoxStyle.Information, "Inncorrect Password")
            Return
        End If
        ' Stored lowercased, which keeps the case-insensitive comparisons consistent.
        UserPassword.PasswordSetting = LCase(txtConfirm.Text)
        ' If the write fails, GlobalPassword keeps its old value.
        If UserPassword.WriteUserPassword() = False Then Return
        MsgBox("Your Settings have been updated!", MsgBoxStyle.Information, "Settings Updated")
        GlobalPassword = LCase(UserPassword.PasswordSetting)
        ' A hidden old-password field marks the first-run layout, which is restored before the
        ' form closes.
        If txtOld.Visible = False Then
            txtOld.Visible = True
            lblold.Visible = True
            lblstart.Visible = False
            Me.Dispose()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub FrmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserPassword = New loginSettings
        UserPassword.GetUserPassword()
        GlobalPassword = UserPassword.PasswordSetting
        If globalfirsttime = True Then
            lblold.Visible = False
            txtOld.Visible = False
            lblstart.Visible = True
        End If
    End Sub

End Class
