Partial Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.dtpBegin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBegin.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtpBegin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpBegin.Size = New System.Drawing.Size(103, 22)
        Me.dtpBegin.TabIndex = 1
        Me.dtpBegin.Tag = "StatementBeginDate"
        Me.dtpBegin.Visible = False
        '
        'lblnudDayOfService
        '
        Me.lblnudDayOfService.BackColor = System.Drawing.Color.Transparent
        Me.lblnudDayOfService.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnudDayOfService.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblnudDayOfService.Location = New System.Drawing.Point(5, 44)
        Me.lblnudDayOfService.Name = "lblnudDayOfService"
        Me.lblnudDayOfService.Size = New System.Drawing.Size(94, 19)
        Me.lblnudDayOfService.TabIndex = 93
        Me.lblnudDayOfService.Text = "Day of Service"
        Me.lblnudDayOfService.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdmitHour
        '
        Me.txtAdmitHour.EditValue = ""
        Me.txtAdmitHour.EnterMoveNextControl = True
        Me.txtAdmitHour.Location = New System.Drawing.Point(189, 45)
        Me.txtAdmitHour.Name = "txtAdmitHour"
        Me.txtAdmitHour.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAdmitHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitHour.Properties.Appearance.Options.UseBackColor = True
        Me.txtAdmitHour.Properties.Appearance.Options.UseFont = True
        Me.txtAdmitHour.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAdmitHour.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAdmitHour.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAdmitHour.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAdmitHour.Properties.MaxLength = 2
        Me.txtAdmitHour.Size = New System.Drawing.Size(32, 20)
        Me.txtAdmitHour.TabIndex = 3
        Me.txtAdmitHour.Tag = "AdmissionHour"
        Me.txtAdmitHour.Visible = False
        '
        'lbltxtAdmitHour
        '
        Me.lbltxtAdmitHour.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtAdmitHour.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtAdmitHour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtAdmitHour.Location = New System.Drawing.Point(186, 22)
        Me.lbltxtAdmitHour.Name = "lbltxtAdmitHour"
        Me.lbltxtAdmitHour.Size = New System.Drawing.Size(35, 20)
        Me.lbltxtAdmitHour.TabIndex = 86
        Me.lbltxtAdmitHour.Text = "Hour"
        Me.lbltxtAdmitHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtAdmitHour.Visible = False
        '
        'lbltxtAdmitType
        '
        Me.lbltxtAdmitType.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtAdmitType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtAdmitType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtAdmitType.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltxtAdmitType.Location = New System.Drawing.Point(5, 22)
        Me.lbltxtAdmitType.Name = "lbltxtAdmitType"
        Me.lbltxtAdmitType.Size = New System.Drawing.Size(50, 20)
        Me.lbltxtAdmitType.TabIndex = 55
        Me.lbltxtAdmitType.Text = "Type"
        Me.lbltxtAdmitType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtAccidentSt
        '
        Me.lbltxtAccidentSt.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtAccidentSt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtAccidentSt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtAccidentSt.Location = New System.Drawing.Point(228, 22)
        Me.lbltxtAccidentSt.Name = "lbltxtAccidentSt"
        Me.lbltxtAccidentSt.Size = New System.Drawing.Size(85, 20)
        Me.lbltxtAccidentSt.TabIndex = 53
        Me.lbltxtAccidentSt.Text = "Accident St"
        Me.lbltxtAccidentSt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtAccidentSt.Visible = False
        '
        'lbltxtReferralSource
        '
        Me.lbltxtReferralSource.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtReferralSource.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtReferralSource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtReferralSource.Location = New System.Drawing.Point(61, 22)
        Me.lbltxtReferralSource.Name = "lbltxtReferralSource"
        Me.lbltxtReferralSource.Size = New System.Drawing.Size(50, 20)
        Me.lbltxtReferralSource.TabIndex = 52
        Me.lbltxtReferralSource.Text = "Source"
        Me.lbltxtReferralSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtAdmitDiag
        '
        Me.lbltxtAdmitDiag.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtAdmitDiag.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtAdmitDiag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtAdmitDiag.Location = New System.Drawing.Point(122, 22)
        Me.lbltxtAdmitDiag.Name = "lbltxtAdmitDiag"
        Me.lbltxtAdmitDiag.Size = New System.Drawing.Size(55, 20)
        Me.lbltxtAdmitDiag.TabIndex = 51
        Me.lbltxtAdmitDiag.Text = "Diag"
        Me.lbltxtAdmitDiag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtAdmitDiag.Visible = False
        '
        'grpAdmission
        '
        Me.grpAdmission.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAdmission.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpAdmission.AppearanceCaption.Options.UseFont = True
        Me.grpAdmission.AppearanceCaption.Options.UseForeColor = True
        Me.grpAdmission.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpAdmission.Controls.Add(Me.txtAccidentSt)
        Me.grpAdmission.Controls.Add(Me.txtAdmitDiag)
        Me.grpAdmission.Controls.Add(Me.txtReferralSource)
        Me.grpAdmission.Controls.Add(Me.txtAdmitType)
        Me.grpAdmission.Controls.Add(Me.txtAdmitHour)
        Me.grpAdmission.Controls.Add(Me.lbltxtAdmitHour)
        Me.grpAdmission.Controls.Add(Me.lbltxtAdmitType)
        Me.grpAdmission.Controls.Add(Me.lbltxtAccidentSt)
        Me.grpAdmission.Controls.Add(Me.lbltxtReferralSource)
        Me.grpAdmission.Controls.Add(Me.lbltxtAdmitDiag)
        Me.grpAdmission.Location = New System.Drawing.Point(483, 0)
        Me.grpAdmission.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpAdmission.Name = "grpAdmission"
        Me.grpAdmission.Size = New System.Drawing.Size(319, 71)
        Me.grpAdmission.TabIndex = 4
        Me.grpAdmission.Text = "Admission"
        '
        'txtAccidentSt
        '
        Me.txtAccidentSt.EditValue = ""
        Me.txtAccidentSt.EnterMoveNextControl = True
        Me.txtAccidentSt.Location = New System.Drawing.Point(227, 45)
        Me.txtAccidentSt.Name = "txtAccidentSt"
        Me.txtAccidentSt.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAccidentSt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentSt.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccidentSt.Properties.Appearance.Options.UseFont = True
        Me.txtAccidentSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAccidentSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAccidentSt.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentSt.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtAccidentSt.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentSt.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtAccidentSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAccidentSt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAccidentSt.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAccidentSt.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtAccidentSt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAccidentSt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateName", "State Name", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateAbbrev", "Abbreviation")})
        Me.txtAccidentSt.Properties.DropDownRows = 25
        Me.txtAccidentSt.Properties.MaxLength = 2
        Me.txtAccidentSt.Properties.NullText = ""
        Me.txtAccidentSt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtAccidentSt.Size = New System.Drawing.Size(86, 20)
        Me.txtAccidentSt.TabIndex = 4
        Me.txtAccidentSt.Tag = "AccidentState"
        Me.txtAccidentSt.Visible = False
        '
        'txtAdmitDiag
        '
        Me.txtAdmitDiag.EditValue = ""
        Me.txtAdmitDiag.EnterMoveNextControl = True
        Me.txtAdmitDiag.Location = New System.Drawing.Point(122, 45)
        Me.txtAdmitDiag.Name = "txtAdmitDiag"
        Me.txtAdmitDiag.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAdmitDiag.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitDiag.Properties.Appearance.Options.UseBackColor = True
        Me.txtAdmitDiag.Properties.Appearance.Options.UseFont = True
        Me.txtAdmitDiag.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAdmitDiag.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAdmitDiag.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitDiag.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtAdmitDiag.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAdmitDiag.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAdmitDiag.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtAdmitDiag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAdmitDiag.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiagnosisCode", "Diagnosis Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ShortDescription", "Description")})
        Me.txtAdmitDiag.Properties.DropDownRows = 20
        Me.txtAdmitDiag.Properties.MaxLength = 6
        Me.txtAdmitDiag.Properties.NullText = ""
        Me.txtAdmitDiag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtAdmitDiag.Size = New System.Drawing.Size(61, 20)
        Me.txtAdmitDiag.TabIndex = 2
        Me.txtAdmitDiag.Tag = "AdmitDiag"
        Me.txtAdmitDiag.Visible = False
        '
        'txtReferralSource
        '
        Me.txtReferralSource.EditValue = ""
        Me.txtReferralSource.EnterMoveNextControl = True
        Me.txtReferralSource.Location = New System.Drawing.Point(65, 45)
        Me.txtReferralSource.Name = "txtReferralSource"
        Me.txtReferralSource.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtReferralSource.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferralSource.Properties.Appearance.Options.UseBackColor = True
        Me.txtReferralSource.Properties.Appearance.Options.UseFont = True
        Me.txtReferralSource.Properties.Appearance.Options.UseTextOptions = True
        Me.txtReferralSource.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtReferralSource.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferralSource.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtReferralSource.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferralSource.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtReferralSource.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtReferralSource.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferralSource.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReferralSource.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtReferralSource.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtReferralSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtReferralSource.Properties.MaxLength = 1
        Me.txtReferralSource.Properties.NullText = ""
        Me.txtReferralSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtReferralSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtReferralSource.Properties.UseDropDownRowsAsMaxCount = True
        Me.txtReferralSource.Size = New System.Drawing.Size(51, 20)
        Me.txtReferralSource.TabIndex = 1
        Me.txtReferralSource.Tag = "ReferralSource"
        '
        'txtAdmitType
        '
        Me.txtAdmitType.EditValue = ""
        Me.txtAdmitType.EnterMoveNextControl = True
        Me.txtAdmitType.Location = New System.Drawing.Point(8, 45)
        Me.txtAdmitType.Name = "txtAdmitType"
        Me.txtAdmitType.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAdmitType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitType.Properties.Appearance.Options.UseBackColor = True
        Me.txtAdmitType.Properties.Appearance.Options.UseFont = True
        Me.txtAdmitType.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAdmitType.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAdmitType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtAdmitType.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitType.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtAdmitType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAdmitType.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmitType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAdmitType.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtAdmitType.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtAdmitType.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAdmitType.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtAdmitType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAdmitType.Properties.DropDownRows = 20
        Me.txtAdmitType.Properties.MaxLength = 1
        Me.txtAdmitType.Properties.NullText = ""
        Me.txtAdmitType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtAdmitType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtAdmitType.Properties.UseDropDownRowsAsMaxCount = True
        Me.txtAdmitType.Size = New System.Drawing.Size(51, 20)
        Me.txtAdmitType.TabIndex = 0
        Me.txtAdmitType.Tag = "AdmissionType"
        '
        'txtDischargeHour
        '
        Me.txtDischargeHour.EditValue = ""
        Me.txtDischargeHour.EnterMoveNextControl = True
        Me.txtDischargeHour.Location = New System.Drawing.Point(8, 45)
        Me.txtDischargeHour.Name = "txtDischargeHour"
        Me.txtDischargeHour.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDischargeHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDischargeHour.Properties.Appearance.Options.UseBackColor = True
        Me.txtDischargeHour.Properties.Appearance.Options.UseFont = True
        Me.txtDischargeHour.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDischargeHour.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDischargeHour.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtDischargeHour.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDischargeHour.Properties.MaxLength = 2
        Me.txtDischargeHour.Size = New System.Drawing.Size(47, 20)
        Me.txtDischargeHour.TabIndex = 0
        Me.txtDischargeHour.Tag = "DischargeHour"
        '
        'lbltxtDischargeHour
        '
        Me.lbltxtDischargeHour.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtDischargeHour.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtDischargeHour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtDischargeHour.Location = New System.Drawing.Point(5, 22)
        Me.lbltxtDischargeHour.Name = "lbltxtDischargeHour"
        Me.lbltxtDischargeHour.Size = New System.Drawing.Size(47, 20)
        Me.lbltxtDischargeHour.TabIndex = 86
        Me.lbltxtDischargeHour.Text = "Hour"
        Me.lbltxtDischargeHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtDischargeStatus
        '
        Me.lbltxtDischargeStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtDischargeStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtDischargeStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtDischargeStatus.Location = New System.Drawing.Point(58, 22)
        Me.lbltxtDischargeStatus.Name = "lbltxtDischargeStatus"
        Me.lbltxtDischargeStatus.Size = New System.Drawing.Size(47, 20)
        Me.lbltxtDischargeStatus.TabIndex = 50
        Me.lbltxtDischargeStatus.Text = "Stat"
        Me.lbltxtDischargeStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpDischarge
        '
        Me.grpDischarge.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDischarge.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpDischarge.AppearanceCaption.Options.UseFont = True
        Me.grpDischarge.AppearanceCaption.Options.UseForeColor = True
        Me.grpDischarge.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpDischarge.Controls.Add(Me.txtDischargeStatus)
        Me.grpDischarge.Controls.Add(Me.txtDischargeHour)
        Me.grpDischarge.Controls.Add(Me.lbltxtDischargeHour)
        Me.grpDischarge.Controls.Add(Me.lbltxtDischargeStatus)
        Me.grpDischarge.Location = New System.Drawing.Point(808, 0)
        Me.grpDischarge.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDischarge.Name = "grpDischarge"
        Me.grpDischarge.Size = New System.Drawing.Size(116, 71)
        Me.grpDischarge.TabIndex = 5
        Me.grpDischarge.Text = "Discharge"
        '
        'txtDischargeStatus
        '
        Me.txtDischargeStatus.EditValue = ""
        Me.txtDischargeStatus.EnterMoveNextControl = True
        Me.txtDischargeStatus.Location = New System.Drawing.Point(61, 45)
        Me.txtDischargeStatus.Name = "txtDischargeStatus"
        Me.txtDischargeStatus.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtDischargeStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDischargeStatus.Properties.Appearance.Options.UseBackColor = True
        Me.txtDischargeStatus.Properties.Appearance.Options.UseFont = True
        Me.txtDischargeStatus.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDischargeStatus.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDischargeStatus.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDischargeStatus.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtDischargeStatus.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDischargeStatus.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtDischargeStatus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtDischargeStatus.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDischargeStatus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDischargeStatus.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDischargeStatus.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtDischargeStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDischargeStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DischargeStatusID", "Discharge Status ID", 20, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtDischargeStatus.Properties.DropDownRows = 15
        Me.txtDischargeStatus.Properties.MaxLength = 2
        Me.txtDischargeStatus.Properties.NullText = ""
        Me.txtDischargeStatus.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtDischargeStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtDischargeStatus.Properties.UseDropDownRowsAsMaxCount = True
        Me.txtDischargeStatus.Size = New System.Drawing.Size(46, 20)
        Me.txtDischargeStatus.TabIndex = 1
        Me.txtDischargeStatus.Tag = "DischargeStatus"
        '
        'grpPhysicianInfo
        '
        Me.grpPhysicianInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPhysicianInfo.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpPhysicianInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPhysicianInfo.AppearanceCaption.Options.UseForeColor = True
        Me.grpPhysicianInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpPhysicianInfo.Controls.Add(Me.txtOtherLast)
        Me.grpPhysicianInfo.Controls.Add(Me.txtOpLast)
        Me.grpPhysicianInfo.Controls.Add(Me.txtAttLast)
        Me.grpPhysicianInfo.Controls.Add(Me.lblLastName)
        Me.grpPhysicianInfo.Controls.Add(Me.txtOtherNPI)
        Me.grpPhysicianInfo.Controls.Add(Me.txtOtherFirst)
        Me.grpPhysicianInfo.Controls.Add(Me.txtOpNPI)
        Me.grpPhysicianInfo.Controls.Add(Me.txtOpFirst)
        Me.grpPhysicianInfo.Controls.Add(Me.lblOther)
        Me.grpPhysicianInfo.Controls.Add(Me.lblOperating)
        Me.grpPhysicianInfo.Controls.Add(Me.lblAttending)
        Me.grpPhysicianInfo.Controls.Add(Me.txtAttNPI)
        Me.grpPhysicianInfo.Controls.Add(Me.lblNPI)
        Me.grpPhysicianInfo.Controls.Add(Me.txtAttFirst)
        Me.grpPhysicianInfo.Controls.Add(Me.lblFirstName)
        Me.grpPhysicianInfo.Location = New System.Drawing.Point(483, 77)
        Me.grpPhysicianInfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpPhysicianInfo.Name = "grpPhysicianInfo"
        Me.grpPhysicianInfo.Size = New System.Drawing.Size(441, 115)
        Me.grpPhysicianInfo.TabIndex = 6
        Me.grpPhysicianInfo.Text = "Physician Info"
        '
        'txtOtherLast
        '
        Me.txtOtherLast.EditValue = ""
        Me.txtOtherLast.EnterMoveNextControl = True
        Me.txtOtherLast.Location = New System.Drawing.Point(282, 85)
        Me.txtOtherLast.Name = "txtOtherLast"
        Me.txtOtherLast.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOtherLast.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherLast.Properties.Appearance.Options.UseBackColor = True
        Me.txtOtherLast.Properties.Appearance.Options.UseFont = True
        Me.txtOtherLast.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherLast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherLast.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOtherLast.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOtherLast.Properties.MaxLength = 16
        Me.txtOtherLast.Size = New System.Drawing.Size(131, 20)
        Me.txtOtherLast.TabIndex = 8
        Me.txtOtherLast.Tag = "OtherLast"
        '
        'txtOpLast
        '
        Me.txtOpLast.EditValue = ""
        Me.txtOpLast.EnterMoveNextControl = True
        Me.txtOpLast.Location = New System.Drawing.Point(282, 62)
        Me.txtOpLast.Name = "txtOpLast"
        Me.txtOpLast.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOpLast.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpLast.Properties.Appearance.Options.UseBackColor = True
        Me.txtOpLast.Properties.Appearance.Options.UseFont = True
        Me.txtOpLast.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOpLast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOpLast.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOpLast.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOpLast.Properties.MaxLength = 16
        Me.txtOpLast.Size = New System.Drawing.Size(131, 20)
        Me.txtOpLast.TabIndex = 5
        Me.txtOpLast.Tag = "OperatingLast"
        '
        'txtAttLast
        '
        Me.txtAttLast.EditValue = ""
        Me.txtAttLast.EnterMoveNextControl = True
        Me.txtAttLast.Location = New System.Drawing.Point(282, 39)
        Me.txtAttLast.Name = "txtAttLast"
        Me.txtAttLast.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAttLast.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttLast.Properties.Appearance.Options.UseBackColor = True
        Me.txtAttLast.Properties.Appearance.Options.UseFont = True
        Me.txtAttLast.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAttLast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAttLast.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAttLast.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAttLast.Properties.MaxLength = 16
        Me.txtAttLast.Size = New System.Drawing.Size(131, 20)
        Me.txtAttLast.TabIndex = 2
        Me.txtAttLast.Tag = "AttendingLast"
        '
        'lblLastName
        '
        Me.lblLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblLastName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblLastName.Location = New System.Drawing.Point(283, 22)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(130, 17)
        Me.lblLastName.TabIndex = 74
        Me.lblLastName.Text = "Last Name"
        Me.lblLastName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOtherNPI
        '
        Me.txtOtherNPI.EditValue = ""
        Me.txtOtherNPI.EnterMoveNextControl = True
        Me.txtOtherNPI.Location = New System.Drawing.Point(87, 85)
        Me.txtOtherNPI.Name = "txtOtherNPI"
        Me.txtOtherNPI.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOtherNPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherNPI.Properties.Appearance.Options.UseBackColor = True
        Me.txtOtherNPI.Properties.Appearance.Options.UseFont = True
        Me.txtOtherNPI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherNPI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherNPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOtherNPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOtherNPI.Properties.MaxLength = 11
        Me.txtOtherNPI.Size = New System.Drawing.Size(91, 20)
        Me.txtOtherNPI.TabIndex = 6
        Me.txtOtherNPI.Tag = "OtherNPI"
        '
        'txtOtherFirst
        '
        Me.txtOtherFirst.EditValue = ""
        Me.txtOtherFirst.EnterMoveNextControl = True
        Me.txtOtherFirst.Location = New System.Drawing.Point(181, 85)
        Me.txtOtherFirst.Name = "txtOtherFirst"
        Me.txtOtherFirst.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOtherFirst.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherFirst.Properties.Appearance.Options.UseBackColor = True
        Me.txtOtherFirst.Properties.Appearance.Options.UseFont = True
        Me.txtOtherFirst.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOtherFirst.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOtherFirst.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOtherFirst.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOtherFirst.Properties.MaxLength = 12
        Me.txtOtherFirst.Size = New System.Drawing.Size(98, 20)
        Me.txtOtherFirst.TabIndex = 7
        Me.txtOtherFirst.Tag = "OtherFirst"
        '
        'txtOpNPI
        '
        Me.txtOpNPI.EditValue = ""
        Me.txtOpNPI.EnterMoveNextControl = True
        Me.txtOpNPI.Location = New System.Drawing.Point(87, 62)
        Me.txtOpNPI.Name = "txtOpNPI"
        Me.txtOpNPI.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOpNPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpNPI.Properties.Appearance.Options.UseBackColor = True
        Me.txtOpNPI.Properties.Appearance.Options.UseFont = True
        Me.txtOpNPI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOpNPI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOpNPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOpNPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOpNPI.Properties.MaxLength = 11
        Me.txtOpNPI.Size = New System.Drawing.Size(91, 20)
        Me.txtOpNPI.TabIndex = 3
        Me.txtOpNPI.Tag = "OperatingNPI"
        '
        'txtOpFirst
        '
        Me.txtOpFirst.EditValue = ""
        Me.txtOpFirst.EnterMoveNextControl = True
        Me.txtOpFirst.Location = New System.Drawing.Point(181, 62)
        Me.txtOpFirst.Name = "txtOpFirst"
        Me.txtOpFirst.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtOpFirst.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpFirst.Properties.Appearance.Options.UseBackColor = True
        Me.txtOpFirst.Properties.Appearance.Options.UseFont = True
        Me.txtOpFirst.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOpFirst.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOpFirst.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtOpFirst.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOpFirst.Properties.MaxLength = 12
        Me.txtOpFirst.Size = New System.Drawing.Size(98, 20)
        Me.txtOpFirst.TabIndex = 4
        Me.txtOpFirst.Tag = "OperatingFirst"
        '
        'lblOther
        '
        Me.lblOther.BackColor = System.Drawing.Color.Transparent
        Me.lblOther.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblOther.Location = New System.Drawing.Point(3, 85)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(84, 20)
        Me.lblOther.TabIndex = 64
        Me.lblOther.Text = "Other:"
        Me.lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOperating
        '
        Me.lblOperating.BackColor = System.Drawing.Color.Transparent
        Me.lblOperating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperating.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblOperating.Location = New System.Drawing.Point(3, 63)
        Me.lblOperating.Name = "lblOperating"
        Me.lblOperating.Size = New System.Drawing.Size(84, 18)
        Me.lblOperating.TabIndex = 63
        Me.lblOperating.Text = "Operating:"
        Me.lblOperating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAttending
        '
        Me.lblAttending.BackColor = System.Drawing.Color.Transparent
        Me.lblAttending.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttending.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblAttending.Location = New System.Drawing.Point(3, 39)
        Me.lblAttending.Name = "lblAttending"
        Me.lblAttending.Size = New System.Drawing.Size(84, 20)
        Me.lblAttending.TabIndex = 62
        Me.lblAttending.Text = "Attending:"
        Me.lblAttending.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAttNPI
        '
        Me.txtAttNPI.EditValue = ""
        Me.txtAttNPI.EnterMoveNextControl = True
        Me.txtAttNPI.Location = New System.Drawing.Point(87, 39)
        Me.txtAttNPI.Name = "txtAttNPI"
        Me.txtAttNPI.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAttNPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttNPI.Properties.Appearance.Options.UseBackColor = True
        Me.txtAttNPI.Properties.Appearance.Options.UseFont = True
        Me.txtAttNPI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAttNPI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAttNPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAttNPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAttNPI.Properties.MaxLength = 11
        Me.txtAttNPI.Size = New System.Drawing.Size(91, 20)
        Me.txtAttNPI.TabIndex = 0
        Me.txtAttNPI.Tag = "AttendingNPI"
        '
        'lblNPI
        '
        Me.lblNPI.BackColor = System.Drawing.Color.Transparent
        Me.lblNPI.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblNPI.Location = New System.Drawing.Point(87, 22)
        Me.lblNPI.Name = "lblNPI"
        Me.lblNPI.Size = New System.Drawing.Size(82, 17)
        Me.lblNPI.TabIndex = 52
        Me.lblNPI.Text = "NPI"
        Me.lblNPI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAttFirst
        '
        Me.txtAttFirst.EditValue = ""
        Me.txtAttFirst.EnterMoveNextControl = True
        Me.txtAttFirst.Location = New System.Drawing.Point(181, 39)
        Me.txtAttFirst.Name = "txtAttFirst"
        Me.txtAttFirst.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtAttFirst.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttFirst.Properties.Appearance.Options.UseBackColor = True
        Me.txtAttFirst.Properties.Appearance.Options.UseFont = True
        Me.txtAttFirst.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAttFirst.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAttFirst.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtAttFirst.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAttFirst.Properties.MaxLength = 12
        Me.txtAttFirst.Size = New System.Drawing.Size(98, 20)
        Me.txtAttFirst.TabIndex = 1
        Me.txtAttFirst.Tag = "AttendingFirst"
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblFirstName.Location = New System.Drawing.Point(182, 22)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(97, 17)
        Me.lblFirstName.TabIndex = 54
        Me.lblFirstName.Text = "First Name"
        Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpPatientInfo
        '
        Me.grpPatientInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPatientInfo.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpPatientInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPatientInfo.AppearanceCaption.Options.UseForeColor = True
        Me.grpPatientInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpPatientInfo.Controls.Add(Me.lblIfAvailable)
        Me.grpPatientInfo.Controls.Add(Me.txtCountry)
        Me.grpPatientInfo.Controls.Add(Me.dtpBirthDate)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtCountry)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtSSN)
        Me.grpPatientInfo.Controls.Add(Me.txtSSN)
        Me.grpPatientInfo.Controls.Add(Me.txtZip)
    End Sub

End Class
