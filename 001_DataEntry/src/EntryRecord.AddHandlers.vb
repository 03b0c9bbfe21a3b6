' Wires the entry control's editors and two grid views to their focus and change handlers in three
' parallel blocks: GotFocus, then LostFocus, then value changes. Most editors share one handler
' per event, so TextEdit_GotFocus, TextEdit_LostFocus and TextEdit_EditValueChanged each serve
' dozens of fields and get the firing editor as sender. The value of mProject decides which
' editors are subscribed: the day-of-service editor for ProjectType.ASC, and seven other editors
' for any other value. mProject must be set and the editors created before AddHandlers runs.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Subscribes every listed editor once per call, so it should run once per control instance.
    ''' AddHandler adds a new subscription each time, so a second call would make each handler fire
    ''' twice per event. AddHandler on a control that is still Nothing throws, so the editors must
    ''' already exist.
    ''' </summary>
    Private Sub AddHandlers()

        'Add GotFocus handlers
        AddHandler txtPCN.GotFocus, AddressOf TextEdit_GotFocus
        ' The first few editors are wired in every project mode. Adding a new field means adding
        ' it to all three blocks so that it gets focus, lost-focus and change handling alike.
        AddHandler txtBillType.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtBillFreqCode.GotFocus, AddressOf TextEdit_GotFocus
        ' mProject is read only here and in the two matching tests below. Changing mProject after
        ' AddHandlers has run does not rewire anything, so the set of subscribed editors stays as
        ' chosen at this call.
        If mProject = ProjectType.ASC Then
            ' In ASC mode the day-of-service editor is the only mode-specific editor that gets
            ' focus handling. The seven editors in the Else branch get no handlers at all in this
            ' mode.
            AddHandler nudDayOfService.GotFocus, AddressOf TextEdit_GotFocus
        Else
            ' For every mode other than ASC, these seven editors get focus handling and the
            ' day-of-service editor gets none. An added ProjectType value also falls into this
            ' branch.
            AddHandler txtMedRecNum.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler dtpBegin.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler dtpEnd.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler dtpAdmissionDate.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler txtAdmitDiag.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler txtMS.GotFocus, AddressOf TextEdit_GotFocus
            AddHandler txtRace.GotFocus, AddressOf TextEdit_GotFocus
        End If
        ' From here on the editors are wired regardless of mode, so these fields behave the same
        ' in ASC and non-ASC projects.
        AddHandler txtAdmitType.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtReferralSource.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtAdmitHour.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtAccidentSt.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtDischargeHour.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtDischargeStatus.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtFirstName.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtLastName.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtMI.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtSuffix.GotFocus, AddressOf TextEdit_GotFocus
        ' The date editor for birth date is wired to the same shared text handler as the plain
        ' text editors. That works because the subscription depends only on the GotFocus event,
        ' not on the editor type.
        AddHandler dtpBirthDate.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtGender.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtStreet.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtCity.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtState.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtZip.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtCountry.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtSSN.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtAttNPI.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtAttFirst.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtAttLast.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOpNPI.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOpFirst.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOpLast.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOtherNPI.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOtherFirst.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtOtherLast.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerNameA.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerNameB.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerNameC.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerA.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerB.GotFocus, AddressOf TextEdit_GotFocus
        AddHandler txtPayerC.GotFocus, AddressOf TextEdit_GotFocus
        ' The two grid views have their own focus handlers instead of the shared text handler, so
        ' focus on a grid is handled separately from focus on a single editor.
        AddHandler gvwRevs.GotFocus, AddressOf gvwRevs_GotFocus
        AddHandler gvwDiags.GotFocus, AddressOf gvwDiags_GotFocus


        'Add LostFocus handlers
        AddHandler txtPCN.LostFocus, AddressOf TextEdit_LostFocus
        ' This list mirrors the GotFocus block entry for entry, so each editor that gets a focus
        ' handler also gets a lost-focus handler. Keep the two lists in step when adding or
        ' removing a field.
        AddHandler txtBillType.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtBillFreqCode.LostFocus, AddressOf TextEdit_LostFocus
        ' This test must match the one in the GotFocus block. Otherwise an editor could receive
        ' GotFocus handling without the matching LostFocus handling, or the reverse.
        If mProject = ProjectType.ASC Then
            AddHandler nudDayOfService.LostFocus, AddressOf TextEdit_LostFocus
        Else
            AddHandler txtMedRecNum.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler dtpBegin.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler dtpEnd.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler dtpAdmissionDate.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler txtAdmitDiag.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler txtMS.LostFocus, AddressOf TextEdit_LostFocus
            AddHandler txtRace.LostFocus, AddressOf TextEdit_LostFocus
        End If
        AddHandler txtAdmitType.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtReferralSource.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtAdmitHour.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtAccidentSt.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtDischargeHour.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtDischargeStatus.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtFirstName.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtLastName.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtMI.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtSuffix.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler dtpBirthDate.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtGender.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtStreet.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtCity.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtState.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtZip.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtCountry.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtSSN.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtAttNPI.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtAttFirst.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtAttLast.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOpNPI.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOpFirst.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOpLast.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOtherNPI.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOtherFirst.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtOtherLast.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerNameA.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerNameB.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerNameC.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerA.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerB.LostFocus, AddressOf TextEdit_LostFocus
        AddHandler txtPayerC.LostFocus, AddressOf TextEdit_LostFocus
        ' As in the GotFocus block, the grid views leave focus through their own handlers rather
        ' than TextEdit_LostFocus.
        AddHandler gvwRevs.LostFocus, AddressOf gvwRevs_LostFocus
        AddHandler gvwDiags.LostFocus, AddressOf gvwDiags_LostFocus


        'Add EditValueChanged handlers
        AddHandler txtPCN.EditValueChanged, AddressOf TextEdit_EditValueChanged
        ' This is the same set of editors again, now subscribed to the editor's value-change
        ' event. That event fires when an editor's EditValue changes, whether by typing or by code
        ' setting it.
        AddHandler txtBillType.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtBillFreqCode.EditValueChanged, AddressOf TextEdit_EditValueChanged
        If mProject = ProjectType.ASC Then
            ' Unlike the focus events, the day-of-service editor gets its own change handler here,
            ' so its value changes bypass TextEdit_EditValueChanged.
            AddHandler nudDayOfService.EditValueChanged, AddressOf nudDayOfService_EditValueChanged
        Else
            ' In non-ASC mode these editors report changes through the shared handler, like the
            ' common fields below.
            AddHandler txtMedRecNum.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler dtpBegin.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler dtpEnd.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler dtpAdmissionDate.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler txtAdmitDiag.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler txtMS.EditValueChanged, AddressOf TextEdit_EditValueChanged
            AddHandler txtRace.EditValueChanged, AddressOf TextEdit_EditValueChanged
        End If
        AddHandler txtAdmitType.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtReferralSource.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtAdmitHour.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtAccidentSt.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtDischargeHour.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtDischargeStatus.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtFirstName.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtLastName.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtMI.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtSuffix.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler dtpBirthDate.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtGender.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtStreet.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtCity.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtState.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtZip.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtCountry.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtSSN.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtAttNPI.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtAttFirst.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtAttLast.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOpNPI.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOpFirst.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOpLast.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOtherNPI.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOtherFirst.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtOtherLast.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerNameA.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerNameB.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerNameC.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerA.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerB.EditValueChanged, AddressOf TextEdit_EditValueChanged
        AddHandler txtPayerC.EditValueChanged, AddressOf TextEdit_EditValueChanged
        ' Only the gvwRevs view is wired for value changes, through CellValueChanged, which
        ' reports an edited cell instead of an editor's EditValue. gvwDiags gets focus handlers in
        ' this method but no change handler.
        AddHandler gvwRevs.CellValueChanged, AddressOf gvwRevs_CellValueChanged


    End Sub

End Class
