''' <summary>
''' Encrypts a text file for one profile (the receiver: its Public key) on behalf of a key row
''' (the sender: its RecID, and its Private key when Sign is True). The encrypted file is text:
'''   line 1   the key row's RecID;
'''   line 2   a new random session key, encrypted for the profile's public key (AsymEnCrypt);
'''   then     one line per block of the plain file: the block encrypted with TripleDES under the
'''            session key, its IV made from the session key for the first block and from the
'''            previous line's cipher text after that; when Sign is True, a tab and the block's
'''            signature by the key row's private key (CryptTools.Sign).
''' The profile's private key opens the session key, and so every block, again.
''' ProgressBar is late bound (the caller's progress control, or Nothing): its Position goes from
''' 0 to 100 as the plain file is read.
''' </summary>
Public Class CryptFile
    Private Const BlockSize As Integer = 8192
    Private mProfileRow As DataRow
    Private mKeyRow As DataRow
    Private mEncryptedFilename As String
    Private mPlainFilename As String
    Private mSign As Boolean
    Private mProgressBar As Object

    Public Sub New(ByVal ProfileRow As DataRow, ByVal KeyRow As DataRow, ByVal EncryptedFilename As String, ByVal PlainFilename As String, ByVal Sign As Boolean, ByVal ProgressBar As Object)
        mProfileRow = ProfileRow
        mKeyRow = KeyRow
        mEncryptedFilename = EncryptedFilename
        mPlainFilename = PlainFilename
        mSign = Sign
        mProgressBar = ProgressBar
    End Sub

    Public Sub EncryptFile()
        Dim SessionBytes(23) As Byte
        RandomNumberGenerator.Create().GetBytes(SessionBytes)
        Dim Session As String = Convert.ToBase64String(SessionBytes)
        Dim ac As New Crypto.AsymEnCrypt(Crypto.AsymCrypt.KeySize.b2048)
        ac.GetKey(Crypto.AsymCrypt.KeyOwner.Owner, Crypto.AsymCrypt.KeyType.PublicKey, Crypto.AsymCrypt.KeyLocation.Member, mProfileRow.Item("Public"))
        Dim sc As New Crypto.SymEnCrypt(Crypto.SymCrypt.CryptoAlgorithm.TripleDES, CipherMode.CBC, PaddingMode.PKCS7, Crypto.SymCrypt.TripleDESKeySize.b192)
        sc.Key = Session
        Dim IV As String = Session

        Using Reader As New StreamReader(mPlainFilename), Writer As New StreamWriter(mEncryptedFilename)
            Writer.WriteLine(mKeyRow.Item("RecID").ToString)
            Writer.WriteLine(ac.Crypt(Session))
            Dim Buffer(BlockSize - 1) As Char
            Dim n As Integer = Reader.ReadBlock(Buffer, 0, BlockSize)
            While n > 0
                Dim Block As New String(Buffer, 0, n)
                sc.IV = IV
                IV = sc.Crypt(Block)
                If mSign Then
                    Writer.WriteLine(IV & vbTab & CryptTools.Sign(Block, mKeyRow.Item("Private")))
                Else
                    Writer.WriteLine(IV)
                End If
                If mProgressBar IsNot Nothing Then
                    mProgressBar.Position = CInt(Reader.BaseStream.Position * 100 / Reader.BaseStream.Length)
                    mProgressBar.Refresh()
                End If
                n = Reader.ReadBlock(Buffer, 0, BlockSize)
            End While
        End Using
    End Sub
End Class
