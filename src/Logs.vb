Imports System.IO
Public Class Logs
    ''' <summary>
    ''' One Encrypt instance serves both ShowLogs and WriteFailtoLog, so each value written as its
    ''' own encrypted line can be decrypted back line by line.
    ''' </summary>
    Dim crypto As New Encrypt
    Public Function ClearLog()
        Try
            ' Both branches leave an empty file at GlobalLogLocation. File.Create returns an open
            ' stream, which is closed at once so the file is not left locked.
            If File.Exists(GlobalLogLocation) Then
                File.Delete(GlobalLogLocation)
                File.Create(GlobalLogLocation).Close()
                Application.DoEvents()
            Else
                File.Create(GlobalLogLocation).Close()
                Application.DoEvents()
            End If
            Return True
        Catch ex As Exception
            MsgBox("The log could not be cleared." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
            Return False
        End Try
    End Function
    Public Function ShowLogs(ByVal TextBox As TextBox)
        Dim PO As String = ""
        Dim docText As String = ""
        Dim objReader As System.IO.StreamReader
        Try
            objReader = New System.IO.StreamReader(GlobalLogLocation)
            ' ReadLine returns Nothing at end of file, and VB treats Nothing as equal to "", so
            ' the loop ends at end of file or at the first blank line. For example, lines A,
            ' blank, B show only A.
            Do While PO <> "Done"  ' cycle through till last line
                docText = ""
                PO = objReader.ReadLine()
                If PO <> "" Then
                    docText = crypto.DecryptString(PO)
                    ' Text is appended to whatever the TextBox already holds, so callers must
                    ' clear it first if they want a fresh view.
                    TextBox.Text = TextBox.Text & docText & vbCrLf
                Else
                    PO = "Done"
                End If
            Loop
        Catch ex As Exception
        Finally
            ' Any read or decryption error ends the loop silently, keeping the lines already
            ' added.
            If Not objReader Is Nothing Then objReader.Close()
        End Try
    End Function

    Public Function WriteFailtoLog(ByVal FailedSite As String, Optional ByVal failedTime As String = "")
        Dim objWriter As System.IO.StreamWriter
        Dim encryptedString As String = ""
        Dim encryptedtime As String = ""
        ' An empty site name is replaced with placeholder text before encryption.
        If FailedSite = "" Then
            FailedSite = "Shut down before loaded"
        End If
        encryptedString = crypto.EncryptString(FailedSite)
        If failedTime <> "" Then
            encryptedtime = crypto.EncryptString(failedTime)
        End If
        Try
            ' AppendText creates the log if it is missing. A record is one line, or two when a
            ' time is given.
            objWriter = System.IO.File.AppendText(GlobalLogLocation)
            objWriter.WriteLine(encryptedString)
            If failedTime <> "" Then
                objWriter.WriteLine(encryptedtime)
            End If
            objWriter.Flush()
        Catch ex As Exception
            MsgBox("File could not be opened or written to." & vbCrLf & _
            "Please verify that the filename is correct, and that you have read permissions for the desired directory." & vbCrLf & vbCrLf & _
            "Exception: " & ex.Message)
        Finally
            If Not objWriter Is Nothing Then objWriter.Close()
        End Try
    End Function
End Class
