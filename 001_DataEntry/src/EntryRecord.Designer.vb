Partial Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.lbltxtPCN = New System.Windows.Forms.Label()
        Me.txtPCN = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtMedRecNum = New System.Windows.Forms.Label()
        Me.lbltxtBillFreqCode = New System.Windows.Forms.Label()
        Me.txtMedRecNum = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtBillType = New System.Windows.Forms.Label()
        Me.grpRecord = New DevExpress.XtraEditors.GroupControl()
        Me.txtBillType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtBillFreqCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.lbldtpAdmissionDate = New System.Windows.Forms.Label()
        Me.lbldtpEnd = New System.Windows.Forms.Label()
        Me.lbldtpBegin = New System.Windows.Forms.Label()
        Me.grpDates = New DevExpress.XtraEditors.GroupControl()
        Me.nudDayOfService = New DevExpress.XtraEditors.SpinEdit()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.chkCopyDates = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpAdmissionDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dtpBegin = New DevExpress.XtraEditors.DateEdit()
        Me.lblnudDayOfService = New System.Windows.Forms.Label()
        Me.txtAdmitHour = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtAdmitHour = New System.Windows.Forms.Label()
        Me.lbltxtAdmitType = New System.Windows.Forms.Label()
        Me.lbltxtAccidentSt = New System.Windows.Forms.Label()
        Me.lbltxtReferralSource = New System.Windows.Forms.Label()
        Me.lbltxtAdmitDiag = New System.Windows.Forms.Label()
        Me.grpAdmission = New DevExpress.XtraEditors.GroupControl()
        Me.txtAccidentSt = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtAdmitDiag = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtReferralSource = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtAdmitType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtDischargeHour = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtDischargeHour = New System.Windows.Forms.Label()
        Me.lbltxtDischargeStatus = New System.Windows.Forms.Label()
        Me.grpDischarge = New DevExpress.XtraEditors.GroupControl()
        Me.txtDischargeStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.grpPhysicianInfo = New DevExpress.XtraEditors.GroupControl()
        Me.txtOtherLast = New DevExpress.XtraEditors.TextEdit()
        Me.txtOpLast = New DevExpress.XtraEditors.TextEdit()
        Me.txtAttLast = New DevExpress.XtraEditors.TextEdit()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtOtherNPI = New DevExpress.XtraEditors.TextEdit()
        Me.txtOtherFirst = New DevExpress.XtraEditors.TextEdit()
        Me.txtOpNPI = New DevExpress.XtraEditors.TextEdit()
        Me.txtOpFirst = New DevExpress.XtraEditors.TextEdit()
        Me.lblOther = New System.Windows.Forms.Label()
        Me.lblOperating = New System.Windows.Forms.Label()
        Me.lblAttending = New System.Windows.Forms.Label()
        Me.txtAttNPI = New DevExpress.XtraEditors.TextEdit()
        Me.lblNPI = New System.Windows.Forms.Label()
        Me.txtAttFirst = New DevExpress.XtraEditors.TextEdit()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.grpPatientInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblIfAvailable = New System.Windows.Forms.Label()
        Me.txtCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtpBirthDate = New DevExpress.XtraEditors.DateEdit()
        Me.lbltxtCountry = New System.Windows.Forms.Label()
        Me.lbltxtSSN = New System.Windows.Forms.Label()
        Me.txtSSN = New DevExpress.XtraEditors.TextEdit()
        Me.txtZip = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtZip = New System.Windows.Forms.Label()
        Me.lbltxtState = New System.Windows.Forms.Label()
        Me.txtCity = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtCity = New System.Windows.Forms.Label()
        Me.lbltxtStreet = New System.Windows.Forms.Label()
        Me.txtStreet = New DevExpress.XtraEditors.TextEdit()
        Me.lbldtpBirthDate = New System.Windows.Forms.Label()
        Me.lbltxtGender = New System.Windows.Forms.Label()
        Me.lbltxtMS = New System.Windows.Forms.Label()
        Me.lbltxtRace = New System.Windows.Forms.Label()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtFirstName = New System.Windows.Forms.Label()
        Me.lbltxtMI = New System.Windows.Forms.Label()
        Me.lbltxtLastName = New System.Windows.Forms.Label()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtSuffix = New System.Windows.Forms.Label()
        Me.txtMI = New DevExpress.XtraEditors.TextEdit()
        Me.txtSuffix = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtGender = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtMS = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtRace = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtState = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPayerName = New System.Windows.Forms.Label()
        Me.txtPayerNameA = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecondary = New System.Windows.Forms.Label()
        Me.txtPayerNameB = New DevExpress.XtraEditors.TextEdit()
        Me.lblTertiary = New System.Windows.Forms.Label()
        Me.lblPayerCode = New System.Windows.Forms.Label()
        Me.lblPrimary = New System.Windows.Forms.Label()
        Me.grpPayerInfo = New DevExpress.XtraEditors.GroupControl()
        Me.txtPayerC = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPayerB = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPayerNameC = New DevExpress.XtraEditors.TextEdit()
        Me.txtPayerA = New DevExpress.XtraEditors.LookUpEdit()
        Me.grpDiags = New DevExpress.XtraEditors.GroupControl()
        Me.btnHelpDiags = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteDiags = New DevExpress.XtraEditors.SimpleButton()
        Me.grdDiags = New DevExpress.XtraGrid.GridControl()
        Me.gvwDiags = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiagOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtDiags = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.edtDiagOrder = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.btnDiagDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDiagUp = New DevExpress.XtraEditors.SimpleButton()
        Me.grpProcs = New DevExpress.XtraEditors.GroupControl()
        Me.btnHelpProcs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteProcs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcDown = New DevExpress.XtraEditors.SimpleButton()
        Me.grdProcs = New DevExpress.XtraGrid.GridControl()
        Me.gvwProcs = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtProcCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colProcDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtProcDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.btnProcUp = New DevExpress.XtraEditors.SimpleButton()
        Me.grpRevs = New DevExpress.XtraEditors.GroupControl()
        Me.btnHelpRevs = New DevExpress.XtraEditors.SimpleButton()
        Me.grdRevs = New DevExpress.XtraGrid.GridControl()
        Me.gvwRevs = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRevCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtRevCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSubC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCPT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtCPT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtUnits = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCovered = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNonCovered = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.edtSubC = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnDeleteRevs = New DevExpress.XtraEditors.SimpleButton()
        Me.flyHelpRevs = New DevExpress.Utils.FlyoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.flypanRevs = New DevExpress.Utils.FlyoutPanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.flyHelpDiags = New DevExpress.Utils.FlyoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.flypanDiags = New DevExpress.Utils.FlyoutPanelControl()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.panRevs = New System.Windows.Forms.Panel()
        Me.panDiagsProcs = New System.Windows.Forms.Panel()
        Me.flyHelpProcs = New DevExpress.Utils.FlyoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.flypanProcs = New DevExpress.Utils.FlyoutPanelControl()
        CType(Me.txtPCN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMedRecNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRecord.SuspendLayout()
        CType(Me.txtBillType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillFreqCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDates.SuspendLayout()
        CType(Me.nudDayOfService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopyDates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdmissionDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdmissionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBegin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBegin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdmitHour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAdmission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAdmission.SuspendLayout()
        CType(Me.txtAccidentSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdmitDiag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferralSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdmitType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDischargeHour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDischarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDischarge.SuspendLayout()
        CType(Me.txtDischargeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPhysicianInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPhysicianInfo.SuspendLayout()
        CType(Me.txtOtherLast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpLast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttLast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherNPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpNPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttNPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPatientInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPatientInfo.SuspendLayout()
        CType(Me.txtCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBirthDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBirthDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuffix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayerNameA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayerNameB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPayerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPayerInfo.SuspendLayout()
        CType(Me.txtPayerC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayerB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayerNameC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayerA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDiags.SuspendLayout()
        CType(Me.grdDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvwDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDiagOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProcs.SuspendLayout()
        CType(Me.grdProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvwProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtProcCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtProcDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtProcDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRevs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRevs.SuspendLayout()
        CType(Me.grdRevs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvwRevs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtRevCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtCPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtSubC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flyHelpRevs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyHelpRevs.SuspendLayout()
        CType(Me.flypanRevs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flypanRevs.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flyHelpDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyHelpDiags.SuspendLayout()
        CType(Me.flypanDiags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flypanDiags.SuspendLayout()
        Me.panRevs.SuspendLayout()
        Me.panDiagsProcs.SuspendLayout()
        CType(Me.flyHelpProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyHelpProcs.SuspendLayout()
        CType(Me.flypanProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbltxtPCN
        '
        Me.lbltxtPCN.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtPCN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtPCN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtPCN.Location = New System.Drawing.Point(195, 22)
        Me.lbltxtPCN.Name = "lbltxtPCN"
        Me.lbltxtPCN.Size = New System.Drawing.Size(160, 17)
        Me.lbltxtPCN.TabIndex = 63
        Me.lbltxtPCN.Text = "Patient Control #"
        Me.lbltxtPCN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPCN
        '
        Me.txtPCN.EditValue = ""
        Me.txtPCN.EnterMoveNextControl = True
        Me.txtPCN.Location = New System.Drawing.Point(196, 42)
        Me.txtPCN.Name = "txtPCN"
        Me.txtPCN.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPCN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCN.Properties.Appearance.Options.UseBackColor = True
        Me.txtPCN.Properties.Appearance.Options.UseFont = True
        Me.txtPCN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPCN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPCN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPCN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPCN.Properties.MaxLength = 20
        Me.txtPCN.Size = New System.Drawing.Size(159, 20)
        Me.txtPCN.TabIndex = 1
        Me.txtPCN.Tag = "PatientVisitControlNumber"
        '
        'lbltxtMedRecNum
        '
        Me.lbltxtMedRecNum.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtMedRecNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtMedRecNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtMedRecNum.Location = New System.Drawing.Point(5, 22)
        Me.lbltxtMedRecNum.Name = "lbltxtMedRecNum"
        Me.lbltxtMedRecNum.Size = New System.Drawing.Size(185, 17)
        Me.lbltxtMedRecNum.TabIndex = 61
        Me.lbltxtMedRecNum.Text = "Medical Record #"
        Me.lbltxtMedRecNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtMedRecNum.Visible = False
        '
        'lbltxtBillFreqCode
        '
        Me.lbltxtBillFreqCode.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtBillFreqCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtBillFreqCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtBillFreqCode.Location = New System.Drawing.Point(429, 22)
        Me.lbltxtBillFreqCode.Name = "lbltxtBillFreqCode"
        Me.lbltxtBillFreqCode.Size = New System.Drawing.Size(42, 16)
        Me.lbltxtBillFreqCode.TabIndex = 60
        Me.lbltxtBillFreqCode.Text = "Freq."
        Me.lbltxtBillFreqCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMedRecNum
        '
        Me.txtMedRecNum.EditValue = ""
        Me.txtMedRecNum.EnterMoveNextControl = True
        Me.txtMedRecNum.Location = New System.Drawing.Point(5, 42)
        Me.txtMedRecNum.Name = "txtMedRecNum"
        Me.txtMedRecNum.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtMedRecNum.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedRecNum.Properties.Appearance.Options.UseBackColor = True
        Me.txtMedRecNum.Properties.Appearance.Options.UseFont = True
        Me.txtMedRecNum.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMedRecNum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMedRecNum.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtMedRecNum.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMedRecNum.Properties.MaxLength = 24
        Me.txtMedRecNum.Size = New System.Drawing.Size(185, 20)
        Me.txtMedRecNum.TabIndex = 0
        Me.txtMedRecNum.Tag = "MedicalRecordNumber"
        Me.txtMedRecNum.Visible = False
        '
        'lbltxtBillType
        '
        Me.lbltxtBillType.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtBillType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtBillType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtBillType.Location = New System.Drawing.Point(361, 22)
        Me.lbltxtBillType.Name = "lbltxtBillType"
        Me.lbltxtBillType.Size = New System.Drawing.Size(62, 17)
        Me.lbltxtBillType.TabIndex = 59
        Me.lbltxtBillType.Text = "Bill Type"
        Me.lbltxtBillType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpRecord
        '
        Me.grpRecord.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRecord.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpRecord.AppearanceCaption.Options.UseFont = True
        Me.grpRecord.AppearanceCaption.Options.UseForeColor = True
        Me.grpRecord.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpRecord.Controls.Add(Me.lbltxtPCN)
        Me.grpRecord.Controls.Add(Me.txtPCN)
        Me.grpRecord.Controls.Add(Me.lbltxtMedRecNum)
        Me.grpRecord.Controls.Add(Me.txtMedRecNum)
        Me.grpRecord.Controls.Add(Me.lbltxtBillFreqCode)
        Me.grpRecord.Controls.Add(Me.lbltxtBillType)
        Me.grpRecord.Controls.Add(Me.txtBillType)
        Me.grpRecord.Controls.Add(Me.txtBillFreqCode)
        Me.grpRecord.Location = New System.Drawing.Point(0, 77)
        Me.grpRecord.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpRecord.Name = "grpRecord"
        Me.grpRecord.Size = New System.Drawing.Size(477, 67)
        Me.grpRecord.TabIndex = 1
        Me.grpRecord.Text = "Record"
        '
        'txtBillType
        '
        Me.txtBillType.EditValue = ""
        Me.txtBillType.EnterMoveNextControl = True
        Me.txtBillType.Location = New System.Drawing.Point(361, 42)
        Me.txtBillType.Name = "txtBillType"
        Me.txtBillType.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtBillType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillType.Properties.Appearance.Options.UseBackColor = True
        Me.txtBillType.Properties.Appearance.Options.UseFont = True
        Me.txtBillType.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBillType.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBillType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBillType.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillType.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtBillType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtBillType.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBillType.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtBillType.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtBillType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtBillType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BillType", "Bill Type", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtBillType.Properties.DropDownRows = 15
        Me.txtBillType.Properties.MaxLength = 3
        Me.txtBillType.Properties.NullText = ""
        Me.txtBillType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBillType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtBillType.Size = New System.Drawing.Size(62, 20)
        Me.txtBillType.TabIndex = 2
        Me.txtBillType.Tag = "BillType"
        '
        'txtBillFreqCode
        '
        Me.txtBillFreqCode.EditValue = ""
        Me.txtBillFreqCode.EnterMoveNextControl = True
        Me.txtBillFreqCode.Location = New System.Drawing.Point(429, 42)
        Me.txtBillFreqCode.Name = "txtBillFreqCode"
        Me.txtBillFreqCode.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtBillFreqCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFreqCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBillFreqCode.Properties.Appearance.Options.UseFont = True
        Me.txtBillFreqCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBillFreqCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBillFreqCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFreqCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBillFreqCode.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFreqCode.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtBillFreqCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtBillFreqCode.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillFreqCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBillFreqCode.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtBillFreqCode.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtBillFreqCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtBillFreqCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BillFreqCode", "Frequency"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type", "Description")})
        Me.txtBillFreqCode.Properties.DropDownRows = 15
        Me.txtBillFreqCode.Properties.MaxLength = 1
        Me.txtBillFreqCode.Properties.NullText = ""
        Me.txtBillFreqCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBillFreqCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtBillFreqCode.Size = New System.Drawing.Size(42, 20)
        Me.txtBillFreqCode.TabIndex = 3
        Me.txtBillFreqCode.Tag = "BillFreqCode"
        '
        'lbldtpAdmissionDate
        '
        Me.lbldtpAdmissionDate.BackColor = System.Drawing.Color.Transparent
        Me.lbldtpAdmissionDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldtpAdmissionDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbldtpAdmissionDate.Location = New System.Drawing.Point(350, 22)
        Me.lbldtpAdmissionDate.Name = "lbldtpAdmissionDate"
        Me.lbldtpAdmissionDate.Size = New System.Drawing.Size(116, 19)
        Me.lbldtpAdmissionDate.TabIndex = 90
        Me.lbldtpAdmissionDate.Text = "Admission"
        Me.lbldtpAdmissionDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbldtpAdmissionDate.Visible = False
        '
        'lbldtpEnd
        '
        Me.lbldtpEnd.BackColor = System.Drawing.Color.Transparent
        Me.lbldtpEnd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldtpEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbldtpEnd.Location = New System.Drawing.Point(227, 22)
        Me.lbldtpEnd.Name = "lbldtpEnd"
        Me.lbldtpEnd.Size = New System.Drawing.Size(117, 19)
        Me.lbldtpEnd.TabIndex = 87
        Me.lbldtpEnd.Text = "Stmt End"
        Me.lbldtpEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbldtpEnd.Visible = False
        '
        'lbldtpBegin
        '
        Me.lbldtpBegin.BackColor = System.Drawing.Color.Transparent
        Me.lbldtpBegin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldtpBegin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbldtpBegin.Location = New System.Drawing.Point(118, 22)
        Me.lbldtpBegin.Name = "lbldtpBegin"
        Me.lbldtpBegin.Size = New System.Drawing.Size(104, 19)
        Me.lbldtpBegin.TabIndex = 56
        Me.lbldtpBegin.Text = "Stmt Begin"
        Me.lbldtpBegin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbldtpBegin.Visible = False
        '
        'grpDates
        '
        Me.grpDates.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDates.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpDates.AppearanceCaption.Options.UseFont = True
        Me.grpDates.AppearanceCaption.Options.UseForeColor = True
        Me.grpDates.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpDates.Controls.Add(Me.nudDayOfService)
        Me.grpDates.Controls.Add(Me.lblYear)
        Me.grpDates.Controls.Add(Me.lblMonth)
        Me.grpDates.Controls.Add(Me.chkCopyDates)
        Me.grpDates.Controls.Add(Me.dtpAdmissionDate)
        Me.grpDates.Controls.Add(Me.dtpEnd)
        Me.grpDates.Controls.Add(Me.dtpBegin)
        Me.grpDates.Controls.Add(Me.lbldtpAdmissionDate)
        Me.grpDates.Controls.Add(Me.lbldtpEnd)
        Me.grpDates.Controls.Add(Me.lbldtpBegin)
        Me.grpDates.Controls.Add(Me.lblnudDayOfService)
        Me.grpDates.Location = New System.Drawing.Point(0, 0)
        Me.grpDates.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(477, 71)
        Me.grpDates.TabIndex = 0
        Me.grpDates.Tag = "Dates"
        Me.grpDates.Text = "Statement Dates"
        '
        'nudDayOfService
        '
        Me.nudDayOfService.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDayOfService.EnterMoveNextControl = True
        Me.nudDayOfService.Location = New System.Drawing.Point(134, 44)
        Me.nudDayOfService.Name = "nudDayOfService"
        Me.nudDayOfService.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.nudDayOfService.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDayOfService.Properties.Appearance.Options.UseBackColor = True
        Me.nudDayOfService.Properties.Appearance.Options.UseFont = True
        Me.nudDayOfService.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.nudDayOfService.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDayOfService.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.nudDayOfService.Properties.AppearanceFocused.Options.UseFont = True
        Me.nudDayOfService.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nudDayOfService.Properties.IsFloatValue = False
        Me.nudDayOfService.Properties.Mask.EditMask = "n0"
        Me.nudDayOfService.Properties.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudDayOfService.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDayOfService.Size = New System.Drawing.Size(39, 20)
        Me.nudDayOfService.TabIndex = 94
        Me.nudDayOfService.Tag = "Dates"
        '
        'lblYear
        '
        Me.lblYear.BackColor = System.Drawing.Color.Transparent
        Me.lblYear.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblYear.Location = New System.Drawing.Point(171, 44)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(48, 19)
        Me.lblYear.TabIndex = 96
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblMonth.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblMonth.Location = New System.Drawing.Point(105, 45)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(32, 19)
        Me.lblMonth.TabIndex = 95
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkCopyDates
        '
        Me.chkCopyDates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCopyDates.Location = New System.Drawing.Point(327, 1)
        Me.chkCopyDates.Name = "chkCopyDates"
        Me.chkCopyDates.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.chkCopyDates.Properties.Appearance.Options.UseForeColor = True
        Me.chkCopyDates.Properties.Caption = "Copy Dates Automatically"
        Me.chkCopyDates.Size = New System.Drawing.Size(147, 19)
        Me.chkCopyDates.TabIndex = 91
        Me.chkCopyDates.Visible = False
        '
        'dtpAdmissionDate
        '
        Me.dtpAdmissionDate.EditValue = Nothing
        Me.dtpAdmissionDate.EnterMoveNextControl = True
        Me.dtpAdmissionDate.Location = New System.Drawing.Point(350, 43)
        Me.dtpAdmissionDate.Name = "dtpAdmissionDate"
        Me.dtpAdmissionDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpAdmissionDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAdmissionDate.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.dtpAdmissionDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAdmissionDate.Properties.Appearance.Options.UseFont = True
        Me.dtpAdmissionDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtpAdmissionDate.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpAdmissionDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpAdmissionDate.Properties.AppearanceCalendar.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAdmissionDate.Properties.AppearanceCalendar.Header.Options.UseFont = True
        Me.dtpAdmissionDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAdmissionDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtpAdmissionDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.dtpAdmissionDate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAdmissionDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpAdmissionDate.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtpAdmissionDate.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtpAdmissionDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        EditorButtonImageOptions1.Image = My.Resources.Resources.calendar_16
        Me.dtpAdmissionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.dtpAdmissionDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAdmissionDate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtpAdmissionDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpAdmissionDate.Size = New System.Drawing.Size(118, 22)
        Me.dtpAdmissionDate.TabIndex = 3
        Me.dtpAdmissionDate.Tag = "AdmissionDate"
        Me.dtpAdmissionDate.Visible = False
        '
        'dtpEnd
        '
        Me.dtpEnd.EditValue = Nothing
        Me.dtpEnd.EnterMoveNextControl = True
        Me.dtpEnd.Location = New System.Drawing.Point(227, 44)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpEnd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.dtpEnd.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEnd.Properties.Appearance.Options.UseFont = True
        Me.dtpEnd.Properties.Appearance.Options.UseForeColor = True
        Me.dtpEnd.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpEnd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpEnd.Properties.AppearanceCalendar.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Properties.AppearanceCalendar.Header.Options.UseFont = True
        Me.dtpEnd.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtpEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.dtpEnd.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpEnd.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtpEnd.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtpEnd.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        EditorButtonImageOptions2.Image = My.Resources.Resources.calendar_16
        Me.dtpEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions2, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.dtpEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEnd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtpEnd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpEnd.Size = New System.Drawing.Size(117, 22)
        Me.dtpEnd.TabIndex = 2
        Me.dtpEnd.Tag = "StatementEndDate"
        Me.dtpEnd.Visible = False
        '
        'dtpBegin
        '
        Me.dtpBegin.EditValue = Nothing
        Me.dtpBegin.EnterMoveNextControl = True
        Me.dtpBegin.Location = New System.Drawing.Point(118, 44)
        Me.dtpBegin.Name = "dtpBegin"
        Me.dtpBegin.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpBegin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBegin.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.dtpBegin.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBegin.Properties.Appearance.Options.UseFont = True
        Me.dtpBegin.Properties.Appearance.Options.UseForeColor = True
        Me.dtpBegin.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpBegin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpBegin.Properties.AppearanceCalendar.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBegin.Properties.AppearanceCalendar.Header.Options.UseFont = True
        Me.dtpBegin.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBegin.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtpBegin.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.dtpBegin.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBegin.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpBegin.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtpBegin.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtpBegin.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        EditorButtonImageOptions3.Image = My.Resources.Resources.calendar_16
        Me.dtpBegin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions3, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
