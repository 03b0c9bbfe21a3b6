Imports DataEntry

''' <summary>
''' Export: the fixed-width UB-04 lines of a month file, and Form2's export that encrypts them.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' A data folder whose providers.dat holds provider 7 (Lake Clinic, every field Export writes)
    ''' and whose one recipient profile has Recipient's public key.
    ''' </summary>
    Private Shared Function NewProviders(Optional ByVal Recipient As PriroVex.KeyPair = Nothing) As ProvidersDataSet
        ' LoadProviders fills ProvidersDataTable so that Clone below can copy its columns; Clone
        ' takes the schema only, with no rows.
        Dim folder As String = DataEntryTests.NewDataFolder()
        Dim p As New ProvidersDataSet(Path.Combine(folder, "providers.dat"), "")
        p.LoadProviders()
        Dim ds As New DataSet
        ' Because t is a schema copy, the row added to it must list its values in the columns'
        ' order.
        Dim t As DataTable = p.ProvidersDataTable.Clone()
        ds.Tables.Add(t)
        ' This pair is the provider's own key pair, generated anew on each run. It is not the
        ' Recipient pair, which only reaches the Profiles table below.
        Dim k As New PriroVex.KeyPair
        k.GenerateKeyPair()
        ' The short name "LAKECLINIC" is what every export line starts with at position 1. The
        ' address fields reappear at positions 26 to 63. "0001" and "3712345678" stand together at
        ' 247, and "1234567893" stands at 2991 in ExportWritesAPageALinePerVisit.
        t.Rows.Add(7, "Lake Clinic", True, True, True, "LAKECLINIC", "1 Main St", "Springfield", "IL", "627010001", "0001", "3712345678", "1234567893", Guid.NewGuid, k.PublicKey, k.PrivateKey)
        ' WriteSchema puts the column types in the file with the row, so that Import can read the
        ' provider back with its types.
        ds.WriteXml(Path.Combine(folder, "lake.dep"), XmlWriteMode.WriteSchema)
        ' The provider enters providers.dat through Import, the path a provider file takes, rather
        ' than by adding a row to ProvidersDataTable.
        p.Import(Path.Combine(folder, "lake.dep"))
        If Recipient IsNot Nothing Then
            ' providers.dat is an SQLite file, so it is opened directly to change the stored key.
            ' The UPDATE has no WHERE, so every Profiles row takes Recipient's public key, and
            ' ExportFileEncryptsForTheRecipient can then decrypt the session key with Recipient's
            ' private key.
            Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(folder, "providers.dat"))
                c.Open()
                Dim cmd = c.CreateCommand()
                cmd.CommandText = "UPDATE Profiles SET [Public] = @k"
                cmd.Parameters.AddWithValue("@k", Recipient.PublicKey)
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return p
    End Function

    ''' <summary>A new month file of provider 7 (as the program starts one), open in an EntryDataSet.</summary>
    Private Shared Function NewMonth(Optional ByVal Project As EntryDataSet.DataProject = EntryDataSet.DataProject.Inpatient, Optional ByVal Month As Short = 3) As EntryDataSet
        Dim d As New EntryDataSet("")
        ' Provider 7 matches the row NewProviders imports, and the year is always 2024. The
        ' export's name therefore varies only with Project and Month, as
        ' ExportIsNamedAfterProviderMonthAndProject checks.
        Assert.True(d.StartNewFile(7, "Lake Clinic", Project, 2024, Month))
        Return d
    End Function

    ''' <summary>
    ''' Saves a visit with Revs revenue codes (0101, 0102 ...), each charged Covered and NonCovered
    ''' ("" for none), and Diags diagnoses (Z11.9, Z12.9 ...).
    ''' </summary>
    Private Shared Sub AddVisit(ByVal d As EntryDataSet, ByVal PCN As String, ByVal Revs As Integer, ByVal Diags As Integer, Optional ByVal Covered As String = "10.5", Optional ByVal NonCovered As String = "")
        ' The revenue and diagnosis rows added below link to this visit through v("ID"), which is
        ' read after NewRecord.
        Dim v As DataRow = d.NewRecord()
        v("PatientVisitControlNumber") = PCN
        d.VisitDataTable.Rows.Add(v)
        For i As Integer = 1 To Revs
            ' With i = 1 the code is "0101" and with i = 23 it is "0123". Every line is dated
            ' 3/5/2024 with 1 unit. An empty Covered or NonCovered becomes Nothing, which the
            ' export writes as blanks on the line but as 000 in the totals.
            d.RevenueDataTable.Rows.Add(Nothing, v("ID"), i, (100 + i).ToString("0000"), Nothing, Nothing, Nothing, #3/5/2024#, 1, If(Covered = "", Nothing, Covered), If(NonCovered = "", Nothing, NonCovered))
        Next
        For i As Integer = 1 To Diags
            ' With i = 1 the code is "Z11.9"; the export drops the point, so it stands as "Z119"
            ' at position 3529.
            d.DiagnosesDataTable.Rows.Add(Nothing, v("ID"), i, "Z" & (i + 10) & ".9")
        Next
        ' UpdateRecord saves the visit to the month file, which is what Export reads through
        ' d.Filename.
        d.UpdateRecord()
    End Sub

    ''' <summary>Runs Export on the month file into its folder; gives the export and its lines.</summary>
    Private Shared Function RunExport(ByVal d As EntryDataSet, ByVal p As ProvidersDataSet, ByRef Lines() As String) As Export
        ' Export is given the file name, not the dataset, so only saved visits reach it. Its
        ' output goes to the configured DataFolder.
        Dim e As New Export(d.Filename, p, DataEntry.My.MySettings.Default.DataFolder)
        e.Export()
        Lines = File.ReadAllLines(e.ExportFilename)
        Return e
    End Function

    ''' <summary>Asserts that each Text stands in Line at its Position (1-based, as Mid counts).</summary>
    Private Shared Sub At(ByVal Line As String, ByVal ParamArray PositionsAndTexts() As Object)
        ' The arguments come in pairs of position and text, hence the step of 2.
        For i As Integer = 0 To PositionsAndTexts.Length - 1 Step 2
            Dim text As String = PositionsAndTexts(i + 1)
            ' Position p maps to index p - 1, so At(l, 1, "LAKECLINIC ") compares Substring(0,
            ' 11). The position is prefixed to both sides so that a failure shows which field
            ' differs.
            Assert.Equal(PositionsAndTexts(i) & ":" & text, PositionsAndTexts(i) & ":" & Line.Substring(PositionsAndTexts(i) - 1, text.Length))
        Next
    End Sub

    <Fact>
    Public Sub ExportWritesAPageALinePerVisit()
        Dim p As ProvidersDataSet = NewProviders()
        Dim d As EntryDataSet = NewMonth()
        AddVisit(d, "PCN-A", 23, 2)
        AddVisit(d, "PCN-B", 0, 19)
        AddVisit(d, "PCN-C", 0, 0)
        Dim lines() As String = Nothing
        Dim e As Export = RunExport(d, p, lines)

        ' There are three visits but five lines. A's 23 codes need two pages at 22 a page, B's 19
        ' diagnoses need two pages at 18 a page, and C fits on one.
        Assert.Equal(3, e.Records)
        Assert.Equal(5, e.Lines)
        ' Every line is 4257 characters wide, even when a page holds no codes at all.
        Assert.All(lines, Sub(l) Assert.Equal(4257, l.Length))
        ' The control number sits at index 198 (position 199), 20 characters wide, and is repeated
        ' on every page of its visit.
        Assert.Equal({"PCN-A", "PCN-A", "PCN-B", "PCN-B", "PCN-C"}, lines.Select(Function(l) l.Substring(198, 20).Trim))
        Assert.All(lines, Sub(l) At(l, 1, "LAKECLINIC "))
        ' Visit A, page 1 of 2: the provider, 22 of its revenue codes, its diagnoses, no totals.
        At(lines(0), 26, "1 Main St ", 51, "Springfield", 63, "IL627010001", 247, "00013712345678", 2991, "1234567893",
           1039, "0101", 1081, "03/05/2024      1     1050", 2698, "0122", 2777, "    ", 2801, "1  2", 3529, "Z119    Z129    ")
        ' Page 2 of 2: the 23rd code, then the totals of all 23 (241.50 covered, 0.00 not covered).
        At(lines(1), 26, "    ", 1039, "0123", 1118, "    ", 2777, "0001    24150      000", 2801, "2  2", 3529, "    ")
        ' Visit B: 19 diagnoses take two pages, 18 on the first.
        At(lines(2), 3665, "Z289", 2777, "    ")
        ' Visit B has no revenue lines, yet its last page still carries "0001" and both totals as
        ' 000.
        At(lines(3), 3529, "Z299    ", 2777, "0001      000      000", 2801, "2  2")
        ' Visit C: one line even with nothing to list.
        At(lines(4), 1039, "    ", 2777, "0001", 2801, "1  1")
    End Sub

    ' ---- Form2's export ----

    ''' <summary>Form2 shown on the data folder, its one file node focused.</summary>
    Private Shared Function ShowForm2() As Form2
        ' Showing the form lists the data folder in trlFiles.
        Dim f As New Form2
        f.Show()
        ' Single fails unless the second level of the tree holds exactly one node: the month file
        ' made by NewMonth.
        f.trlFiles.FocusedNode = f.trlFiles.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)).Single()
        Return f
    End Function

    ''' <summary>Clicks Item's button on the form's toolbar, answering each message box with Answer.</summary>
    Private Shared Function Press(ByVal f As Form2, ByVal Item As DevExpress.XtraBars.BarItem, ByVal Answer As DialogResult) As Integer
        ' The toolbar buttons are matched to the bar item by caption. Single fails if no button or
        ' more than one button carries Item.Caption.
        Dim button As ToolStripItem = AllControls(f).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.OfType(Of ToolStripButton)).Single(Function(b) b.Text = Item.Caption)
        ' The result is the number of message boxes raised during the click, each answered with
        ' Answer.
        Return CountMessageBoxes(Sub() button.PerformClick(), , Answer)
    End Function

    <Fact>
    Public Sub ExportFileEncryptsForTheRecipient()
        ' The recipient's private key stays here, so the test can open the session key that the
        ' export encrypts with the public key written by NewProviders.
        Dim recipient As New PriroVex.KeyPair
        recipient.GenerateKeyPair()
        Dim p As ProvidersDataSet = NewProviders(recipient)
        Dim d As EntryDataSet = NewMonth()
        AddVisit(d, "PCN-A", 23, 2)
        AddVisit(d, "PCN-B", 1, 1)
        Dim folder As String = DataEntry.My.MySettings.Default.DataFolder
        Dim plain As String = Path.Combine(folder, "Lake Clinic - 2024-03 - IP.txt")
        Using f As Form2 = ShowForm2()
            ' Exactly one message box is raised, and answering Yes lets the export run.
            Assert.Equal(1, Press(f, f.butFileExport, DialogResult.Yes))
            Assert.True(f.panExport.Visible And f.panUpload.Visible)
            ' The records label shows 2 and the lines label shows 3, because visit A's 23 codes
            ' take two pages and visit B takes one. The link points at the data folder.
            Assert.Equal({"Lake Clinic", "2", "3", folder}, {f.lblText.Text, f.lblRecords.Text, f.lblLines.Text, f.lblLink.Links(0).LinkData})
            Assert.Equal("File name: Lake Clinic - 2024-03 - IP.txt.Encrypted", f.lblFilename.Text)
            Assert.Equal(100, f.progExport.Position)
            ' Exporting again still raises one box and leaves a single link on lblLink rather than
            ' adding a second.
            Assert.Equal(1, Press(f, f.butFileExport, DialogResult.Yes))
            Assert.Equal(1, f.lblLink.Links.Count)
            f.btnClose.PerformClick()
            Assert.False(f.panExport.Visible)
        End Using
        ' Only the .Encrypted file is left; the plain export is gone once Form2 has encrypted it.
        Assert.False(File.Exists(plain))

        Dim lines() As String = File.ReadAllLines(plain & ".Encrypted")
        Dim rsa As New Security.Cryptography.RSACryptoServiceProvider
        rsa.ImportCspBlob(Convert.FromBase64String(recipient.PrivateKey))
        ' The session key is decrypted with OAEP padding (the True argument). The session string
        ' serves both as the key and as the first block's IV.
        Dim session As String = Text.Encoding.UTF8.GetString(rsa.Decrypt(Convert.FromBase64String(lines(1)), True))
        Dim iv As String = session, back As New Text.StringBuilder
        For Each line As String In lines.Skip(2)
            ' A new decryptor is built for each line because every line is a separate CBC run with
            ' its own IV.
            Dim c As New PriroVex.Crypto.SymDeCrypt(PriroVex.Crypto.SymCrypt.CryptoAlgorithm.TripleDES, Security.Cryptography.CipherMode.CBC, Security.Cryptography.PaddingMode.PKCS7, PriroVex.Crypto.SymCrypt.TripleDESKeySize.b192)
            c.Key = session
            c.IV = iv
            ' Each line's IV is the previous line's ciphertext. iv is therefore set to the current
            ' ciphertext, which is both decrypted now and used as the next line's IV.
            iv = line.Split(vbTab)(0)
            back.Append(c.Crypt(iv))
        Next
        ' Export is run again to recreate the plain file that Form2 removed, so the decrypted text
        ' can be compared with it.
        RunExport(d, p, Nothing)
        Assert.Equal(File.ReadAllText(plain), back.ToString)
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, 0, 2)>
    <InlineData(DialogResult.No, 1, 1)>
    Public Sub ExportFileBlankOrAnsweredNoLeavesNoFile(ByVal Answer As DialogResult, ByVal Visits As Integer, ByVal Boxes As Integer)
        ' Only the provider store is needed here; NewProviders is called for its files, and its
        ' result is unused.
        NewProviders()
        Dim d As EntryDataSet = NewMonth()
        ' With Visits = 0 the month file is blank. Answering Yes then raises two boxes, while
        ' answering No stops after the first.
        If Visits > 0 Then AddVisit(d, "PCN-A", 1, 1)
        Using f As Form2 = ShowForm2()
            Assert.Equal(Boxes, Press(f, f.butFileExport, Answer))
            Assert.False(f.panUpload.Visible)
            ' The export panel opens only when the first box is answered Yes. The upload panel
            ' stays hidden in both cases.
            Assert.Equal(Answer = DialogResult.Yes, f.panExport.Visible)
        End Using
        ' The pattern "*.txt*" catches both plain and .Encrypted exports, so neither kind may be
        ' left behind.
        Assert.Empty(Directory.GetFiles(DataEntry.My.MySettings.Default.DataFolder, "*.txt*"))
    End Sub

    <Fact>
    Public Sub OpenFileCannotBeExported()
        NewProviders()
        Dim d As EntryDataSet = NewMonth()
        AddVisit(d, "PCN-A", 1, 1)
        Using f As Form2 = ShowForm2()
            Assert.True(f.butFileExport.Enabled)
            ' Opening the file raises no message box, which is why no answer is given.
            Assert.Equal(0, Press(f, f.butFileOpen, DialogResult.None))
            Assert.False(f.butFileExport.Enabled)
            Assert.False(f.edtFile.Buttons(0).Enabled)
            ' With the provider node focused instead of the file, adding a file stays disabled
            ' while the month file is open.
            f.trlFiles.FocusedNode = f.trlFiles.Nodes(0)
            Assert.False(f.butFileAdd.Enabled)
        End Using
    End Sub

    ' ---- The rules Export rests on ----

    <Theory>
    <InlineData(0, 0, 1)>
    <InlineData(22, 18, 1)>
    <InlineData(23, 0, 2)>
    <InlineData(0, 19, 2)>
    <InlineData(44, 1, 2)>
    <InlineData(45, 37, 3)>
    Public Sub VisitTakesThePagesItsCodesNeed(ByVal Revs As Integer, ByVal Diags As Integer, ByVal Pages As Integer)
        ' The page count is the largest of ceil(Revs / 22), ceil(Diags / 18) and 1. For example,
        ' 45 codes need 3 pages and 37 diagnoses need 3, while 44 codes with 1 diagnosis need 2.
        Dim p As ProvidersDataSet = NewProviders()
        Dim d As EntryDataSet = NewMonth()
        AddVisit(d, "PCN-A", Revs, Diags)
        Dim lines() As String = Nothing
        Assert.Equal(Pages, RunExport(d, p, lines).Lines)
        For k As Integer = 1 To Pages
            ' Every page repeats the control number and "k  Pages" at 2801. Only the last page
            ' carries "0001" at 2777; earlier pages leave it blank.
            At(lines(k - 1), 199, "PCN-A", 2777, If(k = Pages, "0001", "    "), 2801, k & "  " & Pages)
        Next
        ' Each line has 22 revenue slots, 79 characters apart, starting at index 1038. The
        ' 4-character code leads each slot.
        Dim codes = lines.SelectMany(Function(l) Enumerable.Range(0, 22).Select(Function(i) l.Substring(1038 + i * 79, 4).Trim))
        ' The codes, read page after page, come back in entry order with no gaps or repeats.
        Assert.Equal(Enumerable.Range(101, Revs).Select(Function(i) i.ToString("0000")), codes.Where(Function(c) c <> ""))
        ' Each line has 18 diagnosis slots of 8 characters, starting at index 3528.
        Dim diagnoses = lines.SelectMany(Function(l) Enumerable.Range(0, 18).Select(Function(i) l.Substring(3528 + i * 8, 8).Trim))
        Assert.Equal(Enumerable.Range(11, Diags).Select(Function(i) "Z" & i & "9"), diagnoses.Where(Function(c) c <> ""))
    End Sub

    ''' <summary>Each charge: 7 places of dollars, 2 of cents, no point; the totals add every charge.</summary>
    <Theory>
    <InlineData(1, "123.4", "5", "    12340      500", "    12340      500")>
    <InlineData(3, "0.1", "", "      010         ", "      030      000")>
    <InlineData(2, "1234567.89", "0.05", "123456789      005", "246913578      010")>
    <InlineData(1, "", "", "                  ", "      000      000")>
    Public Sub ChargesAndTotalsAreWrittenInCents(ByVal Revs As Integer, ByVal Covered As String, ByVal NonCovered As String, ByVal Charge As String, ByVal Total As String)
        Dim p As ProvidersDataSet = NewProviders()
        Dim d As EntryDataSet = NewMonth()
        AddVisit(d, "PCN-A", Revs, 0, Covered, NonCovered)
        Dim lines() As String = Nothing
        RunExport(d, p, lines)
        ' Within a slot, offset 59 (position 1098) holds the covered and the non-covered charge, 9
        ' characters each. The visit totals start at 2781. For example, three lines of 0.1 give
        ' "010" each and a total of "030". A non-covered charge left empty is blank on the line
        ' but 000 in the total.
        At(lines(0), 1039 + 59, Charge, 2781, Total)
    End Sub

    <Fact>
    Public Sub VisitFieldsStandAtTheirPositions()
        Dim p As ProvidersDataSet = NewProviders()
        Dim d As EntryDataSet = NewMonth()
        Dim v As DataRow = d.NewRecord()
        ' The export drops the SSN's hyphens ("123456789" at 288), writes dates as MM/dd/yyyy,
        ' pads hour 7 to "07", and trims the spaces around the attending NPI.
        For Each f As String() In {({"PatientVisitControlNumber", "PCN-A"}), ({"MedicalRecordNumber", "MRN1"}), ({"BillType", "111"}), ({"SSN", "123-45-6789"}),
                ({"FirstName", "Ann"}), ({"MI", "Q"}), ({"LastName", "Lee"}), ({"StatementBeginDate", "2024-03-01"}), ({"StatementEndDate", "2024-03-09"}),
                ({"BirthDate", "1950-12-31"}), ({"AdmissionDate", "2024-03-01"}), ({"AdmissionHour", "7"}), ({"DischargeHour", "13"}), ({"ICDVersion", "0"}),
                ({"AdmitDiag", "R079"}), ({"AttendingNPI", " 1234567893 "}), ({"PayerA", "MC"})}
            v(f(0)) = f(1)
        Next
        d.VisitDataTable.Rows.Add(v)
        ' Offset 28 shows the sixth value without its point when it is set: 1500.25 gives "150025"
        ' and 12.5 gives "1250". The charge 12004 becomes "1200400", which is also the covered
        ' total, since the other lines carry no charges.
        d.RevenueDataTable.Rows.Add(Nothing, v("ID"), 1, "0120", Nothing, 1500.25, "99999", #3/2/2024#, 8, 12004, 0)
        ' With no sixth value, offset 28 shows the seventh ("99283"). With no date, units or
        ' charges, the 24 characters from offset 42 stay blank.
        d.RevenueDataTable.Rows.Add(Nothing, v("ID"), 2, "0450", Nothing, Nothing, "99283", Nothing, Nothing, Nothing, Nothing)
        d.RevenueDataTable.Rows.Add(Nothing, v("ID"), 3, "0510", Nothing, 12.5, Nothing, Nothing, Nothing, Nothing, Nothing)
        d.UpdateRecord()
        ' The second visit sets no dates or hours, so its blank fields can be checked against the
        ' first.
        AddVisit(d, "PCN-B", 0, 0)
        Dim lines() As String = Nothing
        RunExport(d, p, lines)
        At(lines(0), 199, "PCN-A ", 219, "MRN1 ", 243, "111", 261, "03/01/202403/09/2024", 288, "123456789Ann", 317, "QLee ",
           436, "12/31/1950", 449, "03/01/202407", 463, "13", 3528, "0", 3690, "R079 ", 3865, "1234567893 ", 4065, "MC",
           1039, "0120", 1039 + 28, "150025 ", 1039 + 42, "03/02/2024      8  1200400      000",
           1118, "0450", 1118 + 28, "99283", 1118 + 42, "                        ", 2781, "  1200400      000",
           1197, "0510", 1197 + 28, "1250 ")
        ' A visit without dates or hours leaves their places blank.
        At(lines(1), 261, Space(20), 436, Space(10), 449, Space(12), 463, "  ")
    End Sub

    <Theory>
    <InlineData(EntryDataSet.DataProject.Inpatient, 3, "Lake Clinic - 2024-03 - IP.txt")>
    <InlineData(EntryDataSet.DataProject.Outpatient, 11, "Lake Clinic - 2024-11 - OP.txt")>
    <InlineData(EntryDataSet.DataProject.ASC, 1, "Lake Clinic - 2024-01 - AS.txt")>
    Public Sub ExportIsNamedAfterProviderMonthAndProject(ByVal Project As EntryDataSet.DataProject, ByVal Month As Short, ByVal Name As String)
        Dim p As ProvidersDataSet = NewProviders()
        Dim d As EntryDataSet = NewMonth(Project, Month)
        AddVisit(d, "PCN-A", 1, 1)
        Dim e As Export = RunExport(d, p, Nothing)
        Dim folder As String = DataEntry.My.MySettings.Default.DataFolder
        ' The name is joined with a literal backslash, so this check assumes Windows paths.
        Assert.Equal(folder & "\" & Name, e.ExportFilename)
        ' The folder holds exactly one export, named as the provider, then yyyy-MM, then IP, OP or
        ' AS.
        Assert.Equal({Path.Combine(folder, Name)}, Directory.GetFiles(folder, "*.txt"))
    End Sub

End Class
