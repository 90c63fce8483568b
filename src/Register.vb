Public Class Register

    Private EncryptClass As New Encrypt

    ''' <summary>
    ''' Replaces any existing GATO.SON in the startup folder with two lines, encrypted username
    ''' first and encrypted password second, so any reader of the file must expect that order.
    ''' </summary>
    Public Function WriteUserInfo(ByVal Username As String, ByVal Password As String)
        Dim out As System.IO.StreamWriter
        Try
            'CREATE THE user password file
            out = New System.IO.StreamWriter(Application.StartupPath & "\GATO.SON")

            'WRITE TO THE FILE
            out.WriteLine(EncryptClass.EncryptString(Username))
            out.WriteLine(EncryptClass.EncryptString(Password))
            out.Close()
        Catch exp As Exception
            ' Any failure, such as denied access, is only shown to the user and is not passed on
            ' to the caller.
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Function

End Class
