Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The AES scheme of the paragraph and user files: key and IV from "key" with a zero salt, UTF-16
''' text, Base64 output.
''' </summary>
Public Class EncryptionDecrytion

    Public Shared Function passwordEncrypt(ByVal fileName As String, ByVal inText As String, ByVal key As String) As String
        Dim plainTextBytes = Encoding.Unicode.GetBytes(inText)
        Using encryptor As Aes = Aes.Create()
            Dim pdb As New Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)
            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, encryptor.CreateEncryptor(), CryptoStreamMode.Write)
                    cs.Write(plainTextBytes, 0, plainTextBytes.Length)
                    cs.Close()
                End Using
                inText = Convert.ToBase64String(ms.ToArray())
            End Using
        End Using
        Return inText
    End Function

    Public Shared Function passwordDecrypt(ByVal fileName As String, ByVal cryptTxt As String, ByVal key As String) As String
        Return progressBarForm.passwordDecrypt(fileName, cryptTxt, key)
    End Function

    Public Shared Function encryptValidTill(ByVal validTill As String) As String
        Return passwordEncrypt("", validTill, "key")
    End Function

    ''' <summary>
    ''' An empty stored value means no validity was ever stored.
    ''' </summary>
    Public Shared Function decryptValidTill(ByVal storedValidTill As String) As String
        If storedValidTill = "" Then
            Return ""
        End If
        Return passwordDecrypt("", storedValidTill, "key")
    End Function

End Class
