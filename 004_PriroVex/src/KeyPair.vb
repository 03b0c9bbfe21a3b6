''' <summary>
''' Holds a named key pair made of public key text and optional private key text, tagged as either
''' an owner pair or a public-only key. Every setter of Name, PublicKey and PrivateKey recomputes
''' NoKeys, so it is True only while all three are empty. The three-argument constructor and Clone
''' choose the pair type from whether a private key is present, while Copy takes the type from the
''' source object unchanged.
''' </summary>
Public Class KeyPair
    Private mName As String
    Private mPublicKey As String
    Private mPrivateKey As String
    ''' <summary>
    ''' Starts True and is recomputed by CheckNoKeys in every constructor and setter.
    ''' </summary>
    Private mNoKeys As Boolean = True
    Private mKeyPairType As KeyPairType

    Public Enum KeyPairType
        OwnerKeyPair = 1
        PublicKey = 0
    End Enum

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
            CheckNoKeys()
        End Set
    End Property

    Public Property PublicKey() As String
        Get
            Return mPublicKey
        End Get
        Set(ByVal value As String)
            mPublicKey = value
            CheckNoKeys()
        End Set
    End Property

    Public Property PrivateKey() As String
        Get
            Return mPrivateKey
        End Get
        Set(ByVal value As String)
            mPrivateKey = value
            CheckNoKeys()
        End Set
    End Property

    Public ReadOnly Property NoKeys() As Boolean
        Get
            Return mNoKeys
        End Get
    End Property

    Public Property PairType() As KeyPairType
        Get
            Return mKeyPairType
        End Get
        Set(ByVal value As KeyPairType)
            mKeyPairType = value
        End Set
    End Property

    Public Sub New()
        CheckNoKeys()
    End Sub

    Public Sub New(ByVal KeyPairType As KeyPairType)
        mKeyPairType = KeyPairType
        CheckNoKeys()
    End Sub

    Public Sub New(ByVal Name As String, ByVal PublicKey As String)
        mName = Name
        mPublicKey = PublicKey
        ' Two-argument form always gives a public-only key, since no private key is supplied.
        PairType = KeyPair.KeyPairType.PublicKey
        CheckNoKeys()
    End Sub

    Public Sub New(ByVal Name As String, ByVal PubKey As String, ByVal PriKey As String)
        mName = Name
        PublicKey = PubKey
        PrivateKey = PriKey
        ' An empty or Nothing private key compares equal to "", so either one makes the pair
        ' public-only.
        If PrivateKey = "" Then
            PairType = KeyPair.KeyPairType.PublicKey
        Else
            PairType = KeyPair.KeyPairType.OwnerKeyPair
        End If
        CheckNoKeys()
    End Sub

    Private Sub CheckNoKeys()
        ' A Nothing value counts as empty in these comparisons, so a new KeyPair() reports NoKeys
        ' as True.
        If Name = "" And PublicKey = "" And PrivateKey = "" Then
            mNoKeys = True
        Else
            mNoKeys = False
        End If
    End Sub

    Public Function Clone() As KeyPair
        ' PairType is not passed but derived again from PrivateKey by the three-argument
        ' constructor.
        Return New KeyPair(Name, PublicKey, PrivateKey)
    End Function

    Public Sub Copy(ByVal Key As KeyPair)
        With Key
            Name = .Name
            PublicKey = .PublicKey
            PrivateKey = .PrivateKey
            PairType = .PairType
        End With
    End Sub

    ''' <summary>
    ''' Replaces both keys with a new 2048-bit pair; Name and PairType are left as they were.
    ''' </summary>
    Public Sub GenerateKeyPair()
        Dim ac As New Crypto.AsymEnCrypt(Crypto.AsymCrypt.KeySize.b2048)
        PublicKey = ac.GetEncryptedKey(Crypto.AsymCrypt.KeyType.PublicKey)
        PrivateKey = ac.GetEncryptedKey(Crypto.AsymCrypt.KeyType.PrivateKey)
    End Sub
End Class
