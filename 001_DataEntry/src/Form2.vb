' Shows each provider and its data-entry files in a tree, and hosts one record editor and an
' export panel beside it. The providers dataset from the data folder gives one root node per
' provider for each enabled project (Inpatient, Outpatient, ASC). Each root has a child node for
' every matching .dat file, and every node's Tag is an EntryNodeTag. The focused node and whether
' mRecords is open decide in SetMenus which commands are enabled. Those commands lead to OpenFile,
' StartNewFile (through a StartNew popup and its Add event) and ExportFile, which encrypts the
' export, deletes the plain copy and shows counts and a link to the output folder.
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports System.IO

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference data loaded once in InitControl and passed to every EntryRecords.LoadRecords call.
    ''' </summary>
    Private mRefData As ReferrenceData.ReferrenceDataSet
    ''' <summary>
    ''' Providers dataset for the current data folder; it is the source of the tree's rows and is
    ''' replaced by OpenProviders, and Import and ExportFile also use it.
    ''' </summary>
    Private mProvData As ProvidersDataSet
    ''' <summary>
    ''' The record editor now open, or Nothing. SetMenus locks most commands while it is set, and
    ''' its CloseRequested event leads to CloseFile.
    ''' </summary>
    Private WithEvents mRecords As EntryRecords
    ''' <summary>
    ''' StartNew control that exists only while an add popup is open; its Add and Cancelled events
    ''' close the popup.
    ''' </summary>
    Private WithEvents mStartNew As StartNew

    Friend WithEvents panFiles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents trlFiles As DevExpress.XtraTreeList.TreeList
    Friend WithEvents butFileImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents panRecords As System.Windows.Forms.Panel
    Friend WithEvents edtFile As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents popconAdd As PopupContainerControl
    Friend WithEvents edtProv As RepositoryItemPopupContainerEdit
    Friend WithEvents butFileAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butFileOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popcon As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents butFileExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents panExport As PanelControl
    Friend WithEvents progExport As ProgressBarControl
    Friend WithEvents panCounts As PanelControl
    Friend WithEvents lblLines As Label
    Friend WithEvents lblRecords As Label
    Friend WithEvents lblLink As LinkLabel
    Friend WithEvents lblText As Label
    Friend WithEvents panUpload As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFilename As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClose As SimpleButton

    ''' <summary>
    ''' Tag stored on every tree node. TagType tells provider roots from file children, ProviderNode
    ''' points to the root for both kinds, and FileNode is set only on file nodes.
    ''' </summary>
    Public Class EntryNodeTag
        Public Property ProviderNode As TreeListNode
        Public Property FileNode As TreeListNode
        Public Property TagType As EntryNodeTagType
        Public Property ProviderRow As DataRow
        ''' <summary>
        ''' Created for every tag, but ParseFilename runs only in the file-node constructor, so
        ''' FileParts members carry data only on file nodes.
        ''' </summary>
        Public Property FileParts As New ParseDataEntryFile
        Public Property ProviderID As Short
        Public Property LongName As String
        Public Property Project As EntryDataSet.DataProject
        Public Property ProjectAbbrev As String
        Public Enum EntryNodeTagType
            ProviderNode = 1
            FileNode = 2
        End Enum
        ''' <summary>
        ''' ProviderID is converted from the row value to Short. A project other than the three
        ''' cases leaves ProjectAbbrev as Nothing.
        ''' </summary>
        Public Sub New(Row As DataRow, DataProject As EntryDataSet.DataProject)
            'for provider nodes
            TagType = EntryNodeTagType.ProviderNode
            ProviderRow = Row
            ProviderID = ProviderRow.Item("ProviderID")
            LongName = ProviderRow.Item("LongName")
            Project = DataProject
            Select Case DataProject
                Case EntryDataSet.DataProject.Inpatient
                    ProjectAbbrev = "IP"
                Case EntryDataSet.DataProject.Outpatient
                    ProjectAbbrev = "OP"
                Case EntryDataSet.DataProject.ASC
                    ProjectAbbrev = "AS"
            End Select
        End Sub
        ''' <summary>
        ''' Same fields as the provider constructor, plus the full file path parsed into FileParts
        ''' for the node caption, sorting and export.
        ''' </summary>
        Public Sub New(Row As DataRow, DataProject As EntryDataSet.DataProject, Path As String)
            'for year-month nodes
            TagType = EntryNodeTagType.FileNode
            ProviderRow = Row
            ProviderID = ProviderRow.Item("ProviderID")
            LongName = ProviderRow.Item("LongName")
            Project = DataProject
            Select Case DataProject
                Case EntryDataSet.DataProject.Inpatient
                    ProjectAbbrev = "IP"
                Case EntryDataSet.DataProject.Outpatient
                    ProjectAbbrev = "OP"
                Case EntryDataSet.DataProject.ASC
                    ProjectAbbrev = "AS"
            End Select
            FileParts.ParseFilename(Path)
        End Sub
    End Class

    ''' <summary>
    ''' Nothing happens if the dialog is cancelled. mProvData.Import returns the imported provider's
    ''' row, and each project flagged on that row gets a new or updated root. The unbound-load pair
    ''' makes the tree redraw once after all additions.
    ''' </summary>
    Private Sub Import()
        Dim OpenFileDialog As New OpenFileDialog
        Dim FilterFiles As New FileDialogFilter("Data Entry Provider File", "*.dep")

        OpenFileDialog.Filter = FilterFiles.ToString
        OpenFileDialog.Multiselect = False
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            Dim Row As DataRow = mProvData.Import(OpenFileDialog.FileName)
            Dim Inpatient As Boolean = Row.Item("Inpatient")
            Dim Outpatient As Boolean = Row.Item("Outpatient")
            Dim ASC As Boolean = Row.Item("ASC")

            trlFiles.BeginUnboundLoad()
            If Inpatient Then ImportProject(Row, EntryDataSet.DataProject.Inpatient)
            If Outpatient Then ImportProject(Row, EntryDataSet.DataProject.Outpatient)
            If ASC Then ImportProject(Row, EntryDataSet.DataProject.ASC)
            trlFiles.EndUnboundLoad()
            trlFiles.BestFitColumns()
            MessageBox.Show("Provider info imported", "Import Complete", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' A root that already exists for this provider and project keeps its file children; only the
    ''' LongName in its tag and its "LongName - Project" caption change. Otherwise a new root is
    ''' built with its files and expanded.
    ''' </summary>
    Private Sub ImportProject(Row As DataRow, Project As EntryDataSet.DataProject)
        Dim Tag As EntryNodeTag = Nothing
        Dim Node As TreeListNode = GetExistingProviderNode(Row, Project)

        If Node Is Nothing Then
            AddProviderNode(Row, Project).ExpandAll()
        Else
            If Node Is Nothing Then Return
            Tag = CType(Node.Tag, EntryNodeTag)
            Tag.LongName = Row.Item("LongName")
            Node.SetValue(0, Tag.LongName & " - " & Tag.Project.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Searches only top-level nodes, which are all provider roots, and returns the first one whose
    ''' ProviderID and Project both match.
    ''' </summary>
    Private Function GetExistingProviderNode(Row As DataRow, Project As EntryDataSet.DataProject) As TreeListNode
        For Each Node As TreeListNode In trlFiles.Nodes
            Dim Tag As EntryNodeTag = CType(Node.Tag, EntryNodeTag)
            If Tag.ProviderID = Row.Item("ProviderID") And Tag.Project = Project Then
                Return Node
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clears and rebuilds the whole tree, so a provider flagged for all three projects gets three
    ''' roots.
    ''' </summary>
    Private Sub LoadProvidersTree()
        Dim row As DataRow
        Dim Inpatient As Boolean = False
        Dim Outpatient As Boolean = False
        Dim ASC As Boolean

        trlFiles.Nodes.Clear()

        For Each row In mProvData.ProvidersDataTable.Rows
            Inpatient = row.Item("Inpatient")
            Outpatient = row.Item("Outpatient")
            ASC = row.Item("ASC")

            If Inpatient Then AddProviderNode(row, EntryDataSet.DataProject.Inpatient)
            If Outpatient Then AddProviderNode(row, EntryDataSet.DataProject.Outpatient)
            If ASC Then AddProviderNode(row, EntryDataSet.DataProject.ASC)

        Next
        trlFiles.ExpandAll()
    End Sub

    ''' <summary>
    ''' The result is returned by assigning to the function name. Files are found with a pattern
    ''' built from the ProviderID padded to three digits and the project abbreviation: for ID 7 and
    ''' Outpatient it is "(007)*OP*.dat" in My.Settings.DataFolder.
    ''' </summary>
    Private Function AddProviderNode(Row As DataRow, DataProject As EntryDataSet.DataProject) As TreeListNode
        Dim Project, Entry As String
        Select Case DataProject
            Case EntryDataSet.DataProject.Inpatient
                Project = "IP"
            Case EntryDataSet.DataProject.Outpatient
                Project = "OP"
            Case EntryDataSet.DataProject.ASC
                Project = "AS"
        End Select
        Dim Tag As New EntryNodeTag(Row, DataProject)
        AddProviderNode = trlFiles.AppendNode(Nothing, -1, Tag)
        AddProviderNode.SetValue(0, Row.Item("LongName") & " - " & DataProject.ToString)
        Tag.ProviderNode = AddProviderNode
        For Each Entry In System.IO.Directory.GetFiles(My.Settings.DataFolder, "(" & Row.Item("ProviderID").ToString.PadLeft(3, "0") & ")*" & Project & "*.dat")
            ' Index of the last path separator, or -1 if there is none, in which case the
            ' Substring starts at 0 and keeps the whole string. For "C:\Data\(007)x OP.dat" the
            ' raw filename is "(007)x OP.dat".
            Dim DelimBegin As Short = Entry.LastIndexOfAny("\/")
            Dim RawFilename As String = Entry.Substring(DelimBegin + 1, Entry.Length - DelimBegin - 1)
            ' Names shorter than 15 characters, counting the "(NNN)" prefix and ".dat", get no
            ' node.
            If RawFilename.Length >= 15 Then
                AddFileNode(Tag, Entry)
            End If
        Next
    End Function

    ''' <summary>
    ''' Appends a child under the root held in RootTag and copies ProviderNode into the new tag, so
    ''' later code can reach the root from a file node. The caption comes from the parsed file name.
    ''' </summary>
    Private Function AddFileNode(RootTag As EntryNodeTag, FullFilename As String) As TreeListNode
        Dim Tag As New EntryNodeTag(RootTag.ProviderRow, RootTag.Project, FullFilename)
        AddFileNode = trlFiles.AppendNode(Nothing, RootTag.ProviderNode, Tag)
        Tag.ProviderNode = RootTag.ProviderNode
        Tag.FileNode = AddFileNode

        AddFileNode.SetValue(0, Tag.FileParts.FileNodeText)
    End Function

    ''' <summary>
    ''' Node may be a provider or a file node. NodeTag resolves to the root's tag, so the new file
    ''' node always goes under the provider root.
    ''' </summary>
    Private Sub StartNewFile(Node As TreeListNode, Year As Short, Month As Short)
        Dim NodeTag As EntryNodeTag
        Dim ProviderTag As EntryNodeTag = CType(Node.Tag, EntryNodeTag)

        If ProviderTag.TagType = EntryNodeTag.EntryNodeTagType.ProviderNode Then
            NodeTag = ProviderTag
        ElseIf ProviderTag.TagType = EntryNodeTag.EntryNodeTagType.FileNode Then
            NodeTag = ProviderTag.ProviderNode.Tag
        End If

        Dim EntryDataSet As New EntryDataSet(":S[s3hRD/yd.")
        ' If the dataset reports failure, nothing is added and no editor opens. On success its
        ' Filename becomes the path of the new file node.
        If Not EntryDataSet.StartNewFile(ProviderTag.ProviderRow.Item("ProviderID"), ProviderTag.ProviderRow.Item("LongName"), ProviderTag.Project, Year, Month) Then Return

        Dim FileNode As TreeListNode = AddFileNode(NodeTag, EntryDataSet.Filename)

        ' Focusing the new node raises FocusedNodeChanged, which runs SetMenus.
        trlFiles.FocusedNode = FileNode
        NodeTag.ProviderNode.ExpandAll()
        panRecords.BringToFront()
        panRecords.Visible = True
        ' The earlier editor is disposed before it is replaced, so only one EntryRecords stays in
        ' panRecords.
        If mRecords IsNot Nothing Then
            mRecords.Dispose()
            mRecords = Nothing
        End If
        mRecords = New EntryRecords
        ' Places the editor just right of the file panel.
        mRecords.Location = New System.Drawing.Point(panFiles.Left + panFiles.Width, 0)
        panRecords.Controls.Add(mRecords)
        mRecords.BringToFront()
        ' Loads from the in-memory dataset just created rather than reopening the file from disk.
        mRecords.LoadRecords(EntryDataSet, mRefData)
        mRecords.Tag = ProviderTag
        ' Brings the file panel back in front of panRecords after the editor is added.
        panFiles.BringToFront()
        ' mRecords is now set, so SetMenus locks the file commands until the editor is closed.
        Me.SetMenus()
    End Sub

    ''' <summary>
    ''' Opens the file at the tag's parsed path in a fresh editor. The tag is stored on the editor
    ''' so ExportFile can tell, by reference, whether the file it is asked to export is the open
    ''' one.
    ''' </summary>
    Private Sub OpenFile(Tag As EntryNodeTag)
        panRecords.BringToFront()
        panRecords.Visible = True
        If mRecords IsNot Nothing Then
            mRecords.Dispose()
            mRecords = Nothing
        End If
        mRecords = New EntryRecords
        mRecords.Location = New System.Drawing.Point(panFiles.Left + panFiles.Width, 0)
        panRecords.Controls.Add(mRecords)
        mRecords.BringToFront()
        mRecords.LoadRecords(Tag.FileParts.FullFilename, mRefData)
        mRecords.Tag = Tag
        panFiles.BringToFront()
        Me.SetMenus()
    End Sub

    ''' <summary>
    ''' Reached from the editor's CloseRequested event. Clearing mRecords before SetMenus unlocks
    ''' the commands.
    ''' </summary>
    Private Sub CloseFile()
        mRecords.Dispose()
        mRecords = Nothing
        Me.SetMenus()
    End Sub

    ''' <summary>
    ''' Refuses to export the open file and asks for confirmation. It then writes the export,
    ''' encrypts it when it has records, deletes the unencrypted output and shows the counts with a
    ''' link to the folder.
    ''' </summary>
    Private Sub ExportFile(Tag As EntryNodeTag)
        If mRecords IsNot Nothing Then
            ' Reference comparison: it matches only the tag object that OpenFile stored.
            If mRecords.Tag Is Tag Then
                MessageBox.Show("Please close the file before exporting.", "Close File", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If
        ' No is the default button.
        If MessageBox.Show("Are you sure?", "Are You Sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Return

        Dim ExportFilename, EncryptedFilename As String
        Dim ProviderRow As DataRow

        ' Clears the previous export's labels and panels; Refresh paints the export panel before
        ' the long work starts.
        lblText.Text = ""
        lblRecords.Text = ""
        lblLines.Text = ""
        panUpload.Visible = False
        panCounts.Visible = False
        panExport.Visible = True
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        ' Export takes the file path, the providers data and the file's folder; after Export()
        ' runs, ExportFilename, Records and Lines hold the results used below.
        Dim Export As New Export(Tag.FileParts.FullFilename, mProvData, Tag.FileParts.Folder)
        Export.Export()
        ExportFilename = Export.ExportFilename
        ' The encrypted file sits beside the export with ".Encrypted" appended. Splitting at the
        ' last separator gives the folder for the link and the name for the label:
        ' "C:\Out\abc.txt" yields folder "C:\Out" and name "abc.txt.Encrypted".
        EncryptedFilename = ExportFilename & ".Encrypted"
        Dim fullname As String = EncryptedFilename
        Dim DelimBegin As Short = fullname.LastIndexOfAny("\/")
        Dim Filename As String = fullname.Substring(DelimBegin + 1, fullname.Length - DelimBegin - 1)
        Dim Folder As String = fullname.Substring(0, DelimBegin)

        ' Month and year text read by progExport_CustomDisplayText.
        progExport.Tag = Tag.FileParts.MonthLong & " " & Tag.FileParts.YearStr
        lblText.Text = Tag.LongName

        ' "#,###,###" groups thousands, so 1234567 shows as "1,234,567"; zero shows as an empty
        ' string because every digit is optional.
        lblRecords.Text = Format(Export.Records, "#,###,###")
        lblLines.Text = Format(Export.Lines, "#,###,###")
        panCounts.Visible = True
        ' Encryption runs only when the export has records; a blank export gets a message, and no
        ' link or upload panel.
        If Export.Records > 0 Then
            mProvData.LoadProfiles()
            ' The first profile row is passed to CryptFile together with CryptRow. CryptRow takes
            ' the table's schema through NewRow, and is filled but never added to the table.
            Dim ProfileRow As DataRow = mProvData.ProfilesDataTable.Rows(0)
            Dim CryptRow As DataRow = mProvData.ProfilesDataTable.NewRow
            ProviderRow = mProvData.GetProviderRow(Tag.ProviderID)
            Dim dtNow As DateTime = Now
            ' The key record ID and the public and private keys come from the provider row; the
            ' other columns are fixed values or the current time.
            CryptRow.Item("RecID") = ProviderRow.Item("DataEntryKeyRecID")
            CryptRow.Item("FName") = "Data Entry"
            CryptRow.Item("LName") = ProviderRow.Item("ProviderID")
            CryptRow.Item("Organization") = ProviderRow.Item("LongName")
            CryptRow.Item("Title") = "Data Entry"
            CryptRow.Item("Phone") = ""
            CryptRow.Item("Email") = ""
            CryptRow.Item("Gender") = 1
            CryptRow.Item("KeyDate") = dtNow
            CryptRow.Item("ModifiedDate") = dtNow
            CryptRow.Item("IsPrivate") = True
            CryptRow.Item("Public") = ProviderRow.Item("PublicKey")
            CryptRow.Item("Private") = ProviderRow.Item("PrivateKey")
            ' progExport is passed in, and the bar's text reads "Encrypting" with the month and
            ' year set above.
            Dim Crypt As New PriroVex.CryptFile(ProfileRow, CryptRow, EncryptedFilename, ExportFilename, True, progExport)
            Crypt.EncryptFile()

            ' Characters 0 to 3 of the link text become the clickable link, and its LinkData is
            ' the output folder opened by lblLink_LinkClicked. The link of an earlier export is
            ' replaced, since two links may not cover the same characters.
            lblLink.Links.Clear()
            lblLink.Links.Add(New LinkLabel.Link(0, 4, Folder))
            lblFilename.Text = "File name: <b>" & Filename & "</b>"
            panUpload.Visible = True

        Else
            MessageBox.Show("This file is blank.", "Blank File", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' The unencrypted export is deleted whether or not it was encrypted. A failed delete is
        ' ignored and leaves the file in place.
        Try
            File.Delete(ExportFilename)
        Catch

        End Try
        Me.Cursor = Cursors.Default
        ' The close button is enabled only after the export finishes, and btnClose_Click hides the
        ' panel again.
        btnClose.Enabled = True
    End Sub

    Private Sub SetMenus()
        Dim Tag As EntryNodeTag
        Dim EnabledNew, EnabledOpen, EnabledExport, EnabledNewFile As Boolean

        EnabledNew = False
        EnabledOpen = False
        EnabledExport = False
        ' EnabledNewFile is True while an editor is open.
        EnabledNewFile = Not (mRecords Is Nothing)

        ' A provider node allows New, and a file node allows Open and Export. With no focused node
        ' all three stay off.
        If trlFiles.FocusedNode IsNot Nothing Then
            Tag = trlFiles.FocusedNode.Tag
            EnabledNew = Tag.TagType = EntryNodeTag.EntryNodeTagType.ProviderNode
            EnabledOpen = Tag.TagType = EntryNodeTag.EntryNodeTagType.FileNode
            EnabledExport = Tag.TagType = EntryNodeTag.EntryNodeTagType.FileNode
        End If
        ' Add works on a provider or a file node, and like the other commands not while a file
        ' is open.
        butFileAdd.Enabled = (EnabledNew Or EnabledExport) And Not EnabledNewFile
        butFileOpen.Enabled = EnabledOpen And Not EnabledNewFile
        butFileExport.Enabled = EnabledExport And Not EnabledNewFile
        butFileImport.Enabled = Not EnabledNewFile
        butSettings.Enabled = Not EnabledNewFile

        ' The in-place buttons in the tree follow the same lock: edtProv button 0 creates a file,
        ' and edtFile buttons 1 and 0 open and export. Their tooltips say why they are off.
        If EnabledNewFile Then
            'Disable menu buttons
            edtProv.Buttons(0).Enabled = False
            edtProv.Buttons(0).ToolTip = "Close file first"
            edtFile.Buttons(1).Enabled = False
            edtFile.Buttons(1).ToolTip = "Close file first"
            edtFile.Buttons(0).Enabled = False
            edtFile.Buttons(0).ToolTip = "Close file first"
        Else
            edtProv.Buttons(0).Enabled = True
            edtProv.Buttons(0).ToolTip = "Create a new file"
            edtFile.Buttons(1).Enabled = True
            edtFile.Buttons(1).ToolTip = "Open file"
            edtFile.Buttons(0).Enabled = True
            edtFile.Buttons(0).ToolTip = "Export file for submission"

        End If
    End Sub

    ''' <summary>
    ''' InitControl loads providers and reference data before the form first shows.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.InitControl()
    End Sub

    ''' <summary>
    ''' Fits the tree columns once the form is shown.
    ''' </summary>
    Private Sub Form2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        trlFiles.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Acts only while an editor is open. Ctrl+S, N, R and D go to the editor, and the key is
    ''' suppressed so the focused control does not also handle it.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If mRecords IsNot Nothing Then
            Dim SuppressKey As Boolean = False
            If e.Control Then
                ' For letter keys KeyCode is the upper-case character code, so Ctrl+S matches
                ' with or without Shift.
                Select Case Chr(e.KeyCode)
                    Case "S"
                        mRecords.ShortKey(EntryRecord.ShortKeys.Save)
                        SuppressKey = True
                    Case "N"
                        mRecords.ShortKey(EntryRecord.ShortKeys.NewRecord)
                        SuppressKey = True
                    Case "R"
                        mRecords.ShortKey(EntryRecord.ShortKeys.TabToRevs)
                        SuppressKey = True
                    Case "D"
                        mRecords.ShortKey(EntryRecord.ShortKeys.TabToDiags)
                        SuppressKey = True
                End Select
            End If

            If SuppressKey Then
                e.SuppressKeyPress = True
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the "Providers and Submissions" column a different in-place editor for each node type:
    ''' buttons for open and export on file nodes, a popup for adding a file on provider nodes.
    ''' Other columns keep their default editor.
    ''' </summary>
    Private Sub trlFiles_CustomNodeCellEdit(sender As Object, e As GetCustomNodeCellEditEventArgs) Handles trlFiles.CustomNodeCellEdit
        If e.Column.Caption = "Providers and Submissions" Then
            Dim Tag As EntryNodeTag = e.Node.Tag
            If Tag IsNot Nothing Then
                If Tag.TagType = EntryNodeTag.EntryNodeTagType.FileNode Then
                    e.RepositoryItem = edtFile
                End If
                If Tag.TagType = EntryNodeTag.EntryNodeTagType.ProviderNode Then
                    e.RepositoryItem = edtProv
                End If

            End If
        End If
    End Sub


    Private Sub trlFiles_FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs) Handles trlFiles.FocusedNodeChanged
        Me.SetMenus()
    End Sub

    ''' <summary>
    ''' Only file-node pairs are ordered, by SortValue and inverted from the usual rule: in
    ''' ascending order, SortValue 5 against 3 sets Result to -1, so the larger value comes first.
    ''' Any other pair leaves Result unchanged.
    ''' </summary>
    Private Sub trlFiles_CompareNodeValues(sender As Object, e As CompareNodeValuesEventArgs) Handles trlFiles.CompareNodeValues
        Dim Tag1 As EntryNodeTag = e.Node1.Tag
        Dim Tag2 As EntryNodeTag = e.Node2.Tag

        If Tag1.TagType = EntryNodeTag.EntryNodeTagType.FileNode And Tag2.TagType = EntryNodeTag.EntryNodeTagType.FileNode Then
            If Tag1.FileParts.SortValue < Tag2.FileParts.SortValue Then
                e.Result = IIf(e.SortOrder = SortOrder.Ascending, 1, -1)
            ElseIf Tag1.FileParts.SortValue > Tag2.FileParts.SortValue Then
                e.Result = IIf(e.SortOrder = SortOrder.Ascending, -1, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu item and the bar button both run Import.
    ''' </summary>
    Private Sub mnuFileImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles mnuFileImport.ItemClick
        Me.Import()
    End Sub

    Private Sub butImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butFileImport.ItemClick
        Me.Import()
    End Sub

    ''' <summary>
    ''' Assumes the focused node is a file node; SetMenus enables this button only then.
    ''' </summary>
    Private Sub butFileExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butFileExport.ItemClick
        Me.ExportFile(trlFiles.FocusedNode.Tag)
    End Sub

    ''' <summary>
    ''' Opens Settings without reloading providers afterwards, unlike ShowSettings.
    ''' </summary>
    Private Sub mnuSettings_ItemClick(sender As Object, e As ItemClickEventArgs) Handles mnuSettings.ItemClick
        Dim SettingsForm As New Settings
        SettingsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a StartNew for the focused provider inside the in-place popup; QueryCloseUp disposes
    ''' it.
    ''' </summary>
    Private Sub edtProv_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtProv.QueryPopUp
        Dim Tag As EntryNodeTag = trlFiles.FocusedNode.Tag
        mStartNew = New StartNew(Tag.ProviderID, Tag.Project)
        mStartNew.Dock = DockStyle.Fill
        popconAdd.Controls.Add(mStartNew)

    End Sub

    Private Sub edtProv_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtProv.QueryCloseUp
        If mStartNew IsNot Nothing Then
            mStartNew.Dispose()
            mStartNew = Nothing
        End If

    End Sub

    Private Sub mnuFileOpen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles mnuFileOpen.ItemClick
        Me.OpenFile(trlFiles.FocusedNode.Tag)
    End Sub

    Private Sub butFileOpen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butFileOpen.ItemClick
        Me.OpenFile(trlFiles.FocusedNode.Tag)
    End Sub

    ''' <summary>
    ''' The button is identified by its caption, so the captions "Open" and "Export" must match the
    ''' editor's buttons.
    ''' </summary>
    Private Sub edtFile_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edtFile.ButtonPressed
        If e.Button.Caption = "Open" Then
            Me.OpenFile(trlFiles.FocusedNode.Tag)
        ElseIf e.Button.Caption = "Export" Then
            Me.ExportFile(trlFiles.FocusedNode.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Fills the bar popup with a StartNew for the focused node's provider and project;
    ''' popcon_CloseUp disposes it.
    ''' </summary>
    Private Sub butFileAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butFileAdd.ItemClick
        Dim Tag As EntryNodeTag = trlFiles.FocusedNode.Tag
        mStartNew = New StartNew(Tag.ProviderID, Tag.Project)
        mStartNew.Dock = DockStyle.Fill
        popcon.Controls.Add(mStartNew)
    End Sub

    Private Sub popcon_CloseUp(sender As Object, e As EventArgs) Handles popcon.CloseUp
        If mStartNew IsNot Nothing Then
            mStartNew.Dispose()
            mStartNew = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Adds the file under the focused node, then closes whichever popup raised the event: the bar
    ''' popup or the tree's in-place editor.
    ''' </summary>
    Private Sub mStartNew_Add(sender As Object, e As EventArgs) Handles mStartNew.Add
        Me.StartNewFile(trlFiles.FocusedNode, mStartNew.Year, mStartNew.Month)
        If popcon.Visible Then popcon.HidePopup()
        If trlFiles.ActiveEditor IsNot Nothing Then
            trlFiles.ActiveEditor.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Closes the popup without creating anything.
    ''' </summary>
    Private Sub mStartNew_Cancelled(sender As Object, e As EventArgs) Handles mStartNew.Cancelled
        If popcon.Visible Then popcon.HidePopup()
        If trlFiles.ActiveEditor IsNot Nothing Then
            trlFiles.ActiveEditor.Hide()
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        trlFiles.BestFitColumns(True)
    End Sub

    Private Sub mRecords_CloseRequested(sender As Object, e As EventArgs) Handles mRecords.CloseRequested
        Me.CloseFile()
    End Sub

    ''' <summary>
    ''' LinkData is the export folder; it is opened through the shell only if it still exists.
    ''' </summary>
    Private Sub lblLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblLink.LinkClicked
        If System.IO.Directory.Exists(e.Link.LinkData) Then
            System.Diagnostics.Process.Start(e.Link.LinkData)
        End If

    End Sub

    ''' <summary>
    ''' Opens the upload site in the default browser; if launching fails, the user is told to go
    ''' there by hand.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://www.upload-portal.example/uploads/default.aspx")
        Catch ex As Exception
            MessageBox.Show("An error occured trying to navigate to the upload website.  You will have to go to the website manually.")
        End Try

    End Sub

    ''' <summary>
    ''' Appends the bar's current value to the month and year text stored in progExport.Tag.
    ''' </summary>
    Private Sub progExport_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles progExport.CustomDisplayText
        e.DisplayText = "Encrypting " & progExport.Tag & "... " & e.Value
    End Sub

    ''' <summary>
    ''' Hides the export panel and removes the folder link, so a later export starts without it.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        panExport.Visible = False
        btnClose.Enabled = False
        lblLink.Links.Clear()
    End Sub

    Private Sub butSettings_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butSettings.ItemClick
        ShowSettings()
    End Sub

    ''' <summary>
    ''' Opens the help PDF through the shell.
    ''' </summary>
    Private Sub butHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles butHelp.ItemClick
        System.Diagnostics.Process.Start("http://www.provider-help.example/Downloads/UB04DataEntry/UB04DataEntryHelp.pdf")
    End Sub

    ''' <summary>
    ''' Opens the data folder's providers and the Support reference database beside the program,
    ''' fills the tree and sets the menus.
    ''' </summary>
    Private Sub InitControl()
        OpenProviders()
        mRefData = New ReferrenceData.ReferrenceDataSet(Application.StartupPath & "\Support.dat")
        ' Loads the reference tables that the record editors use.
        mRefData.LoadPatientVisitReferences()
        Me.SetMenus()
    End Sub

    ''' <summary>
    ''' Replaces mProvData with the providers file from the current data folder and rebuilds the
    ''' tree from it. It runs at startup and again after Settings chooses a new folder.
    ''' </summary>
    Private Sub OpenProviders()
        mProvData = New ProvidersDataSet(My.Settings.DataFolder & "\providers.dat", "YOUR_PROVIDERS_PASSWORD")
        mProvData.LoadProviders()
        LoadProvidersTree()
    End Sub

    ''' <summary>
    ''' Settings returns OK only when a new data folder was chosen; its providers then fill the tree.
    ''' </summary>
    Private Sub ShowSettings()
        Dim SettingsForm As New Settings
        If SettingsForm.ShowDialog() = DialogResult.OK Then
            OpenProviders()
            Me.SetMenus()
        End If
    End Sub
End Class
