Imports System.IO

Public Class loginSettings
    Dim crypto As New Encrypt
	''' <summary>
	''' The untyped property stores CStr of the value in MvarPassword. That field is public too, so
	''' both paths share it.
	''' </summary>
	Public Property PasswordSetting()
		Get
			Return MvarPassword
		End Get
		Set(ByVal Value)
			MvarPassword = CStr(Value)
		End Set
	End Property
	Public MvarPassword As String
    Public Function GetUserPassword()
        Dim counter As Integer = 1
        Dim PO As String = ""
        Dim objReader As System.IO.StreamReader
        Try
            objReader = New System.IO.StreamReader(Application.StartupPath & "\PSW.SON")
            ' The loop reads at most three lines and stops at the first non-empty one. With blank,
            ' blank, X it decrypts X; if all three are blank, an empty value reaches
            ' DecryptString.
            Do Until counter = 4 Or PO <> ""
                PO = objReader.ReadLine()
                counter = counter + 1
            Loop
            MvarPassword = crypto.DecryptString(PO)
        Catch ex As Exception
        Finally
            If Not objReader Is Nothing Then objReader.Close()
        End Try

    End Function
    Public Function WriteUserPassword()
        Dim objWriter As System.IO.StreamWriter
        Dim encryptedString As String = crypto.EncryptString(MvarPassword)
        Try
            ' CreateText overwrites the file, leaving only the single encrypted line.
            objWriter = System.IO.File.CreateText(Application.StartupPath & "\PSW.SON")
            objWriter.WriteLine(encryptedString)
            objWriter.Flush()
            Return True
        Catch ex As Exception
            MsgBox("The password could not be saved." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
            Return False
        Finally
            If Not objWriter Is Nothing Then objWriter.Close()
        End Try
    End Function
End Class
