''' <summary>
''' Wraps one OleDbConnection (an Access file) or SqlConnection (a database on a server). The
''' server constructor tries the connection in the background: SQLConnecting is True while it
''' tries, then SQLConnectionOK tells the outcome.
''' </summary>
Public Class DataConnection

  Private mClient As DatabaseClient
  Private mOleCnn As System.Data.OleDb.OleDbConnection
  Private mSQLCnn As System.Data.SqlClient.SqlConnection
  Private mSQLConnecting As Boolean
  Private mSQLConnectionOK As Boolean

  Public ReadOnly Property Client() As DatabaseClient
    Get
      Return mClient
    End Get
  End Property
  ''' <summary>
  ''' Returns the live provider connection. Callers cast it to OleDbConnection or SqlConnection
  ''' according to Client.
  ''' </summary>
  Public ReadOnly Property AbsoluteConnection() As Object
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleCnn
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLCnn
    End Get
  End Property
  Public ReadOnly Property Database() As String
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleCnn.Database
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLCnn.Database
    End Get
  End Property
  Public ReadOnly Property DataSource() As String
    Get
      If mClient.Client = DatabaseClient.dbClient.OLE Then Return mOleCnn.DataSource
      If mClient.Client = DatabaseClient.dbClient.SQL Then Return mSQLCnn.DataSource
    End Get
  End Property
  Public ReadOnly Property SQLConnecting() As Boolean
    Get
      Return mSQLConnecting
    End Get
  End Property
  Public ReadOnly Property SQLConnectionOK() As Boolean
    Get
      Return mSQLConnectionOK
    End Get
  End Property

  Public Sub New(ByVal FilenameInfo As OleDbFilenameInfo)
    mClient = New DatabaseClient(DatabaseClient.dbClient.OLE)
    mOleCnn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FilenameInfo.Filename & _
      ";Jet OLEDB:Database Password=" & FilenameInfo.Password)
  End Sub
  Public Sub New(ByVal Filename As String)
    Me.New(New OleDbFilenameInfo(Filename, ""))
  End Sub
  Public Sub New(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Password As String, ByVal Timeout As Integer)
    mClient = New DatabaseClient(DatabaseClient.dbClient.SQL)
    mSQLCnn = New System.Data.SqlClient.SqlConnection("Data Source=" & Server & ";Initial Catalog=" & Database & _
      ";User ID=" & User & ";Password=" & Password & ";Connect Timeout=" & Timeout)
    mSQLConnecting = True
    Threading.ThreadPool.QueueUserWorkItem(AddressOf TestSQLConnection, mSQLCnn.ConnectionString)
  End Sub

  ' A connection of its own, so the test does not disturb commands that already use mSQLCnn.
  Private Sub TestSQLConnection(ByVal ConnectionString As Object)
    Try
      Using c As New System.Data.SqlClient.SqlConnection(CStr(ConnectionString))
        c.Open()
      End Using
      mSQLConnectionOK = True
    Catch
      mSQLConnectionOK = False
    End Try
    mSQLConnecting = False
  End Sub

  Public Function CreateCommand() As DataCommand
    Return New DataCommand(Me)
  End Function

  Public Sub Dispose()
    If mClient.Client = DatabaseClient.dbClient.OLE Then mOleCnn.Dispose()
    If mClient.Client = DatabaseClient.dbClient.SQL Then mSQLCnn.Dispose()
  End Sub

End Class
