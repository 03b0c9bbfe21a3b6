Imports DataEntry

''' <summary>
''' The helpers the program rests on: file names, dialog filters, the XML provider file and
''' its import into providers.dat.
''' </summary>
Public Class DataEntryTests

    ''' <summary>
    ''' A data folder holding a copy of the built providers.dat, as Welcome copies it; My.Settings
    ''' points at it.
    ''' </summary>
    Friend Shared Function NewDataFolder() As String
        ' Writes made during a test go to this copy, so the built providers.dat stays as it was.
        ' Setting DataFolder is what makes the Form2 instances created afterwards read this
        ' folder.
        Dim f As String = NewFolder()
        File.Copy("providers.dat", Path.Combine(f, "providers.dat"))
        DataEntry.My.MySettings.Default.DataFolder = f
        Return f
    End Function

    ''' <summary>
    ''' A provider file (*.dep): XML with schema, as DataSet.WriteXml writes it.
    ''' </summary>
    Friend Shared Function MakeProviderFile(ByVal ID As Short, ByVal Name As String, Optional ByVal ASC As Boolean = False) As String
        ' The table name and column types are what the import code reads back. Writing the schema
        ' is what lets FillFromXML return ProviderID as Short, which
        ' XmlExportThenImportInsertsRows checks; without a schema, DataSet.ReadXml would infer
        ' string columns.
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
        ' Values follow the column order above. Inpatient is always True, which gives the "Name -
        ' Inpatient" node the window tests expect, and only ASC varies with the argument.
        t.Rows.Add(ID, Name, True, False, ASC, Guid.NewGuid, k.PublicKey, k.PrivateKey)
        ' The provider name becomes the file name, so callers must pass names that are valid in a
        ' path.
        Dim f As String = Path.Combine(NewFolder(), Name & ".dep")
        ds.WriteXml(f, XmlWriteMode.WriteSchema)
        Return f
    End Function

    <Theory>
    <InlineData("C:\Data\UB04 Data Entry\(007)-202403-IP.dat", "C:\Data\UB04 Data Entry")>
    <InlineData("/home/u/UB04 Data Entry/(007)-202403-IP.dat", "/home/u/UB04 Data Entry")>
    Public Sub ParseFilenameTakesEitherSeparator(ByVal Full As String, ByVal Folder As String)
        ' Worked case: "(007)" gives ProviderID 7, and "202403" gives Year 2024, Month 3, "2024
        ' March", and SortValue 2024*100+3 = 202403. Both the backslash and the slash split Folder
        ' from Filename.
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
        ' "short.dat" is too short for the "(ppp)-yyyymm-tt.dat" pattern. Filename is still set,
        ' but FullFilename stays Nothing and Year stays 0.
        Dim p As New ParseDataEntryFile
        p.ParseFilename("/data/short.dat")
        Assert.Equal("short.dat", p.Filename)
        Assert.Null(p.FullFilename)
        Assert.Equal(0, p.Year)
    End Sub

    <Fact>
    Public Sub FiltersJoinForTheDialog()
        ' Each filter renders as "Description (pattern)|pattern", and the True and parameterless
        ' constructors both give the All Files filter. An empty collection gives Nothing rather
        ' than an empty string, and filters are joined with "|".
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
        ' The round trip reads a .dep file, exports that DataSet with Export(True), then imports
        ' the export into this folder's providers.dat. ID 12 then gives the row, and ID 13, never
        ' added, gives Nothing.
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
        ' The connection is Nothing, so the test expects FillFromXML on a missing file to show
        ' exactly one message and return Nothing without using it.
        Dim x As New XMLImportExport(Nothing, Path.Combine(NewFolder(), "none.dep"))
        Dim ds As DataSet = Nothing
        Assert.Equal(1, CountMessageBoxes(Sub() ds = x.FillFromXML()))
        Assert.Null(ds)
    End Sub

    <Fact>
    Public Sub ProviderImportAddsThenUpdates()
        Dim folder As String = NewDataFolder()
        Dim p As New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        ' Importing ID 3 twice must update the first row rather than add a second one. The reload
        ' from disk below shows the change was saved, with one row holding the new name.
        Assert.Equal("North Clinic", p.Import(MakeProviderFile(3, "North Clinic"))("LongName"))
        Dim row As DataRow = p.Import(MakeProviderFile(3, "North Clinic Renamed", True))
        Assert.True(row("ASC"))

        p = New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        Assert.Equal(1, p.ProvidersDataTable.Rows.Count)
        Assert.Equal("North Clinic Renamed", p.GetProviderRow(3)("LongName"))
        ' LoadProfiles is a separate load from LoadProviders and reads the same file.
        p.LoadProfiles()
        Assert.Equal("Recipient", p.ProfilesDataTable.Rows(0)("LName"))
    End Sub

End Class

''' <summary>
''' The program's windows as a user drives them: the first-start wizard and the main window's
''' tree, toolbar, provider import and settings.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The button is matched by its text, including the &amp; mnemonic, and must be visible.
    ''' Visibility matters because the wizard puts Next and Finish in the same place and hides one
    ''' of them.
    ''' </summary>
    Private Shared Sub Press(ByVal Parent As Control, ByVal Text As String)
        AllControls(Parent).OfType(Of Button).First(Function(b) b.Text = Text AndAlso b.Visible).PerformClick()
    End Sub

    ''' <summary>
    ''' Only the top-level items of each ToolStrip are searched; items inside drop-downs are not
    ''' found.
    ''' </summary>
    Private Shared Sub ClickItem(ByVal f As Form, ByVal Caption As String)
        AllControls(f).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = Caption).PerformClick()
    End Sub

    ''' <summary>
    ''' Flattens two levels in the tree's own order: each root's text, then its children indented by
    ''' two spaces. Deeper nodes are left out.
    ''' </summary>
    Private Shared Function NodeTexts(ByVal f As Form2) As String()
        Return f.trlFiles.Nodes.Cast(Of TreeNode).SelectMany(Function(n) {n.Text}.Concat(n.Nodes.Cast(Of TreeNode).Select(Function(c) "  " & c.Text))).ToArray
    End Function

    <Fact>
    Public Sub FirstStartWizardSetsUpTheDataFolder()
        Dim folder As String = Path.Combine(NewFolder(), "UB04 Data Entry")
        Dim dep As String = DataEntryTests.MakeProviderFile(5, "Hill Hospital")
        Using w As New Welcome
            w.Show()
            ' The first Next leaves the welcome page. The second Next, with no folder chosen, must
            ' show lblInvalidDataFolder and keep the page, so the next Next after choosing a
            ' folder moves on.
            Press(w.Wizard, "&Next >")
            Press(w.Wizard, "&Next >")
            Assert.True(w.lblInvalidDataFolder.Visible)
            w.radCreate.Checked = True
            w.edtDefineFolder.EditValue = folder
            Press(w.Wizard, "&Next >")
            w.chkImport.Checked = True
            ' The ".missing" suffix names a file that does not exist, so the import check must
            ' refuse it before the real path is accepted.
            w.edtImport.EditValue = dep & ".missing"
            Press(w.Wizard, "&Next >")
            Assert.True(w.lblInvalidImport.Visible)
            w.edtImport.EditValue = dep
            Press(w.Wizard, "&Next >")
            Assert.Equal("Create folder " & folder, w.ilbSettings.Items(0).Value)
            Assert.Equal("Create Providers database file", w.ilbSettings.Items(2).Value)
            Press(w.Wizard, "&Apply")
            ' After Apply, each of the four summary items must show image index 1.
            Assert.Equal({1, 1, 1, 1}, Enumerable.Range(0, 4).Select(Function(i) w.ilbSettings.Items(i).ImageIndex))
            Press(w.Wizard, "&Finish")
            Assert.False(w.Visible)
        End Using
        ' Finishing must have saved the created folder into settings, and a new main window must
        ' then list the imported provider.
        Assert.Equal(folder, DataEntry.My.MySettings.Default.DataFolder)
        Using f As New Form2
            f.Show()
            Assert.Equal({"Hill Hospital - Inpatient"}, NodeTexts(f))
        End Using
    End Sub

    <Fact>
    Public Sub WizardSummaryNamesTheExistingFolder()
        Dim folder As String = NewFolder()
        Using w As New Welcome
            w.Show()
            Press(w.Wizard, "&Next >")
            w.radExisting.Checked = True
            w.edtExistingFolder.EditValue = folder
            Press(w.Wizard, "&Next >")
            Press(w.Wizard, "&Next >")
            ' For an existing folder, the first summary item says "Set database folder" instead of
            ' "Create folder".
            Assert.Equal("Set database folder " & folder, w.ilbSettings.Items(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowListsMonthsNewestFirstAndToolbarFollowsTheFocus()
        Dim folder As String = DataEntryTests.NewDataFolder()
        Dim p As New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        p.Import(DataEntryTests.MakeProviderFile(3, "North Clinic", True))
        ' The (004) file has no provider row, and a fresh data folder lists no providers, so it
        ' must not appear. The "-AS" file goes under the ASC node, and the IP months are listed
        ' newest first: March before January.
        For Each m As String In {"(003)-202401-IP.dat", "(003)-202403-IP.dat", "(003)-202402-AS.dat", "(004)-202402-IP.dat"}
            File.Copy("InpatientTemplate.dat", Path.Combine(folder, m))
        Next
        Using f As New Form2
            f.Show()
            Assert.Equal({"North Clinic - ASC", "  2024 February", "North Clinic - Inpatient", "  2024 March", "  2024 January"}, NodeTexts(f))
            ' A provider node allows Add but not Open or Export. Nodes(1).Nodes(1) is the "2024
            ' January" file node, which enables both.
            f.trlFiles.FocusedNode = f.trlFiles.Nodes(1)
            Assert.True(f.butFileAdd.Enabled)
            Assert.False(f.butFileOpen.Enabled)
            Assert.False(f.butFileExport.Enabled)
            f.trlFiles.FocusedNode = f.trlFiles.Nodes(1).Nodes(1)
            Assert.True(f.butFileOpen.Enabled)
            Assert.True(f.butFileExport.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ImportAddsNewProviderNodesAndRenamesKnownOnes()
        DataEntryTests.NewDataFolder()
        Using f As New Form2
            f.Show()
            ' Importing the same ID 8 again under a new name must rename the existing node rather
            ' than add a second one.
            Assert.Equal(1, CountMessageBoxes(Sub() ClickItem(f, "Import Provider File"), DataEntryTests.MakeProviderFile(8, "Bay Clinic")))
            Assert.Equal({"Bay Clinic - Inpatient"}, NodeTexts(f))
            CountMessageBoxes(Sub() ClickItem(f, "Import Provider File"), DataEntryTests.MakeProviderFile(8, "Bay Clinic North"))
            Assert.Equal({"Bay Clinic North - Inpatient"}, NodeTexts(f))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsWithAnotherFolderReloadsTheTree()
        Dim other As String = DataEntryTests.NewDataFolder()
        Dim p As New ProvidersDataSet(Path.Combine(other, "providers.dat"), "")
        p.LoadProviders()
        p.Import(DataEntryTests.MakeProviderFile(9, "Other Clinic"))
        ' The second folder becomes current, so the window starts empty, and "other" is only
        ' reached through Settings.
        DataEntryTests.NewDataFolder()
        Using f As New Form2
            f.Show()
            Assert.Empty(NodeTexts(f))
            ' Settings opens modally, so ClickItem blocks until it closes. This timer ticks on the
            ' same message loop meanwhile; it switches DataFolder and sets DialogResult to OK,
            ' which closes the dialog. ToList copies the open forms before any of them closes.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each s As Settings In Application.OpenForms.OfType(Of Settings).ToList()
                                       DataEntry.My.MySettings.Default.DataFolder = other
                                       s.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            ClickItem(f, "Settings")
            t.Stop()
            Assert.Equal({"Other Clinic - Inpatient"}, NodeTexts(f))
        End Using
    End Sub

End Class
