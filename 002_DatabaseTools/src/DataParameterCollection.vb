''' <summary>
''' Adds parameters to the provider command held by a DataCommand, through that command's own
''' parameter collection. The constructor takes the live Parameters collection of the unwrapped
''' command, so each Add lands directly on the command that later runs. The typed Add overloads
''' build a DataParameter for mClient, hand it to AddParameter and return it for further setup.
''' MakeParametersForAllFields builds one parameter per DataTable column.
''' </summary>
Public Class DataParameterCollection

  Private mClient As DatabaseClient
  Private mCommand As DataCommand
  Private moleParams As System.Data.OleDb.OleDbParameterCollection
  Public msqlParams As System.Data.SqlClient.SqlParameterCollection

  Public ReadOnly Property Client() As DatabaseClient
    Get
      Return mClient
    End Get
  End Property

  Public Sub New(ByVal DatabaseClient As DatabaseClient, ByVal DataCommand As DataCommand)
    mClient = DatabaseClient
    mCommand = DataCommand
    ' The cast requires DataCommand to wrap a command of the same provider as DatabaseClient.
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParams = CType(mCommand.AbsoluteCommand, System.Data.OleDb.OleDbCommand).Parameters
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParams = CType(mCommand.AbsoluteCommand, System.Data.SqlClient.SqlCommand).Parameters
  End Sub

  ''' <summary>
  ''' value must already be a provider parameter of the matching type; the return value is its index
  ''' in the collection.
  ''' </summary>
  Public Function Add(ByVal value As Object) As Integer
    If mClient.Client = DatabaseClient.dbClient.OLE Then Return moleParams.Add(value)
    If mClient.Client = DatabaseClient.dbClient.SQL Then Return msqlParams.Add(value)
  End Function
  Public Function Add(ByVal DataParameter As DataParameter) As DataParameter
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParams.Add(CType(DataParameter.AbsoluteParameter, System.Data.OleDb.OleDbParameter)) : Return DataParameter
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParams.Add(CType(DataParameter.AbsoluteParameter, System.Data.SqlClient.SqlParameter)) : Return DataParameter
  End Function
  Public Function Add(ByVal name As String, ByVal value As Object) As DataParameter
    Return AddParameter(New DataParameter(mClient, name, value))
  End Function
  Public Function Add(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32) As DataParameter
    Return AddParameter(New DataParameter(mClient, name, dbType))
  End Function
  Public Function Add(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32) As DataParameter
    Return AddParameter(New DataParameter(mClient, name, dbType, size))
  End Function
  Public Function Add(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32, ByVal srcColumn As String) As DataParameter
    Return AddParameter(New DataParameter(mClient, name, dbType, size, srcColumn))
  End Function
  Public Function Add(ByVal DatabaseClient As DatabaseClient, ByVal name As String, ByVal dbType As Int32, ByVal size As Int32, ByVal direction As System.Data.ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As System.Data.DataRowVersion, ByVal value As Object) As DataParameter
    Return AddParameter(New DataParameter(mClient, name, dbType, size, direction, isNullable, precision, scale, srcColumn, srcVersion, value))
  End Function

  Public Sub MakeParametersForAllFields(ByVal Table As System.Data.DataTable, Optional ByVal OriginalSourceColumnName As String = "")
    Dim sqlDataType As Int32
    Dim sqlDataSize As Int16
    Dim tmpParam As DataParameter
    Dim tmpDbType As New DataDbType(mClient)

    For Each Column As System.Data.DataColumn In Table.Columns
      ' Matching is on the short type name, so Byte() columns, whose name is Byte[], match no
      ' case. An unmatched column keeps the type and size left from the previous column, or 0 and
      ' 0 if it is the first.
      Select Case Column.DataType.Name
        Case "String" : sqlDataType = tmpDbType.dbVarChar : sqlDataSize = 8000
        Case "Byte" : sqlDataType = tmpDbType.dbTinyInt : sqlDataSize = 1
        Case "Double" : sqlDataType = tmpDbType.dbDouble : sqlDataSize = 8
        Case "Single" : sqlDataType = tmpDbType.dbSingle : sqlDataSize = 4
        Case "Decimal" : sqlDataType = tmpDbType.dbDecimal : sqlDataSize = 9
        Case "Int16" : sqlDataType = tmpDbType.dbSmallInt : sqlDataSize = 2
        Case "Int32" : sqlDataType = tmpDbType.dbInt : sqlDataSize = 4
        Case "Int64" : sqlDataType = tmpDbType.dbBigInt : sqlDataSize = 8
        Case "DateTime" : sqlDataType = tmpDbType.dbDateTime : sqlDataSize = 8
        Case "Boolean" : sqlDataType = tmpDbType.dbBit : sqlDataSize = 1
        Case "Guid" : sqlDataType = tmpDbType.dbGUID : sqlDataSize = 16
      End Select
      tmpParam = Me.Add(mClient, "@" & Column.ColumnName, sqlDataType, sqlDataSize, Column.ColumnName)
      ' An empty OriginalSourceColumnName marks no column.
      If OriginalSourceColumnName <> "" AndAlso Column.ColumnName = OriginalSourceColumnName Then tmpParam.SourceVersion = DataRowVersion.Original
    Next
  End Sub

  ''' <summary>
  ''' Returns the wrapper rather than an index, so callers such as MakeParametersForAllFields can
  ''' keep setting its properties after it is added.
  ''' </summary>
  Private Function AddParameter(ByVal DataParameter As DataParameter) As DataParameter
    If mClient.Client = DatabaseClient.dbClient.OLE Then moleParams.Add(DataParameter.AbsoluteParameter)
    If mClient.Client = DatabaseClient.dbClient.SQL Then msqlParams.Add(DataParameter.AbsoluteParameter)
    Return DataParameter
  End Function

End Class
