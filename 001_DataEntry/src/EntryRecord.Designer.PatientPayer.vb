Partial Public Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.grpPatientInfo.Controls.Add(Me.lbltxtZip)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtState)
        Me.grpPatientInfo.Controls.Add(Me.txtCity)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtCity)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtStreet)
        Me.grpPatientInfo.Controls.Add(Me.txtStreet)
        Me.grpPatientInfo.Controls.Add(Me.lbldtpBirthDate)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtGender)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtMS)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtRace)
        Me.grpPatientInfo.Controls.Add(Me.txtFirstName)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtFirstName)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtMI)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtLastName)
        Me.grpPatientInfo.Controls.Add(Me.txtLastName)
        Me.grpPatientInfo.Controls.Add(Me.lbltxtSuffix)
        Me.grpPatientInfo.Controls.Add(Me.txtMI)
        Me.grpPatientInfo.Controls.Add(Me.txtSuffix)
        Me.grpPatientInfo.Controls.Add(Me.txtGender)
        Me.grpPatientInfo.Controls.Add(Me.txtMS)
        Me.grpPatientInfo.Controls.Add(Me.txtRace)
        Me.grpPatientInfo.Controls.Add(Me.txtState)
        Me.grpPatientInfo.Location = New System.Drawing.Point(0, 150)
        Me.grpPatientInfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpPatientInfo.Name = "grpPatientInfo"
        Me.grpPatientInfo.Size = New System.Drawing.Size(477, 162)
        Me.grpPatientInfo.TabIndex = 2
        Me.grpPatientInfo.Text = "Patient Info"
        '
        'lblIfAvailable
        '
        Me.lblIfAvailable.BackColor = System.Drawing.Color.Transparent
        Me.lblIfAvailable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIfAvailable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblIfAvailable.Location = New System.Drawing.Point(410, 130)
        Me.lblIfAvailable.Name = "lblIfAvailable"
        Me.lblIfAvailable.Size = New System.Drawing.Size(60, 17)
        Me.lblIfAvailable.TabIndex = 82
        Me.lblIfAvailable.Text = "If offered"
        Me.lblIfAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCountry
        '
        Me.txtCountry.EditValue = ""
        Me.txtCountry.EnterMoveNextControl = True
        Me.txtCountry.Location = New System.Drawing.Point(3, 128)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCountry.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Properties.Appearance.Options.UseBackColor = True
        Me.txtCountry.Properties.Appearance.Options.UseFont = True
        Me.txtCountry.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCountry.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCountry.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtCountry.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtCountry.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtCountry.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCountry.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtCountry.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCountry.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryName", "Country Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CountryCode3", "Country Code")})
        Me.txtCountry.Properties.DropDownRows = 25
        Me.txtCountry.Properties.MaxLength = 3
        Me.txtCountry.Properties.NullText = ""
        Me.txtCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtCountry.Size = New System.Drawing.Size(59, 20)
        Me.txtCountry.TabIndex = 8
        Me.txtCountry.Tag = "CountryCode"
        '
        'dtpBirthDate
        '
        Me.dtpBirthDate.EditValue = Nothing
        Me.dtpBirthDate.EnterMoveNextControl = True
        Me.dtpBirthDate.Location = New System.Drawing.Point(68, 127)
        Me.dtpBirthDate.Name = "dtpBirthDate"
        Me.dtpBirthDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dtpBirthDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBirthDate.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.dtpBirthDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBirthDate.Properties.Appearance.Options.UseFont = True
        Me.dtpBirthDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtpBirthDate.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpBirthDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpBirthDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.dtpBirthDate.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBirthDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpBirthDate.Properties.AppearanceFocused.Options.UseFont = True
        Me.dtpBirthDate.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtpBirthDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        EditorButtonImageOptions1.Image = Global.DataEntry.My.Resources.Resources.calendar_16
        Me.dtpBirthDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.dtpBirthDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBirthDate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dtpBirthDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpBirthDate.Size = New System.Drawing.Size(95, 22)
        Me.dtpBirthDate.TabIndex = 9
        Me.dtpBirthDate.Tag = "BirthDate"
        '
        'lbltxtCountry
        '
        Me.lbltxtCountry.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtCountry.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtCountry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtCountry.Location = New System.Drawing.Point(3, 108)
        Me.lbltxtCountry.Name = "lbltxtCountry"
        Me.lbltxtCountry.Size = New System.Drawing.Size(59, 17)
        Me.lbltxtCountry.TabIndex = 81
        Me.lbltxtCountry.Text = "Country"
        Me.lbltxtCountry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtSSN
        '
        Me.lbltxtSSN.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtSSN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtSSN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtSSN.Location = New System.Drawing.Point(320, 107)
        Me.lbltxtSSN.Name = "lbltxtSSN"
        Me.lbltxtSSN.Size = New System.Drawing.Size(88, 17)
        Me.lbltxtSSN.TabIndex = 79
        Me.lbltxtSSN.Text = "SSN"
        Me.lbltxtSSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSSN
        '
        Me.txtSSN.EditValue = ""
        Me.txtSSN.EnterMoveNextControl = True
        Me.txtSSN.Location = New System.Drawing.Point(320, 127)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtSSN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSN.Properties.Appearance.Options.UseBackColor = True
        Me.txtSSN.Properties.Appearance.Options.UseFont = True
        Me.txtSSN.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSSN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSSN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtSSN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSSN.Properties.Mask.EditMask = "\d\d\d\-\d\d\-\d\d\d\d"
        Me.txtSSN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSSN.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSSN.Properties.MaxLength = 11
        Me.txtSSN.Size = New System.Drawing.Size(88, 20)
        Me.txtSSN.TabIndex = 13
        Me.txtSSN.Tag = "SSN"
        '
        'txtZip
        '
        Me.txtZip.EditValue = ""
        Me.txtZip.EnterMoveNextControl = True
        Me.txtZip.Location = New System.Drawing.Point(422, 85)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtZip.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Properties.Appearance.Options.UseBackColor = True
        Me.txtZip.Properties.Appearance.Options.UseFont = True
        Me.txtZip.Properties.Appearance.Options.UseTextOptions = True
        Me.txtZip.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtZip.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtZip.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtZip.Properties.MaxLength = 5
        Me.txtZip.Size = New System.Drawing.Size(48, 20)
        Me.txtZip.TabIndex = 7
        Me.txtZip.Tag = "Zip"
        '
        'lbltxtZip
        '
        Me.lbltxtZip.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtZip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtZip.Location = New System.Drawing.Point(422, 65)
        Me.lbltxtZip.Name = "lbltxtZip"
        Me.lbltxtZip.Size = New System.Drawing.Size(48, 17)
        Me.lbltxtZip.TabIndex = 76
        Me.lbltxtZip.Text = "ZIP"
        Me.lbltxtZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtState
        '
        Me.lbltxtState.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtState.Location = New System.Drawing.Point(370, 65)
        Me.lbltxtState.Name = "lbltxtState"
        Me.lbltxtState.Size = New System.Drawing.Size(46, 17)
        Me.lbltxtState.TabIndex = 74
        Me.lbltxtState.Text = "State"
        Me.lbltxtState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCity
        '
        Me.txtCity.EditValue = ""
        Me.txtCity.EnterMoveNextControl = True
        Me.txtCity.Location = New System.Drawing.Point(219, 85)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtCity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Properties.Appearance.Options.UseBackColor = True
        Me.txtCity.Properties.Appearance.Options.UseFont = True
        Me.txtCity.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCity.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCity.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtCity.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCity.Properties.MaxLength = 30
        Me.txtCity.Size = New System.Drawing.Size(145, 20)
        Me.txtCity.TabIndex = 5
        Me.txtCity.Tag = "City"
        '
        'lbltxtCity
        '
        Me.lbltxtCity.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtCity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtCity.Location = New System.Drawing.Point(217, 65)
        Me.lbltxtCity.Name = "lbltxtCity"
        Me.lbltxtCity.Size = New System.Drawing.Size(147, 17)
        Me.lbltxtCity.TabIndex = 70
        Me.lbltxtCity.Text = "City"
        Me.lbltxtCity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtStreet
        '
        Me.lbltxtStreet.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtStreet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtStreet.Location = New System.Drawing.Point(3, 65)
        Me.lbltxtStreet.Name = "lbltxtStreet"
        Me.lbltxtStreet.Size = New System.Drawing.Size(210, 17)
        Me.lbltxtStreet.TabIndex = 68
        Me.lbltxtStreet.Text = "Street"
        Me.lbltxtStreet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtStreet
        '
        Me.txtStreet.EditValue = ""
        Me.txtStreet.EnterMoveNextControl = True
        Me.txtStreet.Location = New System.Drawing.Point(3, 85)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtStreet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreet.Properties.Appearance.Options.UseBackColor = True
        Me.txtStreet.Properties.Appearance.Options.UseFont = True
        Me.txtStreet.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStreet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtStreet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtStreet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtStreet.Properties.MaxLength = 40
        Me.txtStreet.Size = New System.Drawing.Size(210, 20)
        Me.txtStreet.TabIndex = 4
        Me.txtStreet.Tag = "StreetAddress"
        '
        'lbldtpBirthDate
        '
        Me.lbldtpBirthDate.BackColor = System.Drawing.Color.Transparent
        Me.lbldtpBirthDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldtpBirthDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbldtpBirthDate.Location = New System.Drawing.Point(68, 107)
        Me.lbldtpBirthDate.Name = "lbldtpBirthDate"
        Me.lbldtpBirthDate.Size = New System.Drawing.Size(95, 17)
        Me.lbldtpBirthDate.TabIndex = 64
        Me.lbldtpBirthDate.Text = "Birth Date"
        Me.lbldtpBirthDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtGender
        '
        Me.lbltxtGender.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtGender.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtGender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtGender.Location = New System.Drawing.Point(169, 107)
        Me.lbltxtGender.Name = "lbltxtGender"
        Me.lbltxtGender.Size = New System.Drawing.Size(38, 17)
        Me.lbltxtGender.TabIndex = 63
        Me.lbltxtGender.Text = "Sex"
        Me.lbltxtGender.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtMS
        '
        Me.lbltxtMS.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtMS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtMS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtMS.Location = New System.Drawing.Point(212, 107)
        Me.lbltxtMS.Name = "lbltxtMS"
        Me.lbltxtMS.Size = New System.Drawing.Size(54, 17)
        Me.lbltxtMS.TabIndex = 65
        Me.lbltxtMS.Text = "Marital"
        Me.lbltxtMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtMS.Visible = False
        '
        'lbltxtRace
        '
        Me.lbltxtRace.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtRace.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtRace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtRace.Location = New System.Drawing.Point(273, 107)
        Me.lbltxtRace.Name = "lbltxtRace"
        Me.lbltxtRace.Size = New System.Drawing.Size(41, 17)
        Me.lbltxtRace.TabIndex = 66
        Me.lbltxtRace.Text = "Race"
        Me.lbltxtRace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltxtRace.Visible = False
        '
        'txtFirstName
        '
        Me.txtFirstName.EditValue = ""
        Me.txtFirstName.EnterMoveNextControl = True
        Me.txtFirstName.Location = New System.Drawing.Point(3, 42)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtFirstName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Properties.Appearance.Options.UseBackColor = True
        Me.txtFirstName.Properties.Appearance.Options.UseFont = True
        Me.txtFirstName.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFirstName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtFirstName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtFirstName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFirstName.Properties.MaxLength = 20
        Me.txtFirstName.Size = New System.Drawing.Size(157, 20)
        Me.txtFirstName.TabIndex = 0
        Me.txtFirstName.Tag = "FirstName"
        '
        'lbltxtFirstName
        '
        Me.lbltxtFirstName.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtFirstName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtFirstName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtFirstName.Location = New System.Drawing.Point(3, 22)
        Me.lbltxtFirstName.Name = "lbltxtFirstName"
        Me.lbltxtFirstName.Size = New System.Drawing.Size(156, 17)
        Me.lbltxtFirstName.TabIndex = 52
        Me.lbltxtFirstName.Text = "First"
        Me.lbltxtFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtMI
        '
        Me.lbltxtMI.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtMI.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtMI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtMI.Location = New System.Drawing.Point(166, 22)
        Me.lbltxtMI.Name = "lbltxtMI"
        Me.lbltxtMI.Size = New System.Drawing.Size(22, 17)
        Me.lbltxtMI.TabIndex = 51
        Me.lbltxtMI.Text = "MI"
        Me.lbltxtMI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltxtLastName
        '
        Me.lbltxtLastName.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtLastName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtLastName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtLastName.Location = New System.Drawing.Point(191, 22)
        Me.lbltxtLastName.Name = "lbltxtLastName"
        Me.lbltxtLastName.Size = New System.Drawing.Size(223, 17)
        Me.lbltxtLastName.TabIndex = 53
        Me.lbltxtLastName.Text = "Last"
        Me.lbltxtLastName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLastName
        '
        Me.txtLastName.EditValue = ""
        Me.txtLastName.EnterMoveNextControl = True
        Me.txtLastName.Location = New System.Drawing.Point(194, 42)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtLastName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Properties.Appearance.Options.UseBackColor = True
        Me.txtLastName.Properties.Appearance.Options.UseFont = True
        Me.txtLastName.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLastName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLastName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtLastName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLastName.Properties.MaxLength = 30
        Me.txtLastName.Size = New System.Drawing.Size(226, 20)
        Me.txtLastName.TabIndex = 2
        Me.txtLastName.Tag = "LastName"
        '
        'lbltxtSuffix
        '
        Me.lbltxtSuffix.BackColor = System.Drawing.Color.Transparent
        Me.lbltxtSuffix.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtSuffix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbltxtSuffix.Location = New System.Drawing.Point(427, 22)
        Me.lbltxtSuffix.Name = "lbltxtSuffix"
        Me.lbltxtSuffix.Size = New System.Drawing.Size(43, 17)
        Me.lbltxtSuffix.TabIndex = 54
        Me.lbltxtSuffix.Text = "Suffix"
        Me.lbltxtSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMI
        '
        Me.txtMI.EditValue = ""
        Me.txtMI.EnterMoveNextControl = True
        Me.txtMI.Location = New System.Drawing.Point(166, 42)
        Me.txtMI.Name = "txtMI"
        Me.txtMI.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtMI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMI.Properties.Appearance.Options.UseBackColor = True
        Me.txtMI.Properties.Appearance.Options.UseFont = True
        Me.txtMI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtMI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMI.Properties.MaxLength = 1
        Me.txtMI.Size = New System.Drawing.Size(22, 20)
        Me.txtMI.TabIndex = 1
        Me.txtMI.Tag = "MI"
        '
        'txtSuffix
        '
        Me.txtSuffix.EditValue = ""
        Me.txtSuffix.EnterMoveNextControl = True
        Me.txtSuffix.Location = New System.Drawing.Point(426, 42)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtSuffix.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuffix.Properties.Appearance.Options.UseBackColor = True
        Me.txtSuffix.Properties.Appearance.Options.UseFont = True
        Me.txtSuffix.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSuffix.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSuffix.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtSuffix.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSuffix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSuffix.Properties.Items.AddRange(New Object() {"II", "III", "IV", "JR", "SR"})
        Me.txtSuffix.Properties.MaxLength = 5
        Me.txtSuffix.Properties.Sorted = True
        Me.txtSuffix.Size = New System.Drawing.Size(44, 20)
        Me.txtSuffix.TabIndex = 3
        Me.txtSuffix.Tag = "Suffix"
        '
        'txtGender
        '
        Me.txtGender.EditValue = ""
        Me.txtGender.EnterMoveNextControl = True
        Me.txtGender.Location = New System.Drawing.Point(169, 127)
        Me.txtGender.Name = "txtGender"
        Me.txtGender.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtGender.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGender.Properties.Appearance.Options.UseBackColor = True
        Me.txtGender.Properties.Appearance.Options.UseFont = True
        Me.txtGender.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGender.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtGender.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGender.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtGender.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGender.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtGender.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtGender.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGender.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGender.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GenderID", "Gender ID", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GenderDescription", "Description")})
        Me.txtGender.Properties.DropDownRows = 3
        Me.txtGender.Properties.MaxLength = 1
        Me.txtGender.Properties.NullText = ""
        Me.txtGender.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtGender.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtGender.Size = New System.Drawing.Size(38, 20)
        Me.txtGender.TabIndex = 10
        Me.txtGender.Tag = "Gender"
        '
        'txtMS
        '
        Me.txtMS.EditValue = ""
        Me.txtMS.EnterMoveNextControl = True
        Me.txtMS.Location = New System.Drawing.Point(213, 127)
        Me.txtMS.Name = "txtMS"
        Me.txtMS.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtMS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMS.Properties.Appearance.Options.UseBackColor = True
        Me.txtMS.Properties.Appearance.Options.UseFont = True
        Me.txtMS.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMS.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMS.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtMS.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMS.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtMS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtMS.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMS.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MaritalStatus", "Marital Status ID", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtMS.Properties.MaxLength = 1
        Me.txtMS.Properties.NullText = ""
        Me.txtMS.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtMS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtMS.Properties.UseDropDownRowsAsMaxCount = True
        Me.txtMS.Size = New System.Drawing.Size(54, 20)
        Me.txtMS.TabIndex = 11
        Me.txtMS.Tag = "MaritalStatus"
        Me.txtMS.Visible = False
        '
        'txtRace
        '
        Me.txtRace.EditValue = ""
        Me.txtRace.EnterMoveNextControl = True
        Me.txtRace.Location = New System.Drawing.Point(273, 127)
        Me.txtRace.Name = "txtRace"
        Me.txtRace.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtRace.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRace.Properties.Appearance.Options.UseBackColor = True
        Me.txtRace.Properties.Appearance.Options.UseFont = True
        Me.txtRace.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRace.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRace.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRace.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtRace.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtRace.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRace.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRace.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtRace.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRace.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRace.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtRace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRace.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RaceID", "Race ID", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtRace.Properties.MaxLength = 1
        Me.txtRace.Properties.NullText = ""
        Me.txtRace.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtRace.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtRace.Size = New System.Drawing.Size(41, 20)
        Me.txtRace.TabIndex = 12
        Me.txtRace.Tag = "Race"
        Me.txtRace.Visible = False
        '
        'txtState
        '
        Me.txtState.EditValue = ""
        Me.txtState.EnterMoveNextControl = True
        Me.txtState.Location = New System.Drawing.Point(370, 85)
        Me.txtState.Name = "txtState"
        Me.txtState.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtState.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Properties.Appearance.Options.UseBackColor = True
        Me.txtState.Properties.Appearance.Options.UseFont = True
        Me.txtState.Properties.Appearance.Options.UseTextOptions = True
        Me.txtState.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtState.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtState.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtState.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtState.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtState.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtState.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtState.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtState.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtState.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateName", "State Name", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Center), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateAbbrev", "Abbreviation")})
        Me.txtState.Properties.DropDownRows = 25
        Me.txtState.Properties.MaxLength = 2
        Me.txtState.Properties.NullText = ""
        Me.txtState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtState.Size = New System.Drawing.Size(46, 20)
        Me.txtState.TabIndex = 6
        Me.txtState.Tag = "State"
        '
        'lblPayerName
        '
        Me.lblPayerName.BackColor = System.Drawing.Color.Transparent
        Me.lblPayerName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayerName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblPayerName.Location = New System.Drawing.Point(91, 22)
        Me.lblPayerName.Name = "lblPayerName"
        Me.lblPayerName.Size = New System.Drawing.Size(182, 17)
        Me.lblPayerName.TabIndex = 94
        Me.lblPayerName.Text = "Payer Name"
        Me.lblPayerName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPayerNameA
        '
        Me.txtPayerNameA.EditValue = ""
        Me.txtPayerNameA.EnterMoveNextControl = True
        Me.txtPayerNameA.Location = New System.Drawing.Point(90, 39)
        Me.txtPayerNameA.Name = "txtPayerNameA"
        Me.txtPayerNameA.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerNameA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerNameA.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerNameA.Properties.Appearance.Options.UseFont = True
        Me.txtPayerNameA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerNameA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerNameA.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerNameA.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerNameA.Properties.MaxLength = 23
        Me.txtPayerNameA.Size = New System.Drawing.Size(183, 20)
        Me.txtPayerNameA.TabIndex = 0
        Me.txtPayerNameA.Tag = "PayerNameA"
        '
        'lblSecondary
        '
        Me.lblSecondary.BackColor = System.Drawing.Color.Transparent
        Me.lblSecondary.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecondary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblSecondary.Location = New System.Drawing.Point(9, 64)
        Me.lblSecondary.Name = "lblSecondary"
        Me.lblSecondary.Size = New System.Drawing.Size(81, 17)
        Me.lblSecondary.TabIndex = 96
        Me.lblSecondary.Text = "Secondary:"
        Me.lblSecondary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayerNameB
        '
        Me.txtPayerNameB.EditValue = ""
        Me.txtPayerNameB.EnterMoveNextControl = True
        Me.txtPayerNameB.Location = New System.Drawing.Point(90, 62)
        Me.txtPayerNameB.Name = "txtPayerNameB"
        Me.txtPayerNameB.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerNameB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerNameB.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerNameB.Properties.Appearance.Options.UseFont = True
        Me.txtPayerNameB.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerNameB.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerNameB.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerNameB.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerNameB.Properties.MaxLength = 23
        Me.txtPayerNameB.Size = New System.Drawing.Size(183, 20)
        Me.txtPayerNameB.TabIndex = 2
        Me.txtPayerNameB.Tag = "PayerNameB"
        '
        'lblTertiary
        '
        Me.lblTertiary.BackColor = System.Drawing.Color.Transparent
        Me.lblTertiary.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTertiary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblTertiary.Location = New System.Drawing.Point(11, 87)
        Me.lblTertiary.Name = "lblTertiary"
        Me.lblTertiary.Size = New System.Drawing.Size(78, 17)
        Me.lblTertiary.TabIndex = 98
        Me.lblTertiary.Text = "Tertiary:"
        Me.lblTertiary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayerCode
        '
        Me.lblPayerCode.BackColor = System.Drawing.Color.Transparent
        Me.lblPayerCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayerCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblPayerCode.Location = New System.Drawing.Point(277, 22)
        Me.lblPayerCode.Name = "lblPayerCode"
        Me.lblPayerCode.Size = New System.Drawing.Size(136, 17)
        Me.lblPayerCode.TabIndex = 100
        Me.lblPayerCode.Text = "Payer Code"
        Me.lblPayerCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrimary
        '
        Me.lblPrimary.BackColor = System.Drawing.Color.Transparent
        Me.lblPrimary.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblPrimary.Location = New System.Drawing.Point(11, 41)
        Me.lblPrimary.Name = "lblPrimary"
        Me.lblPrimary.Size = New System.Drawing.Size(78, 17)
        Me.lblPrimary.TabIndex = 101
        Me.lblPrimary.Text = "Primary:"
        Me.lblPrimary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpPayerInfo
        '
        Me.grpPayerInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPayerInfo.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpPayerInfo.AppearanceCaption.Options.UseFont = True
        Me.grpPayerInfo.AppearanceCaption.Options.UseForeColor = True
        Me.grpPayerInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    End Sub

End Class
