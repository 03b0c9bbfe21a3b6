Imports DataEntry

''' <summary>
''' The record screens of a month file: EntryRecords (list, navigation, new, save, delete) and the
''' EntryRecord it holds, on a file made from the month template's SQL.
''' </summary>
Public Class EntryRecordTests
    Implements IDisposable

    ''' <summary>
    ''' The test output folder, where Support.dat and Template.sql are read from.
    ''' </summary>
    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Loaded once and shared by every test in the class.
    ''' </summary>
    Private Shared ReadOnly RefData As ReferrenceData.ReferrenceDataSet = LoadReferences()
    ''' <summary>
    ''' xUnit makes a new class instance for each test, so each test has its own form, which Dispose
    ''' closes.
    ''' </summary>
    Private ReadOnly mForm As New Form With {.Size = New Size(1600, 1000)}

    Private Shared Function LoadReferences() As ReferrenceData.ReferrenceDataSet
        Dim rd As New ReferrenceData.ReferrenceDataSet(Path.Combine(Bin, "Support.dat"))
        rd.LoadPatientVisitReferences()
        Return rd
    End Function

    ''' <summary>
    ''' A month file of provider 7 made from the template's SQL, with its Stats row and the given
    ''' visits.
    ''' </summary>
    Private Shared Function MonthFile(ByVal Project As EntryDataSet.DataProject, ByVal Year As Integer, ByVal Month As Integer, ByVal ParamArray LastNames() As String) As String
        ' For provider 7, Year 2016 and Month 3, this gives "(007)-201603-IP.dat". The "-IP"
        ' ending is written whatever Project is.
        Dim f As String = Path.Combine(NewFolder(), "(007)-" & Year & Month.ToString("00") & "-IP.dat")
        ' The Stats row holds provider, name, the project's integer value, year, month and the
        ' number of visits added below.
        Dim sql As String = File.ReadAllText(Path.Combine(Bin, "Template.sql")) &
            String.Format("INSERT INTO Stats VALUES (7, 'General Hospital', {0}, {1}, {2}, {3});", CInt(Project), Year, Month, LastNames.Length)
        ' Visit i gets a new Guid, CreateDate day i+1 and PCN "PCN" plus i+1, so a third name gets
        ' 2016-03-03 and PCN3. The day is "0" plus one digit, which keeps the date valid for up to
        ' nine names.
        For i As Integer = 0 To LastNames.Length - 1
            sql &= String.Format("INSERT INTO PatientVisit (ID, CreateDate, PatientVisitControlNumber, LastName, FirstName) VALUES ('{0}', '2016-03-0{1}', 'PCN{1}', '{2}', 'Ann');", Guid.NewGuid, i + 1, LastNames(i))
        Next
        MakeDatabase(f, sql)
        Return f
    End Function

    ''' <summary>
    ''' Opens the file in an EntryRecords on a shown form, as Form2 does.
    ''' </summary>
    Private Function Open(ByVal Filename As String) As EntryRecords
        Dim recs As New EntryRecords
        ' The control is put on the form and the form is shown before records are loaded into it.
        mForm.Controls.Add(recs)
        mForm.Show()
        recs.LoadRecords(Filename, RefData)
        Return recs
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
    End Sub

    ''' <summary>
    ''' The visit saved under ID, as a fresh open of the file reads it.
    ''' </summary>
    Private Shared Function Saved(ByVal Filename As String, ByVal ID As Guid) As EntryDataSet
        ' A separate EntryDataSet reads the file again, so the checks see what reached disk.
        ' Callers dispose it when done.
        Dim ed As New EntryDataSet(Filename, "")
        ed.LoadRecord(ID)
        Return ed
    End Function

    ''' <summary>
    ''' Cells alternates a column name and its value, so it needs an even count. UpdateCurrentRow
    ''' posts the new row to the grid's source.
    ''' </summary>
    Private Shared Sub AddGridRow(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ParamArray Cells() As Object)
        View.AddNewRow()
        For i As Integer = 0 To Cells.Length - 1 Step 2
            View.SetRowCellValue(View.FocusedRowHandle, Cells(i), Cells(i + 1))
        Next
        View.UpdateCurrentRow()
    End Sub

    Private Shared Function Column(ByVal Table As DataTable, ByVal Name As String, Optional ByVal Order As String = Nothing) As String
        ' Select("", Order) takes every row sorted by Order, or in table order when Order is
        ' Nothing, then joins one column's text with spaces, e.g. "0300 0450".
        Return String.Join(" ", Table.Select("", Order).Select(Function(r) r(Name).ToString))
    End Function

    <Fact>
    Public Sub StartNewMonthFileFromTheTemplateAndOpenIt()
        Dim folder As String = DataEntryTests.NewDataFolder()
        ' January 2024 is made first, so the popup must disable January and keep Add off while
        ' January is chosen.
        Assert.True(New EntryDataSet("").StartNewFile(7, "General Hospital", EntryDataSet.DataProject.Inpatient, 2024, 1))
        Dim popup As New StartNew(7, EntryDataSet.DataProject.Inpatient)
        popup.radgrpMonth.EditValue = 1S
        popup.nudYear.EditValue = 2024
        Assert.False(popup.btnAdd.Enabled)
        Assert.Equal({False, True}, popup.radgrpMonth.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.RadioGroupItem).Take(2).Select(Function(i) i.Enabled))
        popup.radgrpMonth.EditValue = 2S
        Dim ed As New EntryDataSet("")
        ' February is then chosen and its file created, and a second try at February must fail
        ' with one message.
        Assert.True(ed.StartNewFile(7, "General Hospital", EntryDataSet.DataProject.Inpatient, popup.Year, popup.Month))
        Assert.True(File.Exists(Path.Combine(folder, "(007)-202402-IP.dat")))
        Assert.Equal(1, CountMessageBoxes(Sub() Assert.False(New EntryDataSet("").StartNewFile(7, "General Hospital", EntryDataSet.DataProject.Inpatient, 2024, 2))))

        Dim recs As New EntryRecords
        mForm.Controls.Add(recs)
        mForm.Show()
        ' This overload takes the EntryDataSet already made rather than a file name.
        recs.LoadRecords(ed, RefData)
        Assert.Equal("General Hospital - Inpatient - February 2024", recs.lblTitle.Text)
        ' An empty file shows 0/0; after New, a PCN and Save it shows 1/1.
        Assert.Equal("0/0", recs.lblRecords.Text)
        recs.btnNew.PerformClick()
        recs.Record.txtPCN.EditValue = "P1"
        recs.btnSave.PerformClick()
        Assert.Equal("1/1", recs.lblRecords.Text)
    End Sub

    <Fact>
    Public Sub OpenFileShowsTitleListAndMovesThroughIt()
        Dim recs As EntryRecords = Open(MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3, "Avery", "Baker", "Cole"))
        Assert.Equal("General Hospital - Inpatient - March 2016", recs.lblTitle.Text)
        ' The list text is last name, comma, first name, middle initial and suffix. Here the last
        ' two are empty and leave two spaces; a full name reads "Doe, Ann Q JR".
        Assert.Equal("Avery, Ann  ", recs.lookRecords.Text)
        Assert.Equal("1/3", recs.lblRecords.Text)
        ' Prev is disabled on the first record and Next on the last.
        Assert.False(recs.btnPrev.Enabled)
        recs.btnNext.PerformClick()
        Assert.Equal("Baker", recs.Record.txtLastName.EditValue)
        recs.btnLast.PerformClick()
        Assert.Equal("3/3", recs.lblRecords.Text)
        Assert.Equal("PCN3", recs.Record.txtPCN.EditValue)
        Assert.False(recs.btnNext.Enabled)
        recs.btnPrev.PerformClick()
        Assert.Equal("2/3", recs.lblRecords.Text)
        recs.btnFirst.PerformClick()
        Assert.Equal("Avery", recs.Record.txtLastName.EditValue)
        Dim closed As Boolean = False
        AddHandler recs.CloseRequested, Sub() closed = True
        recs.btnClose.PerformClick()
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub NewRecordWithEveryPartIsSavedAndEditedAgain()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        ' ShortKey runs the same action as the matching button.
        recs.ShortKey(EntryRecord.ShortKeys.NewRecord)
        ' Keys are typed Object, so EditValue and Tag are reached by late binding. Each editor's
        ' Tag names the column that its value is checked against after the save.
        Dim values As New Dictionary(Of Object, Object) From {
            {r.txtPCN, "P-100"}, {r.txtMedRecNum, "MR77"}, {r.txtBillType, "011"}, {r.txtBillFreqCode, "1"},
            {r.dtpBegin, #3/2/2016#}, {r.dtpEnd, #3/5/2016#}, {r.dtpAdmissionDate, #3/2/2016#},
            {r.txtAdmitHour, "07"}, {r.txtAdmitType, "1"}, {r.txtReferralSource, "2"}, {r.txtAdmitDiag, "E11.9"},
            {r.txtAccidentSt, "TX"}, {r.txtDischargeHour, "15"}, {r.txtDischargeStatus, "01"},
            {r.txtFirstName, "Ann"}, {r.txtMI, "Q"}, {r.txtLastName, "Doe"}, {r.txtSuffix, "JR"},
            {r.dtpBirthDate, #1/31/1960#}, {r.txtGender, "F"}, {r.txtMS, "M"}, {r.txtRace, "C"},
            {r.txtStreet, "1 Main St"}, {r.txtCity, "Austin"}, {r.txtState, "TX"}, {r.txtZip, "78701"},
            {r.txtCountry, "USA"}, {r.txtSSN, "123-45-6789"},
            {r.txtAttNPI, "1234567893"}, {r.txtAttFirst, "Al"}, {r.txtAttLast, "Attend"},
            {r.txtOpNPI, "1234567894"}, {r.txtOpFirst, "Op"}, {r.txtOpLast, "Erate"},
            {r.txtOtherNPI, "1234567895"}, {r.txtOtherFirst, "Ot"}, {r.txtOtherLast, "Her"},
            {r.txtPayerNameA, "Medicare"}, {r.txtPayerNameB, "Blue"}, {r.txtPayerNameC, "Self"},
            {r.txtPayerA, "MA"}, {r.txtPayerB, "BL"}, {r.txtPayerC, "09"}}
        For Each v In values
            v.Key.EditValue = v.Value
        Next
        ' A new record with edits turns Save on and keeps New off until it is saved.
        Assert.True(recs.btnSave.Enabled)
        Assert.False(recs.btnNew.Enabled)
        AddGridRow(r.gvwRevs, "RevenueCode", "0450", "ServiceDate", #3/2/2016#, "ServiceUnits", 1, "CoveredCharges", 125.5D)
        AddGridRow(r.gvwRevs, "RevenueCode", "0300", "CPT", "80053", "CoveredCharges", 40D)
        AddGridRow(r.gvwDiags, "DiagnosisCode", "I10")
        AddGridRow(r.gvwDiags, "DiagnosisCode", "E11.9")
        AddGridRow(r.gvwProcs, "ProcedureCode", "30233N1", "ProcedureDate", #3/3/2016#)
        ' After saving, Save turns off and the list shows the new name.
        recs.ShortKey(EntryRecord.ShortKeys.Save)

        Assert.False(recs.btnSave.Enabled)
        Assert.Equal("Doe, Ann Q JR", recs.lookRecords.Text)
        Dim ed As EntryDataSet = Saved(f, r.VisitRow("ID"))
        Dim row As DataRow = ed.VisitDataTable.Rows(0)
        For Each v In values
            Assert.Equal(v.Value.ToString, row(v.Key.Tag).ToString)
        Next
        ' The end date is 3/5/2016, which falls after September 2015, so the version saved is "0",
        ' as in the ICD-version theory below.
        Assert.Equal("0", row("ICDVersion"))
        ' Revenue rows are read sorted by code, so 0300 comes first though keyed second. Diagnoses
        ' are numbered 1 and 2 in the order keyed, and the single procedure gets order 1.
        Assert.Equal("0300 0450", Column(ed.RevenueDataTable, "RevenueCode", "RevenueCode"))
        Assert.Equal("1 2", Column(ed.DiagnosesDataTable, "DiagnosisOrder", "DiagnosisOrder"))
        Assert.Equal("I10 E11.9", Column(ed.DiagnosesDataTable, "DiagnosisCode", "DiagnosisOrder"))
        Assert.Equal("30233N1 1", Column(ed.ProcedureDataTable, "ProcedureCode") & " " & Column(ed.ProcedureDataTable, "ProcedureOrder"))
        Assert.Equal(1, ed.GetCount)
        ed.Dispose()

        ' Edit it: a changed field and a further diagnosis.
        r.txtCity.EditValue = "Dallas"
        ' The added diagnosis must be numbered after the two saved ones. The count stays 1, so
        ' saving an edited visit updates it rather than adding one.
        AddGridRow(r.gvwDiags, "DiagnosisCode", "J18.9")
        recs.btnSave.PerformClick()
        ed = Saved(f, r.VisitRow("ID"))
        Assert.Equal("Dallas", ed.VisitDataTable.Rows(0)("City"))
        Assert.Equal("I10 E11.9 J18.9", Column(ed.DiagnosesDataTable, "DiagnosisCode", "DiagnosisOrder"))
        Assert.Equal(1, ed.GetCount)
        ed.Dispose()
    End Sub

    <Fact>
    Public Sub ShortKeysFocusTheGrids()
        Dim recs As EntryRecords = Open(MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3, "Avery"))
        ' k - 1 picks the grid, so the keys are relied on to be 1, 2 and 3 in this order. DoEvents
        ' lets the focus change happen before ContainsFocus is read.
        For Each k In {EntryRecord.ShortKeys.TabToRevs, EntryRecord.ShortKeys.TabToDiags, EntryRecord.ShortKeys.TabToProcs}
            recs.ShortKey(k)
            Application.DoEvents()
            Assert.True({recs.Record.grdRevs, recs.Record.grdDiags, recs.Record.grdProcs}(k - 1).ContainsFocus)
        Next
    End Sub

    <Fact>
    Public Sub EndDateBeforeBeginHoldsTheRecordBack()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Outpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        r.txtPCN.EditValue = "P-1"
        r.dtpBegin.EditValue = #3/5/2016#
        ' An end date before the begin date must block the save: the record stays Changed, dtpEnd
        ' shows an error and the file gets no row. Equal dates are then accepted.
        r.dtpEnd.EditValue = #3/4/2016#
        recs.btnSave.PerformClick()
        Assert.True(r.Changed)
        Assert.NotEqual("", r.dtpEnd.ErrorText)
        Assert.Equal(0, New EntryDataSet(f, "").PCNsDataTable.Rows.Count)

        r.dtpEnd.EditValue = #3/5/2016#
        recs.btnSave.PerformClick()
        Assert.False(r.Changed)
        Assert.Equal("", r.dtpEnd.ErrorText)
        Assert.Equal(1, New EntryDataSet(f, "").PCNsDataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteAfterTheQuestionUpdatesListAndCount()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3, "Avery", "Baker")
        Dim recs As EntryRecords = Open(f)
        ' Delete asks one question; after Yes, Avery is gone, the label reads 0/1, patient editing
        ' is disabled and only Baker is left in the file.
        Assert.Equal(1, CountMessageBoxes(Sub() recs.btnDelete.PerformClick(), Answer:=DialogResult.Yes))
        Assert.Equal("0/1", recs.lblRecords.Text)
        Assert.False(recs.Record.grpPatientInfo.Enabled)
        Dim ed As New EntryDataSet(f, "")
        Assert.Equal("Baker, Ann  ", ed.PCNsDataTable.Rows(0)("Name"))
        Assert.Equal(1, ed.GetCount)
    End Sub

    <Fact>
    Public Sub TestDataButtonAddsItsRecords()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        ' PerformClick does nothing on a hidden button, so the button is shown first. One click is
        ' expected to add 150 records, both on screen and on disk.
        recs.btnFillFake.Visible = True
        recs.btnFillFake.PerformClick()
        Assert.Equal(150, recs.RecordCount)
        Assert.Equal(150, New EntryDataSet(f, "").GetCount)
    End Sub

    <Theory>
    <InlineData(EntryDataSet.DataProject.Inpatient, True, False, True)>
    <InlineData(EntryDataSet.DataProject.Outpatient, True, False, False)>
    <InlineData(EntryDataSet.DataProject.ASC, False, True, False)>
    Public Sub ProjectDecidesTheEditorsShown(ByVal Project As EntryDataSet.DataProject, ByVal Dates As Boolean, ByVal DayOfService As Boolean, ByVal Procedures As Boolean)
        Dim r As EntryRecord = Open(MonthFile(Project, 2016, 3, "Avery")).Record
        Assert.Equal(Dates, r.dtpBegin.Visible AndAlso r.lbldtpEnd.Visible AndAlso r.txtMedRecNum.Visible AndAlso r.txtRace.Visible AndAlso r.chkCopyDates.Visible)
        Assert.Equal(DayOfService, r.nudDayOfService.Visible AndAlso r.lblnudDayOfService.Visible)
        Assert.Equal(Procedures, r.grpProcs.Visible)
        Assert.True(r.txtAdmitHour.Visible AndAlso r.lbltxtAccidentSt.Visible)
    End Sub

    <Fact>
    Public Sub SurgeryCenterDayOfServiceGivesBothStatementDates()
        Dim f As String = MonthFile(EntryDataSet.DataProject.ASC, 2016, 2)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        ' February 2016 has 29 days, so the day editor tops out at 29. Day 29 must fill both
        ' statement dates with 2/29/2016, and an empty PCN is saved as DBNull.
        Assert.Equal("02/", r.lblMonth.Text)
        Assert.Equal(29D, r.nudDayOfService.Properties.MaxValue)
        r.nudDayOfService.Value = 29
        Assert.True(r.Changed)
        r.txtPCN.EditValue = ""
        recs.btnSave.PerformClick()
        Dim row As DataRow = Saved(f, r.VisitRow("ID")).VisitDataTable.Rows(0)
        Assert.Equal(#2/29/2016#, row("StatementBeginDate"))
        Assert.Equal(#2/29/2016#, row("StatementEndDate"))
        Assert.True(IsDBNull(row("PatientVisitControlNumber")))
    End Sub

    <Theory>
    <InlineData(2015, 9, "2015-09-30", "9", "25000")>
    <InlineData(2015, 10, "2015-10-01", "0", "E11.9")>
    <InlineData(2015, 9, "", "9", "25000")>
    <InlineData(2015, 10, "", "0", "E11.9")>
    Public Sub ICDVersionFollowsTheEndDateOrElseTheMonth(ByVal Year As Integer, ByVal Month As Integer, ByVal EndDate As String, ByVal Version As String, ByVal Code As String)
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, Year, Month)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        If EndDate <> "" Then r.dtpEnd.EditValue = Date.Parse(EndDate)
        r.txtPCN.EditValue = "P"
        Assert.Contains(CType(r.edtDiags.DataSource, DataTable).Rows.Cast(Of DataRow), Function(x) CStr(x("DiagnosisCode")) = Code)
        recs.btnSave.PerformClick()
        Assert.Equal(Version, Saved(f, r.VisitRow("ID")).VisitDataTable.Rows(0)("ICDVersion"))
    End Sub

    <Fact>
    Public Sub DiagnosesMoveUpAndDownAndCloseUpWhenDeleted()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        For Each code In {"A41.9", "E11.9", "I10", "J18.9"}
            AddGridRow(r.gvwDiags, "DiagnosisCode", code)
        Next
        Dim diags As DataTable = r.grdDiags.DataSource
        Assert.Equal("1 2 3 4", Column(diags, "DiagnosisOrder", "DiagnosisOrder"))

        ' Row 3 is J18.9. Two Ups give A41.9 J18.9 E11.9 I10, and Down moves it back one place. Up
        ' on row 0 changes nothing.
        r.gvwDiags.FocusedRowHandle = 3
        r.btnDiagUp.PerformClick()
        r.btnDiagUp.PerformClick()
        Assert.Equal("A41.9 J18.9 E11.9 I10", Column(diags, "DiagnosisCode", "DiagnosisOrder"))
        r.btnDiagDown.PerformClick()
        Assert.Equal("A41.9 E11.9 J18.9 I10", Column(diags, "DiagnosisCode", "DiagnosisOrder"))
        r.gvwDiags.FocusedRowHandle = 0
        r.btnDiagUp.PerformClick()
        Assert.Equal("A41.9 E11.9 J18.9 I10", Column(diags, "DiagnosisCode", "DiagnosisOrder"))

        recs.ShortKey(EntryRecord.ShortKeys.TabToDiags)
        Application.DoEvents()
        ' With row 1 (E11.9) focused, the delete asks once; after Yes the rows left are renumbered
        ' 1 2 3 with no gap.
        r.gvwDiags.FocusedRowHandle = 1
        Assert.Equal(1, CountMessageBoxes(Sub() r.btnDeleteDiags.PerformClick(), Answer:=DialogResult.Yes))
        Assert.Equal("A41.9 J18.9 I10", Column(diags, "DiagnosisCode", "DiagnosisOrder"))
        Assert.Equal("1 2 3", Column(diags, "DiagnosisOrder", "DiagnosisOrder"))
        recs.btnSave.PerformClick()
        Assert.Equal("A41.9 J18.9 I10", Column(Saved(f, r.VisitRow("ID")).DiagnosesDataTable, "DiagnosisCode", "DiagnosisOrder"))
    End Sub

    ''' <summary>
    ''' Guards the lookup cells of the grids: a saved visit, reopened, its grids entered and left,
    ''' is saved unchanged (opening a cell's list must not post its first item).
    ''' </summary>
    <Fact>
    Public Sub ReopenedVisitWhoseGridsAreEnteredAndLeftIsSavedUnchanged()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        r.txtPCN.EditValue = "P1"
        For Each code In {"0250", "0300", "0360"}
            AddGridRow(r.gvwRevs, "RevenueCode", code)
        Next
        AddGridRow(r.gvwDiags, "DiagnosisCode", "E11.9")
        AddGridRow(r.gvwProcs, "ProcedureCode", "30233N1")
        recs.btnSave.PerformClick()
        Dim id As Guid = r.VisitRow("ID")

        recs = Open(f)
        r = recs.Record
        For Each g In {r.grdRevs, r.grdDiags, r.grdProcs}
            g.Focus()
            ' The lookup column is the first combo-box column. BeginEdit(True) opens each cell's
            ' editor as a user entering it would.
            Dim lookup As Integer = g.Columns.OfType(Of DataGridViewComboBoxColumn).First.Index
            For row As Integer = 0 To g.RowCount - 1
                g.CurrentCell = g(lookup, row)
                g.BeginEdit(True)
                Application.DoEvents()
            Next
        Next
        r.txtCity.Focus()
        ' DoEvents runs for a second so the messages queued by the edits are handled before
        ' Changed is read.
        Dim wait As Date = Now.AddSeconds(1)
        While Now < wait
            Application.DoEvents()
        End While
        Assert.False(r.Changed)
        recs.btnSave.PerformClick()
        Dim ed As EntryDataSet = Saved(f, id)
        Assert.Equal("0250 0300 0360", Column(ed.RevenueDataTable, "RevenueCode", "RevenueCode"))
        Assert.Equal("E11.9", Column(ed.DiagnosesDataTable, "DiagnosisCode"))
        Assert.Equal("30233N1", Column(ed.ProcedureDataTable, "ProcedureCode"))
    End Sub

    ''' <summary>
    ''' Ctrl+Tab in any grid ends the record: Save gets the focus. The key is handed to the grid as
    ''' the form hands it on (SendKeys reaches no window under Xvfb).
    ''' </summary>
    <Fact>
    Public Sub CtrlTabInAGridEndsTheRecord()
        Dim recs As EntryRecords = Open(MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3, "Avery"))
        recs.Record.txtCity.EditValue = "Dallas"
        ' ProcessDialogKey is protected, so reflection calls it. It returns True when the key is
        ' handled.
        Dim dialogKey = GetType(Control).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' A field is changed first, then Ctrl+Tab in each grid in turn must move focus to Save.
        For Each g In {recs.Record.grdRevs, recs.Record.grdDiags, recs.Record.grdProcs}
            g.Focus()
            Assert.True(dialogKey.Invoke(g, {Keys.Control Or Keys.Tab}))
            Assert.True(recs.btnSave.Focused)
        Next
    End Sub

    ''' <summary>
    ''' The Delete key in a grid, answered Yes, deletes the selected row through the record's code
    ''' alone: the grid keeps its new-item row, and a diagnosis keyed there next is saved.
    ''' </summary>
    <Fact>
    Public Sub DeleteKeyInAGridKeepsTheNewItemRow()
        Dim f As String = MonthFile(EntryDataSet.DataProject.Inpatient, 2016, 3)
        Dim recs As EntryRecords = Open(f)
        Dim r As EntryRecord = recs.Record
        recs.btnNew.PerformClick()
        For Each code In {"A41.9", "E11.9", "O80"}
            AddGridRow(r.gvwDiags, "DiagnosisCode", code)
        Next
        Dim g = r.grdDiags
        g.Focus()
        r.gvwDiags.FocusedRowHandle = 2
        g.Rows(2).Selected = True
        ' OnKeyDown is protected, so reflection calls it. Deleting O80 leaves two rows plus the
        ' new-item row, which is 3.
        Dim keyDown = GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal(1, CountMessageBoxes(Sub() keyDown.Invoke(g, {New KeyEventArgs(Keys.Delete)}), Answer:=DialogResult.Yes))
        Assert.Equal(3, g.RowCount)
        Dim lookup As Integer = g.Columns.OfType(Of DataGridViewComboBoxColumn).First.Index
        ' Row 2 is now the new-item row. I10 keyed there is posted and must be saved third, after
        ' A41.9 and E11.9.
        g.CurrentCell = g(lookup, 2)
        g(lookup, 2).Value = "I10"
        r.gvwDiags.UpdateCurrentRow()
        recs.btnSave.PerformClick()
        Assert.Equal("A41.9 E11.9 I10", Column(Saved(f, r.VisitRow("ID")).DiagnosesDataTable, "DiagnosisCode", "DiagnosisOrder"))
    End Sub

End Class
