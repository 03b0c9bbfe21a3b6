' Loads a provider table and a profile table over one shared connection, and merges providers read
' from an XML file into the provider table. LoadProviders must run before Import or
' GetProviderRow, because both read the table it creates and Import saves through the adapter it
' sets up. Import matches each incoming row by ProviderID, overwriting a match or adding a new
' row, then writes the changes back once.
Imports DatabaseTools

Public Class ProvidersDataSet
    Dim mcnn As DataConnection

    Dim mds As DataSet
    Dim mda As DataAdapter

    Dim mdsSource As DataSet
    Dim mdsKey As DataSet
    Dim mdaKey As DataAdapter

    Public ReadOnly Property Connection As DataConnection
        Get
            Return mcnn
        End Get
    End Property

    Public ReadOnly Property ProvidersDataTable As DataTable
        Get
            Return mds.Tables("Providers")
        End Get
    End Property

    Public ReadOnly Property ProfilesDataTable As DataTable
        Get
            Return mdsKey.Tables("Profiles")
        End Get
    End Property

    Public Sub New(ByVal Filename As String, ByVal Password As String)
        mcnn = New DataConnection(New OleDbFilenameInfo(Filename, Password))
    End Sub

    Public Sub LoadProviders()
        mds = New DataSet
        mda = New DataAdapter(mcnn.Client)

        Call DBTools.LoadData(mcnn, mds, mda, "Providers", "Providers", "ProviderID", "", "LongName", True, True, True, "")
    End Sub

    Public Sub LoadProfiles()
        mdsKey = New DataSet
        mdaKey = New DataAdapter(mcnn.Client)

        Call DBTools.LoadData(mcnn, mdsKey, mdaKey, "Profiles", "Profiles", "RecID", "", "", False, False, False, "")
    End Sub

    Public Function Import(ByVal Filename As String) As DataRow
        Dim ProviderFile As New XMLImportExport(mcnn, Filename)
        Dim count As Int16

        Dim dtImports As DataTable
        Dim dtProviders As DataTable
        Dim Importedrow As DataRow
        Dim ToRow As DataRow
        Dim newRow As DataRow
        Dim importedToRow As DataRow

        mdsSource = ProviderFile.FillFromXML(False)

        ' When the XML read yields no data set, the provider table is left untouched and nothing
        ' is saved.
        If mdsSource Is Nothing Then
            Return Nothing
        End If

        importedToRow = Nothing
        dtImports = mdsSource.Tables("Providers")
        dtProviders = ProvidersDataTable()

        For Each Importedrow In dtImports.Rows
            ' The ID is converted to Int16, so a ProviderID outside that range throws here.
            ToRow = GetProviderRow(CType(Importedrow("ProviderID"), Int16))
            If Not ToRow Is Nothing Then
                Call CopyRow(Importedrow, ToRow)
                count += 1
                importedToRow = ToRow
            Else
                newRow = dtProviders.NewRow
                Call CopyRow(Importedrow, newRow)
                dtProviders.Rows.Add(newRow)
                count += 1
                importedToRow = newRow
            End If
        Next

        ' An XML table with no rows skips the save and returns Nothing.
        If dtImports.Rows.Count > 0 Then
            Call UpdateProviders()
        End If

        ' This is the last row touched in file order; importing IDs 3 then 7 returns the row for
        ' 7.
        Return importedToRow
    End Function

    ''' <summary>
    ''' Columns are matched by the source's names, so each source column must exist in the target;
    ''' target-only columns keep their values.
    ''' </summary>
    Private Sub CopyRow(ByVal FromRow As DataRow, ByVal ToRow As DataRow)
        Dim col As DataColumn

        For Each col In FromRow.Table.Columns
            ToRow(col.ColumnName) = FromRow(col)
        Next
    End Sub

    Public Function GetProviderRow(ByVal ProvID As Int16) As DataRow
        ' Only the first match is used, and Nothing is returned when no row has this ID.
        Dim rows() As DataRow = ProvidersDataTable.Select("ProviderID = " & CStr(ProvID), "")

        If rows.Length > 0 Then
            Return rows(0)
        End If

        Return Nothing
    End Function

    Private Sub UpdateProviders()
        Call mda.Update(mds, "Providers")
    End Sub
End Class
