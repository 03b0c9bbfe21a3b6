''' <summary>
''' Translates a fixed set of column-type names into the numeric type code of the provider that the
''' wrapped client uses: the OLE DB code for Access and the SQL Server code for SQL. Each property
''' reads the client's kind at call time, so the result follows the client. The same name yields
''' different numbers for the two clients because the codes come from two separate enumerations. A
''' client of any other kind makes every mapping property return 0, the Integer default of a getter
''' that ends without a Return.
''' </summary>
Public Class DataDbType
    ''' <summary>
    ''' Set by both constructors and read by every mapping property, so it must not be Nothing when
    ''' a property is read.
    ''' </summary>
    Private mClient As DatabaseClient
    Private mdbType As Integer
    ''' <summary>
    ''' Holds the code given to the two-argument constructor, stored in the enumeration of the
    ''' client's provider; only the one matching the client is set.
    ''' </summary>
    Private moleDbType As OleDb.OleDbType
    Private msqlDbType As SqlDbType

    Public ReadOnly Property dbVarChar() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.VarChar
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.VarChar
        End Get
    End Property

    Public ReadOnly Property dbBigInt() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.BigInt
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.BigInt
        End Get
    End Property

    Public ReadOnly Property dbInt() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Integer
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.Int
        End Get
    End Property

    Public ReadOnly Property dbSmallInt() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.SmallInt
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.SmallInt
        End Get
    End Property

    Public ReadOnly Property dbTinyInt() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.TinyInt
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.TinyInt
        End Get
    End Property

    ''' <summary>
    ''' SQL Server has no type named Single, so its 4-byte floating type Real is returned instead.
    ''' </summary>
    Public ReadOnly Property dbSingle() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Single
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.Real
        End Get
    End Property

    Public ReadOnly Property dbDecimal() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Decimal
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.Decimal
        End Get
    End Property

    ''' <summary>
    ''' For Access this is Double, but for SQL Server it is Float, which is that provider's 8-byte
    ''' floating type.
    ''' </summary>
    Public ReadOnly Property dbDouble() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Double
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.Float
        End Get
    End Property

    Public ReadOnly Property dbDateTime() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Date
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.DateTime
        End Get
    End Property

    Public ReadOnly Property dbBit() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Boolean
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.Bit
        End Get
    End Property

    Public ReadOnly Property dbGUID() As Integer
        Get
            If mClient.Client = DatabaseClient.dbClient.MSACCESS Then Return OleDb.OleDbType.Guid
            If mClient.Client = DatabaseClient.dbClient.SQL Then Return SqlDbType.UniqueIdentifier
        End Get
    End Property

    Public ReadOnly Property Client() As DatabaseClient
        Get
            Return mClient
        End Get
    End Property

    Public Overloads ReadOnly Property DbType() As Integer
        Get
            Return mdbType
        End Get
    End Property


    Public Sub New(ByVal DatabaseClient As DatabaseClient)
        mClient = DatabaseClient
    End Sub

    ''' <summary>
    ''' The Integer Type is placed into the field of the client's provider; for a client that is
    ''' neither Access nor SQL, the value is dropped.
    ''' </summary>
    Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal Type As Integer)
        mClient = DatabaseClient
        If mClient.Client = DatabaseClient.dbClient.MSACCESS Then
            moleDbType = Type
        ElseIf mClient.Client = DatabaseClient.dbClient.SQL Then
            msqlDbType = Type
        End If
    End Sub
End Class
