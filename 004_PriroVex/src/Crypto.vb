''' <summary>
''' The hashing, RSA and symmetric classes that KeyPair, CryptTools, LORDELIORegCryptor and
''' CryptFile call. Every text result (hash, key, signature, cipher text) is Base64.
''' </summary>
Namespace Crypto

    Public Class MD5Crypt
        Public Function Crypt(ByVal S As String) As String
            Return Convert.ToBase64String(MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(S)))
        End Function
    End Class

    ''' <summary>
    ''' An RSA key pair. A key string is the Base64 of the key's CSP blob: GetEncryptedKey gives
    ''' it and GetKey takes it back.
    ''' </summary>
    Public MustInherit Class AsymCrypt
        Public Enum KeySize
            b1024 = 1024
            b2048 = 2048
        End Enum
        Public Enum KeyOwner
            Owner
        End Enum
        Public Enum KeyType
            PublicKey
            PrivateKey
        End Enum
        Public Enum KeyLocation
            Member
        End Enum

        Protected mRSA As RSACryptoServiceProvider

        Public Sub New(ByVal Size As KeySize)
            mRSA = New RSACryptoServiceProvider(Size)
        End Sub

        Public Function GetEncryptedKey(ByVal Type As KeyType) As String
            Return Convert.ToBase64String(mRSA.ExportCspBlob(Type = KeyType.PrivateKey))
        End Function

        ''' <summary>Loads Key (a string from GetEncryptedKey) held by the caller.</summary>
        Public Sub GetKey(ByVal Owner As KeyOwner, ByVal Type As KeyType, ByVal Location As KeyLocation, ByVal Key As String)
            mRSA.ImportCspBlob(Convert.FromBase64String(Key))
        End Sub
    End Class

    Public Class AsymEnCrypt
        Inherits AsymCrypt

        Public Sub New(ByVal Size As KeySize)
            MyBase.New(Size)
        End Sub

        ''' <summary>Encrypts S for the public key (OAEP padding).</summary>
        Public Function Crypt(ByVal S As String) As String
            Return Convert.ToBase64String(mRSA.Encrypt(Encoding.UTF8.GetBytes(S), True))
        End Function
    End Class

    ''' <summary>Signs with the private key and verifies with the public key (SHA-256).</summary>
    Public Class DigiSign
        Inherits AsymCrypt

        Public Sub New(ByVal Size As KeySize)
            MyBase.New(Size)
        End Sub

        Public Function Crypt(ByVal S As String) As String
            Return Convert.ToBase64String(mRSA.SignData(Encoding.UTF8.GetBytes(S), "SHA256"))
        End Function

        Public Function Verify(ByVal S As String, ByVal Signature As String) As Boolean
            Return mRSA.VerifyData(Encoding.UTF8.GetBytes(S), "SHA256", Convert.FromBase64String(Signature))
        End Function
    End Class

    ''' <summary>
    ''' A symmetric algorithm whose Key and IV are set as strings: any string gives a key (or IV)
    ''' of the algorithm's size, the first bytes of its SHA-256 hash.
    ''' </summary>
    Public MustInherit Class SymCrypt
        Public Enum CryptoAlgorithm
            TripleDES
        End Enum
        Public Enum TripleDESKeySize
            b192 = 192
        End Enum

        Protected mAlg As SymmetricAlgorithm

        Public Sub New(ByVal Algorithm As CryptoAlgorithm, ByVal Mode As CipherMode, ByVal Padding As PaddingMode, ByVal Size As TripleDESKeySize)
            mAlg = SymmetricAlgorithm.Create(Algorithm.ToString)
            mAlg.Mode = Mode
            mAlg.Padding = Padding
            mAlg.KeySize = Size
        End Sub

        Public WriteOnly Property Key() As String
            Set(ByVal value As String)
                mAlg.Key = MakeBytes(value, mAlg.KeySize \ 8)
            End Set
        End Property

        Public WriteOnly Property IV() As String
            Set(ByVal value As String)
                mAlg.IV = MakeBytes(value, mAlg.BlockSize \ 8)
            End Set
        End Property

        Private Shared Function MakeBytes(ByVal S As String, ByVal Length As Integer) As Byte()
            Dim b() As Byte = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(S))
            ReDim Preserve b(Length - 1)
            Return b
        End Function
    End Class

    Public Class SymEnCrypt
        Inherits SymCrypt

        Public Sub New(ByVal Algorithm As CryptoAlgorithm, ByVal Mode As CipherMode, ByVal Padding As PaddingMode, ByVal Size As TripleDESKeySize)
            MyBase.New(Algorithm, Mode, Padding, Size)
        End Sub

        Public Function Crypt(ByVal S As String) As String
            Dim b() As Byte = Encoding.UTF8.GetBytes(S)
            Return Convert.ToBase64String(mAlg.CreateEncryptor().TransformFinalBlock(b, 0, b.Length))
        End Function
    End Class

    Public Class SymDeCrypt
        Inherits SymCrypt

        Public Sub New(ByVal Algorithm As CryptoAlgorithm, ByVal Mode As CipherMode, ByVal Padding As PaddingMode, ByVal Size As TripleDESKeySize)
            MyBase.New(Algorithm, Mode, Padding, Size)
        End Sub

        Public Function Crypt(ByVal S As String) As String
            Dim b() As Byte = Convert.FromBase64String(S)
            Return Encoding.UTF8.GetString(mAlg.CreateDecryptor().TransformFinalBlock(b, 0, b.Length))
        End Function
    End Class

End Namespace
