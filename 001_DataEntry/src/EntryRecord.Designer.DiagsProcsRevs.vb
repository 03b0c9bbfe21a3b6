Partial Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.grpPayerInfo.Controls.Add(Me.txtPayerC)
        Me.grpPayerInfo.Controls.Add(Me.txtPayerB)
        Me.grpPayerInfo.Controls.Add(Me.txtPayerNameC)
        Me.grpPayerInfo.Controls.Add(Me.txtPayerNameB)
        Me.grpPayerInfo.Controls.Add(Me.lblPrimary)
        Me.grpPayerInfo.Controls.Add(Me.lblPayerName)
        Me.grpPayerInfo.Controls.Add(Me.lblPayerCode)
        Me.grpPayerInfo.Controls.Add(Me.txtPayerNameA)
        Me.grpPayerInfo.Controls.Add(Me.lblTertiary)
        Me.grpPayerInfo.Controls.Add(Me.lblSecondary)
        Me.grpPayerInfo.Controls.Add(Me.txtPayerA)
        Me.grpPayerInfo.Location = New System.Drawing.Point(483, 198)
        Me.grpPayerInfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpPayerInfo.Name = "grpPayerInfo"
        Me.grpPayerInfo.Size = New System.Drawing.Size(441, 114)
        Me.grpPayerInfo.TabIndex = 7
        Me.grpPayerInfo.Text = "Payer Info"
        '
        'txtPayerC
        '
        Me.txtPayerC.EditValue = ""
        Me.txtPayerC.EnterMoveNextControl = True
        Me.txtPayerC.Location = New System.Drawing.Point(276, 85)
        Me.txtPayerC.Name = "txtPayerC"
        Me.txtPayerC.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerC.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerC.Properties.Appearance.Options.UseFont = True
        Me.txtPayerC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerC.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerC.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtPayerC.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerC.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtPayerC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerC.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerC.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPayerC.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtPayerC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPayerC.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerCodeID", "Payer Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerName", "Payer Type"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtPayerC.Properties.DropDownRows = 21
        Me.txtPayerC.Properties.MaxLength = 2
        Me.txtPayerC.Properties.NullText = ""
        Me.txtPayerC.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtPayerC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtPayerC.Size = New System.Drawing.Size(137, 20)
        Me.txtPayerC.TabIndex = 5
        Me.txtPayerC.Tag = "PayerC"
        '
        'txtPayerB
        '
        Me.txtPayerB.EditValue = ""
        Me.txtPayerB.EnterMoveNextControl = True
        Me.txtPayerB.Location = New System.Drawing.Point(276, 62)
        Me.txtPayerB.Name = "txtPayerB"
        Me.txtPayerB.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerB.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerB.Properties.Appearance.Options.UseFont = True
        Me.txtPayerB.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerB.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerB.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerB.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtPayerB.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerB.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtPayerB.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerB.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerB.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerB.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPayerB.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtPayerB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPayerB.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerCodeID", "Payer Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerName", "Payer Type"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtPayerB.Properties.DropDownRows = 21
        Me.txtPayerB.Properties.MaxLength = 2
        Me.txtPayerB.Properties.NullText = ""
        Me.txtPayerB.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtPayerB.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtPayerB.Size = New System.Drawing.Size(137, 20)
        Me.txtPayerB.TabIndex = 3
        Me.txtPayerB.Tag = "PayerB"
        '
        'txtPayerNameC
        '
        Me.txtPayerNameC.EditValue = ""
        Me.txtPayerNameC.EnterMoveNextControl = True
        Me.txtPayerNameC.Location = New System.Drawing.Point(90, 85)
        Me.txtPayerNameC.Name = "txtPayerNameC"
        Me.txtPayerNameC.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerNameC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerNameC.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerNameC.Properties.Appearance.Options.UseFont = True
        Me.txtPayerNameC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerNameC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerNameC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerNameC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerNameC.Properties.MaxLength = 23
        Me.txtPayerNameC.Size = New System.Drawing.Size(183, 20)
        Me.txtPayerNameC.TabIndex = 4
        Me.txtPayerNameC.Tag = "PayerNameC"
        '
        'txtPayerA
        '
        Me.txtPayerA.EditValue = ""
        Me.txtPayerA.EnterMoveNextControl = True
        Me.txtPayerA.Location = New System.Drawing.Point(276, 39)
        Me.txtPayerA.Name = "txtPayerA"
        Me.txtPayerA.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.txtPayerA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerA.Properties.Appearance.Options.UseBackColor = True
        Me.txtPayerA.Properties.Appearance.Options.UseFont = True
        Me.txtPayerA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPayerA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPayerA.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerA.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtPayerA.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerA.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtPayerA.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtPayerA.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayerA.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPayerA.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPayerA.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.txtPayerA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPayerA.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerCodeID", "Payer Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PayerName", "Payer Type"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.txtPayerA.Properties.DropDownRows = 21
        Me.txtPayerA.Properties.MaxLength = 2
        Me.txtPayerA.Properties.NullText = ""
        Me.txtPayerA.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtPayerA.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtPayerA.Size = New System.Drawing.Size(137, 20)
        Me.txtPayerA.TabIndex = 1
        Me.txtPayerA.Tag = "PayerA"
        '
        'grpDiags
        '
        Me.grpDiags.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDiags.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpDiags.AppearanceCaption.Options.UseFont = True
        Me.grpDiags.AppearanceCaption.Options.UseForeColor = True
        Me.grpDiags.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpDiags.CaptionImageOptions.Image = My.Resources.Resources.Blank
        Me.grpDiags.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpDiags.Controls.Add(Me.btnHelpDiags)
        Me.grpDiags.Controls.Add(Me.btnDeleteDiags)
        Me.grpDiags.Controls.Add(Me.grdDiags)
        Me.grpDiags.Controls.Add(Me.btnDiagDown)
        Me.grpDiags.Controls.Add(Me.btnDiagUp)
        Me.grpDiags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDiags.Location = New System.Drawing.Point(0, 0)
        Me.grpDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDiags.Name = "grpDiags"
        Me.grpDiags.Size = New System.Drawing.Size(376, 296)
        Me.grpDiags.TabIndex = 0
        Me.grpDiags.Text = "Diagnoses   <CTRL>+D"
        '
        'btnHelpDiags
        '
        Me.btnHelpDiags.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelpDiags.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelpDiags.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpDiags.Appearance.Options.UseBackColor = True
        Me.btnHelpDiags.Appearance.Options.UseFont = True
        Me.btnHelpDiags.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelpDiags.ImageOptions.Image = My.Resources.Resources.help_24
        Me.btnHelpDiags.Location = New System.Drawing.Point(339, 5)
        Me.btnHelpDiags.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnHelpDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnHelpDiags.Name = "btnHelpDiags"
        Me.btnHelpDiags.Size = New System.Drawing.Size(32, 23)
        Me.btnHelpDiags.TabIndex = 5
        Me.btnHelpDiags.ToolTip = "Delete Selected Rows"
        '
        'btnDeleteDiags
        '
        Me.btnDeleteDiags.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteDiags.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteDiags.Appearance.Options.UseBackColor = True
        Me.btnDeleteDiags.Appearance.Options.UseFont = True
        Me.btnDeleteDiags.Enabled = False
        Me.btnDeleteDiags.ImageOptions.Image = My.Resources.Resources.delete_24
        Me.btnDeleteDiags.Location = New System.Drawing.Point(6, 107)
        Me.btnDeleteDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDeleteDiags.Name = "btnDeleteDiags"
        Me.btnDeleteDiags.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteDiags.TabIndex = 4
        Me.btnDeleteDiags.Text = "Delete"
        Me.btnDeleteDiags.ToolTip = "Delete Selected Rows"
        '
        'grdDiags
        '
        Me.grdDiags.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDiags.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDiags.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDiags.Location = New System.Drawing.Point(87, 31)
        Me.grdDiags.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdDiags.MainView = Me.gvwDiags
        Me.grdDiags.Name = "grdDiags"
        Me.grdDiags.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.RepositoryItemDateEdit1, Me.edtDiags, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemTextEdit1, Me.edtDiagOrder})
        Me.grdDiags.Size = New System.Drawing.Size(286, 262)
        Me.grdDiags.TabIndex = 1
        Me.grdDiags.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvwDiags})
        '
        'gvwDiags
        '
        Me.gvwDiags.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvwDiags.Appearance.Empty.Options.UseBackColor = True
        Me.gvwDiags.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvwDiags.Appearance.FocusedRow.Options.UseFont = True
        Me.gvwDiags.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvwDiags.Appearance.Row.Options.UseFont = True
        Me.gvwDiags.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvwDiags.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.colDiagOrder, Me.colDiag})
        Me.gvwDiags.GridControl = Me.grdDiags
        Me.gvwDiags.Name = "gvwDiags"
        Me.gvwDiags.NewItemRowText = "New"
        Me.gvwDiags.OptionsCustomization.AllowColumnMoving = False
        Me.gvwDiags.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvwDiags.OptionsSelection.MultiSelect = True
        Me.gvwDiags.OptionsView.BestFitUseErrorInfo = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvwDiags.OptionsView.ColumnAutoWidth = False
        Me.gvwDiags.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gvwDiags.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.gvwDiags.OptionsView.ShowGroupPanel = False
        Me.gvwDiags.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDiagOrder, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "RecID"
        Me.GridColumn1.FieldName = "RecID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ID"
        Me.GridColumn2.FieldName = "ID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colDiagOrder
        '
        Me.colDiagOrder.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDiagOrder.AppearanceCell.Options.UseFont = True
        Me.colDiagOrder.AppearanceCell.Options.UseTextOptions = True
        Me.colDiagOrder.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDiagOrder.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDiagOrder.AppearanceHeader.Options.UseFont = True
        Me.colDiagOrder.AppearanceHeader.Options.UseTextOptions = True
        Me.colDiagOrder.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDiagOrder.Caption = " "
        Me.colDiagOrder.FieldName = "DiagnosisOrder"
        Me.colDiagOrder.Name = "colDiagOrder"
        Me.colDiagOrder.OptionsColumn.AllowEdit = False
        Me.colDiagOrder.OptionsColumn.AllowFocus = False
        Me.colDiagOrder.OptionsColumn.AllowIncrementalSearch = False
        Me.colDiagOrder.OptionsColumn.AllowMove = False
        Me.colDiagOrder.OptionsColumn.AllowShowHide = False
        Me.colDiagOrder.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDiagOrder.OptionsColumn.TabStop = False
        Me.colDiagOrder.OptionsFilter.AllowFilter = False
        Me.colDiagOrder.Visible = True
        Me.colDiagOrder.VisibleIndex = 0
        Me.colDiagOrder.Width = 25
        '
        'colDiag
        '
        Me.colDiag.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDiag.AppearanceCell.Options.UseFont = True
        Me.colDiag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDiag.AppearanceHeader.Options.UseFont = True
        Me.colDiag.Caption = "Diagnosis Code"
        Me.colDiag.ColumnEdit = Me.edtDiags
        Me.colDiag.FieldName = "DiagnosisCode"
        Me.colDiag.Name = "colDiag"
        Me.colDiag.OptionsColumn.AllowMove = False
        Me.colDiag.OptionsColumn.AllowShowHide = False
        Me.colDiag.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDiag.OptionsFilter.AllowFilter = False
        Me.colDiag.Visible = True
        Me.colDiag.VisibleIndex = 1
        Me.colDiag.Width = 99
        '
        'edtDiags
        '
        Me.edtDiags.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.edtDiags.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtDiags.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiagnosisCodeFull", "Diag Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ShortDescription", "Description")})
        Me.edtDiags.Name = "edtDiags"
        Me.edtDiags.NullText = ""
        Me.edtDiags.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.edtDiags.ThrowExceptionOnInvalidLookUpEditValueType = True
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.Appearance.Image = My.Resources.Resources.calendar_16
        Me.RepositoryItemTextEdit2.Appearance.Options.UseImage = True
        Me.RepositoryItemTextEdit2.AppearanceDisabled.BackColor = System.Drawing.Color.Gray
        Me.RepositoryItemTextEdit2.AppearanceDisabled.Options.UseBackColor = True
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.calendar_16
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), Nothing)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RevenueCode", "Revenue Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RevenueCodeSubC", "Sub Category"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Abbreviation", "Description")})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "c2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'edtDiagOrder
        '
        Me.edtDiagOrder.AutoHeight = False
        Me.edtDiagOrder.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edtDiagOrder.IsFloatValue = False
        Me.edtDiagOrder.Mask.EditMask = "N00"
        Me.edtDiagOrder.Name = "edtDiagOrder"
        '
        'btnDiagDown
        '
        Me.btnDiagDown.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagDown.Appearance.Options.UseFont = True
        Me.btnDiagDown.ImageOptions.Image = My.Resources.Resources.down_24
        Me.btnDiagDown.Location = New System.Drawing.Point(5, 71)
        Me.btnDiagDown.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDiagDown.Name = "btnDiagDown"
        Me.btnDiagDown.Size = New System.Drawing.Size(76, 30)
        Me.btnDiagDown.TabIndex = 3
        Me.btnDiagDown.Text = "Down"
        '
        'btnDiagUp
        '
        Me.btnDiagUp.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiagUp.Appearance.Options.UseFont = True
        Me.btnDiagUp.ImageOptions.Image = My.Resources.Resources.up_24
        Me.btnDiagUp.Location = New System.Drawing.Point(5, 35)
        Me.btnDiagUp.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDiagUp.Name = "btnDiagUp"
        Me.btnDiagUp.Size = New System.Drawing.Size(76, 30)
        Me.btnDiagUp.TabIndex = 2
        Me.btnDiagUp.Text = "Up"
        '
        'grpProcs
        '
        Me.grpProcs.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProcs.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpProcs.AppearanceCaption.Options.UseFont = True
        Me.grpProcs.AppearanceCaption.Options.UseForeColor = True
        Me.grpProcs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpProcs.CaptionImageOptions.Image = My.Resources.Resources.Blank
        Me.grpProcs.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpProcs.Controls.Add(Me.btnHelpProcs)
        Me.grpProcs.Controls.Add(Me.btnDeleteProcs)
        Me.grpProcs.Controls.Add(Me.btnProcDown)
        Me.grpProcs.Controls.Add(Me.grdProcs)
        Me.grpProcs.Controls.Add(Me.btnProcUp)
        Me.grpProcs.Location = New System.Drawing.Point(937, 498)
        Me.grpProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpProcs.Name = "grpProcs"
        Me.grpProcs.Size = New System.Drawing.Size(465, 147)
        Me.grpProcs.TabIndex = 1
        Me.grpProcs.Text = "Procedures - ICD's   <CTRL> + P"
        Me.grpProcs.Visible = False
        '
        'btnHelpProcs
        '
        Me.btnHelpProcs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelpProcs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelpProcs.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpProcs.Appearance.Options.UseBackColor = True
        Me.btnHelpProcs.Appearance.Options.UseFont = True
        Me.btnHelpProcs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelpProcs.ImageOptions.Image = My.Resources.Resources.help_24
        Me.btnHelpProcs.Location = New System.Drawing.Point(428, 5)
        Me.btnHelpProcs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnHelpProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnHelpProcs.Name = "btnHelpProcs"
        Me.btnHelpProcs.Size = New System.Drawing.Size(32, 23)
        Me.btnHelpProcs.TabIndex = 4
        Me.btnHelpProcs.ToolTip = "Delete Selected Rows"
        '
        'btnDeleteProcs
        '
        Me.btnDeleteProcs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteProcs.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteProcs.Appearance.Options.UseBackColor = True
        Me.btnDeleteProcs.Appearance.Options.UseFont = True
        Me.btnDeleteProcs.Enabled = False
        Me.btnDeleteProcs.ImageOptions.Image = My.Resources.Resources.delete_24
        Me.btnDeleteProcs.Location = New System.Drawing.Point(6, 107)
        Me.btnDeleteProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDeleteProcs.Name = "btnDeleteProcs"
        Me.btnDeleteProcs.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteProcs.TabIndex = 3
        Me.btnDeleteProcs.Text = "Delete"
        Me.btnDeleteProcs.ToolTip = "Delete Selected Rows"
        '
        'btnProcDown
        '
        Me.btnProcDown.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcDown.Appearance.Options.UseFont = True
        Me.btnProcDown.ImageOptions.Image = My.Resources.Resources.down_24
        Me.btnProcDown.Location = New System.Drawing.Point(5, 71)
        Me.btnProcDown.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnProcDown.Name = "btnProcDown"
        Me.btnProcDown.Size = New System.Drawing.Size(76, 30)
        Me.btnProcDown.TabIndex = 2
        Me.btnProcDown.Text = "Down"
        '
        'grdProcs
        '
        Me.grdProcs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProcs.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdProcs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProcs.Location = New System.Drawing.Point(87, 31)
        Me.grdProcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdProcs.MainView = Me.gvwProcs
        Me.grdProcs.Name = "grdProcs"
        Me.grdProcs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.edtProcDate, Me.edtProcCode})
        Me.grdProcs.Size = New System.Drawing.Size(375, 113)
        Me.grdProcs.TabIndex = 0
        Me.grdProcs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvwProcs})
        '
        'gvwProcs
        '
        Me.gvwProcs.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvwProcs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.colProcOrder, Me.colProcCode, Me.colProcDate})
        Me.gvwProcs.GridControl = Me.grdProcs
        Me.gvwProcs.Name = "gvwProcs"
        Me.gvwProcs.NewItemRowText = "New"
        Me.gvwProcs.OptionsCustomization.AllowColumnMoving = False
        Me.gvwProcs.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvwProcs.OptionsSelection.MultiSelect = True
        Me.gvwProcs.OptionsView.BestFitUseErrorInfo = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvwProcs.OptionsView.ColumnAutoWidth = False
        Me.gvwProcs.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gvwProcs.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.gvwProcs.OptionsView.ShowGroupPanel = False
        Me.gvwProcs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colProcOrder, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "RecID"
        Me.GridColumn3.FieldName = "RecID"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID"
        Me.GridColumn4.FieldName = "ID"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'colProcOrder
        '
        Me.colProcOrder.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colProcOrder.AppearanceCell.Options.UseFont = True
        Me.colProcOrder.AppearanceCell.Options.UseTextOptions = True
        Me.colProcOrder.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colProcOrder.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colProcOrder.AppearanceHeader.Options.UseFont = True
        Me.colProcOrder.AppearanceHeader.Options.UseTextOptions = True
        Me.colProcOrder.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colProcOrder.Caption = " "
        Me.colProcOrder.FieldName = "ProcedureOrder"
        Me.colProcOrder.Name = "colProcOrder"
        Me.colProcOrder.OptionsColumn.AllowEdit = False
        Me.colProcOrder.OptionsColumn.AllowFocus = False
        Me.colProcOrder.OptionsColumn.AllowIncrementalSearch = False
        Me.colProcOrder.OptionsColumn.AllowMove = False
        Me.colProcOrder.OptionsColumn.AllowShowHide = False
        Me.colProcOrder.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colProcOrder.OptionsColumn.TabStop = False
        Me.colProcOrder.OptionsFilter.AllowFilter = False
        Me.colProcOrder.Visible = True
        Me.colProcOrder.VisibleIndex = 0
        Me.colProcOrder.Width = 21
        '
        'colProcCode
        '
        Me.colProcCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colProcCode.AppearanceCell.Options.UseFont = True
        Me.colProcCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colProcCode.AppearanceHeader.Options.UseFont = True
        Me.colProcCode.Caption = "Proc Code"
        Me.colProcCode.ColumnEdit = Me.edtProcCode
        Me.colProcCode.FieldName = "ProcedureCode"
        Me.colProcCode.Name = "colProcCode"
        Me.colProcCode.OptionsColumn.AllowMove = False
        Me.colProcCode.OptionsColumn.AllowShowHide = False
        Me.colProcCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colProcCode.OptionsFilter.AllowFilter = False
        Me.colProcCode.Visible = True
        Me.colProcCode.VisibleIndex = 1
        '
        'edtProcCode
        '
        Me.edtProcCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.edtProcCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtProcCode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ProcedureCodeFull", "Proc Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ShortDescription", "Description")})
        Me.edtProcCode.Name = "edtProcCode"
        Me.edtProcCode.NullText = ""
        Me.edtProcCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.edtProcCode.ThrowExceptionOnInvalidLookUpEditValueType = True
        '
        'colProcDate
        '
        Me.colProcDate.Caption = "Date"
        Me.colProcDate.ColumnEdit = Me.edtProcDate
        Me.colProcDate.FieldName = "ProcedureDate"
        Me.colProcDate.Name = "colProcDate"
        Me.colProcDate.OptionsColumn.AllowMove = False
        Me.colProcDate.OptionsColumn.AllowShowHide = False
        Me.colProcDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colProcDate.Visible = True
        Me.colProcDate.VisibleIndex = 2
        Me.colProcDate.Width = 99
        '
        'edtProcDate
        '
        Me.edtProcDate.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.calendar_16
        Me.edtProcDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions2, CType(0, DevExpress.XtraEditors.Controls.ButtonPredefines), Nothing)})
        Me.edtProcDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edtProcDate.Name = "edtProcDate"
        '
        'btnProcUp
        '
        Me.btnProcUp.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcUp.Appearance.Options.UseFont = True
        Me.btnProcUp.ImageOptions.Image = My.Resources.Resources.up_24
        Me.btnProcUp.Location = New System.Drawing.Point(5, 35)
        Me.btnProcUp.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnProcUp.Name = "btnProcUp"
        Me.btnProcUp.Size = New System.Drawing.Size(76, 30)
        Me.btnProcUp.TabIndex = 1
        Me.btnProcUp.Text = "Up"
        '
        'grpRevs
        '
        Me.grpRevs.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRevs.AppearanceCaption.ForeColor = System.Drawing.Color.SteelBlue
        Me.grpRevs.AppearanceCaption.Options.UseFont = True
        Me.grpRevs.AppearanceCaption.Options.UseForeColor = True
        Me.grpRevs.AutoSize = True
        Me.grpRevs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpRevs.CaptionImageOptions.Image = My.Resources.Resources.Blank
        Me.grpRevs.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grpRevs.Controls.Add(Me.btnHelpRevs)
        Me.grpRevs.Controls.Add(Me.grdRevs)
        Me.grpRevs.Controls.Add(Me.btnDeleteRevs)
        Me.grpRevs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpRevs.Location = New System.Drawing.Point(0, 0)
        Me.grpRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpRevs.Name = "grpRevs"
        Me.grpRevs.Size = New System.Drawing.Size(542, 296)
        Me.grpRevs.TabIndex = 0
        Me.grpRevs.Text = "Revenue Codes   <CTRL>+R"
        '
        'btnHelpRevs
        '
        Me.btnHelpRevs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelpRevs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelpRevs.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpRevs.Appearance.Options.UseBackColor = True
        Me.btnHelpRevs.Appearance.Options.UseFont = True
        Me.btnHelpRevs.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelpRevs.ImageOptions.Image = My.Resources.Resources.help_24
        Me.btnHelpRevs.Location = New System.Drawing.Point(505, 5)
        Me.btnHelpRevs.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnHelpRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnHelpRevs.Name = "btnHelpRevs"
        Me.btnHelpRevs.Size = New System.Drawing.Size(32, 23)
        Me.btnHelpRevs.TabIndex = 1
        Me.btnHelpRevs.ToolTip = "Delete Selected Rows"
        '
        'grdRevs
        '
        Me.grdRevs.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdRevs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRevs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdRevs.Location = New System.Drawing.Point(2, 31)
        Me.grdRevs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdRevs.MainView = Me.gvwRevs
        Me.grdRevs.Name = "grdRevs"
        Me.grdRevs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.edtCPT, Me.edtDate, Me.edtRevCode, Me.edtSubC, Me.edtCurrency, Me.edtUnits})
        Me.grdRevs.Size = New System.Drawing.Size(538, 263)
        Me.grdRevs.TabIndex = 0
        Me.grdRevs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvwRevs})
        '
        'gvwRevs
        '
        Me.gvwRevs.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvwRevs.Appearance.Empty.Options.UseBackColor = True
        Me.gvwRevs.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvwRevs.Appearance.FocusedRow.Options.UseFont = True
        Me.gvwRevs.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvwRevs.Appearance.Row.Options.UseFont = True
        Me.gvwRevs.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvwRevs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecID, Me.colID, Me.colRevCode, Me.colSubC, Me.colRate, Me.colCPT, Me.colDate, Me.colUnits, Me.colCovered, Me.colNonCovered})
        Me.gvwRevs.GridControl = Me.grdRevs
        Me.gvwRevs.Name = "gvwRevs"
        Me.gvwRevs.NewItemRowText = "New"
        Me.gvwRevs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvwRevs.OptionsCustomization.AllowColumnMoving = False
        Me.gvwRevs.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvwRevs.OptionsSelection.MultiSelect = True
        Me.gvwRevs.OptionsView.BestFitUseErrorInfo = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvwRevs.OptionsView.ColumnAutoWidth = False
        Me.gvwRevs.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gvwRevs.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.gvwRevs.OptionsView.ShowGroupPanel = False
        Me.gvwRevs.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRevCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colRecID
        '
        Me.colRecID.Caption = "RecID"
        Me.colRecID.FieldName = "RecID"
        Me.colRecID.Name = "colRecID"
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colRevCode
        '
        Me.colRevCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colRevCode.AppearanceCell.Options.UseFont = True
        Me.colRevCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colRevCode.AppearanceHeader.Options.UseFont = True
        Me.colRevCode.Caption = "Revenue"
        Me.colRevCode.ColumnEdit = Me.edtRevCode
        Me.colRevCode.FieldName = "RevenueCode"
        Me.colRevCode.Name = "colRevCode"
        Me.colRevCode.Visible = True
        Me.colRevCode.VisibleIndex = 0
        Me.colRevCode.Width = 69
        '
        'edtRevCode
        '
        Me.edtRevCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.edtRevCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edtRevCode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Combined", "Revenue Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Abbreviation", "Description")})
        Me.edtRevCode.Name = "edtRevCode"
        Me.edtRevCode.NullText = ""
        Me.edtRevCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.edtRevCode.ThrowExceptionOnInvalidLookUpEditValueType = True
        '
        'colSubC
        '
        Me.colSubC.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colSubC.AppearanceCell.Options.UseFont = True
    End Sub

End Class
