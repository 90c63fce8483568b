''' <summary>
''' Stand-in for Internet Explorer's window automation (COM SHDocVw), which this machine
''' lacks. The open browser windows are the lines of a plain text file, one address a line,
''' whose path is in the environment variable SCHOOLMARM_WINDOWS; the file is read afresh at
''' every enumeration, and Quit removes that window's line.
''' </summary>
Public Class ShellWindows
    Implements IEnumerable

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Dim Windows As New List(Of InternetExplorer)
        Dim WindowsFile As String = Environment.GetEnvironmentVariable("SCHOOLMARM_WINDOWS")
        If WindowsFile <> "" AndAlso File.Exists(WindowsFile) Then
            For Each Address As String In File.ReadAllLines(WindowsFile)
                If Address <> "" Then Windows.Add(New InternetExplorer(WindowsFile, Address))
            Next
        End If
        Return Windows.GetEnumerator()
    End Function
End Class

''' <summary>One open browser window of the stand-in: a line of the windows file.</summary>
Public Class InternetExplorer
    Private ReadOnly WindowsFile As String

    Public ReadOnly Property LocationURL As String

    Friend Sub New(ByVal WindowsFile As String, ByVal Address As String)
        Me.WindowsFile = WindowsFile
        LocationURL = Address
    End Sub

    Public Sub Quit()
        Dim Lines As New List(Of String)(File.ReadAllLines(WindowsFile))
        Lines.Remove(LocationURL)
        File.WriteAllLines(WindowsFile, Lines)
    End Sub
End Class
