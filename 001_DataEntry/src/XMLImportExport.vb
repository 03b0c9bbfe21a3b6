' Moves DataSets between XML files and the database. The constructor chosen sets the state: the
' two-argument form gives only a connection and a file name for importing, the export forms also
' supply the DataSet, and the four-argument form folds the report tables into it. FillFromXML and
' Import replace the held DataSet with a fresh one read from the file, and Import then inserts
' every table through the connection. Failures show a message box and return Nothing or False
' rather than throwing.
Imports DatabaseTools
Imports System.Data
Imports System.IO

Public Class XMLImportExport
    Private mda As DataAdapter
    Private mcnn As DataConnection
    Private mds As DataSet
    Private mdsR As DataSet
    Private mFilename As String
#Region "Accessors"
    Public ReadOnly Property Connection As DataConnection
        Get
            Return mcnn
        End Get
    End Property

    Public ReadOnly Property DataSet As DataSet
        Get
            Return mds
        End Get
    End Property

    Public ReadOnly Property Filename As String
        Get
            Return mFilename
        End Get
    End Property
#End Region
    Public Sub New(DataConnection As DataConnection, ImportFilename As String)
        mcnn = DataConnection
        mFilename = ImportFilename
    End Sub

    Public Sub New(DataConnection As DataConnection, ExportFilename As String, SubsDataSet As DataSet)
        mcnn = DataConnection
        mFilename = ExportFilename
        mds = SubsDataSet
    End Sub
    Public Sub New(DataConnection As DataConnection, ExportFilename As String, SubsDataSet As DataSet, ReportDataSet As DataSet)
        mcnn = DataConnection
        mFilename = ExportFilename
        mds = SubsDataSet
        mdsR = ReportDataSet
        MergeDataSets()
    End Sub
    ''' <summary>
    ''' Tables are first copied to a list and removed from the report set, because a DataTable can
    ''' belong to only one DataSet and the collection cannot change while it is being enumerated. A
    ''' table whose name already exists in mds makes Add throw.
    ''' </summary>
    Private Sub MergeDataSets()
        Dim lstStorage As New List(Of DataTable)
        For Each dt As DataTable In mdsR.Tables
            lstStorage.Add(dt)
        Next
        mdsR.Tables.Clear()
        For Each dt As DataTable In lstStorage
            mds.Tables.Add(dt)
        Next
    End Sub
    ''' <summary>
    ''' With ReadSchemaOnly the tables get their columns but no rows. On a failed read mds has
    ''' already been replaced by the empty set.
    ''' </summary>
    Public Function FillFromXML(Optional ReadSchemaOnly As Boolean = False) As DataSet
        If Not File.Exists(mFilename) Then
            MessageBox.Show(mFilename & " does not exist.", "File not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return Nothing
        End If
        Dim retval As Boolean = True
        mds = New DataSet
        If ReadSchemaOnly Then
            retval = ReadXMLSchema()
        Else
            retval = ReadXML()
        End If
        If retval Then
            Return mds
        Else
            Return Nothing
        End If

    End Function
    Public Function Import() As DataSet
        If Not File.Exists(mFilename) Then
            MessageBox.Show(mFilename & " does not exist.", "File not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return Nothing
        End If
        mds = New DataSet
        ' Rows loaded by ReadXml are in the Added state, which is what the insert-only command in
        ' UpdateTable relies on.
        If Not ReadXML() Then Return Nothing
        Try
            mda = New DataAdapter(mcnn.Client)
            For Each dt As DataTable In mds.Tables
                UpdateTable(mda, dt)
            Next
            Return mds
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' If one table fails, the tables before it in the loop have already been sent.
    ''' </summary>
    Public Function Import(ds As DataSet) As DataSet
        mds = ds
        Try
            mda = New DataAdapter(mcnn.Client)
            For Each dt As DataTable In mds.Tables
                UpdateTable(mda, dt)
            Next
            Return mds
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Needs mds to be set by an export constructor or an earlier read, since the import
    ''' constructor leaves it Nothing. Silent skips the prompt and overwrites. The prompt defaults
    ''' to No.
    ''' </summary>
    Public Function Export(Optional Silent As Boolean = False) As Boolean
        If Not Silent Then
            If File.Exists(mFilename) Then
                If MessageBox.Show(mFilename & " already exists." & vbCrLf & vbCrLf & "Overwrite?", "File Exists", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        End If
        Return WriteXML()
    End Function
    Private Function WriteXML() As Boolean
        Try
            ' The schema is written inline so that ReadXML, using ReadSchema, can restore the
            ' column types.
            mds.WriteXml(mFilename, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
    End Function
    Private Function ReadXML() As Boolean
        Try
            mds.ReadXml(mFilename, XmlReadMode.ReadSchema)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
    End Function
    Private Function ReadXMLSchema() As Boolean
        Try
            mds.ReadXmlSchema(mFilename)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' A new command is built for each table because its parameters and insert text come from that
    ''' table's own columns. Only InsertCommand is assigned.
    ''' </summary>
    Private Sub UpdateTable(da As DataAdapter, dt As DataTable)
        Dim dcm As DataCommand = mcnn.CreateCommand
        da.InsertCommand = dcm
        dcm.Parameters.MakeParametersForAllFields(dt, "")
        dcm.CommandText = dcm.MakeInsertString(dt, dt.TableName, "")
        da.Update(dt)
    End Sub
End Class
