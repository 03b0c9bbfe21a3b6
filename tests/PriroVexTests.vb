Imports PriroVex

Public Class PriroVexTests

    ' ---- Keys, signatures, symmetric encryption ----

    <Fact>
    Public Sub GeneratedPairSignsAndVerifies()
        Dim k As New KeyPair("Me", "", "")
        k.GenerateKeyPair()
        ' Sign uses the private key and Verify the public one. A changed message or another pair's
        ' public key must fail to verify.
        Dim sig As String = CryptTools.Sign("Pay 100", k.PrivateKey)
        Assert.True(CryptTools.Verify("Pay 100", sig, k.PublicKey))
        Assert.False(CryptTools.Verify("Pay 900", sig, k.PublicKey))
        Dim other As New KeyPair
        other.GenerateKeyPair()
        Assert.False(CryptTools.Verify("Pay 100", sig, other.PublicKey))
        ' The public key is a Base64 CSP blob that RSACryptoServiceProvider imports directly, and
        ' its size is 2048 bits.
        Dim rsa As New Security.Cryptography.RSACryptoServiceProvider
        rsa.ImportCspBlob(Convert.FromBase64String(k.PublicKey))
        Assert.Equal(2048, rsa.KeySize)
    End Sub

    <Fact>
    Public Sub HashIsMD5InBase64()
        Assert.Equal("kAFQmDzST7DWlj99KOF/cg==", CryptTools.Hash("abc"))
        Assert.NotEqual(CryptTools.Hash("abc"), CryptTools.Hash("abd"))
    End Sub

    <Fact>
    Public Sub RegCryptorGivesTextBack()
        ' A second, fresh instance decrypts the text, so decryption does not depend on the
        ' encrypting instance. Empty input gives Nothing, not ciphertext.
        Dim c As New LORDELIORegCryptor
        Dim enc As String = c.Encrypt("Serial 1234-5678")
        Assert.NotEqual("Serial 1234-5678", enc)
        Assert.Equal("Serial 1234-5678", New LORDELIORegCryptor().Decrypt(enc))
        Assert.Null(c.Encrypt(""))
    End Sub

    ''' <summary>
    ''' Both SymEnCrypt and SymDeCrypt are built through Activator with the same TripleDES, CBC,
    ''' PKCS7 and 192-bit settings, so a matching pair differs only in the Key and IV strings set
    ''' afterwards.
    ''' </summary>
    Private Function Sym(Of T As Crypto.SymCrypt)(ByVal Key As String, ByVal IV As String) As T
        Dim c As T = Activator.CreateInstance(GetType(T), Crypto.SymCrypt.CryptoAlgorithm.TripleDES, Security.Cryptography.CipherMode.CBC, Security.Cryptography.PaddingMode.PKCS7, Crypto.SymCrypt.TripleDESKeySize.b192)
        c.Key = Key
        c.IV = IV
        Return c
    End Function

    ''' <summary>
    ''' The cases cover an empty key, a one-character key and one longer than 24 bytes; each must
    ''' still encrypt and decrypt.
    ''' </summary>
    <Theory>
    <InlineData("")>
    <InlineData("k")>
    <InlineData("a key string far longer than the twenty-four bytes that TripleDES takes as its key")>
    Public Sub AnyKeyStringMakesAKeyThatOnlyItOpens(ByVal Key As String)
        Dim enc As String = Sym(Of Crypto.SymEnCrypt)(Key, "iv").Crypt("some text é")
        Assert.Equal("some text é", Sym(Of Crypto.SymDeCrypt)(Key, "iv").Crypt(enc))
        Dim wrong As String = Nothing
        Try
            wrong = Sym(Of Crypto.SymDeCrypt)(Key & "x", "iv").Crypt(enc)
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("some text é", wrong)
    End Sub

    ' ---- CryptorDataSet ----

    Private Shared ReadOnly Shipped As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(PriroVexTests).Assembly.CodeBase).LocalPath), "Cryptor.mdb")

    ''' <summary>
    ''' Each call copies the shipped Cryptor.mdb into a new folder, so a test changes only its own
    ''' store.
    ''' </summary>
    Private Function FileStore() As String
        Dim f As String = Path.Combine(NewFolder(), "Cryptor.mdb")
        File.Copy(Shipped, f)
        Return f
    End Function

    ''' <summary>
    ''' Here the store is a folder holding Cryptor.db, which CryptorDataSet opens through its
    ''' one-argument (server) constructor.
    ''' </summary>
    Private Function ServerStore() As String
        Dim folder As String = NewFolder()
        File.Copy(Shipped, Path.Combine(folder, "Cryptor.db"))
        Return folder
    End Function

    ''' <summary>
    ''' Passing Where reopens an existing store, which lets a test check what was persisted. The
    ''' file store is opened with the password "pw".
    ''' </summary>
    Private Function Open(ByVal OnServer As Boolean, Optional ByVal Where As String = Nothing) As CryptorDataSet
        Dim c As CryptorDataSet
        If OnServer Then c = New CryptorDataSet(If(Where, ServerStore())) Else c = New CryptorDataSet(If(Where, FileStore()), "pw")
        c.LoadData()
        Return c
    End Function

    ''' <summary>
    ''' Every profile column is filled, but the row is only created, not added. The caller adds it
    ''' through AddProfile or passes it to SyncProfile.
    ''' </summary>
    Private Function NewProfile(ByVal c As CryptorDataSet, ByVal FName As String, Optional ByVal Modified As Date = #1/2/2020#) As DataRow
        Dim r As DataRow = c.ProfilesDataTable.NewRow
        r("RecID") = Guid.NewGuid : r("FName") = FName : r("LName") = "Doe" : r("Organization") = "Org"
        r("Title") = "T" : r("Phone") = "555" : r("Email") = "e@x" : r("Gender") = 1
        r("KeyDate") = #1/1/2020# : r("ModifiedDate") = Modified : r("IsPrivate") = True
        r("Public") = "pub" : r("Private") = "priv"
        Return r
    End Function

    <Fact>
    Public Sub TestConnectionFindsServer()
        ' TestConnection succeeds only for a folder that holds the server store. SQLConnectionOK
        ' is True only for a dataset opened on such a folder.
        Assert.True(CryptorDataSet.TestConnection(ServerStore()))
        Assert.False(CryptorDataSet.TestConnection(Path.Combine(NewFolder(), "none")))
        Assert.True(Open(True).SQLConnectionOK)
        Assert.False(Open(False).SQLConnectionOK)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ProfilesGroupsAndMembersAreStored(ByVal OnServer As Boolean)
        Dim where As String = If(OnServer, ServerStore(), FileStore())
        Dim c As CryptorDataSet = Open(OnServer, where)
        Dim events As New List(Of String)
        ' Each event appends a tag, so the list records the order in which the changes were
        ' raised.
        AddHandler c.ProfilesUpdated, Sub() events.Add("P")
        AddHandler c.GroupsUpdated, Sub() events.Add("G")
        AddHandler c.GroupProfilesUpdated, Sub() events.Add("GP")
        Dim ann As DataRow = NewProfile(c, "Ann"), bob As DataRow = NewProfile(c, "Bob"), cy As DataRow = NewProfile(c, "Cy")
        c.AddProfile(ann) : c.AddProfile(bob) : c.AddProfile(cy)
        Dim g As DataRow = c.GroupsDataTable.NewRow
        g("GroupID") = Guid.NewGuid : g("GroupName") = "Payers"
        c.AddGroups(g)
        For Each p As DataRow In {ann, bob}
            Dim gp As DataRow = c.GroupProfilesDataTable.NewRow
            gp("GroupProfileID") = Guid.NewGuid : gp("GroupID") = g("GroupID") : gp("ProfileID") = p("RecID")
            c.AddGroupProfile(gp)
        Next
        c.DeleteGroupProfile(g("GroupID"), bob("RecID"))
        ' Both profiles are deleted, and the call returns the count 2.
        Assert.Equal(2, c.DeleteProfile({bob("RecID"), cy("RecID")}))
        ' Three profile adds give three P events, the group gives G, two memberships and one
        ' membership delete give three GP events, and deleting two profiles at once raises a
        ' single P.
        Assert.Equal({"P", "P", "P", "G", "GP", "GP", "GP", "P"}, events)

        ' Reopening reads from the store, so the checks below see only what was saved.
        c = Open(OnServer, where)
        Assert.Equal("Ann Doe", c.ProfilesInfoDataTable.Rows.Cast(Of DataRow).Single()("Name"))
        ' The group info table joins each group with its member profiles; only one member remains.
        Assert.Equal("Payers Ann", String.Join(";", c.GroupsInfoDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("GroupName") & " " & r("FName"))))
        ' GetProfileRow finds the same profile from the RecID either as a string or as a Guid.
        Assert.Equal("priv", c.GetProfileRow(ann("RecID").ToString)("Private"))
        Assert.Equal(#1/2/2020#, c.GetProfileRow(CType(ann("RecID"), Guid))("ModifiedDate"))

        ' Memberships, then the group, then the profile are removed, and the reopened store must
        ' have all three tables empty.
        c.DeleteGroupProfiles(g("GroupID"))
        c.DeleteGroup(g("GroupID"))
        c.DeleteProfile(CType(ann("RecID"), Guid))
        c = Open(OnServer, where)
        Assert.Equal(0, c.ProfilesDataTable.Rows.Count + c.GroupsDataTable.Rows.Count + c.GroupProfilesDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub LocatorsFindByIdAndName()
        Dim c As CryptorDataSet = Open(False)
        Dim g As DataRow = c.GroupsDataTable.NewRow
        ' The name contains apostrophes. The lookups must match it exactly, and a prefix of it
        ' must not match.
        g("GroupID") = Guid.NewGuid : g("GroupName") = "O'Neil's"
        c.AddGroups(g)
        Assert.True(c.GroupNameExists("O'Neil's"))
        Assert.False(c.GroupNameExists("O'Neil"))
        ' GetGroupRow returns the very row object that was added, not a copy.
        Assert.Same(g, c.GetGroupRow("O'Neil's"))
        Assert.Null(c.GetGroupRow("Nobody"))
        Assert.Null(c.GetProfileRow(Guid.NewGuid))
    End Sub

    <Fact>
    Public Sub TabbedStringMakesProfileRow()
        Dim c As CryptorDataSet = Open(False)
        Dim id As Guid = Guid.NewGuid, modified As New Date(2021, 3, 4, 5, 6, 7)
        ' The fields run: RecID, first name, last name, organization, title, phone, email, gender,
        ' KeyDate as text, ModifiedDate as a ToBinary number, an IsPrivate flag, and the public
        ' key. No private key is included.
        Dim r As DataRow = c.MakeProfileRowFromTabbedString(String.Join(vbTab, {id.ToString, "Ann", "Lee", "Org", "Dr", "555", "a@b", "2", "2020-01-01", modified.ToBinary.ToString, "True", "PUBKEY"}))
        Assert.Equal(id, r("RecID"))
        Assert.Equal("Ann Lee Org Dr 555 a@b 2", String.Join(" ", {r("FName"), r("LName"), r("Organization"), r("Title"), r("Phone"), r("Email"), r("Gender")}))
        Assert.Equal(#1/1/2020#, r("KeyDate"))
        ' ToBinary round-trips the full date and time exactly.
        Assert.Equal(modified, r("ModifiedDate"))
        ' Although the string carries "True", the resulting row has IsPrivate False and a DBNull
        ' private key.
        Assert.False(r("IsPrivate"))
        Assert.Equal("PUBKEY", r("Public"))
        Assert.Equal(DBNull.Value, r("Private"))
    End Sub

    ''' <summary>
    ''' With the same RecID, the incoming profile replaces the stored one only when it is strictly
    ''' newer. A tie keeps the stored one.
    ''' </summary>
    <Theory>
    <InlineData(1, "New")>
    <InlineData(-1, "Old")>
    <InlineData(0, "Old")>
    Public Sub SyncKeepsTheNewerProfile(ByVal Days As Integer, ByVal Expected As String)
        Dim where As String = FileStore()
        Dim c As CryptorDataSet = Open(False, where)
        Dim old As DataRow = NewProfile(c, "Old")
        c.AddProfile(old)
        Dim incoming As DataRow = NewProfile(c, "New", CDate(old("ModifiedDate")).AddDays(Days))
        incoming("RecID") = old("RecID")
        ' SyncProfile always returns the row already held, whether or not its values were
        ' replaced.
        Assert.Same(old, c.SyncProfile(incoming))
        Assert.Equal(Expected, Open(False, where).ProfilesDataTable.Rows(0)("FName"))
    End Sub

    <Fact>
    Public Sub SyncAddsUnknownProfileWithoutPrivateKey()
        Dim where As String = FileStore()
        Dim c As CryptorDataSet = Open(False, where)
        ' An unknown RecID is added as a new profile, keeping its public key but set to IsPrivate
        ' False with no private key.
        Dim r As DataRow = c.SyncProfile(NewProfile(c, "New"))
        Assert.Equal("New", r("FName"))
        r = Open(False, where).ProfilesDataTable.Rows(0)
        Assert.Equal("New pub False", r("FName") & " " & r("Public") & " " & r("IsPrivate"))
        Assert.Equal(DBNull.Value, r("Private"))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ExportedProfilesImportElsewhere(ByVal OnServer As Boolean)
        Dim c As CryptorDataSet = Open(OnServer)
        Dim ann As DataRow = NewProfile(c, "Ann"), bob As DataRow = NewProfile(c, "Bob")
        c.AddProfile(ann) : c.AddProfile(bob)
        Dim one As String = Path.Combine(NewFolder(), "one.xml"), both As String = Path.Combine(NewFolder(), "both.xml")
        ' Each export call returns the number of profiles written. Passing True to ExportProfiles
        ' writes the private keys as well, as the final check on both.xml shows.
        Assert.Equal(1, c.ExportProfile(ann("RecID"), one))
        Assert.Equal(2, c.ExportProfiles(New Collection From {ann("RecID"), bob("RecID")}, both, True))

        Dim dest As CryptorDataSet = Open(False)
        ' On import the private key is not kept, even when the exported file carries it.
        Assert.Equal(1, dest.ImportProfile(one))
        Dim r As DataRow = dest.GetProfileRow(CType(ann("RecID"), Guid))
        Assert.Equal("Ann pub", r("FName") & " " & r("Public"))
        Assert.Equal(DBNull.Value, r("Private"))
        ' Importing both.xml counts two profiles, yet the table ends with two rows, so the profile
        ' already present is not added twice.
        Assert.Equal(2, dest.ImportProfile(both))
        Assert.Equal(2, dest.ProfilesDataTable.Rows.Count)
        Dim x As New DataSet
        x.ReadXml(both)
        Assert.Equal({"priv", "priv"}, x.Tables("Profiles").Rows.Cast(Of DataRow).Select(Function(p) p("Private")))
    End Sub

    <Fact>
    Public Sub OldVersionProfilesAreAddedOnce()
        Dim oldFile As String = FileStore()
        Dim old As CryptorDataSet = Open(False, oldFile)
        Dim ann As DataRow = NewProfile(old, "Ann")
        old.AddProfile(ann)
        Dim where As String = FileStore()
        Dim c As CryptorDataSet = Open(False, where)
        c.AddProfile(NewProfile(c, "Bob"))
        ' Importing the same old file twice leaves the stored profile and the one old profile,
        ' each present once.
        c.ImportProfilesFromOldVersion(oldFile, "pw")
        c.ImportProfilesFromOldVersion(oldFile, "pw")
        Assert.Equal({"Ann", "Bob"}, Open(False, where).ProfilesDataTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("FName"))))
    End Sub

    ' ---- CryptFile ----

    Public Class Bar
        ''' <summary>
        ''' Bar records each Position that CryptFile reports at Refresh, so the test can check how
        ''' progress moves.
        ''' </summary>
        Public Positions As New List(Of Integer)
        Public Property Position As Integer
        Public Sub Refresh()
            Positions.Add(Position)
        End Sub
    End Class

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub EncryptedFileOpensWithProfilePrivateKey(ByVal Sign As Boolean)
        Dim receiver As New KeyPair, sender As New KeyPair
        receiver.GenerateKeyPair() : sender.GenerateKeyPair()
        Dim dt As New DataTable
        dt.Columns.Add("RecID", GetType(Guid)) : dt.Columns.Add("Public") : dt.Columns.Add("Private")
        Dim profile As DataRow = dt.Rows.Add(Guid.NewGuid, receiver.PublicKey, receiver.PrivateKey)
        Dim keys As DataRow = dt.Rows.Add(Guid.NewGuid, sender.PublicKey, sender.PrivateKey)
        Dim folder As String = NewFolder()
        Dim plain As String = Path.Combine(folder, "claims"), enc As String = plain & ".Encrypted"
        ' The 700 lines give enough text for encryption to run in several blocks.
        File.WriteAllText(plain, String.Join(vbCrLf, Enumerable.Range(1, 700).Select(Function(i) "CLAIM " & i.ToString("D5") & New String("x"c, 24))))
        Dim progress As New Bar
        ' CryptFile takes the receiver's profile row and the sender's key row, and is given
        ' progress to report to.
        Call New CryptFile(profile, keys, enc, plain, Sign, progress).EncryptFile()

        Dim lines() As String = File.ReadAllLines(enc)
        ' The first line of the file names the sender's key row by its RecID.
        Assert.Equal(keys("RecID").ToString, lines(0))
        ' Progress is reported four times, never goes down, and ends at 100.
        Assert.Equal(4, progress.Positions.Count)
        Assert.Equal(100, progress.Positions.Last)
        Assert.Equal(progress.Positions.OrderBy(Function(p) p), progress.Positions)
        Dim rsa As New Security.Cryptography.RSACryptoServiceProvider
        rsa.ImportCspBlob(Convert.FromBase64String(sender.PrivateKey))
        ' The sender's private key cannot open the session key; only the receiver's key can.
        Assert.Throws(Of Security.Cryptography.CryptographicException)(Function() rsa.Decrypt(Convert.FromBase64String(lines(1)), True))
        rsa.ImportCspBlob(Convert.FromBase64String(receiver.PrivateKey))
        Dim session As String = Text.Encoding.UTF8.GetString(rsa.Decrypt(Convert.FromBase64String(lines(1)), True))
        Dim iv As String = session, back As New Text.StringBuilder
        For Each line As String In lines.Skip(2)
            Dim parts() As String = line.Split(vbTab)
            ' Each block is decrypted with the session string as its key and the previous
            ' ciphertext as its IV. The first block uses the session string itself as the IV.
            Dim block As String = Sym(Of Crypto.SymDeCrypt)(session, iv).Crypt(parts(0))
            ' A second tab-separated field holds the block's signature only when Sign is True, and
            ' it verifies with the sender's public key.
            Assert.Equal(Sign, parts.Length = 2 AndAlso CryptTools.Verify(block, parts(1), sender.PublicKey))
            back.Append(block)
            iv = parts(0)
        Next
        Assert.Equal(File.ReadAllText(plain), back.ToString)
    End Sub

End Class
