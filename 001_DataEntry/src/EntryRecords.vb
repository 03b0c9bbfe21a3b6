' Hosts a data-entry screen for one entry file: it opens or receives an EntryDataSet, fills a
' lookup with the file's PCN rows and hands the chosen row to the Record editor for display and
' editing. Record's RecordChanged and RecordSaved events lock and unlock navigation, New and
' Close, so the selection cannot move while edits are unsaved. After any save or delete the lookup
' is rebound and reselects the record that was being edited. Either LoadRecords overload must run
' before any other member, since every handler reads mEntryData.
Option Explicit On

Imports DevExpress.XtraEditors.Controls
Imports ReferrenceData
Imports DevExpress.XtraEditors

Public Class EntryRecords

    Private mFilename As String
    Private mEntryData As EntryDataSet
    Private mRefData As ReferrenceData.ReferrenceDataSet

    ''' <summary>
    ''' Reads the Count column of the stats row, and returns 0 when no data set is loaded or it has
    ''' no stats row.
    ''' </summary>
    Public ReadOnly Property RecordCount As Short
        Get
            If mEntryData IsNot Nothing Then
                If mEntryData.StatsRow IsNot Nothing Then
                    Return mEntryData.StatsRow.Item("Count")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        End Get
    End Property

    Public Sub LoadRecords(ByVal Filename As String, ByVal ReferrenceDataSet As ReferrenceData.ReferrenceDataSet)

        mFilename = Filename
        mEntryData = New EntryDataSet(Filename, "<ENTRY_FILE_PASSWORD>")
        mRefData = ReferrenceDataSet
        ' The editor stays disabled until LoadPCNs finds at least one row to select, so an empty
        ' file opens with nothing editable.
        Record.ToggleEnabled(False)
        LoadPCNs()

        InitControl()

    End Sub

    ''' <summary>
    ''' Opens a data set already made, as for a new file.
    ''' </summary>
    Public Sub LoadRecords(ByVal EntryData As EntryDataSet, ByVal ReferrenceDataSet As ReferrenceData.ReferrenceDataSet)

        mEntryData = EntryData
        mFilename = mEntryData.Filename
        mRefData = ReferrenceDataSet
        Record.ToggleEnabled(False)
        LoadPCNs()

        InitControl()

    End Sub

    Private Sub InitControl()

        Dim Row As DataRow = mEntryData.StatsRow
        ' Built on day 1 from the Year and Month columns only so Format can show the full month
        ' name and four-digit year in the title.
        Dim Year As New Date(Row.Item("Year"), Row.Item("Month"), 1)
        lblTitle.Text = Row.Item("LongName") & " - " & CType(Row.Item("Project"), EntryDataSet.DataProject).ToString & " - " & Format(Year, "MMMM yyyy")

    End Sub


    ''' <summary>
    ''' With Reload, the data set re-reads its PCN table first and the current visit's ID is
    ''' reselected; without it the first row is selected and the editor is enabled.
    ''' </summary>
    Private Sub LoadPCNs(Optional ByVal Reload As Boolean = False)

        If Reload Then mEntryData.LoadPCNs()

        lookRecords.Properties.DataSource = mEntryData.PCNsDataTable
        lookRecords.Properties.DisplayMember = "Name"
        lookRecords.Properties.ValueMember = "ID"
        lookRecords.Properties.BestFitMode = BestFitMode.BestFitResizePopup

        If mEntryData.GetProject = EntryDataSet.DataProject.ASC Then

            ' Hides the MedicalRecordNumber column of the lookup popup when the project is ASC.
            lookRecords.Properties.Columns.Item("MedicalRecordNumber").Visible = False

        End If

        If Reload Then

            If Record.VisitRow IsNot Nothing Then
                lookRecords.EditValue = Record.VisitRow.Item("ID")
            End If

        Else
            If lookRecords.Properties.DataSource.rows.count > 0 Then
                lookRecords.EditValue = mEntryData.PCNsDataTable.Rows.Item(0).Item("ID")
                Record.ToggleEnabled(True)
            End If
        End If

        SetDataNav()

    End Sub

    ''' <summary>
    ''' Save and NewRecord go through the buttons so their click handlers run; every other key is
    ''' passed on to Record.
    ''' </summary>
    Public Sub ShortKey(ByVal Key As EntryRecord.ShortKeys)

        Select Case Key
            Case EntryRecord.ShortKeys.Save
                btnSave.PerformClick()
            Case EntryRecord.ShortKeys.NewRecord
                btnNew.PerformClick()
            Case Else
                Record.ShortKey(Key)
        End Select

    End Sub

    Private Sub SetDataNav()
        ' ItemIndex is -1 when nothing is selected, such as after New, so the label then reads
        ' 0/N. With index 0 of 5 rows, First and Prev are off, Next and Last are on and the label
        ' reads 1/5. While Record has unsaved changes, all four buttons are off.
        Dim iRecord As Short = lookRecords.ItemIndex
        Dim iRecords As Short = lookRecords.Properties.DataSource.rows.count
        btnFirst.Enabled = iRecord > 0 And Not Record.Changed
        btnLast.Enabled = iRecord < iRecords - 1 And Not Record.Changed
        btnPrev.Enabled = iRecord > 0 And Not Record.Changed
        btnNext.Enabled = iRecord < iRecords - 1 And Not Record.Changed
        lblRecords.Text = iRecord + 1 & "/" & iRecords
    End Sub

    Public Event CloseRequested As EventHandler

    Private Sub lookRecords_EditValueChanged(sender As Object, e As EventArgs) Handles lookRecords.EditValueChanged
        If lookRecords.EditValue IsNot Nothing Then

            ' A selection made while edits are pending is not loaded, so the unsaved record is
            ' kept in the editor.
            If Not Record.Changed Then

                Record.LoadRecord(mEntryData, mRefData, lookRecords.EditValue)
                btnDelete.Enabled = True
                SetDataNav()

            End If
        End If
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        lookRecords.ItemIndex = 0
        SetDataNav()
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        lookRecords.ItemIndex -= 1
        SetDataNav()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        lookRecords.ItemIndex += 1
        SetDataNav()
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        lookRecords.ItemIndex = lookRecords.Properties.DataSource.rows.count - 1
        SetDataNav()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click

        If Not Record.Changed Then
            ' LoadRecord without an ID opens a blank record. Clearing EditValue afterwards leaves
            ' the selection empty, and the change handler skips a null value, so the blank record
            ' is not replaced.
            Record.LoadRecord(mEntryData, mRefData)
            btnDelete.Enabled = True

            lookRecords.EditValue = Nothing

        End If

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Record.Save()
    End Sub

    Private Sub Record_Done(sender As Object, e As EventArgs) Handles Record.Done
        If btnSave.Enabled Then
            btnSave.Focus()
        End If
    End Sub

    Private Sub Record_RecordChanged(sender As Object, e As EventArgs) Handles Record.RecordChanged
        ' Locks record switching, New and Close until RecordSaved fires.
        lookRecords.Enabled = False
        btnSave.Enabled = True
        btnNew.Enabled = False
        btnClose.Enabled = False
        SetDataNav()
    End Sub


    Private Sub Record_RecordSaved(sender As Object, e As EventArgs) Handles Record.RecordSaved
        lookRecords.Enabled = True
        btnSave.Enabled = False
        btnNew.Enabled = True
        ' Rebinds the lookup so a new record appears in the list and the saved record stays
        ' selected.
        LoadPCNs(True)
        btnClose.Enabled = True

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        RaiseEvent CloseRequested(Me, New EventArgs)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        ' The dialog offers only Yes and No, with No as the default, so only Yes goes on to
        ' delete.
        If MessageBox.Show("Are you sure?", "Delete Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then

            btnDelete.Enabled = False
            Record.Delete()

            btnSave.Enabled = False

            btnNew.Enabled = True
            btnClose.Enabled = True
            LoadPCNs(True)
            ' Refreshes the stats row so RecordCount reflects the deletion.
            mEntryData.UpdateStats()

        End If
    End Sub

    Private Sub EntryRecords_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Releases the data set opened or handed over by LoadRecords when the control is disposed.
        If mEntryData IsNot Nothing Then
            mEntryData.Dispose()
            mEntryData = Nothing
        End If
    End Sub

    Private Sub btnFillFake_Click(sender As Object, e As EventArgs) Handles btnFillFake.Click

        ' Adds 150 rows whose control numbers are "1" to "150", each written by UpdateRecord
        ' before the next row is created, then rebinds the list and updates the stats once.
        For i As Integer = 1 To 150

            Dim Row As DataRow = mEntryData.NewRecord

            Row.Item("PatientVisitControlNumber") = i.ToString

            mEntryData.VisitDataTable.Rows.Add(Row)

            mEntryData.UpdateRecord()


        Next

        LoadPCNs(True)
        mEntryData.UpdateStats()

    End Sub
End Class
