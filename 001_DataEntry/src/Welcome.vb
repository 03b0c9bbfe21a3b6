''' <summary>
''' Runs a setup wizard that chooses or creates a data folder, makes sure a providers.dat file
''' exists there, and can import a provider file. Each Next click checks its page through
''' IsDatabaseValid or IsImportValid, and these checks set the m flags. Entering the finish page
''' calls LoadFinish, which lists one item per step and records each item's index. The first Finish
''' click, labelled Apply, runs Apply. Apply performs the steps in order, marks each item with image
''' 1 or 2 and stops at the first failure. Only full success relabels the button Finish, so that the
''' next click closes the form.
''' </summary>
Public Class Welcome
    ''' <summary>
    ''' Set True only when Apply completes every step; LoadFinish resets it to False.
    ''' </summary>
    Private OK As Boolean
    Private mCreateFolder As Boolean = False
    Private mCopySupport As Boolean = False
    Private mCopyProviders As Boolean = False
    Private mImportProvider As Boolean = False
    ''' <summary>
    ''' Positions of the four summary items as returned by Items.Add in LoadFinish; Apply uses them
    ''' to set each item's icon, so they are only valid after LoadFinish has rebuilt the list.
    ''' </summary>
    Private mFolderIndex As Int16
    Private mSupportIndex As Int16
    Private mProvidersIndex As Int16
    Private mImportIndex As Int16

    Private Sub LoadFinish()
        ' Clearing first means that revisiting the finish page rebuilds exactly four items instead
        ' of appending duplicates; Add returns each new position, so the indices come out as 0, 1,
        ' 2 and 3.
        ilbSettings.Items.Clear()
        Dim idx As Int32 = 0

        If mCreateFolder Then
            idx = ilbSettings.Items.Add("Create folder " & edtDefineFolder.Text, 0)
        Else
            ' The folder shown comes from whichever radio button is checked.
            idx = ilbSettings.Items.Add("Set database folder " & If(radCreate.Checked, edtDefineFolder.Text, edtExistingFolder.Text), 0)
        End If
        mFolderIndex = idx

        If mCopySupport Then
            idx = ilbSettings.Items.Add("Create Support database file", 0)
        Else
            idx = ilbSettings.Items.Add("Support database file exists", 0)
        End If
        mSupportIndex = idx

        If mCopyProviders Then
            idx = ilbSettings.Items.Add("Create Providers database file", 0)
        Else
            idx = ilbSettings.Items.Add("Providers database file exists", 0)
        End If
        mProvidersIndex = idx

        If mImportProvider Then
            idx = ilbSettings.Items.Add("Import provider file " & edtImport.Text, 0)
        Else
            idx = ilbSettings.Items.Add("Do not import a provider file", 0)
        End If
        mImportIndex = idx

        ' Resetting OK and relabelling the button Apply means that returning to this page after a
        ' run requires applying again.
        OK = False
        Wizard.FinishText = "&Apply"
    End Sub

    Private Sub Apply()
        Dim mDataFolderOK As Boolean = False
        Dim mCopySupportOK As Boolean = False
        Dim mCopyProvidersOK As Boolean = False
        Dim mImportProviderOK As Boolean = False
        OK = False

        Dim mFolder As String
        If radCreate.Checked Then
            mFolder = edtDefineFolder.Text
        ElseIf radExisting.Checked Then
            mFolder = edtExistingFolder.Text
        End If

        ' Each step follows the same pattern: the result picks image 1 for success or 2 for
        ' failure, and Refresh draws the icon before the next step starts. A failure exits with
        ' the button still labelled Apply, so the user can retry.
        mDataFolderOK = SetDataFolder(mFolder)
        ilbSettings.Items(mFolderIndex).ImageIndex = IIf(mDataFolderOK, 1, 2)
        ilbSettings.Refresh()
        If Not mDataFolderOK Then Exit Sub

        mCopySupportOK = True
        ilbSettings.Items(mSupportIndex).ImageIndex = IIf(mCopySupportOK, 1, 2)
        ilbSettings.Refresh()
        If Not mCopySupportOK Then Exit Sub

        ' CopyFile copies only when the target is missing, so an existing providers.dat in the
        ' folder is kept as is.
        mCopyProvidersOK = CopyFile(mFolder, "providers.dat")
        ilbSettings.Items(mProvidersIndex).ImageIndex = IIf(mCopyProvidersOK, 1, 2)
        ilbSettings.Refresh()
        If Not mCopyProvidersOK Then Exit Sub

        If mImportProvider Then
            ' Opens the providers file in the chosen folder and loads it. The import counts as
            ' successful when Import returns a non-Nothing result.
            Dim Providers As New ProvidersDataSet(mFolder & "\Providers.dat", "YOUR_PROVIDERS_PASSWORD")
            Providers.LoadProviders()
            If Providers.Import(edtImport.Text) IsNot Nothing Then
                mImportProviderOK = True
            End If
            ilbSettings.Items(mImportIndex).ImageIndex = IIf(mImportProviderOK, 1, 2)
            ilbSettings.Refresh()
        Else
            ' When no import was requested, this step is shown as a success.
            ilbSettings.Items(mImportIndex).ImageIndex = 1
            ilbSettings.Refresh()
        End If

        ' Reached only when every earlier step passed.
        Wizard.FinishText = "&Finish"
        OK = True
    End Sub
    ''' <summary>
    ''' Saves the path to the settings before the folder is checked, so the setting is stored even
    ''' if creating the folder then fails. Returns True when the folder exists or was created; an
    ''' exception is shown to the user and gives False.
    ''' </summary>
    Private Function SetDataFolder(ByVal Path As String) As Boolean
        My.Settings.DataFolder = Path
        My.Settings.Save()

        If Not IO.Directory.Exists(Path) Then
            Try
                IO.Directory.CreateDirectory(Path)
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Return False
            End Try
        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies the file of the same name from the application's startup folder into ToPath, and
    ''' skips the copy when the target already exists. Any exception is shown to the user and gives
    ''' False.
    ''' </summary>
    Private Function CopyFile(ByVal ToPath As String, Filename As String) As Boolean
        Try

            If Not IO.File.Exists(ToPath & "\" & Filename) Then
                IO.File.Copy(Application.StartupPath & "\" & Filename, ToPath & "\" & Filename)
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Appends the "UB04 Data Entry" subfolder unless the chosen path already ends with it,
    ''' ignoring case. For example, choosing C:\Data yields C:\Data\UB04 Data Entry. That folder
    ''' need not exist yet; Apply creates it.
    ''' </summary>
    Private Sub SetDatabaseFolder()
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If fbd.SelectedPath.ToLower.EndsWith("ub04 data entry") Then
                edtDefineFolder.Text = fbd.SelectedPath
            Else
                edtDefineFolder.Text = fbd.SelectedPath & "\UB04 Data Entry"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enables only the panel of the checked option. The warning is hidden here once the choice is
    ''' valid but is never shown here.
    ''' </summary>
    Private Sub SetDatabasePageUI()
        panExisting.Enabled = radExisting.Checked
        panDefine.Enabled = radCreate.Checked
        If IsDatabaseValid() Then
            lblInvalidDataFolder.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True whenever either radio button is checked. As a side effect it sets mCreateFolder
    ''' and mCopyProviders, which LoadFinish reads.
    ''' </summary>
    Private Function IsDatabaseValid() As Boolean
        Dim mFolder As String = ""
        If radCreate.Checked Then
            mFolder = edtDefineFolder.Text
        ElseIf radExisting.Checked Then
            mFolder = edtExistingFolder.Text
        End If

        ' Flags are reset first so that a value left over from an earlier visit cannot carry into
        ' the summary.
        mCreateFolder = False
        mCopySupport = False
        mCopyProviders = False

        If (radCreate.Checked Or radExisting.Checked) Then
            'Note here if there is a provider file, then we will not be overwriting, just leaving the existing one alone.
            If Not IO.Directory.Exists(mFolder) Then
                mCreateFolder = True
            End If
            If Not IO.File.Exists(mFolder & "\providers.dat") Then
                mCopyProviders = True
            End If
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' An unchecked box is valid and means no import. A checked box requires non-empty text naming
    ''' a file that exists; only then is mImportProvider set.
    ''' </summary>
    Private Function IsImportValid() As Boolean
        Dim mValid As Boolean = True
        mImportProvider = False

        If chkImport.Checked Then
            If edtImport.Text <> "" Then
                If IO.File.Exists(edtImport.Text) Then
                    mImportProvider = True
                Else
                    mValid = False
                End If
            Else
                mValid = False
            End If
        End If

        Return mValid
    End Function

    ''' <summary>
    ''' Unlike SetDatabaseFolder, this requires the subfolder to exist already; otherwise it informs
    ''' the user and leaves the text unchanged.
    ''' </summary>
    Private Sub SetExistingFile()
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If fbd.SelectedPath.ToLower.EndsWith("ub04 data entry") Then
                edtExistingFolder.Text = fbd.SelectedPath
            ElseIf IO.Directory.Exists(fbd.SelectedPath & "\UB04 Data Entry") Then
                edtExistingFolder.Text = fbd.SelectedPath & "\UB04 Data Entry"
            Else
                MessageBox.Show("UB04 Data Entry folder does not exist.", "Folder Does Not Exist", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Finish takes Cancel's place and Cancel is hidden; Prev moves to Next's place, and Next also
    ''' moves to Cancel's place.
    ''' </summary>
    Private Sub Wizard_CustomizeCommandButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.CustomizeCommandButtonsEventArgs) Handles Wizard.CustomizeCommandButtons
        e.FinishButton.Location = e.CancelButton.Location
        e.CancelButton.Visible = False
        e.PrevButton.Location = e.NextButton.Location
        e.NextButton.Location = e.CancelButton.Location
    End Sub

    ''' <summary>
    ''' The button's text acts as the wizard's state: Finish closes the form and Apply runs the
    ''' steps.
    ''' </summary>
    Private Sub Wizard_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        If Wizard.FinishText = "&Finish" Then
            Me.Close()
            Exit Sub
        End If

        If Wizard.FinishText = "&Apply" Then  'Apply was clicked
            Apply()
            FinishPage.ProceedText = "Click Finish to close"
            ' Cancelling the event keeps the wizard open, so the user can see the result icons.
            e.Cancel = True
        End If

    End Sub

    Private Sub Wizard_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        ' VB's And evaluates both sides, so the validation function runs, and refreshes its flags,
        ' on every Next click, not only on its own page. Setting Handled blocks moving forward.
        If e.Page Is DatabasePage And Not IsDatabaseValid() Then
            e.Handled = True
            lblInvalidDataFolder.Visible = True
            Exit Sub
        End If

        If e.Page Is ImportProviderPage And Not IsImportValid() Then
            e.Handled = True
            lblInvalidImport.Visible = True
            Exit Sub
        End If
        lblInvalidDataFolder.Visible = False
        lblInvalidImport.Visible = False

        If (e.Page Is ImportProviderPage) Then
            FinishPage.ProceedText = "Click Apply to apply these settings"
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the summary each time the finish page is about to show, so that it reflects the
    ''' latest choices.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        If e.Page Is FinishPage Then
            LoadFinish()
        End If
    End Sub

    Private Sub edtDefineFolder_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edtDefineFolder.ButtonPressed
        SetDatabaseFolder()

    End Sub

    Private Sub edtExistingFile_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edtExistingFolder.ButtonPressed
        SetExistingFile()
    End Sub

    Private Sub radCreate_CheckedChanged(sender As Object, e As EventArgs) Handles radCreate.CheckedChanged
        SetDatabasePageUI()

    End Sub

    Private Sub radExisting_CheckedChanged(sender As Object, e As EventArgs) Handles radExisting.CheckedChanged
        SetDatabasePageUI()
    End Sub

    Private Sub chkImport_CheckedChanged(sender As Object, e As EventArgs) Handles chkImport.CheckedChanged
        edtImport.Enabled = chkImport.Checked
        ' Unchecking the box clears any import warning, since no file is needed then.
        If Not chkImport.Checked Then lblInvalidImport.Visible = False
    End Sub

    ''' <summary>
    ''' Picks a single file using a filter for *.dep provider files. The path is only stored here;
    ''' IsImportValid checks it later.
    ''' </summary>
    Private Sub edtImport_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edtImport.ButtonPressed
        Dim ofd As New OpenFileDialog
        Dim filter As New FileDialogFilter("Data Entry Provider File", "*.dep")
        ofd.Filter = filter.ToString
        ofd.Multiselect = False

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            edtImport.EditValue = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' Custom-draws only an item whose text equals this exact string, placing its icon and text 16
    ''' pixels down; every other item uses the default drawing.
    ''' </summary>
    Private Sub ilbSettings_DrawItem(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles ilbSettings.DrawItem
        If e.Item = "Set Gender Theme to" Then
            Dim ii As DevExpress.XtraEditors.Controls.ImageListBoxItem = ilbSettings.Items(e.Index)
            e.Graphics.DrawImage(imlImages.Images(ii.ImageIndex), e.Bounds.Left + 2, e.Bounds.Top + 16, 16, 16)
            e.Graphics.DrawString(ii.Value, ilbSettings.Font, New SolidBrush(ilbSettings.ForeColor), e.Bounds.Left + 19, e.Bounds.Top + 16)
            e.Handled = True
        End If
    End Sub
End Class
