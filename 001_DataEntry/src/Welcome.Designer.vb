<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Welcome))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ImportProviderPage = New DevExpress.XtraWizard.WizardPage()
        Me.lblInvalidImport = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkImport = New DevExpress.XtraEditors.CheckEdit()
        Me.edtImport = New DevExpress.XtraEditors.ButtonEdit()
        Me.FinishPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.ilbSettings = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.DatabasePage = New DevExpress.XtraWizard.WizardPage()
        Me.panDefine = New System.Windows.Forms.Panel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.edtDefineFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblInvalidDataFolder = New System.Windows.Forms.Label()
        Me.panExisting = New System.Windows.Forms.Panel()
        Me.edtExistingFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.radExisting = New System.Windows.Forms.RadioButton()
        Me.radCreate = New System.Windows.Forms.RadioButton()
        Me.WelcomePage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.Wizard = New DevExpress.XtraWizard.WizardControl()
        Me.ImportProviderPage.SuspendLayout()
        CType(Me.chkImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edtImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FinishPage.SuspendLayout()
        CType(Me.ilbSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatabasePage.SuspendLayout()
        Me.panDefine.SuspendLayout()
        CType(Me.edtDefineFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panExisting.SuspendLayout()
        CType(Me.edtExistingFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard.SuspendLayout()
        Me.SuspendLayout()
        '
        'imlImages
        '
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imlImages.Images.SetKeyName(0, "bullet.png")
        Me.imlImages.Images.SetKeyName(1, "check_green.png")
        Me.imlImages.Images.SetKeyName(2, "cancel_red.png")
        '
        'ImportProviderPage
        '
        Me.ImportProviderPage.Controls.Add(Me.lblInvalidImport)
        Me.ImportProviderPage.Controls.Add(Me.LabelControl2)
        Me.ImportProviderPage.Controls.Add(Me.chkImport)
        Me.ImportProviderPage.Controls.Add(Me.edtImport)
        Me.ImportProviderPage.DescriptionText = "You can import a provider file now or after the install is complete."
        Me.ImportProviderPage.Name = "ImportProviderPage"
        Me.ImportProviderPage.Size = New System.Drawing.Size(584, 219)
        Me.ImportProviderPage.Text = "Import one or more Providers"
        '
        'lblInvalidImport
        '
        Me.lblInvalidImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInvalidImport.AutoSize = True
        Me.lblInvalidImport.ForeColor = System.Drawing.Color.DarkRed
        Me.lblInvalidImport.Location = New System.Drawing.Point(11, 239)
        Me.lblInvalidImport.Name = "lblInvalidImport"
        Me.lblInvalidImport.Size = New System.Drawing.Size(142, 13)
        Me.lblInvalidImport.TabIndex = 13
        Me.lblInvalidImport.Text = "* Blank or file does not exist"
        Me.lblInvalidImport.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(14, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(494, 52)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        '
        'chkImport
        '
        Me.chkImport.Location = New System.Drawing.Point(14, 71)
        Me.chkImport.Name = "chkImport"
        Me.chkImport.Properties.Caption = "Import provider file"
        Me.chkImport.Size = New System.Drawing.Size(136, 19)
        Me.chkImport.TabIndex = 7
        '
        'edtImport
        '
        Me.edtImport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edtImport.Enabled = False
        Me.edtImport.Location = New System.Drawing.Point(32, 95)
        Me.edtImport.Name = "edtImport"
        Me.edtImport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edtImport.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.Image = My.Resources.Resources.files_16
        Me.edtImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Browse...")})
        Me.edtImport.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.edtImport.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.edtImport.Properties.NullValuePrompt = "(Choose database folder)"
        Me.edtImport.Properties.NullValuePromptShowForEmptyValue = True
        Me.edtImport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.edtImport.Size = New System.Drawing.Size(529, 22)
        Me.edtImport.TabIndex = 6
        '
        'FinishPage
        '
        Me.FinishPage.Controls.Add(Me.ilbSettings)
        Me.FinishPage.FinishText = "Review your settings.  Click Back to make changes.  You can always change these " &
    "settings under Settings in UB04 Data Entry."
        Me.FinishPage.Name = "FinishPage"
        Me.FinishPage.ProceedText = "Click Apply to apply these settings"
        Me.FinishPage.Size = New System.Drawing.Size(452, 231)
        Me.FinishPage.Text = "Apply your settings"
        '
        'ilbSettings
        '
        Me.ilbSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ilbSettings.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ilbSettings.Appearance.Options.UseFont = True
        Me.ilbSettings.Appearance.Options.UseTextOptions = True
        Me.ilbSettings.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ilbSettings.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ilbSettings.ImageList = Me.imlImages
        Me.ilbSettings.ItemHeight = 32
        Me.ilbSettings.Location = New System.Drawing.Point(3, 37)
        Me.ilbSettings.Name = "ilbSettings"
        Me.ilbSettings.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ilbSettings.Size = New System.Drawing.Size(427, 170)
        Me.ilbSettings.TabIndex = 7
        Me.ilbSettings.TabStop = False
        '
        'DatabasePage
        '
        Me.DatabasePage.Controls.Add(Me.panDefine)
        Me.DatabasePage.Controls.Add(Me.lblInvalidDataFolder)
        Me.DatabasePage.Controls.Add(Me.panExisting)
        Me.DatabasePage.Controls.Add(Me.radExisting)
        Me.DatabasePage.Controls.Add(Me.radCreate)
        Me.DatabasePage.DescriptionText = "The UB04 Data Entry program uses several database files.  Please choose a locati" &
    "on."
        Me.DatabasePage.Name = "DatabasePage"
        Me.DatabasePage.Size = New System.Drawing.Size(584, 219)
        Me.DatabasePage.Text = "Define the Database Folder"
        '
        'panDefine
        '
        Me.panDefine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panDefine.Controls.Add(Me.LabelControl1)
        Me.panDefine.Controls.Add(Me.edtDefineFolder)
        Me.panDefine.Enabled = False
        Me.panDefine.Location = New System.Drawing.Point(32, 43)
        Me.panDefine.Name = "panDefine"
        Me.panDefine.Size = New System.Drawing.Size(535, 58)
        Me.panDefine.TabIndex = 12
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(3, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(526, 29)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "<color=DarkRed>Keep in mind that some of these files will contain patient level d" &
    "ata including personal health information (PHI) and should be stored securly.</co" &
    "lor>"
        '
        'edtDefineFolder
        '
        Me.edtDefineFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edtDefineFolder.Location = New System.Drawing.Point(0, 0)
        Me.edtDefineFolder.Name = "edtDefineFolder"
        Me.edtDefineFolder.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edtDefineFolder.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.Image = My.Resources.Resources.files_16
        Me.edtDefineFolder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Browse...")})
        Me.edtDefineFolder.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.edtDefineFolder.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.edtDefineFolder.Properties.NullValuePrompt = "(Choose database folder)"
        Me.edtDefineFolder.Properties.NullValuePromptShowForEmptyValue = True
        Me.edtDefineFolder.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.edtDefineFolder.Size = New System.Drawing.Size(535, 22)
        Me.edtDefineFolder.TabIndex = 5
        '
        'lblInvalidDataFolder
        '
        Me.lblInvalidDataFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInvalidDataFolder.AutoSize = True
        Me.lblInvalidDataFolder.ForeColor = System.Drawing.Color.DarkRed
        Me.lblInvalidDataFolder.Location = New System.Drawing.Point(11, 239)
        Me.lblInvalidDataFolder.Name = "lblInvalidDataFolder"
        Me.lblInvalidDataFolder.Size = New System.Drawing.Size(106, 13)
        Me.lblInvalidDataFolder.TabIndex = 12
        Me.lblInvalidDataFolder.Text = "* Check your setting"
        Me.lblInvalidDataFolder.Visible = False
        '
        'panExisting
        '
        Me.panExisting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panExisting.Controls.Add(Me.edtExistingFolder)
        Me.panExisting.Enabled = False
        Me.panExisting.Location = New System.Drawing.Point(32, 158)
        Me.panExisting.Name = "panExisting"
        Me.panExisting.Size = New System.Drawing.Size(535, 26)
        Me.panExisting.TabIndex = 11
        '
        'edtExistingFolder
        '
        Me.edtExistingFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edtExistingFolder.Location = New System.Drawing.Point(0, 0)
        Me.edtExistingFolder.Name = "edtExistingFolder"
        Me.edtExistingFolder.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edtExistingFolder.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.Image = My.Resources.Resources.files_16
        Me.edtExistingFolder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, True, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Browse...")})
        Me.edtExistingFolder.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.edtExistingFolder.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.edtExistingFolder.Properties.NullValuePrompt = "(Choose database file)"
        Me.edtExistingFolder.Properties.NullValuePromptShowForEmptyValue = True
        Me.edtExistingFolder.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.edtExistingFolder.Size = New System.Drawing.Size(535, 22)
        Me.edtExistingFolder.TabIndex = 8
        '
        'radExisting
        '
        Me.radExisting.Location = New System.Drawing.Point(14, 118)
        Me.radExisting.Name = "radExisting"
        Me.radExisting.Size = New System.Drawing.Size(442, 34)
        Me.radExisting.TabIndex = 7
        Me.radExisting.TabStop = True
        Me.radExisting.Text = "I already have a ""UB04 Data Entry"" folder on this computer or on a server.  I am " &
    "reinstalling or installing for the first time on this computer."
        Me.radExisting.UseVisualStyleBackColor = True
        '
        'radCreate
        '
        Me.radCreate.AutoSize = True
        Me.radCreate.Location = New System.Drawing.Point(14, 20)
        Me.radCreate.Name = "radCreate"
        Me.radCreate.Size = New System.Drawing.Size(423, 17)
        Me.radCreate.TabIndex = 6
        Me.radCreate.TabStop = True
        Me.radCreate.Text = "I do NOT already have a ""UB04 Data Entry"" folder on this computer or on a server." &
    ""
        Me.radCreate.UseVisualStyleBackColor = True
        '
        'WelcomePage
        '
        Me.WelcomePage.IntroductionText = "We just need to configure a couple of things before you can begin using UB04 Dat" &
    "a Entry 1.0"
        Me.WelcomePage.Name = "WelcomePage"
        Me.WelcomePage.Size = New System.Drawing.Size(452, 231)
        Me.WelcomePage.Text = "Welcome to LORDELIO's UB04 Data Entry 1.0"
        '
        'Wizard
        '
        Me.Wizard.AllowHtmlText = True
        Me.Wizard.Appearance.AeroWizardTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.AeroWizardTitle.Options.UseFont = True
        Me.Wizard.Appearance.Page.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.Page.Options.UseFont = True
        Me.Wizard.Appearance.PageTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.PageTitle.Options.UseFont = True
        Me.Wizard.Controls.Add(Me.WelcomePage)
        Me.Wizard.Controls.Add(Me.DatabasePage)
        Me.Wizard.Controls.Add(Me.FinishPage)
        Me.Wizard.Controls.Add(Me.ImportProviderPage)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.FinishText = "&Apply"
        Me.Wizard.HeaderImage = My.Resources.Resources.LORDELIO_61
        Me.Wizard.Image = My.Resources.Resources.Welcome1
        Me.Wizard.ImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Wizard.ImageWidth = 132
        Me.Wizard.Location = New System.Drawing.Point(0, 0)
        Me.Wizard.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.Wizard.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Wizard.Name = "Wizard"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomePage, Me.DatabasePage, Me.ImportProviderPage, Me.FinishPage})
        Me.Wizard.Size = New System.Drawing.Size(616, 364)
        Me.Wizard.Text = ""
        Me.Wizard.UseCancelButton = False
        '
        'Welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 364)
        Me.Controls.Add(Me.Wizard)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Welcome"
        Me.ImportProviderPage.ResumeLayout(False)
        Me.ImportProviderPage.PerformLayout()
        CType(Me.chkImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edtImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FinishPage.ResumeLayout(False)
        CType(Me.ilbSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatabasePage.ResumeLayout(False)
        Me.DatabasePage.PerformLayout()
        Me.panDefine.ResumeLayout(False)
        CType(Me.edtDefineFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panExisting.ResumeLayout(False)
        CType(Me.edtExistingFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlImages As ImageList
    Friend WithEvents ImportProviderPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents FinishPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents ilbSettings As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents DatabasePage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents panDefine As Panel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edtDefineFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblInvalidDataFolder As Label
    Friend WithEvents panExisting As Panel
    Friend WithEvents edtExistingFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents radExisting As RadioButton
    Friend WithEvents radCreate As RadioButton
    Friend WithEvents WelcomePage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents Wizard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents chkImport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents edtImport As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInvalidImport As Label
End Class
