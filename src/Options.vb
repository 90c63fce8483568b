' Options dialog that shows saved settings from a Blocking object in checkboxes, radio buttons and
' text boxes, and writes them back when Save is clicked. The Load handler creates the Blocking and
' startupdotnet instances, so it must run before any Save click. Saving copies each control into
' Blocking, persists it with WriteOptions and then calls CopyToGlobals. Finally it adds or removes
' the Windows startup entry. Other buttons pick a log path or open the log, info and password
' forms.
Imports Microsoft.Win32
Imports System.Security
Public Class Options
    Inherits System.Windows.Forms.Form

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Blocking As Blocking
    Dim Startup As startupdotnet
    ''' <summary>
    ''' GetSavedValues runs before any property is read, so the controls show stored values rather
    ''' than defaults.
    ''' </summary>
    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Blocking = New Blocking()
        Startup = New startupdotnet
        Blocking.GetSavedValues()
        ChkWindows.Checked = Blocking.WindowsStart
        RBAllow.Checked = Blocking.AllowAll
        RBLIMIT.Checked = Blocking.AllowNone
        chkTime.Checked = Blocking.LimitTime
        txttime.Text = Blocking.TimeAmount
        chklogfailed.Checked = Blocking.LogFailed
        chklogall.Checked = Blocking.LogAll
        txtlog.Text = Blocking.LogLocation

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without saving, so edited controls are discarded.
        Me.Dispose()
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click

        If ChkWindows.Checked = True Then Blocking.WindowsStart = True Else Blocking.WindowsStart = False
        ' The two radio buttons are stored as separate flags. With one button checked, exactly
        ' one flag is True. With neither checked, both are False.
        If RBLIMIT.Checked = True Then Blocking.AllowNone = True Else Blocking.AllowNone = False
        If RBAllow.Checked = True Then Blocking.AllowAll = True Else Blocking.AllowAll = False
        If chkTime.Checked = True Then Blocking.LimitTime = True Else Blocking.LimitTime = False
        If chklogfailed.Checked = True Then Blocking.LogFailed = True Else Blocking.LogFailed = False
        If chklogall.Checked = True Then Blocking.LogAll = True Else Blocking.LogAll = False
        Blocking.TimeAmount = txttime.Text
        Blocking.LogLocation = txtlog.Text
        ' Values are persisted before CopyToGlobals runs, and the confirmation appears between the
        ' two calls.
        Blocking.WriteOptions()
        MsgBox("Your Settings have been updated!", MsgBoxStyle.Information, "Settings Updated")



        Blocking.CopyToGlobals()
        ' The startup entry follows the checkbox directly, which matches the WindowsStart value
        ' just assigned.
        If ChkWindows.Checked Then
            Startup.LoadByRegistry()
        Else
            Startup.DeleteWindowKey()
        End If
    End Sub

    Private Sub btnlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlog.Click
        ' Choosing a file only fills txtlog; LogLocation changes only when Save is clicked.
        SFD.Filter = "Text files (Log.SON)|*.SON"
        If SFD.ShowDialog() = DialogResult.OK Then
            txtlog.Text = SFD.FileName
        End If
    End Sub

    Private Sub BtnViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewLog.Click

        Dim frmlogs As New frmlogs
        frmlogs.Show()
    End Sub

    Private Sub chkTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTime.CheckedChanged
        ' The time box is editable only while the time limit is checked; unchecking disables it
        ' but keeps its text, which Save still stores.
        If chkTime.Checked = True Then txttime.Enabled = True Else If chkTime.Checked = False Then txttime.Enabled = False
    End Sub

    Private Sub BtnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInfo.Click
        FindIE.GlobalInfo = "Log Time"
        Dim Frm As New frmInfo
        Frm.Show()
    End Sub

    Private Sub btnPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPass.Click
        Dim FrmPassword As New FrmPassword
        FrmPassword.Show()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
