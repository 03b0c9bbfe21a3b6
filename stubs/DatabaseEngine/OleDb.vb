' Stand-in for the Access (Jet) provider System.Data.OleDb, which Mono does not implement: the
' classes that DatabaseTools calls, handed on to SQLite by Engine.vb. OleDbType stays System.Data's.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Global.DatabaseTools.DatabaseEngine.EngineConnection
        Public Sub New(ByVal ConnectionString As String)
            MyBase.New(ConnectionString, False)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Global.DatabaseTools.DatabaseEngine.EngineCommand
        Public Sub New()
            MyBase.New(New OleDbParameterCollection())
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.New()
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub
        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return CType(MyBase.Parameters, OleDbParameterCollection)
            End Get
        End Property
    End Class

    Public Class OleDbParameterCollection
        Inherits Global.DatabaseTools.DatabaseEngine.EngineParameterCollection
    End Class

    Public Class OleDbParameter
        Inherits Global.DatabaseTools.DatabaseEngine.EngineParameter
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object)
            MyBase.New(name, 0, "", value)
        End Sub
        ''' <summary>
        ''' The OleDbType given here and in the two constructors below is dropped, so DbType stays
        ''' String, unlike OleDbParameter, which takes that type.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dbType As OleDbType)
            MyBase.New(name, 0, "", Nothing)
        End Sub
        Public Sub New(ByVal name As String, ByVal dbType As OleDbType, ByVal size As Integer, Optional ByVal srcColumn As String = "")
            MyBase.New(name, size, srcColumn, Nothing)
        End Sub
        Public Sub New(ByVal name As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            MyBase.New(name, size, srcColumn, value, direction, isNullable, precision, scale, srcVersion)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.System.Data.Common.DbDataAdapter
        Public Sub New()
        End Sub
        Public Sub New(ByVal SelectCommand As OleDbCommand)
            Me.SelectCommand = SelectCommand
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal ConnectionString As String)
            Me.New(New OleDbCommand(CommandText, New OleDbConnection(ConnectionString)))
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.New(New OleDbCommand(CommandText, Connection))
        End Sub
    End Class

End Namespace
