Imports DataEntry

''' <summary>
''' The helpers the program's jobs rest on: file names, dialog filters, the XML provider file and
''' its import into providers.dat.
''' </summary>
Public Class DataEntryTests

    ''' <summary>
    ''' A data folder holding providers.dat made from the shipped SQL; My.Settings points at it.
    ''' </summary>
    Friend Shared Function NewDataFolder() As String
        Dim f As String = NewFolder()
        MakeDatabase(Path.Combine(f, "providers.dat"), File.ReadAllText("Providers.sql"))
        DataEntry.My.MySettings.Default.DataFolder = f
        Return f
    End Function

    ''' <summary>
    ''' A provider file (*.dep): XML with schema, as DataSet.WriteXml writes it.
    ''' </summary>
    Friend Shared Function MakeProviderFile(ByVal ID As Short, ByVal Name As String, Optional ByVal ASC As Boolean = False) As String
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("Providers")
        t.Columns.Add("ProviderID", GetType(Short))
        t.Columns.Add("LongName", GetType(String))
        t.Columns.Add("Inpatient", GetType(Boolean))
        t.Columns.Add("Outpatient", GetType(Boolean))
        t.Columns.Add("ASC", GetType(Boolean))
        t.Columns.Add("DataEntryKeyRecID", GetType(Guid))
        t.Columns.Add("PublicKey", GetType(String))
        t.Columns.Add("PrivateKey", GetType(String))
        Dim k As New PriroVex.KeyPair
        k.GenerateKeyPair()
        t.Rows.Add(ID, Name, True, False, ASC, Guid.NewGuid, k.PublicKey, k.PrivateKey)
        Dim f As String = Path.Combine(NewFolder(), Name & ".dep")
        ds.WriteXml(f, XmlWriteMode.WriteSchema)
        Return f
    End Function

    <Theory>
    <InlineData("C:\Data\UB04 Data Entry\(007)-202403-IP.dat", "C:\Data\UB04 Data Entry")>
    <InlineData("/home/u/UB04 Data Entry/(007)-202403-IP.dat", "/home/u/UB04 Data Entry")>
    Public Sub ParseFilenameTakesEitherSeparator(ByVal Full As String, ByVal Folder As String)
        Dim p As New ParseDataEntryFile
        p.ParseFilename(Full)
        Assert.Equal(Folder, p.Folder)
        Assert.Equal("(007)-202403-IP.dat", p.Filename)
        Assert.Equal(Full, p.FullFilename)
        Assert.Equal(7, p.ProviderID)
        Assert.Equal(3, p.Month)
        Assert.Equal("2024", p.YearStr)
        Assert.Equal("2024 March", p.FileNodeText)
        Assert.Equal(202403, p.SortValue)
    End Sub

    <Fact>
    Public Sub ShortFilenameLeavesFieldsUnparsed()
        Dim p As New ParseDataEntryFile
        p.ParseFilename("/data/short.dat")
        Assert.Equal("short.dat", p.Filename)
        Assert.Null(p.FullFilename)
        Assert.Equal(0, p.Year)
    End Sub

    <Fact>
    Public Sub FiltersJoinForTheDialog()
        Assert.Equal("Data Entry Provider File (*.dep)|*.dep", New FileDialogFilter("Data Entry Provider File", "*.dep").ToString)
        Assert.Equal("All Files (*.*)|*.*", New FileDialogFilter(True).ToString)
        Dim c As New FileDialogFilterCollection
        Assert.Null(c.ToString)
        c.Add("Text", "*.txt")
        Assert.Equal("Text (*.txt)|*.txt", c.ToString)
        c.Add(New FileDialogFilter())
        Assert.Equal("Text (*.txt)|*.txt|All Files (*.*)|*.*", c.ToString)
    End Sub

    <Fact>
    Public Sub XmlExportThenImportInsertsRows()
        Dim folder As String = NewDataFolder()
        Dim cnn As New DatabaseTools.DataConnection(New DatabaseTools.OleDbFilenameInfo(Path.Combine(folder, "providers.dat"), ""))
        Dim dep As String = MakeProviderFile(12, "Lake Clinic")
        Dim x As New XMLImportExport(cnn, dep)
        Dim ds As DataSet = x.FillFromXML()
        Assert.Equal(GetType(Short), ds.Tables("Providers").Columns("ProviderID").DataType)

        Dim outFile As String = Path.Combine(folder, "out.xml")
        Assert.True(New XMLImportExport(cnn, outFile, ds).Export(True))
        Assert.NotNull(New XMLImportExport(cnn, outFile).Import())
        Dim p As New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        Assert.Equal("Lake Clinic", p.GetProviderRow(12)("LongName"))
        Assert.Null(p.GetProviderRow(13))
    End Sub

    <Fact>
    Public Sub MissingXmlFileSaysSoAndGivesNothing()
        Dim x As New XMLImportExport(Nothing, Path.Combine(NewFolder(), "none.dep"))
        Dim ds As DataSet = Nothing
        Assert.Equal(2, CountMessageBoxes(Sub() ds = x.FillFromXML()))
        Assert.Null(ds)
    End Sub

    <Fact>
    Public Sub ProviderImportAddsThenUpdates()
        Dim folder As String = NewDataFolder()
        Dim p As New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        Assert.Equal("North Clinic", p.Import(MakeProviderFile(3, "North Clinic"))("LongName"))
        Dim row As DataRow = p.Import(MakeProviderFile(3, "North Clinic Renamed", True))
        Assert.True(row("ASC"))

        p = New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        Assert.Equal(1, p.ProvidersDataTable.Rows.Count)
        Assert.Equal("North Clinic Renamed", p.GetProviderRow(3)("LongName"))
        p.LoadProfiles()
        Assert.Equal("Recipient", p.ProfilesDataTable.Rows(0)("LName"))
    End Sub

End Class
