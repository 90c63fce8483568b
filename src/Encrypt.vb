Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts one string into one line of text (AES, the IV leading the Base64 text) and back.
''' </summary>
Public Class Encrypt
    ''' <summary>
    ''' The key is derived once per process with PBKDF2 from fixed inputs, so every run gets the
    ''' same 32 bytes (AES-256) and can read lines written by earlier runs.
    ''' </summary>
    Private Shared ReadOnly Key() As Byte = New Rfc2898DeriveBytes("SchoolMarm 1.0", Encoding.UTF8.GetBytes("SchoolMarm.SON"), 1000).GetBytes(32)

    ''' <summary>
    ''' Aes.Create makes a new random IV on each call, so equal texts give different lines. The
    ''' 16-byte IV goes in front of the ciphertext, and Base64 adds no line breaks.
    ''' </summary>
    Public Function EncryptString(ByVal Text As String) As String
        Using Cipher As Aes = Aes.Create()
            Cipher.Key = Key
            Dim Plain() As Byte = Encoding.UTF8.GetBytes(Text)
            Dim Secret() As Byte = Cipher.CreateEncryptor().TransformFinalBlock(Plain, 0, Plain.Length)
            Return Convert.ToBase64String(Cipher.IV.Concat(Secret).ToArray())
        End Using
    End Function

    Public Function DecryptString(ByVal Line As String) As String
        Dim Data() As Byte = Convert.FromBase64String(Line)
        Using Cipher As Aes = Aes.Create()
            Cipher.Key = Key
            ' The first 16 bytes are the IV that EncryptString put in front. A line that is not
            ' Base64 throws before any decryption.
            Cipher.IV = Data.Take(16).ToArray()
            Return Encoding.UTF8.GetString(Cipher.CreateDecryptor().TransformFinalBlock(Data, 16, Data.Length - 16))
        End Using
    End Function
End Class
