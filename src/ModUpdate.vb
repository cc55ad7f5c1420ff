Imports System.Security.Cryptography
Imports System.Text

Module ModUpdate

    ' The pwd value of Upgrade.ini: the Base64 of the DES cipher (CBC, PKCS7 padding) of the
    ' password's UTF-8 bytes, under an 8-character key and IV.
    Public Function Encrypt(ByVal text As String, ByVal key As String, ByVal iv As String) As String
        Using des As New DESCryptoServiceProvider()
            Dim data As Byte() = Encoding.UTF8.GetBytes(text)
            Using encryptor As ICryptoTransform = des.CreateEncryptor(Encoding.UTF8.GetBytes(key), Encoding.UTF8.GetBytes(iv))
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using
    End Function

    ' Throws where the text is not such a cipher.
    Public Function Decrypt(ByVal text As String, ByVal key As String, ByVal iv As String) As String
        Using des As New DESCryptoServiceProvider()
            Dim data As Byte() = Convert.FromBase64String(text)
            Using decryptor As ICryptoTransform = des.CreateDecryptor(Encoding.UTF8.GetBytes(key), Encoding.UTF8.GetBytes(iv))
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using
    End Function
End Module
