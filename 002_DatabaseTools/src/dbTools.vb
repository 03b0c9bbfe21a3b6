''' <summary>
''' Shared data helpers: a single-value lookup in a loaded DataTable, a column-by-column row copy,
''' and two loaders that build SQL text from fragments, fill a DataSet table through the given
''' adapter and return it. LoadData also sets the adapter's insert, update and delete commands from
''' the filled table's columns. Both loaders show a failed fill in a message box and return Nothing,
''' so callers must check the result.
''' </summary>
Public Class DBTools

    Public Shared Function LookUp(ByVal Table As DataTable, _
                                  ByVal IDColumn As String, _
                                  ByVal LookUpColumn As String, _
                                  ByVal ID As Object) As Object
        Dim Rows() As DataRow
        ' Concatenating with "" turns a Nothing ID into an empty string, and single quotes are
        ' doubled for the filter syntax. For example, IDColumn Code with ID A'1 gives Code =
        ' 'A''1'. The value is always quoted as text, and only the first match is used; no match
        ' gives Nothing.
        Rows = Table.Select(IDColumn & " = '" & Replace(ID & "", "'", "''") & "'")
        If Rows.Length > 0 Then
            Return Rows(0)(LookUpColumn)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Sub CopyRow(ByVal FromRow As DataRow, ByRef ToRow As DataRow)
        Dim c As DataColumn
        ' The columns come from FromRow's table and act as DataColumn keys on ToRow, so ToRow must
        ' belong to that same table, such as a row from its NewRow.
        For Each c In FromRow.Table.Columns
            ToRow(c) = FromRow(c)
        Next
    End Sub

    Public Shared Function LoadDataSelectOnly(ByVal cnn As DataConnection, _
                                    ByVal ds As DataSet, _
                                    ByVal da As DataAdapter, _
                                    ByVal DataTableName As String, _
                                    ByVal TableName As String, _
                                    ByVal SelectClause As String, _
                                    Optional ByVal SelectWhere As String = Nothing, _
                                    Optional ByVal SelectOrderBy As String = Nothing) As DataTable
        Dim cmd As DataCommand
        cmd = cnn.CreateCommand
        da.SelectCommand = cmd
        ' The fragments are inserted as given: SelectClause "ID, Name", TableName Items,
        ' SelectWhere "Qty > 0" and SelectOrderBy Name build SELECT ID, Name FROM Items WHERE Qty
        ' > 0 ORDER BY Name.
        cmd.CommandText = "SELECT " & SelectClause & " FROM " & TableName
        ' Comparing a string with Nothing by <> treats Nothing as "", so an empty string skips the
        ' clause just as an omitted argument does.
        If SelectWhere <> Nothing Then cmd.CommandText &= " WHERE " & SelectWhere
        If SelectOrderBy <> Nothing Then cmd.CommandText &= " ORDER BY " & SelectOrderBy
        Try
            ' Fill creates the table named DataTableName if it is absent, or adds to it if it
            ' exists; the result is then looked up by that same name.
            da.Fill(ds, DataTableName)
        Catch ex As Exception
            Dim m As New Text.StringBuilder
            m.AppendLine(ex.Message)
            m.AppendLine("Tools.LoadDataSelectOnly:")
            m.AppendLine(vbTab & "Connection.Database: " & cnn.Database)
            m.AppendLine(vbTab & "Connection.DataSource: " & cnn.DataSource)
            m.AppendLine(vbTab & "DataTableName: " & DataTableName)
            m.AppendLine(vbTab & "TableName: " & TableName)
            m.AppendLine(vbTab & "SelectClause: " & SelectClause)
            m.AppendLine(vbTab & "SelectWhere: " & SelectWhere)
            m.AppendLine(vbTab & "SelectOrderBy: " & SelectOrderBy)
            m.AppendLine(vbTab & cmd.CommandText)
            MessageBox.Show(m.ToString)
            Return Nothing
        End Try
        Return ds.Tables(DataTableName)
    End Function

    Public Shared Function LoadData(ByVal cnn As DataConnection, _
                                    ByVal ds As DataSet, _
                                    ByVal da As DataAdapter, _
                                    ByVal DataTableName As String, _
                                    ByVal TableName As String, _
                                    ByVal IDFieldName As String, _
                                    Optional ByVal SelectWhere As String = Nothing, _
                                    Optional ByVal SelectOrderBy As String = Nothing, _
                                    Optional ByVal Insert As Boolean = True, _
                                    Optional ByVal Update As Boolean = True, _
                                    Optional ByVal Delete As Boolean = True, _
                                    Optional ByVal IdentityFieldName As String = "") As DataTable
        Dim cmd As DataCommand
        Dim dt As DataTable

        cmd = cnn.CreateCommand
        da.SelectCommand = cmd
        cmd.CommandText = "SELECT * FROM " & TableName
        If SelectWhere <> Nothing Then cmd.CommandText &= " WHERE " & SelectWhere
        If SelectOrderBy <> Nothing Then cmd.CommandText &= " ORDER BY " & SelectOrderBy
        Try
            da.Fill(ds, DataTableName)
        Catch ex As Exception
            Dim m As New Text.StringBuilder
            m.AppendLine(ex.Message)
            m.AppendLine("Tools.LoadData:")
            m.AppendLine(vbTab & "Connection.Database: " & cnn.Database)
            m.AppendLine(vbTab & "DataTableName: " & DataTableName)
            m.AppendLine(vbTab & "TableName: " & TableName)
            m.AppendLine(vbTab & "IDFieldName: " & IDFieldName)
            m.AppendLine(vbTab & "SelectWhere: " & SelectWhere)
            m.AppendLine(vbTab & "SelectOrderBy: " & SelectOrderBy)
            m.AppendLine(vbTab & "Insert: " & Insert.ToString)
            m.AppendLine(vbTab & "Update: " & Update.ToString)
            m.AppendLine(vbTab & "Delete: " & Delete.ToString)
            m.AppendLine(vbTab & cmd.CommandText)
            MessageBox.Show(m.ToString)
            Return Nothing
        End Try

        ' The commands below are built from dt's columns, so they can only be made after Fill has
        ' succeeded.
        dt = ds.Tables(DataTableName)

        If Insert Then
            cmd = cnn.CreateCommand
            da.InsertCommand = cmd
            ' Each command is a new object from the connection, and each one gets parameters for
            ' every column of dt.
            cmd.Parameters.MakeParametersForAllFields(dt, "")
            If IdentityFieldName <> "" Then
                cmd.CommandText = cmd.MakeInsertString(dt, TableName, IdentityFieldName)
            Else
                cmd.CommandText = cmd.MakeInsertString(dt, TableName, "")
            End If
        End If
        If Update Then
            cmd = cnn.CreateCommand
            da.UpdateCommand = cmd
            cmd.Parameters.MakeParametersForAllFields(dt, "")
            If IdentityFieldName <> "" Then
                cmd.CommandText = cmd.MakeUpdateString(dt, TableName, IdentityFieldName)
            Else
                cmd.CommandText = cmd.MakeUpdateString(dt, TableName, "")
            End If
            ' With IDFieldName ItemID, the update text ends in WHERE ItemID = @ItemID, and the
            ' delete text uses the same condition.
            cmd.CommandText &= " WHERE " & IDFieldName & " = @" & IDFieldName
        End If
        If Delete Then
            cmd = cnn.CreateCommand
            da.DeleteCommand = cmd
            cmd.Parameters.MakeParametersForAllFields(dt, "")
            cmd.CommandText = "DELETE FROM " & TableName & _
            " WHERE " & IDFieldName & " = @" & IDFieldName

        End If

        Return dt
    End Function


End Class
