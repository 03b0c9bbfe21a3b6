''' <summary>
''' Holds a single OleDb or SqlClient parameter, chosen by the DatabaseClient passed to the
''' constructor, and forwards each property to it. Only the field matching mClient.Client is
''' created, and each member tests the same value to pick it. A client that is neither OLE nor SQL
''' leaves both fields Nothing, and getters then return their type's default.
''' DataParameterCollection adds the object from AbsoluteParameter to a command, and the command and
''' adapter then read the properties set here.
''' </summary>
Public Class DataParameter

  Private mClient As DatabaseClient
  Private moleParam As System.Data.OleDb.OleDbParameter
  Private msqlParam As System.Data.SqlClient.SqlParameter

  Public ReadOnly Property Client() As DatabaseClient
    Get
      Return mClient
    End Get
  End Property
  ''' <summary>
  ''' Exposes the provider parameter as Object so collection code can add it to a provider command;
  ''' callers must cast it to the provider's parameter type.
  ''' </summary>
  Public ReadOnly Property AbsoluteParameter() As Object
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam
    End Get
  End Property

  ''' <summary>
  ''' The getter builds a new DataDbType around the provider's DbType on each call, so changing the
  ''' returned object does not alter the parameter; assign it back through the setter. Setting
  ''' DbType also changes the provider-specific type the parameter reports.
  ''' </summary>
  Public Property dbType() As DataDbType
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return New DataDbType(mClient, moleParam.DbType)
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return New DataDbType(mClient, msqlParam.DbType)
    End Get
    Set(ByVal Value As DataDbType)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.DbType = Value.DbType
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.DbType = Value.DbType
    End Set
  End Property
  ''' <summary>
  ''' Input by default; for Output, InputOutput or ReturnValue, the provider writes Value back after
  ''' the command runs.
  ''' </summary>
  Public Property Direction() As System.Data.ParameterDirection
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.Direction
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.Direction
    End Get
    Set(ByVal Value As System.Data.ParameterDirection)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.Direction = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.Direction = Value
    End Set
  End Property
  Public Property ParameterName() As String
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.ParameterName
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.ParameterName
    End Get
    Set(ByVal Value As String)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.ParameterName = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.ParameterName = Value
    End Set
  End Property
  ''' <summary>
  ''' Precision and Scale are Byte, so their values range from 0 to 255; a decimal such as 12345.67
  ''' needs precision 7 and scale 2.
  ''' </summary>
  Public Property Precision() As Byte
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.Precision
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.Precision
    End Get
    Set(ByVal Value As Byte)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.Precision = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.Precision = Value
    End Set
  End Property
  Public Property Scale() As Byte
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.Scale
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.Scale
    End Get
    Set(ByVal Value As Byte)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.Scale = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.Scale = Value
    End Set
  End Property
  ''' <summary>
  ''' Maximum length in bytes or characters sent for variable-length types; fixed-size types ignore
  ''' it.
  ''' </summary>
  Public Property Size() As Int32
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.Size
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.Size
    End Get
    Set(ByVal Value As Int32)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.Size = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.Size = Value
    End Set
  End Property
  ''' <summary>
  ''' Name of the DataTable column that the adapter reads into Value for each row during Update;
  ''' SourceVersion picks whether the Current or the Original value of that column is used.
  ''' </summary>
  Public Property SourceColumn() As String
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.SourceColumn
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.SourceColumn
    End Get
    Set(ByVal Value As String)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.SourceColumn = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.SourceColumn = Value
    End Set
  End Property
  Public Property SourceVersion() As System.Data.DataRowVersion
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.SourceVersion
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.SourceVersion
    End Get
    Set(ByVal Value As System.Data.DataRowVersion)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.SourceVersion = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.SourceVersion = Value
    End Set
  End Property
  ''' <summary>
  ''' The provider treats Nothing and DBNull.Value differently; only DBNull.Value is sent to the
  ''' database as NULL.
  ''' </summary>
  Public Property Value() As Object
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.Value
    End Get
    Set(ByVal Value As Object)
      If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam.Value = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam.Value = Value
    End Set
  End Property

  Public Sub New(ByVal DatabaseClient As DatabaseClient)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter()
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter()
  End Sub
  ''' <summary>
  ''' The provider infers the parameter's type from the runtime type of value.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal value As Object)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter(name, value)
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter(name, value)
  End Sub
  ''' <summary>
  ''' dbType is cast to OleDbType or SqlDbType, so the same number means a different type for each
  ''' provider; pass a value from the enum of the client in use.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter(name, CType(dbType, System.Data.OleDb.OleDbType))
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter(name, CType(dbType, System.Data.SqlDbType))
  End Sub
  ''' <summary>
  ''' The same numbering rule applies here, with size giving the length for variable-length types.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter(name, dbType, size)
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter(name, dbType, size)
  End Sub
  ''' <summary>
  ''' Also binds the parameter to srcColumn, so the adapter fills it from that DataTable column
  ''' during Update.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32, ByVal srcColumn As String)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter(name, dbType, size, srcColumn)
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter(name, dbType, size, srcColumn)
  End Sub
  ''' <summary>
  ''' Sets every attribute at once; isNullable has no matching property on this wrapper, so it can
  ''' be set only here.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32, ByVal direction As System.Data.ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As System.Data.DataRowVersion, ByVal value As Object)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParam = New System.Data.OleDb.OleDbParameter(name, CType(dbType, System.Data.OleDb.OleDbType), size, direction, isNullable, precision, scale, srcColumn, srcVersion, value)
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParam = New System.Data.SqlClient.SqlParameter(name, dbType, size, direction, isNullable, precision, scale, srcColumn, srcVersion, value)
  End Sub

  Public Overrides Function ToString() As String
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParam.ParameterName
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParam.ParameterName
  End Function

End Class
