''' <summary>
''' The options saved by the Options form, kept encrypted in OPTIONS.SON beside the program,
''' one value a line.
''' </summary>
Public Class Blocking
    Public WindowsStart As Boolean
    Public AllowAll As Boolean
    Public AllowNone As Boolean
    Public LimitTime As Boolean
    Public TimeAmount As String = ""
    Public LogFailed As Boolean
    Public LogAll As Boolean
    Public LogLocation As String = Application.StartupPath & "\LOG.SON"
    Dim crypto As New Encrypt
    Private OptionsFile As String = Application.StartupPath & "\OPTIONS.SON"

    Public Sub GetSavedValues()
        If Not System.IO.File.Exists(OptionsFile) Then Return
        Dim Values() As String = System.IO.File.ReadAllLines(OptionsFile).Select(Function(Line) crypto.DecryptString(Line)).ToArray()
        WindowsStart = Values(0)
        AllowAll = Values(1)
        AllowNone = Values(2)
        LimitTime = Values(3)
        TimeAmount = Values(4)
        LogFailed = Values(5)
        LogAll = Values(6)
        LogLocation = Values(7)
    End Sub

    ' Copies the values into the FindIE shared fields that the blocking reads.
    Public Sub CopyToGlobals()
        FindIE.GlobalLogLocation = LogLocation
        FindIE.GlobalFailWrite = LogFailed
        FindIE.GlobalWriteTime = LogAll
        FindIE.GlobalAllowAll = AllowAll
        FindIE.GlobalAllowNone = AllowNone
        FindIE.GlobalAllowTime = TimeAmount
    End Sub

    Public Sub WriteOptions()
        Dim Values() As String = {WindowsStart, AllowAll, AllowNone, LimitTime, TimeAmount, LogFailed, LogAll, LogLocation}
        System.IO.File.WriteAllLines(OptionsFile, Values.Select(Function(Value) crypto.EncryptString(Value)))
    End Sub
End Class
