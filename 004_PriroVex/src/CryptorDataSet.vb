Imports DatabaseTools

''' <summary>
''' Keeps one in-memory DataSet of profiles, groups and group memberships, loaded from either a SQL
''' Server database named Cryptor or a password-protected OLE DB file, depending on which
''' constructor is used. LoadData must run before any other instance member, because it creates the
''' DataSet and the three adapters that the Add, Delete and Update methods later use to write
''' changes back. Each Update method saves one table and then raises its matching event.
''' ProfilesInfo and GroupsInfo are read-only joined views filled by their own queries, and saving
''' the base tables does not refresh them. Import, export and sync methods move profile rows through
''' XML files or tab-separated strings, keeping whichever copy has the later ModifiedDate.
''' </summary>
Public Class CryptorDataSet
    ''' <summary>
    ''' Set only by the file constructor, to the path passed in.
    ''' </summary>
    Private mFilename As String
    ''' <summary>
    ''' Set only by the server constructor; ExportProfile treats a non-empty value as meaning a
    ''' server connection.
    ''' </summary>
    Private mServer As String

    Public Enum DatabaseType
        Local
        Server
    End Enum

    Private mds As DataSet
    Private mcnn As DataConnection
    ''' <summary>
    ''' Created in LoadProfiles and Nothing until then; UpdateProfiles reuses its insert, update and
    ''' delete commands.
    ''' </summary>
    Private mdaP As DataAdapter     ' For Profiles
    ''' <summary>
    ''' Created in LoadGroups and given to DBTools.LoadData; UpdateGroups saves through it.
    ''' </summary>
    Private mdaG As DataAdapter     ' For Groups
    ''' <summary>
    ''' Created in LoadGroupProfiles and given to DBTools.LoadData; UpdateGroupProfiles saves
    ''' through it.
    ''' </summary>
    Private mdaGP As DataAdapter    ' For GroupProfiles

    Public ReadOnly Property SQLConnectionOK() As Boolean
        Get
            ' Only an MSSQL client can report a SQL connection state, so a file-based connection
            ' always gives False here.
            If Not mcnn Is Nothing AndAlso mcnn.Client.Client = DatabaseClient.dbClient.MSSQL Then
                Return mcnn.SQLConnectionOK
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property DataSet() As DataSet
        Get
            Return mds
        End Get
    End Property

    Public ReadOnly Property ProfilesDataTable() As DataTable
        Get
            Return mds.Tables("Profiles")
        End Get
    End Property

    Public ReadOnly Property ProfilesInfoDataTable() As DataTable
        Get
            Return mds.Tables("ProfilesInfo")
        End Get
    End Property

    Public ReadOnly Property GroupsDataTable() As DataTable
        Get
            Return mds.Tables("Groups")
        End Get
    End Property

    Public ReadOnly Property GroupProfilesDataTable() As DataTable
        Get
            Return mds.Tables("GroupProfiles")
        End Get
    End Property

    Public ReadOnly Property GroupsInfoDataTable() As DataTable
        Get
            Return mds.Tables("GroupsInfo")
        End Get
    End Property

    Public Sub New(ByVal ServerName As String)
        mServer = ServerName
        ' Database name and credentials are fixed; the user and password come from the application
        ' settings.
        mcnn = New DataConnection(mServer, "Cryptor", My.Settings.CryptorUser, My.Settings.CryptorPassword, 5)
        ' Waits in 500 ms steps until the connection stops reporting that it is connecting. This
        ' loop has no limit of its own, so the constructor blocks for as long as SQLConnecting
        ' stays True.
        While mcnn.SQLConnecting
            System.Threading.Thread.Sleep(500)
        End While
    End Sub

    Public Sub New(ByVal Filename As String, ByVal Password As String)
        ' Filename is path to database; if database in same folder as application, just use "Cryptor.mdb".
        mFilename = Filename
        mcnn = New DataConnection(New OleDbFilenameInfo(Filename, Password))
    End Sub

    ''' <summary>
    ''' Opens a separate, short-lived connection with the same settings as the server constructor
    ''' and returns its state. Any exception while connecting is reported as False instead of being
    ''' thrown.
    ''' </summary>
    Public Shared Function TestConnection(ByVal Server As String) As Boolean
        Try
            Dim cnnTest As New DataConnection(Server, "Cryptor", My.Settings.CryptorUser, My.Settings.CryptorPassword, 5)
            While cnnTest.SQLConnecting
                System.Threading.Thread.Sleep(500)
            End While
            Dim b As Boolean = cnnTest.SQLConnectionOK
            cnnTest.Dispose()
            cnnTest = Nothing
            Return b
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub LoadData()
        ' A fresh DataSet drops every table loaded earlier, so the Info tables are rebuilt rather
        ' than cleared on a reload.
        mds = New DataSet
        LoadProfiles()
        LoadProfilesInfo()
        LoadGroups()
        LoadGroupProfiles()
        LoadGroupsInfo()
    End Sub

    ''' <summary>
    ''' Copies profiles from an older database file into Profiles, skipping any RecID that already
    ''' exists, so running it twice adds nothing new the second time. CloneRow reads every current
    ''' Profiles column from the source, so the old table must have all of them. The added rows are
    ''' saved by UpdateProfiles at the end.
    ''' </summary>
    Public Sub ImportProfilesFromOldVersion(ByVal FromFilename As String, ByVal Password As String)
        Dim cnn As DataConnection
        Dim cmdSrc As DataCommand
        Dim ds As New DataSet
        cnn = New DataConnection(New OleDbFilenameInfo(FromFilename, Password))
        cmdSrc = cnn.CreateCommand
        cmdSrc.CommandText = "SELECT * FROM Profiles ORDER BY FName, LName"
        Dim da As New DataAdapter(cnn.Client)
        da.SelectCommand = cmdSrc
        da.Fill(ds, "Profiles")
        ' The source connection is closed once the rows are in the local DataSet; the loop below
        ' reads only that copy.
        cnn.Dispose()
        Dim dt As DataTable = ds.Tables("Profiles")
        Dim rowSrc As DataRow
        For Each rowSrc In dt.Rows
            ' A RecID missing from the loaded Profiles table gives an empty result, and only then
            ' is the row copied.
            If mds.Tables("Profiles").Select("RecID = '" & rowSrc("RecID").ToString & "'", "").Length <= 0 Then
                Dim rowDest As DataRow = CloneRow(rowSrc, mds.Tables("Profiles"))
                mds.Tables("Profiles").Rows.Add(rowDest)
            End If
        Next
        UpdateProfiles()
    End Sub

#Region " Load Data "
    ''' <summary>
    ''' Fills Profiles and builds the adapter's insert, update and delete commands. The commands are
    ''' built from the columns of the filled table, so Fill must come first.
    ''' </summary>
    Private Sub LoadProfiles()
        Dim cmd As DataCommand = mcnn.CreateCommand

        cmd.CommandText = "SELECT * FROM Profiles ORDER BY FName, LName"
        mdaP = New DataAdapter(mcnn.Client)
        mdaP.SelectCommand = cmd
        mdaP.Fill(mds, "Profiles")

        Dim dt As DataTable = mds.Tables("Profiles")
        cmd = mcnn.CreateCommand
        cmd.CommandType = CommandType.Text
        ' Creates one parameter for each column of the filled table; the WHERE clauses below
        ' depend on a parameter named @RecID being among them.
        cmd.Parameters.MakeParametersForAllFields(dt, "")

        cmd.CommandText = cmd.MakeInsertString(dt, "Profiles", "")
        mdaP.InsertCommand = cmd

        cmd = mcnn.CreateCommand
        cmd.Parameters.MakeParametersForAllFields(dt, "")

        cmd.CommandText = cmd.MakeUpdateString(dt, "Profiles", "")
        ' The generated update string has no row filter, so this clause limits each update to the
        ' row with the matching RecID.
        cmd.CommandText &= " WHERE RecID = @RecID"
        mdaP.UpdateCommand = cmd

        cmd = mcnn.CreateCommand
        cmd.Parameters.MakeParametersForAllFields(dt, "")
        cmd.CommandText = "DELETE FROM Profiles WHERE RecID = @RecID"
        mdaP.DeleteCommand = cmd
    End Sub

    Public Sub LoadProfilesInfo()
        ' Emptied before refilling so a second call does not append the same rows again.
        If Not mds.Tables("ProfilesInfo") Is Nothing Then
            mds.Tables("ProfilesInfo").Clear()
        End If

        Dim cmdInfo As DataCommand = mcnn.CreateCommand
        ' Name is built from first and last name. Public is bracketed because it is a reserved
        ' word in SQL.
        cmdInfo.CommandText = "SELECT RecID, FName + ' ' + LName AS Name, Organization, " &
                                  "Title, Phone, Email, Gender, KeyDate, ModifiedDate, " &
                                  "IsPrivate, [Public], Private " &
                              "FROM Profiles ORDER BY FName, LName"
        Dim daNew As New DataAdapter(mcnn.Client) With {.SelectCommand = cmdInfo}
        daNew.Fill(mds, "ProfilesInfo")
    End Sub

    Public Sub LoadGroups()
        mdaG = New DataAdapter(mcnn.Client)
        ' The adapter must exist before DBTools.LoadData is called, because the same object is
        ' later used by UpdateGroups.
        DBTools.LoadData(mcnn, mds, mdaG, "Groups", "Groups", "GroupID", "", "GroupName", True, True, True, "")
    End Sub

    Public Sub LoadGroupProfiles()
        mdaGP = New DataAdapter(mcnn.Client)
        DBTools.LoadData(mcnn, mds, mdaGP, "GroupProfiles", "GroupProfiles", "GroupProfileID", "", "", True, True, True, "")
    End Sub

    Public Sub LoadGroupsInfo()
        If Not mds.Tables("GroupsInfo") Is Nothing Then
            mds.Tables("GroupsInfo").Clear()
        End If

        Dim cmdInfo As DataCommand = mcnn.CreateCommand
        ' Joins each membership to its group and its profile, giving one row per profile in each
        ' group; a group with no members does not appear.
        cmdInfo.CommandText = "select G.GroupID, G.GroupName, GP.GroupProfileID, GP.ProfileID, " &
                                                 "FName + ' ' + LName as Name, P.* " &
                              "from Groups G, GroupProfiles GP, Profiles P " &
                              "where(G.GroupID = GP.GroupID And P.RecID = GP.ProfileID)"
        Dim daNew As New DataAdapter(mcnn.Client) With {.SelectCommand = cmdInfo}
        daNew.Fill(mds, "GroupsInfo")
    End Sub
#End Region

#Region " Profiles "
    ''' <summary>
    ''' The row should come from ProfilesDataTable.NewRow so its columns match; it is saved at once.
    ''' </summary>
    Public Sub AddProfile(ByVal Row As DataRow)
        mds.Tables("Profiles").Rows.Add(Row)
        UpdateProfiles()
    End Sub

    Public Function DeleteProfile(ByVal RecID As Guid) As Short
        ' The RecID must be loaded: GetProfileRow returns Nothing for an unknown ID, and Delete on
        ' Nothing throws. The result is always 1.
        GetProfileRow(RecID).Delete()
        UpdateProfiles()
        Return 1
    End Function

    ''' <summary>
    ''' Marks every listed row as deleted, then saves them all in one Update. If one ID is missing,
    ''' the exception comes before UpdateProfiles and the earlier rows stay marked but unsaved.
    ''' </summary>
    Public Function DeleteProfile(ByVal RecIDs() As Guid) As Short
        Dim Deleted As Short = 0
        Dim RecID As Guid
        For Each RecID In RecIDs
            GetProfileRow(RecID).Delete()
            Deleted += 1
        Next
        UpdateProfiles()
        Return Deleted
    End Function

    Public Sub UpdateProfiles()
        ' Sends every pending insert, change and delete in Profiles to the database through the
        ' commands built in LoadProfiles.
        mdaP.Update(mds.Tables("Profiles"))
        RaiseEvent ProfilesUpdated(Me, New EventArgs)
    End Sub
#End Region

#Region " Groups "
    Public Sub AddGroups(ByVal Row As DataRow)
        mds.Tables("Groups").Rows.Add(Row)
        UpdateGroups()
    End Sub

    Public Sub DeleteGroup(ByVal GroupID As Guid)
        ' The GUID is compared as its string form inside quotes. Only Groups rows are removed;
        ' memberships are removed separately through DeleteGroupProfiles.
        Dim Rows() As DataRow = GroupsDataTable.Select("GroupID = '" & GroupID.ToString & "'", "")
        For Each row As DataRow In Rows
            row.Delete()
        Next
        UpdateGroups()
    End Sub

    Public Sub UpdateGroups()
        mdaG.Update(mds.Tables("Groups"))
        RaiseEvent GroupsUpdated(Me, New EventArgs)
    End Sub
#End Region

#Region " GroupProfiles "
    Public Sub AddGroupProfile(ByVal Row As DataRow)
        mds.Tables("GroupProfiles").Rows.Add(Row)
        UpdateGroupProfiles()
    End Sub

    Public Sub DeleteGroupProfiles(ByVal GroupID As Guid)
        ' Removes every membership of the group, whatever the profile.
        Dim Rows() As DataRow = GroupProfilesDataTable.Select("GroupID = '" & GroupID.ToString & "'", "")
        For Each row As DataRow In Rows
            row.Delete()
        Next
        UpdateGroupProfiles()
    End Sub

    Public Sub DeleteGroupProfile(ByVal GroupID As Guid, ByVal ProfileID As Guid)
        ' Removes only the one group and profile pairing. If no row matches, nothing is deleted,
        ' but the save and the event still run.
        Dim Rows() As DataRow = GroupProfilesDataTable.Select("GroupID = '" & GroupID.ToString & "' and " &
                                                              "ProfileID = '" & ProfileID.ToString & "'", "")
        For Each row As DataRow In Rows
            row.Delete()
        Next
        UpdateGroupProfiles()
    End Sub

    Public Sub UpdateGroupProfiles()
        mdaGP.Update(mds.Tables("GroupProfiles"))
        RaiseEvent GroupProfilesUpdated(Me, New EventArgs)
    End Sub
#End Region

#Region " Locators "
    ''' <summary>
    ''' Returns the first match, or Nothing when the RecID is not loaded.
    ''' </summary>
    Public Function GetProfileRow(ByVal RecID As Guid) As DataRow
        Dim Rows() As DataRow = mds.Tables("Profiles").Select("RecID = '" & RecID.ToString & "'")
        If Rows.Length > 0 Then
            Return Rows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' String overload. Callers passing an Object, as SyncProfile does, reach this one or the Guid
    ''' overload at run time, depending on the value's actual type.
    ''' </summary>
    Public Function GetProfileRow(ByVal RecID As String) As DataRow
        Dim Rows() As DataRow = mds.Tables("Profiles").Select("RecID = '" & RecID & "'")
        If Rows.Length > 0 Then
            Return Rows(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GetGroupRow(ByVal GroupName As String) As DataRow
        ' Single quotes are doubled so that a name containing an apostrophe still forms a valid
        ' filter expression.
        Dim Rows() As DataRow = mds.Tables("Groups").Select("GroupName = '" & Replace(GroupName, "'", "''") & "'")
        If Rows.Length > 0 Then
            Return Rows(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GroupNameExists(ByVal GroupName As String) As Boolean
        Return mds.Tables("Groups").Select("GroupName = '" & Replace(GroupName, "'", "''") & "'").Length > 0
    End Function
#End Region

#Region " Profile Sync "
    ''' <summary>
    ''' Merges an incoming profile by ModifiedDate. If the incoming date is later, the stored row's
    ''' identity fields are overwritten; if it is earlier or equal, the stored row is returned
    ''' unchanged. For example, incoming and stored dates that are the same return the stored row
    ''' with nothing saved. An unknown RecID adds a new row, which is then filled and saved like a
    ''' newer one.
    ''' </summary>
    Public Function SyncProfile(ByVal NewRow As DataRow) As DataRow
        Dim OldRow As DataRow = GetProfileRow(NewRow.Item("RecID"))
        Dim CreateNewProfile As Boolean = False
        If Not OldRow Is Nothing Then
            Select Case Date.Compare(CDate(NewRow.Item("ModifiedDate")), CDate(OldRow.Item("ModifiedDate")))
                Case 1
                    ' New row is more recent than old row.
                    CreateNewProfile = True
                Case -1
                    ' Old row is more recent than new row.
                    Return OldRow
                Case 0
                    ' Same modified date, so return OldRow with no changes to OldRow.
                    Return OldRow
            End Select
        Else
            ' Create a new row.
            OldRow = mds.Tables("Profiles").NewRow
            OldRow.Item("RecID") = NewRow.Item("RecID")
            OldRow.Item("KeyDate") = NewRow.Item("KeyDate")
            ' A new row never takes the incoming Private value and is always marked as not
            ' private.
            OldRow.Item("IsPrivate") = False
            ' Public is copied only when the row is created; a later, newer incoming profile does
            ' not overwrite it.
            OldRow.Item("Public") = NewRow.Item("Public")
            mds.Tables("Profiles").Rows.Add(OldRow)
            CreateNewProfile = True
        End If

        If CreateNewProfile Then
            ' Change the public and identification parts to the new key.
            OldRow.Item("FName") = NewRow.Item("FName")
            OldRow.Item("LName") = NewRow.Item("LName")
            OldRow.Item("Organization") = NewRow.Item("Organization")
            OldRow.Item("Title") = NewRow.Item("Title")
            OldRow.Item("Phone") = NewRow.Item("Phone")
            OldRow.Item("Email") = NewRow.Item("Email")
            OldRow.Item("Gender") = NewRow.Item("Gender")
            OldRow.Item("ModifiedDate") = NewRow.Item("ModifiedDate")
            ' Saves at once, so importing many rows issues one database update for each changed
            ' row.
            UpdateProfiles()
            Return OldRow
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Expects tab-separated fields in a fixed order, with at least 12 fields, since index 11 is
    ''' read; index 10 is skipped. Field 9 must be a Long produced by DateTime.ToBinary. The row is
    ''' detached, which suits passing it to SyncProfile.
    ''' </summary>
    Public Function MakeProfileRowFromTabbedString(ByVal ProfileString As String) As DataRow
        Dim NewRow As DataRow = mds.Tables("Profiles").NewRow
        Dim S() As String = Split(ProfileString, vbTab)
        NewRow.Item("RecID") = S(0)
        NewRow.Item("FName") = S(1)
        NewRow.Item("LName") = S(2)
        NewRow.Item("Organization") = S(3)
        NewRow.Item("Title") = S(4)
        NewRow.Item("Phone") = S(5)
        NewRow.Item("Email") = S(6)
        NewRow.Item("Gender") = S(7)
        NewRow.Item("KeyDate") = S(8)
        NewRow.Item("ModifiedDate") = DateTime.FromBinary(CLng(S(9)))
        NewRow.Item("IsPrivate") = False
        NewRow.Item("Public") = S(11)
        Return NewRow
    End Function
#End Region

#Region " Import / Export "
    Public Function ExportProfile(ByVal RecID As Guid, ByVal Filename As String, Optional ByVal PrivateKey As Boolean = False) As Short
        ' The table name depends on the connection type: a server connection reads PriroVex and a
        ' file connection reads Profiles.
        Dim dst As String = IIf(mServer <> "", "PriroVex", "Profiles")
        Dim srcRow As DataRow = GetProfileRow(RecID)

        ' Create a dataset and use it to write XML with a schema.
        Dim dsDest As New DataSet
        Dim cmd As DataCommand = mcnn.CreateCommand
        Dim da As New DataAdapter(mcnn.Client)
        ' WHERE 0=1 returns no rows but still gives the table its column schema, which CloneRow
        ' needs.
        cmd.CommandText = "SELECT * FROM " & dst & " WHERE 0=1"
        da.SelectCommand = cmd
        da.Fill(dsDest, "Profiles")
        Dim destRow As DataRow = CloneRow(srcRow, dsDest.Tables("Profiles"))
        dsDest.Tables("Profiles").Rows.Add(destRow)
        ' Unless PrivateKey is True, the export leaves out the private part and clears the
        ' IsPrivate flag.
        If Not PrivateKey Then
            destRow.Item("IsPrivate") = False
            destRow.Item("Private") = DBNull.Value
        End If
        ' Writing the schema with the data lets ImportProfile read the file back with typed
        ' columns and a table named Profiles.
        dsDest.Tables("Profiles").WriteXml(Filename, XmlWriteMode.WriteSchema)
        ' One source row is cloned, so the result is 1.
        Return dsDest.Tables("Profiles").Rows.Count
    End Function

    ''' <summary>
    ''' Each item in RecIDs must be a Guid that is already loaded. All rows go into a single file,
    ''' and this method always reads the Profiles table schema, whatever the connection type.
    ''' </summary>
    Public Function ExportProfiles(ByVal RecIDs As Collection, ByVal Filename As String, Optional ByVal PrivateKey As Boolean = False) As Short
        Dim srcRow As DataRow
        Dim RecID As Guid

        ' Create a dataset and use it to write XML with a schema.
        Dim dsDest As New DataSet
        Dim cmd As DataCommand = mcnn.CreateCommand
        Dim da As New DataAdapter(mcnn.Client)
        cmd.CommandText = "SELECT * FROM Profiles WHERE 0=1"
        da.SelectCommand = cmd
        da.Fill(dsDest, "Profiles")
        For Each RecID In RecIDs
            srcRow = GetProfileRow(RecID)
            Dim destRow As DataRow = CloneRow(srcRow, dsDest.Tables("Profiles"))
            dsDest.Tables("Profiles").Rows.Add(destRow)
            If Not PrivateKey Then
                destRow.Item("IsPrivate") = False
                destRow.Item("Private") = DBNull.Value
            End If
        Next
        dsDest.Tables("Profiles").WriteXml(Filename, XmlWriteMode.WriteSchema)
        Return dsDest.Tables("Profiles").Rows.Count
    End Function

    ''' <summary>
    ''' Copies by the destination table's column names: extra source columns are ignored, and a
    ''' destination column missing from the source throws. The new row is returned detached; the
    ''' caller adds it.
    ''' </summary>
    Private Function CloneRow(ByVal Row As DataRow, ByVal dt As DataTable) As DataRow
        Dim destRow As DataRow = dt.NewRow
        Dim col As DataColumn
        For Each col In dt.Columns
            destRow.Item(col.ColumnName) = Row.Item(col.ColumnName)
        Next
        Return destRow
    End Function

    ''' <summary>
    ''' The file must contain a table named Profiles, as written by ExportProfile or ExportProfiles.
    ''' The count returned is the number of rows read, not the number SyncProfile actually changed.
    ''' </summary>
    Public Function ImportProfile(ByVal Filename As String) As Short
        Dim ds As New DataSet
        ds.ReadXml(Filename)
        Dim row As DataRow
        Dim n As Short = 0
        For Each row In ds.Tables("Profiles").Rows
            ' A detached copy in the same schema is handed to SyncProfile, which only reads from
            ' it.
            Dim NewRow As DataRow = CloneRow(row, ds.Tables("Profiles"))
            SyncProfile(NewRow)
            n += 1
        Next
        Return n
    End Function
#End Region

#Region " Related Data Table Info Used By DataGrids "
    ''' <summary>
    ''' Returns Nothing both when no row matches and when more than one does.
    ''' </summary>
    Public Function GetProfileInfoRow(ByVal RecID As Guid) As DataRow
        Dim Rows() As DataRow = ProfilesInfoDataTable.Select("RecID = '" & RecID.ToString & "'", "")
        If Rows.Length = 1 Then
            Return Rows(0)
        Else
            Return Nothing
        End If
    End Function
#End Region

    ''' <summary>
    ''' Raised after each save of Profiles, including the saves made inside AddProfile,
    ''' DeleteProfile and SyncProfile.
    ''' </summary>
    Public Event ProfilesUpdated(ByVal sender As Object, ByVal e As EventArgs)
    Public Event GroupsUpdated(ByVal sender As Object, ByVal e As EventArgs)
    Public Event GroupProfilesUpdated(ByVal sender As Object, ByVal e As EventArgs)
End Class
