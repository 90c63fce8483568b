Public Class MainWindowTests
    Inherits ProgramTest

    Private ReadOnly Main As New FrmMain
    Private ReadOnly Dialogs As Answers

    Public Sub New()
        Main.Show()
        Dialogs = New Answers With {.Password = "apple"}
    End Sub

    Private Sub Add(ByVal Entry As String)
        Main.txtsite.Text = Entry
        Main.BtnAdd.PerformClick()
    End Sub

    Private Function Entries() As String()
        Return Main.Sitebox.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub AddAsksForThePasswordAndAddsTheEntryLowercased()
        Add("FreeGames")
        Assert.Equal({"freegames"}, Entries())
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
        Assert.Equal({"login", "login", "login"}, Dialogs.Seen)
    End Sub

    <Fact>
    Public Sub TheListIsKeptEncryptedBetweenStarts()
        Add("games")
        Add("chat")
        Assert.DoesNotContain("games", File.ReadAllText(Beside("SITES.SON")))
        Using Restarted As New FrmMain
            Restarted.Show()
            Assert.Equal({"games", "chat"}, Restarted.Sitebox.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyEntryOrAWrongPasswordAddsNothing()
        Add("")
        Assert.Empty(Dialogs.Seen)
        Dialogs.Password = "pear"
        Add("games")
        Assert.Equal({"login", "box: Login Error"}, Dialogs.Seen)
        Assert.Empty(Entries())
    End Sub

    <Fact>
    Public Sub AllowAllClosesTheWindowsOfEachEntryAtTheTick()
        Add("games")
        Add("chat")
        Windows("http://games.com/", "http://school.edu/", "http://chat.net/")
        GlobalAllowAll = True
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

    <Fact>
    Public Sub TheTimeLimitClosesEveryWindowUntilThePasswordOpensOptions()
        Add("school.edu")
        GlobalAllowNone = True
        GlobalAllowTime = "30"
        GlobalCurrentTime = Now.AddMinutes(-31)
        Windows("http://school.edu/")
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
        Call New Blocking With {.LimitTime = True, .TimeAmount = "30"}.WriteOptions()
        Answers.Tick(Main)
        Assert.Empty(OpenWindows())
        Main.BtnOptions.PerformClick()
        Application.OpenForms.OfType(Of Options)().Single().Dispose()
        Windows("http://school.edu/")
        Answers.Tick(Main)
        Assert.Equal({"http://school.edu/"}, OpenWindows())
    End Sub

    Public Overrides Sub Dispose()
        Dialogs.Dispose()
        Main.Dispose()
        MyBase.Dispose()
    End Sub
End Class
