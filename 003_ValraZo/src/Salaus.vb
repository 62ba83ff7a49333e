Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts and decrypts short texts (dates, the mail password, the licence key) with TripleDES,
''' using the 24-byte key and 8-byte IV of Muuttujat. The result is Base64, so the registry and the
''' database can hold it as text.
''' </summary>
Public Class Salaus
    Private ReadOnly _key As Byte()
    Private ReadOnly _iv As Byte()

    Public Sub New(ByVal key As Byte(), ByVal iv As Byte())
        _key = key
        _iv = iv
    End Sub

    Public Function Encrypt(ByVal teksti As String) As String
        Using des As New TripleDESCryptoServiceProvider()
            Dim tavut As Byte() = Encoding.UTF8.GetBytes(teksti)
            Return Convert.ToBase64String(des.CreateEncryptor(_key, _iv).TransformFinalBlock(tavut, 0, tavut.Length))
        End Using
    End Function

    ''' <summary>
    ''' A text that is not Base64 or was not made by Encrypt with the same key throws.
    ''' </summary>
    Public Function Decrypt(ByVal salattu As String) As String
        Using des As New TripleDESCryptoServiceProvider()
            Dim tavut As Byte() = Convert.FromBase64String(salattu)
            Return Encoding.UTF8.GetString(des.CreateDecryptor(_key, _iv).TransformFinalBlock(tavut, 0, tavut.Length))
        End Using
    End Function
End Class
