''' <summary>
''' Drives FrmMain through its buttons and its blocking timer while an Answers instance types
''' "apple" into each login and answers message boxes. Each test checks the list box, the encrypted
''' files, the windows file after a tick, and the Info, log and Options forms. Dispose stops Answers
''' before closing the forms it could still act on.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTest

    Private ReadOnly Main As New FrmMain
    Private ReadOnly Dialogs As Answers

    ''' <summary>
    ''' Main must be shown before Answers is made, because Answers leaves forms that are already
    ''' open alone; otherwise the main window would appear in Seen.
    ''' </summary>
    Public Sub New()
        Main.Show()
        Dialogs = New Answers With {.Password = "apple"}
    End Sub

    Private Sub Add(ByVal Entry As String)
        Main.txtsite.Text = Entry
        Main.BtnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Options is shown modelessly after the login, so the click returns with it open. Single fails
    ''' if none or more than one is open.
    ''' </summary>
    Private Function OpenOptions() As Options
        Main.BtnOptions.PerformClick()
        Return Application.OpenForms.OfType(Of Options)().Single()
    End Function

    Private Function Entries() As String()
        Return Main.Sitebox.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub AddAsksForThePasswordAndAddsTheEntryLowercased()
        Add("FreeGames")
        Assert.Equal({"freegames"}, Entries())
        ' Seen holds only the login, because the main window was open before Answers started.
        Assert.Equal({"login"}, Dialogs.Seen)
        Assert.Equal("", Main.txtsite.Text)
    End Sub

    <Fact>
    Public Sub RemoveAsksForThePasswordAndRemovesTheSelectedEntry()
        Add("games")
        Add("chat")
        Main.Sitebox.SelectedItem = "games"
        Main.BtnRemove.PerformClick()
        Assert.Equal({"chat"}, Entries())
        ' Each Add and the Remove ask for the password once, which gives three logins.
        Assert.Equal({"login", "login", "login"}, Dialogs.Seen)
    End Sub

    <Fact>
    Public Sub TheListIsKeptEncryptedBetweenStarts()
        Add("games")
        Add("chat")
        ' SITES.SON holds Base64 lines, so the plain entry must not appear. A new FrmMain decrypts
        ' the file in its Load, which Show raises, keeping the saved order.
        Assert.DoesNotContain("games", File.ReadAllText(Beside("SITES.SON")))
        Using Restarted As New FrmMain
            Restarted.Show()
            Assert.Equal({"games", "chat"}, Restarted.Sitebox.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyEntryOrAWrongPasswordAddsNothing()
        ' An empty text returns before the password is asked, so no form appears.
        Add("")
        Assert.Empty(Dialogs.Seen)
        Dialogs.Password = "pear"
        Add("games")
        ' With "pear" the login shows a box titled Login Error. The login, still open, is
        ' cancelled on a later clock tick, so PasswordEntered is False and nothing is added.
        Assert.Equal({"login", "box: Login Error"}, Dialogs.Seen)
        Assert.Empty(Entries())
    End Sub

    <Fact>
    Public Sub AllowAllClosesTheWindowsOfEachEntryAtTheTick()
        Add("games")
        Add("chat")
        Windows("http://games.com/", "http://school.edu/", "http://chat.net/")
        GlobalAllowAll = True
        ' Answers.Tick calls the private TmrBlock_Tick by reflection. With no OPTIONS.SON,
        ' GetSavedValues returns at once, so LimitTime is False and only the globals decide.
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
    End Sub

    <Fact>
    Public Sub AllowNoneClosesTheWindowsOutsideTheListAtTheTick()
        Add("school.edu")
        Windows("http://games.com/", "http://school.edu/", "http://chat.net/")
        GlobalAllowNone = True
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
    End Sub

    ''' <summary>
    ''' The start is 31 minutes back. The first tick has no saved limit, so the listed window stays.
    ''' </summary>
    <Fact>
    Public Sub TheTimeLimitClosesEveryWindowUntilThePasswordOpensOptions()
        Add("school.edu")
        GlobalAllowNone = True
        GlobalCurrentTime = Now.AddMinutes(-31)
        Windows("http://school.edu/")
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
        Call New Blocking With {.LimitTime = True, .TimeAmount = "30"}.WriteOptions()
        ' The limit is now read from the file: 31 minutes passed against a 30-minute limit sets
        ' GlobalTimeExpired, and Closeall shuts even the listed window.
        Answers.Tick(Main)
        Assert.Empty(OpenWindows())
        ' Passing the login for Options sets GlobalCurrentTime to Now and clears the expiry, so
        ' the next tick is within the 30 minutes.
        OpenOptions().Dispose()
        Windows("http://school.edu/")
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
        Call New Blocking With {.LimitTime = True, .TimeAmount = "5"}.WriteOptions()
        GlobalAllowTime = ""
        ' The start is now and the limit is 5 minutes, so the limit is not reached and the window
        ' stays.
        GlobalCurrentTime = Now
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
    End Sub

    <Fact>
    Public Sub MoreInfoShowsTheTextOfTheWindowItWasOpenedFromAndNextTipATip()
        Main.BtnInfo.PerformClick()
        Dim Info As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()
        Assert.StartsWith("When searching for a website", Info.Txtinfo.Text)
        Info.btnClose.PerformClick()
        OpenOptions().BtnInfo.PerformClick()
        Info = Application.OpenForms.OfType(Of frmInfo)().Single()
        Assert.StartsWith("When using the allow by time limit", Info.Txtinfo.Text)
        ' The private strtips array is read by reflection. The box is cleared before each click so
        ' that old text cannot pass the check.
        Dim Tips() As String = GetType(frmInfo).GetField("strtips", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Info)
        For Tip As Integer = 1 To 20
            Info.Txtinfo.Text = ""
            Info.btntip.PerformClick()
            Assert.Contains(Info.Txtinfo.Text, Tips)
        Next
    End Sub

    <Fact>
    Public Sub ViewLogShowsTheLogDecryptedAndClearLogEmptiesItOnlyOnYes()
        Dim Log As New Logs
        Log.WriteFailtoLog("Website: http://a.com")
        Log.WriteFailtoLog("Website: http://b.com")
        ' Each one-argument WriteFailtoLog adds one line, and the viewer shows every decrypted
        ' line ending in CrLf.
        OpenOptions().BtnViewLog.PerformClick()
        Dim Viewer As frmlogs = Application.OpenForms.OfType(Of frmlogs)().Single()
        Assert.Equal("Website: http://a.com" & vbCrLf & "Website: http://b.com" & vbCrLf, Viewer.Txtinfo.Text)
        ' Clear asks in a "Clearing Logs" box. "No" keeps the file and the text, and "Yes" empties
        ' both, so the box is seen twice.
        Dialogs.Button = "No"
        Viewer.BtnClearLog.PerformClick()
        Assert.Equal(2, LogLines().Length)
        Assert.NotEqual("", Viewer.Txtinfo.Text)
        Dialogs.Button = "Yes"
        Viewer.BtnClearLog.PerformClick()
        Assert.Equal("", Viewer.Txtinfo.Text)
        Assert.Equal(0, New FileInfo(GlobalLogLocation).Length)
        Assert.Equal(2, Dialogs.Seen.Where(Function(Seen) Seen = "box: Clearing Logs").Count())
    End Sub

    <Fact>
    Public Sub OptionsOpensWithTheSavedSettingsAndTheTimeBoxOnlyWithLimitTime()
        ' Integer 1 becomes True in the Boolean fields. The saved AllowNone shows as RBLIMIT
        ' checked, and txttime is enabled because LimitTime is set.
        Call New Blocking With {.AllowNone = 1, .LimitTime = 1, .TimeAmount = "45", .LogFailed = 1, .LogLocation = "kids.SON"}.WriteOptions()
        Using Settings As Options = OpenOptions()
            Assert.Equal({False, False, True, True, True, False}, {Settings.ChkWindows.Checked, Settings.RBAllow.Checked, Settings.RBLIMIT.Checked, Settings.chkTime.Checked, Settings.chklogfailed.Checked, Settings.chklogall.Checked})
            Assert.Equal({"45", "kids.SON"}, {Settings.txttime.Text, Settings.txtlog.Text})
            Assert.True(Settings.txttime.Enabled)
        End Using
        ' TimeAmount is saved, but with LimitTime False the txttime box opens disabled.
        Call New Blocking With {.WindowsStart = True, .AllowAll = 1, .TimeAmount = "45", .LogAll = 1}.WriteOptions()
        Using Settings As Options = OpenOptions()
            Assert.Equal({True, True, False, False, False, True}, {Settings.ChkWindows.Checked, Settings.RBAllow.Checked, Settings.RBLIMIT.Checked, Settings.chkTime.Checked, Settings.chklogfailed.Checked, Settings.chklogall.Checked})
            Assert.False(Settings.txttime.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The Answers clock is stopped first so it cannot act on forms being disposed. ToArray copies
    ''' OpenForms, because disposing forms changes that collection during the loop.
    ''' </summary>
    Public Overrides Sub Dispose()
        Dialogs.Dispose()
        For Each Frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Frm.Dispose()
        Next
        MyBase.Dispose()
    End Sub
End Class
