Imports Microsoft.Win32

Public Class PartsTests
    Inherits ProgramTest

    <Fact>
    Public Sub EncryptTurnsAStringIntoOneLineAndBack()
        Dim Crypto As New Encrypt
        ' The text holds CrLf, yet the Base64 line has no line feed, so values with breaks still
        ' fit the one-value-a-line files.
        Dim Line As String = Crypto.EncryptString("Website: http://a.com" & vbCrLf & "Time:1")
        Assert.DoesNotContain(vbLf, Line)
        Assert.DoesNotContain("a.com", Line)
        Assert.Equal("Website: http://a.com" & vbCrLf & "Time:1", Crypto.DecryptString(Line))
    End Sub

    <Fact>
    Public Sub BlockingStartsWithTheFlagsOffAndReadsBackWhatItSaved()
        Dim Fresh As New Blocking
        ' Without OPTIONS.SON, GetSavedValues returns before reading, so every flag keeps its
        ' default False.
        Fresh.GetSavedValues()
        Assert.False(Fresh.WindowsStart Or Fresh.AllowAll Or Fresh.AllowNone Or Fresh.LimitTime Or Fresh.LogFailed Or Fresh.LogAll)
        ' WriteOptions saves the eight values as text in a fixed order, and GetSavedValues
        ' converts "True" and "False" back in that same order.
        Dim Saved As New Blocking With {.AllowNone = 1, .LimitTime = 1, .TimeAmount = "60", .LogAll = 1, .LogLocation = "kids.SON"}
        Saved.WriteOptions()
        Dim Read As New Blocking
        Read.GetSavedValues()
        Assert.Equal({False, False, True, True, False, True}, {Read.WindowsStart, Read.AllowAll, Read.AllowNone, Read.LimitTime, Read.LogFailed, Read.LogAll})
        Assert.Equal({"60", "kids.SON"}, {Read.TimeAmount, Read.LogLocation})
    End Sub

    <Fact>
    Public Sub LogsWriteFailedSitesWithAndWithoutTimeShowThemAndClear()
        Dim Log As New Logs
        ' Two arguments write two lines and one argument writes one, while an empty website is
        ' logged as "Shut down before loaded".
        Log.WriteFailtoLog("Website: http://a.com", "Time:1")
        Log.WriteFailtoLog("Website: http://b.com")
        Log.WriteFailtoLog("")
        Assert.Equal({"Website: http://a.com", "Time:1", "Website: http://b.com", "Shut down before loaded"}, LogLines())
        Log.ClearLog()
        Assert.Empty(LogLines())
        ' FileInfo.Length throws for a missing file, so a length of 0 shows that ClearLog left an
        ' empty file instead of deleting it.
        Assert.Equal(0, New FileInfo(GlobalLogLocation).Length)
    End Sub

    <Fact>
    Public Sub ALogThatCannotBeWrittenIsReportedInAMessageBox()
        ' The log path is inside a folder the tests never create, so the write fails. The single
        ' box that reports it is closed by Answers.
        GlobalLogLocation = Beside("missing/LOG.SON")
        Using Dialogs As New Answers
            Call New Logs().WriteFailtoLog("Website: http://a.com")
            Assert.Single(Dialogs.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub LoginSettingsSavesThePasswordAndReadsItBack()
        Call New loginSettings With {.PasswordSetting = "apple"}.WriteUserPassword()
        Dim Read As New loginSettings
        Read.GetUserPassword()
        Assert.Equal("apple", Read.PasswordSetting)
        ' PSW.SON must not hold the plain password.
        Assert.DoesNotContain("apple", File.ReadAllText(Beside("PSW.SON")))
    End Sub

    <Fact>
    Public Sub RegisterWritesTheUserInfoEncrypted()
        Call New Register().WriteUserInfo("mum", "apple")
        Dim Crypto As New Encrypt
        ' GATO.SON gets one encrypted line per value, in the order given.
        Assert.Equal({"mum", "apple"}, File.ReadAllLines(Beside("GATO.SON")).Select(Function(Line) Crypto.DecryptString(Line)))
    End Sub

    <Fact>
    Public Sub StartupAddsAndDeletesTheRunValue()
        ' The Run key is created first so that LoadByRegistry finds it. Its value is the program
        ' file beside the startup path.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        Dim Startup As New startupdotnet
        Startup.LoadByRegistry()
        Assert.Equal(Application.StartupPath & "\Schoolmarm.exe", RunValue())
        Startup.DeleteWindowKey()
        Assert.Null(RunValue())
        ' A second delete, with the value already gone, must complete without throwing.
        Startup.DeleteWindowKey()
    End Sub
End Class
