''' <summary>
''' Wraps three operations over the Crypto library: a one-way hash through MD5Crypt, and a
''' sign/verify pair through DigiSign with a 2048-bit key. Sign and Verify both hand over the
''' message text the same way, so a signature made by Sign can be checked by Verify.
''' </summary>
Public Class CryptTools

    Public Shared Function Hash(ByVal S As String) As String
        Dim c As New Crypto.MD5Crypt
        Return c.Crypt(S)
    End Function

    Public Shared Function Sign(ByVal Msg As String, ByVal PrivateKey As String) As String
        Dim dc As New Crypto.DigiSign(Crypto.AsymCrypt.KeySize.b2048)
        dc.GetKey(Crypto.AsymCrypt.KeyOwner.Owner, Crypto.AsymCrypt.KeyType.PrivateKey, Crypto.AsymCrypt.KeyLocation.Member, PrivateKey)
        ' The message is UTF-8 encoded and then Base64 encoded before signing; Verify repeats
        ' exactly this encoding, so the two must be changed together.
        Return dc.Crypt(System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Msg)))
    End Function

    Public Shared Function Verify(ByVal Msg As String, ByVal Signature As String, ByVal PublicKey As String) As Boolean
        Dim dc As New Crypto.DigiSign(Crypto.AsymCrypt.KeySize.b2048)
        dc.GetKey(Crypto.AsymCrypt.KeyOwner.Owner, Crypto.AsymCrypt.KeyType.PublicKey, Crypto.AsymCrypt.KeyLocation.Member, PublicKey)
        Return dc.Verify(System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Msg)), Signature)
    End Function
End Class
