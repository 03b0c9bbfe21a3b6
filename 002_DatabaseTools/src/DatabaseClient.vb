''' <summary>
''' Names the provider a connection, command, adapter or parameter works with. OLE and MSACCESS
''' are one client (Access through OleDb), SQL and MSSQL the other (SQL Server through SqlClient).
''' </summary>
Public Class DatabaseClient

    Public Enum dbClient
        OLE = 1
        MSACCESS = 1
        SQL = 2
        MSSQL = 2
    End Enum

    Private mClient As dbClient

    Public Property Client() As dbClient
        Get
            Return mClient
        End Get
        Set(ByVal Value As dbClient)
            mClient = Value
        End Set
    End Property

    Public Sub New(ByVal Client As dbClient)
        mClient = Client
    End Sub

End Class
