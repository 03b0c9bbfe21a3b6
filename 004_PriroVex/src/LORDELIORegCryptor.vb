''' <summary>
''' Encrypts and decrypts strings with TripleDES in CBC mode and PKCS7 padding, using a 192-bit key.
''' The constructor gives both cipher objects the same fixed key and IV, so Decrypt reverses what
''' Encrypt produced.
''' </summary>
Public Class LORDELIORegCryptor
    Private SymEncrypt As New Crypto.SymEnCrypt(Crypto.SymCrypt.CryptoAlgorithm.TripleDES, Security.Cryptography.CipherMode.CBC, Security.Cryptography.PaddingMode.PKCS7, Crypto.SymCrypt.TripleDESKeySize.b192)
    Private SymDecrypt As New Crypto.SymDeCrypt(Crypto.SymCrypt.CryptoAlgorithm.TripleDES, Security.Cryptography.CipherMode.CBC, Security.Cryptography.PaddingMode.PKCS7, Crypto.SymCrypt.TripleDESKeySize.b192)
    Private strKey As String = "<symmetric-key>"
    Private strIV As String = "<symmetric-iv>"

    Public Sub New()
        SymEncrypt.Key = strKey
        SymEncrypt.IV = strIV
        SymDecrypt.Key = strKey
        SymDecrypt.IV = strIV
    End Sub

    Public Function Encrypt(ByVal S As String) As String
        ' Empty input skips encryption, and the function returns Nothing.
        If S <> "" Then
            Return SymEncrypt.Crypt(S)
        End If
    End Function

    Public Function Decrypt(ByVal S As String) As String
        ' Empty input skips decryption, and the function returns Nothing.
        If S <> "" Then
            Return SymDecrypt.Crypt(S)
        End If
    End Function

End Class
