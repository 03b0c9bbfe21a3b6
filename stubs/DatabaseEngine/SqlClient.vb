' Stand-in for SQL Server's provider System.Data.SqlClient, since no SQL Server can be had here:
' the classes that DatabaseTools calls, handed on to SQLite by Engine.vb. SqlDbType stays System.Data's.
Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Inherits Global.DatabaseTools.DatabaseEngine.EngineConnection
        Public Sub New(ByVal ConnectionString As String)
            MyBase.New(ConnectionString, True)
        End Sub
    End Class

    Public Class SqlCommand
        Inherits Global.DatabaseTools.DatabaseEngine.EngineCommand
        Public Sub New()
            MyBase.New(New SqlParameterCollection())
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal Connection As SqlConnection)
            Me.New()
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub
        Public Shadows ReadOnly Property Parameters() As SqlParameterCollection
            Get
                Return CType(MyBase.Parameters, SqlParameterCollection)
            End Get
        End Property
    End Class

    Public Class SqlParameterCollection
        Inherits Global.DatabaseTools.DatabaseEngine.EngineParameterCollection
    End Class

    Public Class SqlParameter
        Inherits Global.DatabaseTools.DatabaseEngine.EngineParameter
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As Object)
            MyBase.New(name, 0, "", value)
        End Sub
        ''' <summary>
        ''' The SqlDbType given here and in the two constructors below is dropped, so DbType stays
        ''' String, unlike SqlParameter, which takes that type.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dbType As SqlDbType)
            MyBase.New(name, 0, "", Nothing)
        End Sub
        Public Sub New(ByVal name As String, ByVal dbType As SqlDbType, ByVal size As Integer, Optional ByVal srcColumn As String = "")
            MyBase.New(name, size, srcColumn, Nothing)
        End Sub
        Public Sub New(ByVal name As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            MyBase.New(name, size, srcColumn, value, direction, isNullable, precision, scale, srcVersion)
        End Sub
    End Class

    Public Class SqlDataAdapter
        Inherits Global.System.Data.Common.DbDataAdapter
        Public Sub New()
        End Sub
        Public Sub New(ByVal SelectCommand As SqlCommand)
            Me.SelectCommand = SelectCommand
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal ConnectionString As String)
            Me.New(New SqlCommand(CommandText, New SqlConnection(ConnectionString)))
        End Sub
        Public Sub New(ByVal CommandText As String, ByVal Connection As SqlConnection)
            Me.New(New SqlCommand(CommandText, Connection))
        End Sub
    End Class

End Namespace
