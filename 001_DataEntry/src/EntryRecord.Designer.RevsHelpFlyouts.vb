Partial Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim PeekFormButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryRecord))
        Dim PeekFormButtonImageOptions2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim PeekFormButtonImageOptions3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Me.colSubC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colSubC.AppearanceHeader.Options.UseFont = True
        Me.colSubC.Caption = "Sub Category"
        Me.colSubC.FieldName = "RevenueCodeSubC"
        Me.colSubC.Name = "colSubC"
        Me.colSubC.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.colRate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colRate.AppearanceCell.Options.UseFont = True
        Me.colRate.AppearanceCell.Options.UseTextOptions = True
        Me.colRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colRate.AppearanceHeader.Options.UseFont = True
        Me.colRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRate.Caption = "Rate $"
        Me.colRate.ColumnEdit = Me.edtCurrency
        Me.colRate.FieldName = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.Visible = True
        Me.colRate.VisibleIndex = 2
        Me.colRate.Width = 80
        '
        'edtCurrency
        '
        Me.edtCurrency.AutoHeight = False
        Me.edtCurrency.Mask.EditMask = "c2"
        Me.edtCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edtCurrency.Mask.UseMaskAsDisplayFormat = True
        Me.edtCurrency.Name = "edtCurrency"
        '
        'colCPT
        '
        Me.colCPT.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colCPT.AppearanceCell.Options.UseFont = True
        Me.colCPT.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colCPT.AppearanceHeader.Options.UseFont = True
        Me.colCPT.Caption = "CPT®"
        Me.colCPT.ColumnEdit = Me.edtCPT
        Me.colCPT.FieldName = "CPT"
        Me.colCPT.Name = "colCPT"
        Me.colCPT.Visible = True
        Me.colCPT.VisibleIndex = 3
        Me.colCPT.Width = 79
        '
        'edtCPT
        '
        Me.edtCPT.Appearance.Image = Global.DataEntry.My.Resources.Resources.calendar_16
        Me.edtCPT.Appearance.Options.UseImage = True
        Me.edtCPT.AppearanceDisabled.BackColor = System.Drawing.Color.Gray
        Me.edtCPT.AppearanceDisabled.Options.UseBackColor = True
        Me.edtCPT.AutoHeight = False
        Me.edtCPT.Name = "edtCPT"
        '
        'colDate
        '
        Me.colDate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDate.AppearanceCell.Options.UseFont = True
        Me.colDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDate.AppearanceHeader.Options.UseFont = True
        Me.colDate.Caption = "Service Date"
        Me.colDate.ColumnEdit = Me.edtDate
        Me.colDate.FieldName = "ServiceDate"
        Me.colDate.Name = "colDate"
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 1
        Me.colDate.Width = 92
        '
        'edtDate
        '
        Me.edtDate.AutoHeight = False
        EditorButtonImageOptions1.Image = Global.DataEntry.My.Resources.Resources.calendar_16
        Me.edtDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.edtDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtDate.Name = "edtDate"
        '
        'colUnits
        '
        Me.colUnits.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colUnits.AppearanceCell.Options.UseFont = True
        Me.colUnits.AppearanceCell.Options.UseTextOptions = True
        Me.colUnits.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUnits.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colUnits.AppearanceHeader.Options.UseFont = True
        Me.colUnits.AppearanceHeader.Options.UseTextOptions = True
        Me.colUnits.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colUnits.Caption = "Units"
        Me.colUnits.ColumnEdit = Me.edtUnits
        Me.colUnits.FieldName = "ServiceUnits"
        Me.colUnits.Name = "colUnits"
        Me.colUnits.Visible = True
        Me.colUnits.VisibleIndex = 4
        Me.colUnits.Width = 38
        '
        'edtUnits
        '
        Me.edtUnits.AutoHeight = False
        Me.edtUnits.Mask.EditMask = "n0"
        Me.edtUnits.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edtUnits.Mask.UseMaskAsDisplayFormat = True
        Me.edtUnits.Name = "edtUnits"
        '
        'colCovered
        '
        Me.colCovered.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colCovered.AppearanceCell.Options.UseFont = True
        Me.colCovered.AppearanceCell.Options.UseTextOptions = True
        Me.colCovered.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCovered.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colCovered.AppearanceHeader.Options.UseFont = True
        Me.colCovered.AppearanceHeader.Options.UseTextOptions = True
        Me.colCovered.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colCovered.Caption = "Covered $"
        Me.colCovered.ColumnEdit = Me.edtCurrency
        Me.colCovered.FieldName = "CoveredCharges"
        Me.colCovered.Name = "colCovered"
        Me.colCovered.Visible = True
        Me.colCovered.VisibleIndex = 5
        Me.colCovered.Width = 90
        '
        'colNonCovered
        '
        Me.colNonCovered.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colNonCovered.AppearanceCell.Options.UseFont = True
        Me.colNonCovered.AppearanceCell.Options.UseTextOptions = True
        Me.colNonCovered.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colNonCovered.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colNonCovered.AppearanceHeader.Options.UseFont = True
        Me.colNonCovered.AppearanceHeader.Options.UseTextOptions = True
        Me.colNonCovered.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colNonCovered.Caption = "Non Covered $"
        Me.colNonCovered.ColumnEdit = Me.edtCurrency
        Me.colNonCovered.FieldName = "NonCoveredCharges"
        Me.colNonCovered.Name = "colNonCovered"
        '
        'edtSubC
        '
        Me.edtSubC.AutoHeight = False
        Me.edtSubC.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.edtSubC.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RevenueCode", "Revenue Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RevenueCodeSubC", "Sub Category"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Abbreviation", "Description")})
        Me.edtSubC.Name = "edtSubC"
        Me.edtSubC.NullText = ""
        Me.edtSubC.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'btnDeleteRevs
        '
        Me.btnDeleteRevs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRevs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteRevs.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteRevs.Appearance.Options.UseBackColor = True
        Me.btnDeleteRevs.Appearance.Options.UseFont = True
        Me.btnDeleteRevs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDeleteRevs.Enabled = False
        Me.btnDeleteRevs.ImageOptions.Image = Global.DataEntry.My.Resources.Resources.delete_24
        Me.btnDeleteRevs.Location = New System.Drawing.Point(421, 5)
        Me.btnDeleteRevs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnDeleteRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDeleteRevs.Name = "btnDeleteRevs"
        Me.btnDeleteRevs.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteRevs.TabIndex = 2
        Me.btnDeleteRevs.Text = "Delete"
        Me.btnDeleteRevs.ToolTip = "Delete Selected Rows"
        '
        'flyHelpRevs
        '
        Me.flyHelpRevs.Controls.Add(Me.Label3)
        Me.flyHelpRevs.Controls.Add(Me.flypanRevs)
        Me.flyHelpRevs.Location = New System.Drawing.Point(937, 207)
        Me.flyHelpRevs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyHelpRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyHelpRevs.Name = "flyHelpRevs"
        Me.flyHelpRevs.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Window
        Me.flyHelpRevs.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.None
        PeekFormButtonImageOptions1.Image = Global.DataEntry.My.Resources.Resources.close_b_24
        Me.flyHelpRevs.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Close", False, PeekFormButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, True)})
        Me.flyHelpRevs.OptionsButtonPanel.ShowButtonPanel = True
        Me.flyHelpRevs.OwnerControl = Me.panDiagsProcs
        Me.flyHelpRevs.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.flyHelpRevs.Size = New System.Drawing.Size(376, 230)
        Me.flyHelpRevs.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(35, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Revenue Codes Help"
        '
        'flypanRevs
        '
        Me.flypanRevs.Controls.Add(Me.LabelControl1)
        Me.flypanRevs.Controls.Add(Me.Label9)
        Me.flypanRevs.Controls.Add(Me.Label6)
        Me.flypanRevs.Controls.Add(Me.Label7)
        Me.flypanRevs.Controls.Add(Me.Label5)
        Me.flypanRevs.Controls.Add(Me.Label4)
        Me.flypanRevs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flypanRevs.FlyoutPanel = Me.flyHelpRevs
        Me.flypanRevs.Location = New System.Drawing.Point(0, 30)
        Me.flypanRevs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flypanRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flypanRevs.Name = "flypanRevs"
        Me.flypanRevs.Size = New System.Drawing.Size(376, 200)
        Me.flypanRevs.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.HtmlImages = Me.ImageCollection1
        Me.LabelControl1.Location = New System.Drawing.Point(34, 152)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(323, 20)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Select a row and click <image=delete_16.png> <b>Delete</b> and confirm."
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "delete_16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "down_16.png")
        Me.ImageCollection1.Images.SetKeyName(2, "up_16.png")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 14)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Delete a row:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(326, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "For ASC providers, frequently the revenue code is 0490."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 14)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Revenue Code:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(326, 47)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Some revenue codes have rates, some have CPT® codes, and some have neither but no " &
    "revenue code has both."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Rate and CPT®:"
        '
        'flyHelpDiags
        '
        Me.flyHelpDiags.Controls.Add(Me.Label1)
        Me.flyHelpDiags.Controls.Add(Me.flypanDiags)
        Me.flyHelpDiags.Location = New System.Drawing.Point(936, 0)
        Me.flyHelpDiags.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyHelpDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyHelpDiags.Name = "flyHelpDiags"
        Me.flyHelpDiags.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Left
        Me.flyHelpDiags.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.None
        PeekFormButtonImageOptions2.Image = Global.DataEntry.My.Resources.Resources.close_b_24
        Me.flyHelpDiags.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Close", False, PeekFormButtonImageOptions2, True, Nothing)})
        Me.flyHelpDiags.OptionsButtonPanel.ShowButtonPanel = True
        Me.flyHelpDiags.OwnerControl = Me.panRevs
        Me.flyHelpDiags.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.flyHelpDiags.Size = New System.Drawing.Size(542, 201)
        Me.flyHelpDiags.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Diagnosis Codes Help"
        '
        'flypanDiags
        '
        Me.flypanDiags.Controls.Add(Me.Label10)
        Me.flypanDiags.Controls.Add(Me.Label11)
        Me.flypanDiags.Controls.Add(Me.LabelControl3)
        Me.flypanDiags.Controls.Add(Me.LabelControl2)
        Me.flypanDiags.Controls.Add(Me.Label8)
        Me.flypanDiags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flypanDiags.FlyoutPanel = Me.flyHelpDiags
        Me.flypanDiags.Location = New System.Drawing.Point(0, 30)
        Me.flypanDiags.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flypanDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flypanDiags.Name = "flypanDiags"
        Me.flypanDiags.Size = New System.Drawing.Size(542, 171)
        Me.flypanDiags.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(391, 19)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "All diagnosis codes after Oct. 1, 2015 must be ICD-10’s."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 14)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Codes:"
        '
        'LabelControl3
        '
        Me.LabelControl3.AllowHtmlString = True
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.HtmlImages = Me.ImageCollection1
        Me.LabelControl3.Location = New System.Drawing.Point(22, 18)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(323, 37)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "The order of diagnosis codes are important.  To change the order, use the <image=" &
    "up_16.png> <b>Up</b> and <image=down_16.png> <b>Down</b> buttons."
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.HtmlImages = Me.ImageCollection1
        Me.LabelControl2.Location = New System.Drawing.Point(35, 138)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(323, 20)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Select a row and click <image=delete_16.png> <b>Delete</b> and confirm."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 14)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Delete a row:"
        '
        'panRevs
        '
        Me.panRevs.Controls.Add(Me.grpRevs)
        Me.panRevs.Location = New System.Drawing.Point(0, 318)
        Me.panRevs.Name = "panRevs"
        Me.panRevs.Size = New System.Drawing.Size(542, 296)
        Me.panRevs.TabIndex = 3
        '
        'panDiagsProcs
        '
        Me.panDiagsProcs.Controls.Add(Me.grpDiags)
        Me.panDiagsProcs.Location = New System.Drawing.Point(548, 318)
        Me.panDiagsProcs.Name = "panDiagsProcs"
        Me.panDiagsProcs.Size = New System.Drawing.Size(376, 296)
        Me.panDiagsProcs.TabIndex = 8
        '
        'flyHelpProcs
        '
        Me.flyHelpProcs.Controls.Add(Me.Label2)
        Me.flyHelpProcs.Controls.Add(Me.flypanProcs)
        Me.flyHelpProcs.Location = New System.Drawing.Point(937, 443)
        Me.flyHelpProcs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyHelpProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyHelpProcs.Name = "flyHelpProcs"
        Me.flyHelpProcs.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Left
        PeekFormButtonImageOptions3.Image = Global.DataEntry.My.Resources.Resources.close_b_24
        Me.flyHelpProcs.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton("Close", False, PeekFormButtonImageOptions3, True, Nothing)})
        Me.flyHelpProcs.OptionsButtonPanel.ShowButtonPanel = True
        Me.flyHelpProcs.OwnerControl = Me.panRevs
        Me.flyHelpProcs.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.flyHelpProcs.Size = New System.Drawing.Size(216, 49)
        Me.flyHelpProcs.TabIndex = 105
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Procedure Codes Help"
        '
        'flypanProcs
        '
        Me.flypanProcs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flypanProcs.FlyoutPanel = Me.flyHelpProcs
        Me.flypanProcs.Location = New System.Drawing.Point(0, 30)
        Me.flypanProcs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flypanProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flypanProcs.Name = "flypanProcs"
        Me.flypanProcs.Size = New System.Drawing.Size(216, 19)
        Me.flypanProcs.TabIndex = 0
        '
        'EntryRecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.flyHelpRevs)
        Me.Controls.Add(Me.grpProcs)
        Me.Controls.Add(Me.grpDates)
        Me.Controls.Add(Me.grpPatientInfo)
        Me.Controls.Add(Me.grpRecord)
        Me.Controls.Add(Me.flyHelpProcs)
        Me.Controls.Add(Me.grpPayerInfo)
        Me.Controls.Add(Me.panDiagsProcs)
        Me.Controls.Add(Me.grpPhysicianInfo)
        Me.Controls.Add(Me.grpDischarge)
        Me.Controls.Add(Me.grpAdmission)
        Me.Controls.Add(Me.flyHelpDiags)
        Me.Controls.Add(Me.panRevs)
        Me.Name = "EntryRecord"
        Me.Size = New System.Drawing.Size(1432, 733)
        CType(Me.txtPCN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMedRecNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRecord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRecord.ResumeLayout(False)
        CType(Me.txtBillType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillFreqCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDates.ResumeLayout(False)
        CType(Me.nudDayOfService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopyDates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdmissionDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdmissionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBegin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBegin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdmitHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAdmission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAdmission.ResumeLayout(False)
        CType(Me.txtAccidentSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdmitDiag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferralSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdmitType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDischargeHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDischarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDischarge.ResumeLayout(False)
        CType(Me.txtDischargeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPhysicianInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPhysicianInfo.ResumeLayout(False)
        CType(Me.txtOtherLast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpLast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttLast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherNPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpNPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttNPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPatientInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPatientInfo.ResumeLayout(False)
        CType(Me.txtCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBirthDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBirthDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuffix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayerNameA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayerNameB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPayerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPayerInfo.ResumeLayout(False)
        CType(Me.txtPayerC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayerB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayerNameC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayerA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDiags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDiags.ResumeLayout(False)
        CType(Me.grdDiags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvwDiags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDiags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDiagOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProcs.ResumeLayout(False)
        CType(Me.grdProcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvwProcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtProcCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtProcDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtProcDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRevs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRevs.ResumeLayout(False)
        CType(Me.grdRevs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvwRevs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtRevCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtCPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtSubC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flyHelpRevs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyHelpRevs.ResumeLayout(False)
        Me.flyHelpRevs.PerformLayout()
        CType(Me.flypanRevs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flypanRevs.ResumeLayout(False)
        Me.flypanRevs.PerformLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flyHelpDiags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyHelpDiags.ResumeLayout(False)
        Me.flyHelpDiags.PerformLayout()
        CType(Me.flypanDiags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flypanDiags.ResumeLayout(False)
        Me.flypanDiags.PerformLayout()
        Me.panRevs.ResumeLayout(False)
        Me.panRevs.PerformLayout()
        Me.panDiagsProcs.ResumeLayout(False)
        CType(Me.flyHelpProcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyHelpProcs.ResumeLayout(False)
        Me.flyHelpProcs.PerformLayout()
        CType(Me.flypanProcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
