Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the forms and message boxes that the code under test opens: a timer on the test's
''' thread, which ticks inside their modal loops too. Every form it sees is named in Seen.
''' </summary>
Friend Class Answers
    Implements IDisposable

    Private WithEvents Clock As New Timer With {.Interval = 50}
    Private ReadOnly Handled As New HashSet(Of Form)
    Public ReadOnly Seen As New List(Of String)
    ' The button clicked on a message box.
    Public Button As String = "OK"
    ' What is typed into the login form; a login still open after that (a wrong password) is cancelled.
    Public Password As String
    ' Called once for each other form.
    Public OnForm As Action(Of Form)

    ' Forms open before it starts are left alone.
    Public Sub New()
        Handled.UnionWith(Application.OpenForms.Cast(Of Form)())
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        Dim Open() As Form = Application.OpenForms.Cast(Of Form)().Where(Function(Frm) Frm.Visible).ToArray()
        Dim Boxes() As Form = Open.Where(Function(Frm) Frm.GetType().Name.EndsWith("MessageBoxForm") OrElse TypeOf Frm Is ThreadExceptionDialog).ToArray()
        For Each Frm As Form In If(Boxes.Any(), Boxes, Open)
            Dim Target As Form = Frm
            If Not Handled.Add(Frm) Then
                If TypeOf Frm Is login Then Frm.BeginInvoke(New Action(AddressOf CType(Target, login).btnCancel.PerformClick))
            ElseIf Boxes.Contains(Frm) Then
                Seen.Add(If(TypeOf Frm Is ThreadExceptionDialog, "error: ", "box: ") & Frm.Text)
                Dim Answer As Button = Frm.Controls.OfType(Of Button)().FirstOrDefault(Function(Btn) Btn.Text.Replace("&", "") = Button)
                Frm.BeginInvoke(New Action(Sub() If Answer Is Nothing Then Target.Close() Else Answer.PerformClick()))
            Else
                Seen.Add(Frm.Name)
                If TypeOf Frm Is login Then
                    CType(Frm, login).txtlogin.Text = Password
                    Frm.BeginInvoke(New Action(AddressOf CType(Target, login).btnlogin.PerformClick))
                ElseIf OnForm IsNot Nothing Then
                    Frm.BeginInvoke(New Action(Sub() OnForm(Target)))
                End If
            End If
        Next
    End Sub

    ' Runs the main window's blocking timer once.
    Public Shared Sub Tick(ByVal Main As FrmMain)
        GetType(FrmMain).GetMethod("TmrBlock_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Nothing, EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class

''' <summary>
''' Each test starts with no saved files beside the program, the flags off and an empty
''' browser windows file for the SHDocVw stand-in.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable
    Protected Shared ReadOnly WindowsFile As String = Path.Combine(Path.GetTempPath(), "schoolmarm-windows.txt")

    Protected Sub New()
        Clean()
        Environment.SetEnvironmentVariable("SCHOOLMARM_WINDOWS", WindowsFile)
        Windows()
        GlobalAllowAll = False : GlobalAllowNone = False : GlobalFailWrite = False : GlobalWriteTime = False
        GlobalTimeExpired = False : GlobalLogLocation = Beside("LOG.SON") : GlobalPassword = "apple"
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Clean()
    End Sub

    Private Shared Sub Clean()
        For Each Name As String In {"PSW", "OPTIONS", "SITES", "LOG", "GATO"}
            File.Delete(Beside(Name & ".SON"))
        Next
    End Sub

    Protected Shared Function Beside(ByVal Name As String) As String
        Return Path.Combine(Application.StartupPath, Name)
    End Function

    Protected Shared Sub Windows(ByVal ParamArray Addresses() As String)
        File.WriteAllLines(WindowsFile, Addresses)
    End Sub

    Protected Shared Function OpenWindows() As String()
        Return File.ReadAllLines(WindowsFile)
    End Function

    Protected Shared Function LogLines() As String()
        Dim Box As New TextBox With {.Multiline = True}
        Call New Logs().ShowLogs(Box)
        Return Box.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' Reads the program's Run value through a key of its own, as another process would see it.
    Protected Shared Function RunValue() As Object
        Using Run As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            Return Run.GetValue("SchoolMarm 1.0")
        End Using
    End Function
End Class
