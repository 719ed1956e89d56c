Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Utilities

    ''' <summary>
    ''' Encryption of the tax ids kept in the database, and the MD5 check of downloaded updates.
    ''' Encrypt is deterministic (fixed key and IV), so an encrypted tax id can be looked up by
    ''' encrypting the typed one; the text is AES, base64-encoded.
    ''' </summary>
    Public NotInheritable Class DataEncryption

        Private Shared ReadOnly Key As Byte() = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("LanraNix.TaxSoftware.TaxId"))
        Private Shared ReadOnly IV As Byte() = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes("LanraNix.TaxSoftware.TaxId"))

        Private Sub New()
        End Sub

        Public Shared Function Encrypt(ByVal plainText As String) As String
            If String.IsNullOrEmpty(plainText) Then Return String.Empty
            Using cipher As Aes = Aes.Create()
                Dim data As Byte() = Encoding.UTF8.GetBytes(plainText)
                Return Convert.ToBase64String(cipher.CreateEncryptor(Key, IV).TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        Public Shared Function Decrypt(ByVal cipherText As String) As String
            If String.IsNullOrEmpty(cipherText) Then Return String.Empty
            Using cipher As Aes = Aes.Create()
                Dim data As Byte() = Convert.FromBase64String(cipherText)
                Return Encoding.UTF8.GetString(cipher.CreateDecryptor(Key, IV).TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        ''' <summary>
        ''' True when the MD5 of the file, as 32 hex digits, equals expectedMd5 (case ignored).
        ''' </summary>
        Public Shared Function CheckMd5(ByVal filePath As String, ByVal expectedMd5 As String) As Boolean
            Using hasher As MD5 = MD5.Create(), stream As FileStream = File.OpenRead(filePath)
                Return String.Equals(BitConverter.ToString(hasher.ComputeHash(stream)).Replace("-", ""), expectedMd5, StringComparison.OrdinalIgnoreCase)
            End Using
        End Function

    End Class

End Namespace
