''' <summary>
''' Shows help text in the Txtinfo box. On load it picks one of two fixed explanations according to
''' the shared GlobalInfo value. The tip button replaces that text with a randomly chosen entry from
''' strtips, and closing disposes the form.
''' </summary>
Public Class frmInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' btnClose is also the form's CancelButton, so pressing Esc runs this handler as well.
        Me.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' GlobalInfo is only read here, so it must be set before this form loads; if it matches
    ''' neither string, Txtinfo is left as it was.
    ''' </summary>
    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'information when from the main form
        If GlobalInfo = "Website then" Then
            Txtinfo.Text = "When searching for a website SchoolMarm searches the entire URL for your choice. In this case the more vague you are the better! For example if you " + _
             "were blocking www.freegames.com, it would be better to type in freegames instead of the entire URL."
        ElseIf GlobalInfo = "Log Time" Then
            Txtinfo.Text = "When using the allow by time limit the counter starts when the application is started. In order to rest this time the password must be entered and the time frame renewed"
        End If
    End Sub

    ''' <summary>
    ''' Random.Next excludes the high bound, so the result runs from low to high - 1; each call
    ''' makes a new clock-seeded Random, so calls very close together can return the same number.
    ''' </summary>
    Private Function getRandomNumber(ByVal low, ByVal high) As Integer
        Return New Random().Next(low, high)
    End Function

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' New String(5) gives indexes 0 to 5, so the initializer must list exactly six tips; two of
    ''' them repeat the load-time explanations word for word.
    ''' </summary>
    Private strtips() As String = New String(5) {"If your kids are online too long use the time blocking option!", _
                                              "Make sure your password is something tricky!", _
                                              "When searching for a website SchoolMarm searches the entire URL for your choice. In this case the more vague you are the better! For example if you " + _
             "were blocking www.freegames.com, it would be better to type in freegames instead of the entire URL.", _
              "When using the allow by time limit the counter starts when the application is started. In order to rest this time the password must be entered and the time frame renewed", _
              "If you want to view the logs created by schoolMarm just go to the 'View logs' button under 'Options'", _
             "Make sure you change your password offen under the passwords button under 'Options'"}

    Private Sub btntip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntip.Click

        ' Passing Length (6) as the exclusive upper bound yields 0 to 5, which covers every tip
        ' without running past the last index.
        Dim Lrand As Long = getRandomNumber(0, strtips.Length)
        Txtinfo.Text = strtips(Lrand)
    End Sub
End Class
