Imports System.Security.Cryptography

''' <summary>
''' AES (Rijndael, CBC, PKCS7) over UTF-8 text with the key and vector it is given.
''' </summary>
Public Class SimpleAES
    ''' <summary>
    ''' Held as given and passed to every transform, so text encrypted by one instance decrypts only
    ''' with the same key and vector.
    ''' </summary>
    Private mKey As Byte()
    Private mVector As Byte()

    Public Sub New(ByVal key As Byte(), ByVal vector As Byte())
        mKey = key
        mVector = vector
    End Sub

    ''' <summary>
    ''' Each call makes a fresh RijndaelManaged and transform, so no cipher state carries between
    ''' calls; PKCS7 pads the UTF-8 bytes to whole 16-byte blocks, e.g. 20 bytes give 32 and 16 give
    ''' 32.
    ''' </summary>
    Public Function Encrypt(ByVal plainText As String) As Byte()
        Using aes As New RijndaelManaged()
            Using encryptor As ICryptoTransform = aes.CreateEncryptor(mKey, mVector)
                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(plainText)
                Return encryptor.TransformFinalBlock(data, 0, data.Length)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A cipher whose length is not a whole number of blocks throws CryptographicException.
    ''' </summary>
    Public Function Decrypt(ByVal cipher As Byte()) As String
        Using aes As New RijndaelManaged()
            Using decryptor As ICryptoTransform = aes.CreateDecryptor(mKey, mVector)
                Return System.Text.Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipher, 0, cipher.Length))
            End Using
        End Using
    End Function
End Class
