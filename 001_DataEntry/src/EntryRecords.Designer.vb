<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryRecords
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lookRecords = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRecords = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFillFake = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFirst = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLast = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrev = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Record = New DataEntry.EntryRecord()
        CType(Me.lookRecords.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lookRecords
        '
        Me.lookRecords.Location = New System.Drawing.Point(5, 11)
        Me.lookRecords.Name = "lookRecords"
        Me.lookRecords.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lookRecords.Properties.Appearance.Options.UseFont = True
        Me.lookRecords.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookRecords.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PatientVisitControlNumber", "Patient Control Number"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MedicalRecordNumber", "Medical Record Number"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Patient Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SSN", "SSN")})
        Me.lookRecords.Properties.DropDownRows = 25
        Me.lookRecords.Properties.NullText = ""
        Me.lookRecords.Properties.NullValuePrompt = "Search patients..."
        Me.lookRecords.Properties.NullValuePromptShowForEmptyValue = True
        Me.lookRecords.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lookRecords.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lookRecords.Size = New System.Drawing.Size(242, 22)
        Me.lookRecords.TabIndex = 5
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnClose)
        Me.PanelControl1.Controls.Add(Me.btnNew)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Location = New System.Drawing.Point(483, 27)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(441, 44)
        Me.PanelControl1.TabIndex = 6
        '
        'lblRecords
        '
        Me.lblRecords.Location = New System.Drawing.Point(295, 11)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(54, 24)
        Me.lblRecords.TabIndex = 12
        Me.lblRecords.Text = "0/0"
        Me.lblRecords.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblRecords)
        Me.PanelControl2.Controls.Add(Me.lookRecords)
        Me.PanelControl2.Controls.Add(Me.btnNext)
        Me.PanelControl2.Controls.Add(Me.btnFirst)
        Me.PanelControl2.Controls.Add(Me.btnLast)
        Me.PanelControl2.Controls.Add(Me.btnPrev)
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 27)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(477, 44)
        Me.PanelControl2.TabIndex = 7
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTitle.Location = New System.Drawing.Point(5, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(914, 16)
        Me.lblTitle.TabIndex = 8
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnFillFake)
        Me.PanelControl3.Controls.Add(Me.lblTitle)
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(924, 21)
        Me.PanelControl3.TabIndex = 9
        '
        'btnFillFake
        '
        Me.btnFillFake.Location = New System.Drawing.Point(632, 2)
        Me.btnFillFake.Name = "btnFillFake"
        Me.btnFillFake.Size = New System.Drawing.Size(110, 23)
        Me.btnFillFake.TabIndex = 9
        Me.btnFillFake.Text = "Fill Fake Data"
        Me.btnFillFake.Visible = False
        '
        'btnNext
        '
        Me.btnNext.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNext.Enabled = False
        Me.btnNext.ImageOptions.Image = My.Resources.Resources.Next_16
        Me.btnNext.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNext.Location = New System.Drawing.Point(354, 11)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNext.Size = New System.Drawing.Size(16, 24)
        Me.btnNext.TabIndex = 10
        '
        'btnFirst
        '
        Me.btnFirst.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFirst.Enabled = False
        Me.btnFirst.ImageOptions.Image = My.Resources.Resources.First_16
        Me.btnFirst.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFirst.Location = New System.Drawing.Point(253, 11)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFirst.Size = New System.Drawing.Size(16, 24)
        Me.btnFirst.TabIndex = 8
        '
        'btnLast
        '
        Me.btnLast.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnLast.Enabled = False
        Me.btnLast.ImageOptions.Image = My.Resources.Resources.Last_16
        Me.btnLast.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLast.Location = New System.Drawing.Point(374, 11)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnLast.Size = New System.Drawing.Size(16, 24)
        Me.btnLast.TabIndex = 11
        '
        'btnPrev
        '
        Me.btnPrev.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPrev.Enabled = False
        Me.btnPrev.ImageOptions.Image = My.Resources.Resources.Prev_16
        Me.btnPrev.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPrev.Location = New System.Drawing.Point(273, 11)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPrev.Size = New System.Drawing.Size(16, 24)
        Me.btnPrev.TabIndex = 9
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.Enabled = False
        Me.btnDelete.ImageOptions.Image = My.Resources.Resources.delete_241
        Me.btnDelete.Location = New System.Drawing.Point(396, 7)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(76, 31)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "Delete"
        '
        'btnClose
        '
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Appearance.Options.UseFont = True
        Me.btnClose.ImageOptions.Image = My.Resources.Resources.close_b_24
        Me.btnClose.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(344, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 31)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close File"
        '
        'btnNew
        '
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.ImageOptions.Image = My.Resources.Resources.add_24
        Me.btnNew.Location = New System.Drawing.Point(153, 7)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(185, 31)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New Record <CTRL>+N"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Enabled = False
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.diskette_24
        Me.btnSave.Location = New System.Drawing.Point(5, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(142, 31)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save <CTRL>+S"
        '
        'Record
        '
        Me.Record.BackColor = System.Drawing.Color.Transparent
        Me.Record.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Record.Location = New System.Drawing.Point(0, 77)
        Me.Record.Name = "Record"
        Me.Record.Size = New System.Drawing.Size(931, 615)
        Me.Record.TabIndex = 0
        '
        'EntryRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Record)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "EntryRecords"
        Me.Size = New System.Drawing.Size(929, 771)
        CType(Me.lookRecords.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Record As EntryRecord
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lookRecords As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFirst As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLast As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRecords As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFillFake As DevExpress.XtraEditors.SimpleButton

End Class
