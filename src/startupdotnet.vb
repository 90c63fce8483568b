''' <summary>
''' Manages a per-user Windows Run registry value named "SchoolMarm 1.0" that points at
''' Schoolmarm.exe in the startup folder, so Windows launches the program at logon. LoadByRegistry
''' writes or overwrites that value, DeleteWindowKey removes it, and KeyExists only opens and closes
''' the Run key.
''' </summary>
Public Class startupdotnet
    Private cPGM As String = (Application.StartupPath & "\Schoolmarm.exe")
    Public Sub LoadByRegistry()
        Dim cKey As Microsoft.Win32.RegistryKey

        cKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        cKey.SetValue("SchoolMarm 1.0", cPGM)
        cKey.Close()
    End Sub
    Public Sub DeleteWindowKey()
        Dim cKey As Microsoft.Win32.RegistryKey

        cKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' False lets this pass when the value is absent.
        cKey.DeleteValue("SchoolMarm 1.0", False)
        cKey.Close()
    End Sub
    Public Sub KeyExists()
        Dim cKey As Microsoft.Win32.RegistryKey

        cKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        If Not cKey Is Nothing Then cKey.Close()

    End Sub
End Class
