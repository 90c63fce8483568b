' Displays the website log in Txtinfo, prints it across as many pages as it needs, and clears it
' on request. Loading the form creates a Logs object that fills the text box. The print button
' hands pdoc to a PrintDialog, and pdoc.Print then raises PrintPage once per page. The clear
' button asks for confirmation and empties the box only when Logs.ClearLog returns True. Printing
' reads the text box at print time, so it prints whatever the box holds at that moment.
Imports System.Drawing.Printing
Public Class frmlogs
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private WithEvents pdoc As New System.Drawing.Printing.PrintDocument

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
    ''' <summary>
    ''' Created in Load and reused by the clear button, so BtnClearLog_Click depends on Load having
    ''' run first.
    ''' </summary>
    Private Logs As Logs
    Private Sub frmlogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txtinfo.Focus()
        Logs = New Logs
        'find and populate the log entries
        Logs.ShowLogs(Txtinfo)
    End Sub

    Private Sub Txtinfo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txtinfo.TextChanged

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    'string to be printed
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        ' Static keeps the character offset across the PrintPage calls of one print job; it is
        ' reset to 0 after the last page so the next job starts from the beginning.
        Static _ch As Integer
        Dim f As New Font("Microsoft Sans Serif", 9)
        Dim s As String = "SchoolMarm 1.0 Website Log:" & vbCrLf & "Log Created: " & Now & vbCrLf & vbCrLf & Txtinfo.Text
        'with page to leave margins
        Dim height As Integer
        Dim width As Integer
        Dim leftmargin As Integer
        Dim topmargin As Integer
        With pdoc.DefaultPageSettings
            height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            width = .PaperSize.Width - .Margins.Left - .Margins.Right
            leftmargin = .Margins.Left
            topmargin = .Margins.Top
        End With
        'handles landscape or portrait printing
        If pdoc.DefaultPageSettings.Landscape Then
            ' Swaps the sizes so the print area matches the rotated page; for example, a 650 by
            ' 900 printable area becomes 900 wide by 650 high.
            Dim temp As Integer
            temp = height
            height = width
            width = temp
        End If
        Dim PrintArea As RectangleF = New RectangleF(leftmargin, topmargin, width, height)
        ' format for printing
        Dim stringformat As New StringFormat(StringFormatFlags.LineLimit)
        Dim CharactersFitted As Integer, LinesFilled As Integer
        ' LineLimit keeps half-visible lines out, so CharactersFitted matches what DrawString
        ' shows; Mid is 1-based, hence _ch + 1.
        e.Graphics.MeasureString(Mid(s, _ch + 1), f, New SizeF(width, height), stringformat, CharactersFitted, LinesFilled)
        e.Graphics.DrawString(Mid(s, _ch + 1), f, Brushes.Black, PrintArea, stringformat)
        _ch += CharactersFitted
        ' Example: if s has 5000 characters and 3000 fit on page one, _ch becomes 3000 and another
        ' page is requested, and page two starts at character 3001.
        If _ch < Len(s) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            _ch = 0
        End If
        f.Dispose()
        stringformat.Dispose()

    End Sub
    'prints the log
    Private Sub BtnPrintLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintLog.Click
        Dim pdiag As New PrintDialog()
        pdiag.Document = pdoc
        If pdiag.ShowDialog() = DialogResult.OK Then
            pdoc.Print()
        End If
    End Sub

    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click
        'clears log entries
        If MsgBox("Are you sure you want to clear the website log?", vbYesNo, "Clearing Logs") = vbYes Then
            If Logs.ClearLog() = False Then Return
            Txtinfo.Text = ""
        End If
    End Sub
End Class
