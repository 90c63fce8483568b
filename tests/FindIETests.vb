''' <summary>
''' Calls FindIE directly against the windows file that the browser window enumeration reads, with
''' the logging flags set through the shared globals. Each test then checks which addresses are left
''' in that file and what the log holds. ProgramTest gives each test an empty windows file and no
''' log.
''' </summary>
Public Class FindIETests
    Inherits ProgramTest

    Private ReadOnly Sitebox As New ListBox

    <Fact>
    Public Sub AllowAllClosesAndLogsTheWindowsThatHoldTheEntry()
        ' Only the first window is expected to close: the school window lacks the entry, and the
        ' local file is kept although its path holds the entry in lowercase.
        Windows("http://www.FreeGames.com/play", "http://school.edu/", "file:///home/kid/freegames")
        GlobalAllowAll = True : GlobalFailWrite = True : GlobalWriteTime = True
        FindIE.CloseIE("FreeGames", Sitebox)
        Assert.Equal({"http://school.edu/", "file:///home/kid/freegames"}, OpenWindows())
        ' With both log flags on, a closed window writes a Website line followed by a Time line.
        Assert.Equal("Website: http://www.FreeGames.com/play", LogLines()(0))
        Assert.StartsWith("Time:", LogLines()(1))
    End Sub

    <Fact>
    Public Sub AllowNoneKeepsOnlyTheWindowsOfTheListAndAnEmptyListClosesAll()
        Windows("http://school.edu/a", "http://games.com/", "file:///c:/homework")
        GlobalAllowNone = True : GlobalFailWrite = True
        Sitebox.Items.Add("school.edu")
        ' Entries match by containment, so "school.edu" keeps ".../a". The unlisted local file
        ' stays, and with GlobalWriteTime off no Time line follows.
        FindIE.CloseIE("", Sitebox)
        Assert.Equal({"http://school.edu/a", "file:///c:/homework"}, OpenWindows())
        Assert.Equal({"Website: http://games.com/"}, LogLines())
        Sitebox.Items.Clear()
        FindIE.CloseIE("", Sitebox)
        Assert.Equal({"file:///c:/homework"}, OpenWindows())
    End Sub

    <Fact>
    Public Sub CloseallClosesEveryWindowButLocalFiles()
        ' The scheme is written in capitals, yet the window is still kept as a local file.
        Windows("http://school.edu/", "http://games.com/", "FILE:///c:/homework")
        FindIE.Closeall()
        Assert.Equal({"FILE:///c:/homework"}, OpenWindows())
    End Sub
End Class
