' Wraps one encrypted data file made from a template, keeping three separate DataSets: a single
' Stats row describing the file, a PCNs list of every visit, and the current visit with its
' diagnosis, procedure and revenue rows. InitControl opens the connection, builds the adapters and
' loads Stats and PCNs, so it must run before any other member. It runs from the two-argument
' constructor or from StartNewFile after the password-only constructor. Edits follow LoadRecord or
' NewRecord, then UpdateRecord, then LoadPCNs and UpdateStats to refresh the list and its stored
' count.
Imports DatabaseTools
Imports dbt = DatabaseTools.DBTools
Public Class EntryDataSet
    Private mcnn As DataConnection
    ''' <summary>
    ''' Holds only the visit currently being edited or exported, as four tables that LoadRecord,
    ''' NewRecord and LoadForExport clear and reload.
    ''' </summary>
    Private mds As DataSet

    ''' <summary>
    ''' Expected to hold exactly one Stats row; the getters below treat any other count as no data.
    ''' </summary>
    Private mdsStats As DataSet
    Private mdaStats As DataAdapter

    Private mdsPCNs As DataSet
    Private mdaPCNs As DataAdapter

    Private mdaVisit As DataAdapter
    Private mdaRevs As DataAdapter
    Private mdaProcs As DataAdapter
    Private mdaDiags As DataAdapter

    Private mPassword As String
    Private mFilename As String
    Public ReadOnly Property Filename As String
        Get
            Return mFilename
        End Get
    End Property

    Public ReadOnly Property StatsDataTable As DataTable
        Get
            Return mdsStats.Tables("Stats")
        End Get
    End Property

    Public ReadOnly Property PCNsDataTable As DataTable
        Get
            Return mdsPCNs.Tables("PCNs")
        End Get
    End Property

    Public ReadOnly Property VisitDataTable As DataTable
        Get
            Return mds.Tables("PatientVisit")
        End Get
    End Property

    Public ReadOnly Property DiagnosesDataTable As DataTable
        Get
            Return mds.Tables("PatientVisitDiagnosis")
        End Get
    End Property

    Public ReadOnly Property ProcedureDataTable As DataTable
        Get
            Return mds.Tables("PatientVisitProcedures")
        End Get
    End Property

    Public ReadOnly Property RevenueDataTable As DataTable
        Get
            Return mds.Tables("PatientVisitRevenueCodes")
        End Get
    End Property

    ''' <summary>
    ''' Yields Nothing unless the table has exactly one row, so an empty or duplicated Stats table
    ''' reads as missing.
    ''' </summary>
    Public ReadOnly Property StatsRow As DataRow
        Get
            If (Not StatsDataTable Is Nothing) Then
                If (StatsDataTable.Rows.Count = 1) Then
                    Return StatsDataTable.Rows(0)
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Sub New(ByVal Filename As String, ByVal Password As String)
        mFilename = Filename
        mPassword = Password
        InitControl(Password)
    End Sub

    ''' <summary>
    ''' Leaves the connection and all data sets unset, so StartNewFile must be called before any
    ''' member that reads a table.
    ''' </summary>
    Public Sub New(ByVal Password As String)
        mPassword = Password
    End Sub

    ''' <summary>
    ''' Builds the target name from the arguments, for example ProviderID 7 and Month 3 on an
    ''' outpatient project give "(007)-" &amp; Year &amp; "03-OP.dat" in the data folder. It returns
    ''' False if that file exists, otherwise copies the template, opens it and writes the first
    ''' Stats row.
    ''' </summary>
    Public Function StartNewFile(ByVal ProviderID As Short, ByVal LongName As String, ByVal DataProject As DataProject, ByVal Year As Short, ByVal Month As Short)
        Dim Filename As String = My.Settings.DataFolder + "\" + "(" + ProviderID.ToString().PadLeft(3, "0"c) + ")-" & Year & Month.ToString.PadLeft(2, "0"c) + "-"
        Dim Template As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\UB04 Data Entry\"
        Dim sr As DataRow
        Select Case DataProject
            Case DataProject.Inpatient
                Filename += "IP.dat"
                Template += "InpatientTemplate.dat"
            Case DataProject.Outpatient
                Filename += "OP.dat"
                Template += "OutpatientTemplate.dat"
            Case DataProject.ASC
                Filename += "AS.dat"
                Template += "ASCTemplate.dat"
        End Select
        If (IO.File.Exists(Filename)) Then
            MessageBox.Show("File already exists", "File Exists", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' The copy must exist before InitControl, since the connection opens the file by
        ' mFilename.
        My.Computer.FileSystem.CopyFile(Template, Filename)
        mFilename = Filename
        InitControl(mPassword)
        sr = StatsDataTable.NewRow
        sr("ProviderID") = ProviderID
        sr("LongName") = LongName
        sr("Project") = DataProject
        sr("Year") = Year
        sr("Month") = Month
        ' Starts at zero; UpdateStats later replaces it with the PCN row count.
        sr("Count") = 0
        StatsDataTable.Rows.Add(sr)
        UpdateStats()
        Return True
    End Function

    ''' <summary>
    ''' Fresh DataSets are created on every call, so tables handed out earlier stay attached to the
    ''' old sets.
    ''' </summary>
    Private Sub InitControl(ByVal Password As String)
        mcnn = New DataConnection(New OleDbFilenameInfo(Filename, Password))

        mds = New DataSet
        mdsPCNs = New DataSet
        mdsStats = New DataSet

        mdaPCNs = New DataAdapter(mcnn.Client)
        mdaVisit = New DataAdapter(mcnn.Client)
        mdaDiags = New DataAdapter(mcnn.Client)
        mdaProcs = New DataAdapter(mcnn.Client)
        mdaRevs = New DataAdapter(mcnn.Client)

        LoadStats()
        LoadPCNs()
    End Sub

    ''' <summary>
    ''' Releases the connection and the visit set only; the Stats and PCNs sets remain readable but
    ''' can no longer be saved.
    ''' </summary>
    Public Sub Dispose()
        If (Not mcnn Is Nothing) Then
            mcnn.Dispose()
            mcnn = Nothing
            mds.Clear()
            mds = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Gets its own adapter here, unlike the others built in InitControl, because UpdateStats
    ''' writes through mdaStats.
    ''' </summary>
    Private Sub LoadStats()
        mdsStats = New DataSet
        mdaStats = New DataAdapter(mcnn.Client)
        DBTools.LoadData(mcnn, mdsStats, mdaStats, "Stats", "Stats", "ProviderID", "")
    End Sub


    Public Function GetStatsRow() As DataRow
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' With no single Stats row, Nothing converts to the Short default, so callers see 0 rather
    ''' than an error.
    ''' </summary>
    Public Function GetProviderID() As Short
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0).Item("ProviderID")
        Else
            Return Nothing
        End If
    End Function


    Public Function GetProject() As Short
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0).Item("Project")
        Else
            Return Nothing
        End If
    End Function
    Public Function GetYear() As Short
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0).Item("Year")
        Else
            Return Nothing
        End If
    End Function

    Public Function GetMonth() As Short
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0).Item("Month")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Same rule as the other getters: an absent or ambiguous Stats row returns 0.
    ''' </summary>
    Public Function GetCount() As Integer
        If (Not StatsDataTable Is Nothing AndAlso StatsDataTable.Rows.Count = 1) Then
            Return StatsDataTable.Rows(0).Item("Count")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' These values are stored in the Stats Project column and pick the file suffix and template in
    ''' StartNewFile.
    ''' </summary>
    Public Enum DataProject
        Inpatient = 1
        Outpatient = 2
        ASC = 3
    End Enum


    ''' <summary>
    ''' Copies the PCN row count into Stats and saves it, so LoadPCNs should run first or the stored
    ''' count will be stale.
    ''' </summary>
    Public Sub UpdateStats()
        Dim sr As DataRow = StatsRow
        If (sr IsNot Nothing) Then
            sr("Count") = PCNsDataTable.Rows.Count
            mdaStats.Update(mdsStats, "Stats")
        End If
    End Sub

    ''' <summary>
    ''' Unlike LoadRecord, no ID filter is passed, so every visit and child row in the file is
    ''' loaded at once for the Get lookups below.
    ''' </summary>
    Public Sub LoadForExport()
        mds.Tables.Clear()
        DBTools.LoadData(mcnn, mds, mdaVisit, "PatientVisit", "PatientVisit", "ID")
        DBTools.LoadData(mcnn, mds, mdaDiags, "PatientVisitDiagnosis", "PatientVisitDiagnosis", "RecID", , "DiagnosisOrder")
        DBTools.LoadData(mcnn, mds, mdaProcs, "PatientVisitProcedures", "PatientVisitProcedures", "RecID", , "ProcedureOrder")
        DBTools.LoadData(mcnn, mds, mdaRevs, "PatientVisitRevenueCodes", "PatientVisitRevenueCodes", "RecID", , "RevenueCode")
    End Sub

    ''' <summary>
    ''' Filters the in-memory table loaded by LoadForExport. An ID with no matches returns Nothing
    ''' rather than an empty array, so callers must check for Nothing.
    ''' </summary>
    Public Function GetDiags(ID As Guid) As DataRow()
        Dim rs As DataRow() = DiagnosesDataTable.Select("ID = '" + ID.ToString + "'")
        If (rs.Length > 0) Then
            Return rs
        End If
        Return Nothing
    End Function

    Public Function GetProcs(ID As Guid) As DataRow()
        Dim rs As DataRow() = ProcedureDataTable.Select("ID = '" + ID.ToString + "'")
        If (rs.Length > 0) Then
            Return rs
        End If
        Return Nothing
    End Function

    Public Function GetRevs(ID As Guid) As DataRow()
        Dim rs As DataRow() = RevenueDataTable.Select("ID = '" + ID.ToString + "'")
        If (rs.Length > 0) Then
            Return rs
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Replaces mdsPCNs, so a PCNsDataTable reference taken before this call keeps showing the old
    ''' rows.
    ''' </summary>
    Public Sub LoadPCNs()
        mdsPCNs = New DataSet
        Dim sc As DataCommand = mcnn.CreateCommand()
        sc.CommandTimeout = 0
        mdaPCNs.SelectCommand = sc
        ' The Name column is built in SQL from trimmed parts, giving "Last, First MI Suffix", and
        ' rows follow CreateDate so the list keeps entry order.
        sc.CommandText = "SELECT ID, PatientVisitControlNumber, MedicalRecordNumber, SSN, BirthDate, " +
            "(ltrim(rtrim(LastName)) & ', ' & ltrim(rtrim(FirstName)) & ' ' & MI & ' ' & ltrim(rtrim(Suffix))) as Name " +
            "FROM PatientVisit ORDER BY CreateDate"
        mdaPCNs.Fill(mdsPCNs, "PCNs")
    End Sub

    Public Function LoadRecord(ID As Guid) As DataRow
        mds.Tables.Clear()
        ' Braces wrap the GUID text, giving a filter of the form ID = {guid}, which each of the
        ' four loads shares to fetch one visit and its children.
        Dim Selector As String = "{" + ID.ToString + "}"
        DBTools.LoadData(mcnn, mds, mdaVisit, "PatientVisit", "PatientVisit", "ID", "ID = " + Selector)
        DBTools.LoadData(mcnn, mds, mdaDiags, "PatientVisitDiagnosis", "PatientVisitDiagnosis", "RecID", "ID = " + Selector, "DiagnosisOrder")
        DBTools.LoadData(mcnn, mds, mdaProcs, "PatientVisitProcedures", "PatientVisitProcedures", "RecID", "ID = " + Selector, "ProcedureOrder")
        DBTools.LoadData(mcnn, mds, mdaRevs, "PatientVisitRevenueCodes", "PatientVisitRevenueCodes", "RecID", "ID = " + Selector, "RevenueCode")
        ' An unknown ID leaves VisitDataTable empty and returns Nothing.
        If (VisitDataTable.Rows.Count > 0) Then
            Return VisitDataTable.Rows(0)
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Acts on whatever LoadRecord last loaded; rows are only marked deleted here and reach the
    ''' file through UpdateRecord.
    ''' </summary>
    Public Sub DeleteRecord()
        For Each r As DataRow In RevenueDataTable.Rows
            r.Delete()
        Next
        For Each r As DataRow In DiagnosesDataTable.Rows
            r.Delete()
        Next
        For Each r As DataRow In ProcedureDataTable.Rows
            r.Delete()
        Next
        For Each r As DataRow In VisitDataTable.Rows
            r.Delete()
        Next
        UpdateRecord()
    End Sub

    ''' <summary>
    ''' The "1=0" filter matches no rows, so each load brings the table structure only. The returned
    ''' row is detached with a new ID and CreateDate; it is saved only after the caller adds it to
    ''' VisitDataTable.
    ''' </summary>
    Public Function NewRecord() As DataRow
        mds.Tables.Clear()
        DBTools.LoadData(mcnn, mds, mdaVisit, "PatientVisit", "PatientVisit", "ID", "1=0")
        DBTools.LoadData(mcnn, mds, mdaDiags, "PatientVisitDiagnosis", "PatientVisitDiagnosis", "RecID", "1=0", "DiagnosisOrder")
        DBTools.LoadData(mcnn, mds, mdaProcs, "PatientVisitProcedures", "PatientVisitProcedures", "RecID", "1=0", "ProcedureOrder")
        DBTools.LoadData(mcnn, mds, mdaRevs, "PatientVisitRevenueCodes", "PatientVisitRevenueCodes", "RecID", "1=0", "RevenueCodeOrder")
        Dim r As DataRow = NewVisitRow()
        r("ID") = System.Guid.NewGuid
        r("CreateDate") = Now()

        Return r
    End Function

    Private Function NewVisitRow() As DataRow
        Return VisitDataTable.NewRow
    End Function

    ''' <summary>
    ''' Saves the visit table before the three child tables, each through the adapter that loaded
    ''' it; a table not yet loaded is skipped.
    ''' </summary>
    Public Sub UpdateRecord()
        UpdateVisit()
        UpdateDiagnosis()
        UpdateProcedures()
        UpdateRevenue()
    End Sub
    Private Sub UpdateVisit()
        If (Not VisitDataTable Is Nothing) Then
            mdaVisit.Update(VisitDataTable)
        End If
    End Sub
    Private Sub UpdateDiagnosis()
        If (Not DiagnosesDataTable Is Nothing) Then
            mdaDiags.Update(DiagnosesDataTable)
        End If
    End Sub
    Private Sub UpdateProcedures()
        If (Not ProcedureDataTable Is Nothing) Then
            mdaProcs.Update(ProcedureDataTable)
        End If
    End Sub
    Private Sub UpdateRevenue()
        If (Not RevenueDataTable Is Nothing) Then
            mdaRevs.Update(RevenueDataTable)
        End If
    End Sub
End Class
