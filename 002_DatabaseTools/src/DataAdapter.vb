''' <summary>
''' Wraps either an OleDb or a SqlClient data adapter behind one interface, chosen by a
''' DatabaseClient. Each constructor reads mClient.Client and creates only the matching adapter
''' field, leaving the other Nothing. Every property and method then tests that value again and
''' forwards to the same adapter, so the client kind seen at construction must still hold on each
''' later call. Command properties keep the DataCommand wrapper for their getters and hand its
''' unwrapped provider command to the adapter. If Client is neither OLE nor SQL, no adapter exists:
''' getters and functions fall through to their type's default value, and setters do nothing.
''' </summary>
Public Class DataAdapter

  ''' <summary>
  ''' Decides on every call which of the two adapter fields is live; each constructor sets it once
  ''' and nothing replaces it.
  ''' </summary>
  Private mClient As DatabaseClient
  ''' <summary>
  ''' These wrappers are kept only so the command getters can return what was assigned; the adapter
  ''' itself holds the unwrapped provider commands.
  ''' </summary>
  Private mDeleteCommand As DataCommand
  Private mInsertCommand As DataCommand
  Private mSelectCommand As DataCommand
  Private mUpdateCommand As DataCommand

  ''' <summary>
  ''' At most one of these is created, matching mClient.Client; the other stays Nothing.
  ''' </summary>
  Private mOleDa As System.Data.OleDb.OleDbDataAdapter
  Private mSQLDa As System.Data.SqlClient.SqlDataAdapter

  Public ReadOnly Property Client() As DatabaseClient
    Get
      Return mClient
    End Get
  End Property

  ''' <summary>
  ''' When True, the adapter calls AcceptChanges on the rows it adds during Fill, so they come out
  ''' Unchanged and a later Update does not send them back as inserts.
  ''' </summary>
  Public Property AcceptChangesDuringFill() As Boolean
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.AcceptChangesDuringFill
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.AcceptChangesDuringFill
    End Get
    Set(ByVal Value As Boolean)
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.AcceptChangesDuringFill = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.AcceptChangesDuringFill = Value
    End Set
  End Property
  ''' <summary>
  ''' When True, a row that fails during Update gets its RowError set and the adapter moves on to
  ''' the next row instead of throwing.
  ''' </summary>
  Public Property ContinueUpdateOnError() As Boolean
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.ContinueUpdateOnError
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.ContinueUpdateOnError
    End Get
    Set(ByVal Value As Boolean)
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.ContinueUpdateOnError = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.ContinueUpdateOnError = Value
    End Set
  End Property
  ''' <summary>
  ''' The setter reads Value.AbsoluteCommand, so Value must not be Nothing. Its underlying command
  ''' must belong to the same provider as this adapter, or the CType cast throws
  ''' InvalidCastException; the same holds for the other command setters.
  ''' </summary>
  Public Property DeleteCommand() As DataCommand
    Get
      Return mDeleteCommand
    End Get
    Set(ByVal Value As DataCommand)
      mDeleteCommand = Value
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.DeleteCommand = CType(Value.AbsoluteCommand, System.Data.OleDb.OleDbCommand)
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.DeleteCommand = CType(Value.AbsoluteCommand, System.Data.SqlClient.SqlCommand)
    End Set
  End Property
  Public Property InsertCommand() As DataCommand
    Get
      Return mInsertCommand
    End Get
    Set(ByVal Value As DataCommand)
      mInsertCommand = Value
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.InsertCommand = CType(Value.AbsoluteCommand, System.Data.OleDb.OleDbCommand)
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.InsertCommand = CType(Value.AbsoluteCommand, System.Data.SqlClient.SqlCommand)
    End Set
  End Property
  ''' <summary>
  ''' Decides what Fill and Update do when a source column or table has no entry in TableMappings.
  ''' </summary>
  Public Property MissingMappingAction() As System.Data.MissingMappingAction
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.MissingMappingAction
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.MissingMappingAction
    End Get
    Set(ByVal Value As System.Data.MissingMappingAction)
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.MissingMappingAction = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.MissingMappingAction = Value
    End Set
  End Property
  ''' <summary>
  ''' Decides what Fill does when the result has columns or tables that the target DataSet lacks,
  ''' such as adding them or raising an error.
  ''' </summary>
  Public Property MissingSchemaAction() As System.Data.MissingSchemaAction
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.MissingSchemaAction
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.MissingSchemaAction
    End Get
    Set(ByVal Value As System.Data.MissingSchemaAction)
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.MissingSchemaAction = Value
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.MissingSchemaAction = Value
    End Set
  End Property
  Public Property SelectCommand() As DataCommand
    Get
      Return mSelectCommand
    End Get
    Set(ByVal Value As DataCommand)
      mSelectCommand = Value
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.SelectCommand = CType(Value.AbsoluteCommand, System.Data.OleDb.OleDbCommand)
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.SelectCommand = CType(Value.AbsoluteCommand, System.Data.SqlClient.SqlCommand)
    End Set
  End Property
  ''' <summary>
  ''' Returns the live mapping collection of the wrapped adapter, so mappings added to it take
  ''' effect on later Fill and Update calls.
  ''' </summary>
  Public ReadOnly Property TableMappings() As System.Data.Common.DataTableMappingCollection
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.TableMappings
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.TableMappings
    End Get
  End Property
  Public Property UpdateCommand() As DataCommand
    Get
      Return mUpdateCommand
    End Get
    Set(ByVal Value As DataCommand)
      mUpdateCommand = Value
      If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa.UpdateCommand = CType(Value.AbsoluteCommand, System.Data.OleDb.OleDbCommand)
      If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa.UpdateCommand = CType(Value.AbsoluteCommand, System.Data.SqlClient.SqlCommand)
    End Set
  End Property

  ''' <summary>
  ''' Builds an adapter with no commands; set SelectCommand before Fill, and set the insert, update
  ''' or delete commands before Update.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa = New System.Data.OleDb.OleDbDataAdapter()
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa = New System.Data.SqlClient.SqlDataAdapter()
  End Sub
  ''' <summary>
  ''' The provider adapter takes this command as its select command, but mSelectCommand is left
  ''' unset, so the SelectCommand getter returns Nothing after this constructor.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal DataCommand As DataCommand)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa = New System.Data.OleDb.OleDbDataAdapter(CType(DataCommand.AbsoluteCommand, System.Data.OleDb.OleDbCommand))
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa = New System.Data.SqlClient.SqlDataAdapter(CType(DataCommand.AbsoluteCommand, System.Data.SqlClient.SqlCommand))
  End Sub
  ''' <summary>
  ''' The provider adapter creates its own connection from ConnectionString and a select command
  ''' from CommandText.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal CommandText As String, ByVal ConnectionString As String)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa = New System.Data.OleDb.OleDbDataAdapter(CommandText, ConnectionString)
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa = New System.Data.SqlClient.SqlDataAdapter(CommandText, ConnectionString)
  End Sub
  ''' <summary>
  ''' Uses the unwrapped connection of DataConnection, which must be of the same provider, with
  ''' CommandText as the select command.
  ''' </summary>
  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal CommandText As String, ByVal DataConnection As DataConnection)
    mClient = DatabaseClient
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleDa = New System.Data.OleDb.OleDbDataAdapter(CommandText, CType(DataConnection.AbsoluteConnection, System.Data.OleDb.OleDbConnection))
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLDa = New System.Data.SqlClient.SqlDataAdapter(CommandText, CType(DataConnection.AbsoluteConnection, System.Data.SqlClient.SqlConnection))
  End Sub

  ''' <summary>
  ''' Returns the number of rows added or refreshed; Fill opens the select command's connection if
  ''' it is closed and closes it again afterwards.
  ''' </summary>
  Public Function Fill(ByVal dataTable As System.Data.DataTable) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Fill(dataTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Fill(dataTable)
  End Function
  Public Function Fill(ByVal dataSet As System.Data.DataSet) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Fill(dataSet)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Fill(dataSet)
  End Function
  ''' <summary>
  ''' Rows go into the DataSet table mapped from srcTable, which is created if needed under the
  ''' default MissingSchemaAction.
  ''' </summary>
  Public Function Fill(ByVal dataSet As System.Data.DataSet, ByVal srcTable As String) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Fill(dataSet, srcTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Fill(dataSet, srcTable)
  End Function
  ''' <summary>
  ''' Paging form: startRecord is zero-based, and a maxRecords of 0 means no limit. With startRecord
  ''' 20 and maxRecords 10, rows 20 through 29 of the result are loaded and the return value is at
  ''' most 10.
  ''' </summary>
  Public Function Fill(ByVal dataSet As System.Data.DataSet, ByVal startRecord As Integer, ByVal maxRecords As Integer, ByVal srcTable As String) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Fill(dataSet, startRecord, maxRecords, srcTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Fill(dataSet, startRecord, maxRecords, srcTable)
  End Function
  ''' <summary>
  ''' Adds the columns and constraints of the select result without any rows; schemaType Mapped
  ''' applies TableMappings, while Source keeps the source names.
  ''' </summary>
  Public Function FillSchema(ByVal dataTable As System.Data.DataTable, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.FillSchema(dataTable, schemaType)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.FillSchema(dataTable, schemaType)
  End Function
  Public Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType) As System.Data.DataTable()
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.FillSchema(dataSet, schemaType)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.FillSchema(dataSet, schemaType)
  End Function
  Public Function FillSchema(ByVal dataSet As System.Data.DataSet, ByVal schemaType As System.Data.SchemaType, ByVal srcTable As String) As System.Data.DataTable()
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.FillSchema(dataSet, schemaType, srcTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.FillSchema(dataSet, schemaType, srcTable)
  End Function

  Public Overrides Function ToString() As String
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.ToString()
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.ToString()
  End Function

  ''' <summary>
  ''' Sends each changed row through InsertCommand, UpdateCommand or DeleteCommand according to its
  ''' RowState and returns the number of rows affected; if a needed command is unset, the adapter
  ''' throws.
  ''' </summary>
  Public Function Update(ByVal dataSet As System.Data.DataSet) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Update(dataSet)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Update(dataSet)
  End Function
  ''' <summary>
  ''' Only the given rows are processed, which lets a caller send, say, deletions before inserts to
  ''' respect foreign keys.
  ''' </summary>
  Public Function Update(ByVal dataRows As System.Data.DataRow()) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Update(dataRows)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Update(dataRows)
  End Function
  Public Function Update(ByVal dataTable As System.Data.DataTable) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Update(dataTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Update(dataTable)
  End Function
  Public Function Update(ByVal dataSet As System.Data.DataSet, ByVal srcTable As String) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleDa.Update(dataSet, srcTable)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLDa.Update(dataSet, srcTable)
  End Function

End Class
