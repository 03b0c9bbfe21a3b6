''' <summary>
''' Wraps one OleDbCommand or SqlCommand on the connection it was created from, with its
''' parameters in a DataParameterCollection bound to this command.
''' </summary>
Public Class DataCommand

  Private mClient As DatabaseClient
  Private mOleCmd As System.Data.OleDb.OleDbCommand
  Private mSQLCmd As System.Data.SqlClient.SqlCommand
  Private mParameters As DataParameterCollection

  Public ReadOnly Property AbsoluteCommand() As Object
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleCmd
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLCmd
    End Get
  End Property
  Public Property CommandText() As String
    Get
      Return CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandText
    End Get
    Set(ByVal Value As String)
      CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandText = Value
    End Set
  End Property
  Public Property CommandType() As System.Data.CommandType
    Get
      Return CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandType
    End Get
    Set(ByVal Value As System.Data.CommandType)
      CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandType = Value
    End Set
  End Property
  Public Property CommandTimeout() As Integer
    Get
      Return CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandTimeout
    End Get
    Set(ByVal Value As Integer)
      CType(AbsoluteCommand, System.Data.Common.DbCommand).CommandTimeout = Value
    End Set
  End Property
  Public ReadOnly Property Parameters() As DataParameterCollection
    Get
      Return mParameters
    End Get
  End Property

  Public Sub New(ByVal DataConnection As DataConnection)
    mClient = DataConnection.Client
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleCmd = New System.Data.OleDb.OleDbCommand("", CType(DataConnection.AbsoluteConnection, System.Data.OleDb.OleDbConnection))
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLCmd = New System.Data.SqlClient.SqlCommand("", CType(DataConnection.AbsoluteConnection, System.Data.SqlClient.SqlConnection))
    mParameters = New DataParameterCollection(mClient, Me)
  End Sub

  ''' <summary>
  ''' INSERT INTO [Table] ([A], [B]) VALUES (@A, @B) over every column but the identity column.
  ''' Names are quoted, since columns such as Count, Year or Public are reserved words.
  ''' </summary>
  Public Function MakeInsertString(ByVal Table As System.Data.DataTable, ByVal TableName As String, ByVal IdentityColumn As String) As String
    Dim Names As New List(Of String)
    Dim Values As New List(Of String)
    For Each c As System.Data.DataColumn In Table.Columns
      If c.ColumnName <> IdentityColumn Then Names.Add("[" & c.ColumnName & "]") : Values.Add("@" & c.ColumnName)
    Next
    Return "INSERT INTO [" & TableName & "] (" & String.Join(", ", Names) & ") VALUES (" & String.Join(", ", Values) & ")"
  End Function

  ''' <summary>
  ''' UPDATE [Table] SET [A] = @A, [B] = @B over every column but the identity column; the caller
  ''' adds the WHERE clause.
  ''' </summary>
  Public Function MakeUpdateString(ByVal Table As System.Data.DataTable, ByVal TableName As String, ByVal IdentityColumn As String) As String
    Dim Sets As New List(Of String)
    For Each c As System.Data.DataColumn In Table.Columns
      If c.ColumnName <> IdentityColumn Then Sets.Add("[" & c.ColumnName & "] = @" & c.ColumnName)
    Next
    Return "UPDATE [" & TableName & "] SET " & String.Join(", ", Sets)
  End Function

End Class
