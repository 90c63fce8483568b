Public Class FrmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim crypto As New Encrypt
    Private Sites As New Sites
    Private Blocking As New Blocking
    Private SitesFile As String = Application.StartupPath & "\SITES.SON"

    ' Asks for the password through the login form; True only when it was entered right.
    Private Function PasswordEntered() As Boolean
        GlobalLogin = False
        Dim Frm As New login
        Frm.ShowDialog()
        ' login disposes itself, after which Mono leaves this window disabled.
        Enabled = True
        Return GlobalLogin
    End Function

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.IO.File.Exists(SitesFile) Then
            Sites.Sitelist = System.IO.File.ReadAllLines(SitesFile).Select(Function(Line) crypto.DecryptString(Line)).ToArray()
            Sitebox.Items.AddRange(Sites.Sitelist)
        End If
    End Sub

    Private Sub SaveSites()
        Sites.Sitelist = Sitebox.Items.Cast(Of String)().ToArray()
        Dim Entries() As String = Sites.Sitelist
        System.IO.File.WriteAllLines(SitesFile, Entries.Select(Function(Site) crypto.EncryptString(Site)))
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' The allow-none check lowercases only the address, so entries are kept lowercase.
        If txtsite.Text = "" OrElse Not PasswordEntered() Then Return
        Sitebox.Items.Add(LCase(txtsite.Text))
        txtsite.Text = ""
        SaveSites()
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If Sitebox.SelectedItem Is Nothing OrElse Not PasswordEntered() Then Return
        Sitebox.Items.Remove(Sitebox.SelectedItem)
        SaveSites()
    End Sub

    Private Sub BtnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOptions.Click
        If Not PasswordEntered() Then Return
        ' The password renews the time frame.
        GlobalCurrentTime = Now
        GlobalTimeExpired = False
        Dim Frm As New Options
        Frm.Show()
    End Sub

    Private Sub BtnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInfo.Click
        GlobalInfo = "Website then"
        Dim Frm As New frmInfo
        Frm.Show()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not PasswordEntered() Then e.Cancel = True
    End Sub

    Private Sub TmrBlock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrBlock.Tick
        ' Read at each tick, so that what Options saves counts without a restart.
        Blocking.GetSavedValues()
        If Blocking.LimitTime AndAlso Now >= CDate(GlobalCurrentTime).AddMinutes(Val(Blocking.TimeAmount)) Then GlobalTimeExpired = True
        If GlobalTimeExpired = "True" Then
            FindIE.Closeall()
        ElseIf GlobalAllowAll = True Then
            For Each Site As String In Sitebox.Items
                FindIE.CloseIE(Site, Sitebox)
            Next
        ElseIf GlobalAllowNone = True Then
            FindIE.CloseIE("", Sitebox)
        End If
    End Sub
End Class
