<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartNew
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.nudYear = New DevExpress.XtraEditors.SpinEdit()
        Me.radgrpMonth = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.nudYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radgrpMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(11, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(176, 14)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Choose the year and month:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseFont = True
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.nudYear)
        Me.PanelControl1.Controls.Add(Me.radgrpMonth)
        Me.PanelControl1.Location = New System.Drawing.Point(11, 30)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(437, 106)
        Me.PanelControl1.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(70, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 14)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Month:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(7, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 14)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Year:"
        '
        'nudYear
        '
        Me.nudYear.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudYear.Location = New System.Drawing.Point(7, 33)
        Me.nudYear.Name = "nudYear"
        Me.nudYear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudYear.Properties.Appearance.Options.UseFont = True
        Me.nudYear.Properties.Appearance.Options.UseTextOptions = True
        Me.nudYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.nudYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nudYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.nudYear.Size = New System.Drawing.Size(58, 20)
        Me.nudYear.TabIndex = 1
        '
        'radgrpMonth
        '
        Me.radgrpMonth.Location = New System.Drawing.Point(70, 29)
        Me.radgrpMonth.Name = "radgrpMonth"
        Me.radgrpMonth.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radgrpMonth.Properties.Appearance.Options.UseFont = True
        Me.radgrpMonth.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.radgrpMonth.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "January", True, CType(1S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "February", True, CType(2S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3S, Short), "March", True, CType(3S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4S, Short), "April", True, CType(4S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(5S, Short), "May", True, CType(5S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(6S, Short), "June", True, CType(6S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(7S, Short), "July", True, CType(7S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(8S, Short), "August", True, CType(8S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(9S, Short), "September", True, CType(9S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10S, Short), "October", True, CType(10S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(11S, Short), "November", True, CType(11S, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(12S, Short), "December", True, CType(12S, Short))})
        Me.radgrpMonth.Size = New System.Drawing.Size(361, 62)
        Me.radgrpMonth.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(87, 142)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(233, 14)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "File already exists if radio button is disabled"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnCancel.Appearance.Options.UseBackColor = True
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCancel.Image = My.Resources.Resources.cancel_24
        Me.btnCancel.Location = New System.Drawing.Point(137, 166)
        Me.btnCancel.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 29)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'btnAdd
        '
        Me.btnAdd.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnAdd.Appearance.Options.UseBackColor = True
        Me.btnAdd.Appearance.Options.UseFont = True
        Me.btnAdd.Appearance.Options.UseForeColor = True
        Me.btnAdd.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAdd.Enabled = False
        Me.btnAdd.Image = My.Resources.Resources.add_24
        Me.btnAdd.Location = New System.Drawing.Point(11, 166)
        Me.btnAdd.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(120, 29)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Start New File"
        '
        'StartNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "StartNew"
        Me.Size = New System.Drawing.Size(460, 204)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.nudYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radgrpMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nudYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents radgrpMonth As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
