' Stand-in for the Access (Jet) engine and SQL Server, neither of which runs here: the OleDb and
' SqlClient classes that DatabaseTools calls (OleDb.vb, SqlClient.vb) share this implementation,
' which hands the work on to SQLite through Mono.Data.Sqlite. An OLE Data Source is the database
' file; a SQL Data Source is a folder holding <Initial Catalog>.db. Passwords are not checked.
Namespace DatabaseEngine

    Public MustInherit Class EngineConnection
        Inherits Global.System.Data.Common.DbConnection
        Private mConnectionString As String
        Private mServer As Boolean
        Private mLite As Global.Mono.Data.Sqlite.SqliteConnection

        Protected Sub New(ByVal ConnectionString As String, ByVal Server As Boolean)
            mConnectionString = ConnectionString
            mServer = Server
        End Sub

        Friend ReadOnly Property Lite() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return mLite
            End Get
        End Property

        Public Overrides Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal Value As String)
                mConnectionString = Value
            End Set
        End Property

        Private Function Part(ByVal Key As String) As String
            Dim b As New Global.System.Data.Common.DbConnectionStringBuilder()
            Dim v As Object = Nothing
            b.ConnectionString = mConnectionString
            If b.TryGetValue(Key, v) Then Return CStr(v)
            Return ""
        End Function

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return Part("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return Part("Initial Catalog")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return "SQLite " & Global.Mono.Data.Sqlite.SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If mLite Is Nothing Then Return ConnectionState.Closed
                Return mLite.State
            End Get
        End Property

        ''' <summary>
        ''' Finds a path as Windows would: "\" read as "/", each name matched in either case. A file
        ''' that is not there fails to open, as Jet and an unreachable server do; none is made.
        ''' </summary>
        Public Overrides Sub Open()
            Dim f As String = DataSource.Replace("\", "/")
            If mServer Then f &= "/" & Database & ".db"
            Dim p As String = If(f.StartsWith("/"), "/", ".")
            For Each n As String In f.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim found As String = IO.Path.Combine(p, n)
                If IO.Directory.Exists(p) AndAlso Not IO.File.Exists(found) AndAlso Not IO.Directory.Exists(found) Then
                    For Each e As String In IO.Directory.GetFileSystemEntries(p)
                        If String.Compare(IO.Path.GetFileName(e), n, True) = 0 Then found = e
                    Next
                End If
                p = found
            Next
            ' A missing file raises DataException here, whereas OleDbConnection raises
            ' OleDbException and SqlConnection raises SqlException.
            If Not IO.File.Exists(p) Then Throw New DataException("Could not find database '" & f & "'.")
            ' A connection that is already open is not refused: a second call opens another SQLite
            ' connection and the field keeps only the newest, whereas SqlConnection and
            ' OleDbConnection throw InvalidOperationException.
            mLite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & p & ";BinaryGUID=False")
            mLite.Open()
        End Sub

        Public Overrides Sub Close()
            If mLite IsNot Nothing Then mLite.Dispose()
            mLite = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Close()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' This always throws NotSupportedException, unlike SqlConnection, which switches to the
        ''' named database.
        ''' </summary>
        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions are not supported here: BeginTransaction throws, whereas SqlConnection and
        ''' OleDbConnection start one.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Global.System.Data.Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        ''' <summary>
        ''' CreateCommand throws here, whereas the real connections return a command bound to
        ''' themselves.
        ''' </summary>
        Protected Overrides Function CreateDbCommand() As Global.System.Data.Common.DbCommand
            Throw New NotSupportedException()
        End Function
    End Class

    Public MustInherit Class EngineCommand
        Inherits Global.System.Data.Common.DbCommand
        Private mConnection As EngineConnection
        Private mParameters As EngineParameterCollection

        Protected Sub New(ByVal Parameters As EngineParameterCollection)
            mParameters = Parameters
            CommandText = ""
            CommandTimeout = 30
            CommandType = CommandType.Text
            UpdatedRowSource = UpdateRowSource.None
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction

        Protected Overrides Property DbConnection() As Global.System.Data.Common.DbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal Value As Global.System.Data.Common.DbConnection)
                mConnection = CType(Value, EngineConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Global.System.Data.Common.DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        ''' <summary>
        ''' Keeps the given SQL and reads what Jet and T-SQL say and SQLite does not: {guid}
        ''' literals, Jet's &amp; (joins text, Null read as empty) and + beside a quoted text. Quoted
        ''' text is set aside first (as '0', '1' ...) and put back as written.
        ''' </summary>
        Friend Shared Function Translate(ByVal Sql As String) As String
            ' SqlCommand and OleDbCommand pass the SQL on unchanged, but this rewrites it. For
            ' example, Name & ' ' & City first becomes Name & '0' & City, with ' ' set aside. Then
            ' it becomes IFNULL(Name,'') & IFNULL('0','') & IFNULL(City,''). Once & turns into ||
            ' and '0' is put back, the result is IFNULL(Name,'') || IFNULL(' ','') ||
            ' IFNULL(City,'').
            Const Operand As String = "(?:\w+\((?:[^()]|\([^()]*\))*\)|'[^']*'|\w+)"
            Dim Quoted As New List(Of String)
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "'[^']*'", Function(m)
                                                                             Quoted.Add(m.Value)
                                                                             Return "'" & (Quoted.Count - 1) & "'"
                                                                         End Function)
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "\{([0-9A-Fa-f-]{36})\}", "'$1'")
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "\s\+\s(?=')|(?<=')\s\+\s", " || ")
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "(?<=&\s*)" & Operand & "|" & Operand & "(?=\s*&)", "IFNULL($0,'')")
            Return Text.RegularExpressions.Regex.Replace(Sql.Replace(" & ", " || "), "'(\d+)'", Function(m) Quoted(CInt(m.Groups(1).Value)))
        End Function

        Private Function Lite() As Global.Mono.Data.Sqlite.SqliteCommand
            ' CommandType is not read, so a StoredProcedure or TableDirect command runs its text
            ' as SQL, unlike SqlCommand and OleDbCommand.
            Dim c As New Global.Mono.Data.Sqlite.SqliteCommand(Translate(CommandText), mConnection.Lite)
            c.CommandTimeout = CommandTimeout
            For Each p As Global.System.Data.Common.DbParameter In mParameters
                ' Each parameter is passed as an input, by name and value only. Direction, DbType
                ' and Size are not used, so Output and ReturnValue parameters get nothing back,
                ' unlike SqlCommand.
                c.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
            Next
            Return c
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Global.System.Data.Common.DbDataReader
            Return Lite().ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Lite().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Lite().ExecuteScalar()
        End Function

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Global.System.Data.Common.DbParameter
            Return New EngineParameter()
        End Function
    End Class

    Public Class EngineParameter
        Inherits Global.System.Data.Common.DbParameter

        Public Sub New()
            Me.New("", 0, "", Nothing)
        End Sub

        Protected Sub New(ByVal Name As String, ByVal Size As Integer, ByVal SrcColumn As String, ByVal Value As Object, _
                          Optional ByVal Direction As ParameterDirection = ParameterDirection.Input, Optional ByVal IsNullable As Boolean = False, _
                          Optional ByVal Precision As Byte = 0, Optional ByVal Scale As Byte = 0, _
                          Optional ByVal SourceVersion As DataRowVersion = DataRowVersion.Current)
            ' DbType starts as String and setting Value never changes it, whereas SqlParameter and
            ' OleDbParameter infer the type from the value.
            DbType = DbType.String
            ParameterName = Name
            Me.Size = Size
            SourceColumn = SrcColumn
            Me.Value = Value
            Me.Direction = Direction
            Me.IsNullable = IsNullable
            Me.Precision = Precision
            Me.Scale = Scale
            Me.SourceVersion = SourceVersion
        End Sub

        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion
        Public Overrides Property Value As Object
        Public Overrides Property Precision As Byte
        Public Overrides Property Scale As Byte

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Public Class EngineParameterCollection
        Inherits Global.System.Data.Common.DbParameterCollection
        Private mList As New List(Of Global.System.Data.Common.DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return mList
            End Get
        End Property
        Public Overrides Function Add(ByVal value As Object) As Integer
            mList.Add(CType(value, Global.System.Data.Common.DbParameter))
            Return mList.Count - 1
        End Function
        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            mList.Clear()
        End Sub
        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(mList, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return mList.GetEnumerator()
        End Function
        Protected Overrides Function GetParameter(ByVal index As Integer) As Global.System.Data.Common.DbParameter
            Return mList(index)
        End Function
        Protected Overrides Function GetParameter(ByVal parameterName As String) As Global.System.Data.Common.DbParameter
            Return mList(IndexOf(parameterName))
        End Function
        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return mList.IndexOf(CType(value, Global.System.Data.Common.DbParameter))
        End Function
        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return mList.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function
        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            mList.Insert(index, CType(value, Global.System.Data.Common.DbParameter))
        End Sub
        Public Overrides Sub Remove(ByVal value As Object)
            mList.Remove(CType(value, Global.System.Data.Common.DbParameter))
        End Sub
        Public Overrides Sub RemoveAt(ByVal index As Integer)
            mList.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            mList.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Global.System.Data.Common.DbParameter)
            mList(index) = value
        End Sub
        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Global.System.Data.Common.DbParameter)
            mList(IndexOf(parameterName)) = value
        End Sub
    End Class

End Namespace
