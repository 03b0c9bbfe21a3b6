Partial Public Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' True while a record is put into the editors, so the changes that makes are not the user's.
    ''' </summary>
    Private mLoading As Boolean

    Public ReadOnly Property VisitRow As DataRow
        Get
            Return mVRow
        End Get
    End Property

    Public ReadOnly Property Changed As Boolean
        Get
            Return mChanged
        End Get
    End Property

    Public Sub ToggleEnabled(ByVal Enabled As Boolean)
        For Each c As Control In Controls
            c.Enabled = Enabled
        Next
    End Sub

    ''' <summary>
    ''' Loads a saved visit by its ID.
    ''' </summary>
    Public Sub LoadRecord(ByVal EntryData As EntryDataSet, ByVal RefData As ReferrenceData.ReferrenceDataSet, ByVal ID As Guid)
        Init(EntryData, RefData)
        mNew = False
        mID = ID
        mVRow = mEntryData.LoadRecord(ID)
        ShowRecord()
    End Sub

    ''' <summary>
    ''' Starts a new visit. Its row joins the visit table only when it is saved.
    ''' </summary>
    Public Sub LoadRecord(ByVal EntryData As EntryDataSet, ByVal RefData As ReferrenceData.ReferrenceDataSet)
        Init(EntryData, RefData)
        mNew = True
        mVRow = mEntryData.NewRecord
        mID = mVRow("ID")
        ShowRecord()
    End Sub

    ''' <summary>
    ''' The first load learns the file's project, month and year from its Stats row, shows the
    ''' editors that project uses, fills the lookups and wires the editors.
    ''' </summary>
    Private Sub Init(ByVal EntryData As EntryDataSet, ByVal RefData As ReferrenceData.ReferrenceDataSet)
        If mEntryData IsNot Nothing Then Return
        mEntryData = EntryData
        mRefData = RefData
        mProject = mEntryData.GetProject
        mYear = mEntryData.GetYear
        mMonth = mEntryData.GetMonth

        ShowEditors(mProject = ProjectType.ASC, nudDayOfService, lblMonth, lblYear)
        ShowEditors(mProject <> ProjectType.ASC, txtMedRecNum, dtpBegin, dtpEnd, dtpAdmissionDate, txtAdmitDiag, txtMS, txtRace, chkCopyDates)
        ShowEditors(True, txtAdmitHour, txtAccidentSt)
        If mProject = ProjectType.Inpatient Then
            ' The procedures share the diagnoses' panel, below them.
            grpProcs.Dock = DockStyle.Bottom
            panDiagsProcs.Controls.Add(grpProcs)
            grpProcs.Visible = True
            grpProcs.Enabled = True
        End If
        lblMonth.Text = mMonth.ToString("00") & "/"
        lblYear.Text = "/" & mYear
        nudDayOfService.Properties.MaxValue = Date.DaysInMonth(mYear, mMonth)
        chkCopyDates.Checked = My.Settings.CopyDates

        Bind(mRefData.BillTypeDataTable, "BillType", txtBillType.Properties)
        Bind(mRefData.BillFrequencyDataTable, "BillFreqCode", txtBillFreqCode.Properties)
        Bind(mRefData.AdmissionTypeDataTable, "AdmissionTypeID", txtAdmitType.Properties)
        Bind(mRefData.PointOfOriginDataTable, "PointOfOrigin", txtReferralSource.Properties)
        Bind(mRefData.DischargeStatusDataTable, "DischargeStatusID", txtDischargeStatus.Properties)
        Bind(mRefData.StateCodesDataTable, "StateAbbrev", txtAccidentSt.Properties, txtState.Properties)
        Bind(mRefData.GenderDataTable, "GenderID", txtGender.Properties)
        Bind(mRefData.MaritalStatusDataTable, "MaritalStatus", txtMS.Properties)
        Bind(mRefData.RaceDataTable, "RaceID", txtRace.Properties)
        Bind(mRefData.CountryCodesDataTable, "CountryCode3", txtCountry.Properties)
        Bind(mRefData.PayerCodeDataTable, "PayerCodeID", txtPayerA.Properties, txtPayerB.Properties, txtPayerC.Properties)
        Bind(mRefData.RevenueCodeDataTable, "Combined", edtRevCode)

        AddHandlers()
    End Sub

    ''' <summary>
    ''' Shows or hides editors with their labels, which are named "lbl" and the editor's name.
    ''' </summary>
    Private Sub ShowEditors(ByVal Visible As Boolean, ByVal ParamArray Editors() As Control)
        For Each c As Control In Editors
            c.Visible = Visible
            For Each l As Control In Controls.Find("lbl" & c.Name, True)
                l.Visible = Visible
            Next
        Next
    End Sub

    Private Sub Bind(ByVal Table As DataTable, ByVal Member As String, ByVal ParamArray Items() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        For Each Item In Items
            Item.ValueMember = Member
            Item.DisplayMember = Member
            Item.DataSource = Table
        Next
    End Sub

    ''' <summary>
    ''' The editors that hold a PatientVisit column: each names its column in its Tag.
    ''' </summary>
    Private Function Editors() As IEnumerable(Of DevExpress.XtraEditors.BaseEdit)
        Return From g As Control In Controls, c As Control In g.Controls
               Where TypeOf c Is DevExpress.XtraEditors.BaseEdit AndAlso mEntryData.VisitDataTable.Columns.Contains(c.Tag & "")
               Select DirectCast(c, DevExpress.XtraEditors.BaseEdit)
    End Function

    ''' <summary>
    ''' Puts the visit (none after Delete) into the editors and its rows into the grids.
    ''' </summary>
    Private Sub ShowRecord()
        mLoading = True
        For Each Edit In Editors()
            Edit.EditValue = If(mVRow Is Nothing OrElse IsDBNull(mVRow(CStr(Edit.Tag))), Nothing, mVRow(CStr(Edit.Tag)))
        Next
        nudDayOfService.Value = If(IsDate(dtpBegin.EditValue), CDate(dtpBegin.EditValue).Day, 1)
        grdRevs.DataSource = mEntryData.RevenueDataTable
        grdDiags.DataSource = mEntryData.DiagnosesDataTable
        grdProcs.DataSource = mEntryData.ProcedureDataTable
        SetICDVersion()
        ValidateEndDate()
        mChanged = False
        mLoading = False
        ToggleEnabled(mVRow IsNot Nothing)
    End Sub

    ''' <summary>
    ''' Codes from October 1, 2015 on are ICD-10 ("0"), earlier ones ICD-9 ("9"), by the statement
    ''' end date, or by the file's month while there is none; the code lookups follow.
    ''' </summary>
    Private Sub SetICDVersion()
        Dim Through As Date = New Date(mYear, mMonth, 1)
        If mProject <> ProjectType.ASC AndAlso IsDate(dtpEnd.EditValue) Then Through = dtpEnd.EditValue
        Dim Version As String = If(Through >= #10/1/2015#, "0", "9")
        If Version = mICDVersion Then Return
        mICDVersion = Version
        Dim Diags As DataTable = If(Version = "0", mRefData.Diagnosis10DataTable, mRefData.DiagnosisDataTable)
        Bind(Diags, "DiagnosisCode", txtAdmitDiag.Properties, edtDiags)
        Bind(If(Version = "0", mRefData.ProcedureCode10DataTable, mRefData.ProcedureCodeDataTable), "ProcedureCode", edtProcCode)
    End Sub

    ''' <summary>
    ''' Marks the end date when it is before the begin date; False then.
    ''' </summary>
    Private Function ValidateEndDate() As Boolean
        Dim OK As Boolean = Not (IsDate(dtpBegin.EditValue) AndAlso IsDate(dtpEnd.EditValue) AndAlso CDate(dtpEnd.EditValue) < CDate(dtpBegin.EditValue))
        dtpEnd.ErrorText = If(OK, "", "The end date is before the begin date.")
        Return OK
    End Function

    Private Sub OnChanged()
        If mLoading OrElse mChanged Then Return
        mChanged = True
        RaiseEvent RecordChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Writes the editors into the visit row and saves it with its grid rows. A record whose end
    ''' date is before its begin date is not saved.
    ''' </summary>
    Public Sub Save()
        For Each View In {gvwRevs, gvwDiags, gvwProcs}
            View.CloseEditor()
            View.UpdateCurrentRow()
        Next
        If mProject = ProjectType.ASC Then
            dtpBegin.EditValue = New Date(mYear, mMonth, nudDayOfService.Value)
            dtpEnd.EditValue = dtpBegin.EditValue
        End If
        If Not ValidateEndDate() Then Return
        For Each Edit In Editors()
            mVRow(CStr(Edit.Tag)) = If(Edit.EditValue Is Nothing OrElse Edit.EditValue.ToString = "", DBNull.Value, Edit.EditValue)
        Next
        mVRow("ICDVersion") = mICDVersion
        If mNew Then mEntryData.VisitDataTable.Rows.Add(mVRow)
        mEntryData.UpdateRecord()
        If mNew Then mEntryData.LoadPCNs() : mEntryData.UpdateStats()
        ' Read back, so that new grid rows hold the RecID the file gave them.
        LoadRecord(mEntryData, mRefData, mID)
        RaiseEvent RecordSaved(Me, EventArgs.Empty)
    End Sub

    Public Sub Delete()
        mEntryData.DeleteRecord()
        mVRow = Nothing
        ShowRecord()
        RaiseEvent RecordDeleted(Me, EventArgs.Empty)
    End Sub

    Public Sub ShortKey(ByVal Key As ShortKeys)
        Select Case Key
            Case ShortKeys.TabToRevs
                grdRevs.Focus()
            Case ShortKeys.TabToDiags
                grdDiags.Focus()
            Case ShortKeys.TabToProcs
                grdProcs.Focus()
        End Select
    End Sub

#Region "Editor handlers"

    ''' <summary>
    ''' The focused editor's label turns bold.
    ''' </summary>
    Private Sub TextEdit_GotFocus(sender As Object, e As EventArgs)
        For Each l As Control In Controls.Find("lbl" & sender.Name, True)
            l.Font = New Font(l.Font, FontStyle.Bold)
        Next
    End Sub

    ''' <summary>
    ''' With Copy Dates on, leaving the begin date fills the empty end and admission dates.
    ''' </summary>
    Private Sub TextEdit_LostFocus(sender As Object, e As EventArgs)
        For Each l As Control In Controls.Find("lbl" & sender.Name, True)
            l.Font = New Font(l.Font, FontStyle.Regular)
        Next
        If sender Is dtpBegin AndAlso chkCopyDates.Checked Then
            For Each d In {dtpEnd, dtpAdmissionDate}
                If d.EditValue Is Nothing Then d.EditValue = dtpBegin.EditValue
            Next
        End If
    End Sub

    Private Sub TextEdit_EditValueChanged(sender As Object, e As EventArgs)
        If sender Is dtpEnd Then SetICDVersion()
        OnChanged()
    End Sub

#End Region

#Region "Grids"

    Private Function OrderColumn(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView) As String
        If View Is gvwDiags Then Return colDiagOrder.FieldName
        If View Is gvwProcs Then Return colProcOrder.FieldName
        Return Nothing
    End Function

    ''' <summary>
    ''' A row typed into a grid gets the visit's ID and, in the diagnosis and procedure grids, the
    ''' next place in the order. Its RecID is given by the file when it is saved.
    ''' </summary>
    Private Sub gvwRevs_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvwDiags.CellValueChanged, gvwProcs.CellValueChanged
        Dim Row As DataRow = sender.GetDataRow(e.RowHandle)
        If Row IsNot Nothing AndAlso IsDBNull(Row("ID")) Then
            Row("ID") = mID
            Dim Order As String = OrderColumn(sender)
            If Order IsNot Nothing Then
                Dim Last As Object = Row.Table.Compute("Max(" & Order & ")", "")
                Row(Order) = If(IsDBNull(Last), 1, Last + 1)
            End If
        End If
        OnChanged()
    End Sub

    Private Sub gvwRevs_GotFocus(sender As Object, e As EventArgs)
        btnDeleteRevs.Enabled = True
    End Sub

    Private Sub gvwDiags_GotFocus(sender As Object, e As EventArgs)
        btnDeleteDiags.Enabled = True
    End Sub

    Private Sub gvwProcs_GotFocus(sender As Object, e As EventArgs) Handles gvwProcs.GotFocus
        btnDeleteProcs.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaving a grid keeps the row being typed.
    ''' </summary>
    Private Sub gvwRevs_LostFocus(sender As Object, e As EventArgs)
        gvwRevs.UpdateCurrentRow()
    End Sub

    Private Sub gvwDiags_LostFocus(sender As Object, e As EventArgs)
        gvwDiags.UpdateCurrentRow()
    End Sub

    ''' <summary>
    ''' Delete removes the selected rows; Ctrl+Tab ends the record (Done).
    ''' </summary>
    Private Sub gvw_KeyDown(sender As Object, e As KeyEventArgs) Handles gvwRevs.KeyDown, gvwDiags.KeyDown, gvwProcs.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRows(sender)
            e.Handled = True
        ElseIf e.KeyCode = Keys.Tab AndAlso e.Control Then
            RaiseEvent Done(Me, EventArgs.Empty)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rows after asking; the order of the rest closes up.
    ''' </summary>
    Private Sub DeleteRows(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        View.CloseEditor()
        View.UpdateCurrentRow()
        If MessageBox.Show("Delete the selected rows?", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
        View.DeleteSelectedRows()
        Dim Order As String = OrderColumn(View)
        If Order IsNot Nothing Then
            Dim i As Short = 0
            For Each r As DataRow In DirectCast(View.GridControl.DataSource, DataTable).Select("", Order)
                i += 1
                r(Order) = i
            Next
        End If
        OnChanged()
    End Sub

    ''' <summary>
    ''' Swaps the focused row's place in the order with its neighbour's; focus stays on the row.
    ''' </summary>
    Private Sub MoveRow(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Delta As Integer)
        View.CloseEditor()
        View.UpdateCurrentRow()
        Dim Row As DataRow = View.GetFocusedDataRow
        If Row Is Nothing OrElse Row.RowState = DataRowState.Detached Then Return
        Dim Order As String = OrderColumn(View)
        Dim Rows As DataRow() = Row.Table.Select("", Order)
        Dim i As Integer = Array.IndexOf(Rows, Row) + Delta
        If i < 0 OrElse i >= Rows.Length Then Return
        Dim Place As Object = Row(Order)
        Row(Order) = Rows(i)(Order)
        Rows(i)(Order) = Place
        View.FocusedRowHandle += Delta
        OnChanged()
    End Sub

    Private Sub btnDeleteRevs_Click(sender As Object, e As EventArgs) Handles btnDeleteRevs.Click
        DeleteRows(gvwRevs)
    End Sub

    Private Sub btnDeleteDiags_Click(sender As Object, e As EventArgs) Handles btnDeleteDiags.Click
        DeleteRows(gvwDiags)
    End Sub

    Private Sub btnDeleteProcs_Click(sender As Object, e As EventArgs) Handles btnDeleteProcs.Click
        DeleteRows(gvwProcs)
    End Sub

    Private Sub btnDiagUp_Click(sender As Object, e As EventArgs) Handles btnDiagUp.Click
        MoveRow(gvwDiags, -1)
    End Sub

    Private Sub btnDiagDown_Click(sender As Object, e As EventArgs) Handles btnDiagDown.Click
        MoveRow(gvwDiags, 1)
    End Sub

    Private Sub btnProcUp_Click(sender As Object, e As EventArgs) Handles btnProcUp.Click
        MoveRow(gvwProcs, -1)
    End Sub

    Private Sub btnProcDown_Click(sender As Object, e As EventArgs) Handles btnProcDown.Click
        MoveRow(gvwProcs, 1)
    End Sub

    Private Sub btnHelpRevs_Click(sender As Object, e As EventArgs) Handles btnHelpRevs.Click
        flyHelpRevs.ShowPopup()
    End Sub

    Private Sub btnHelpDiags_Click(sender As Object, e As EventArgs) Handles btnHelpDiags.Click
        flyHelpDiags.ShowPopup()
    End Sub

    Private Sub btnHelpProcs_Click(sender As Object, e As EventArgs) Handles btnHelpProcs.Click
        flyHelpProcs.ShowPopup()
    End Sub

#End Region

End Class
