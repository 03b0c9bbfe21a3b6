' Stand-in for the DevExpress WinForms editors (DevExpress.XtraEditors): each editor is a panel around
' the nearest WinForms control (TextBox, ComboBox, NumericUpDown, CheckBox, radio buttons), holds
' EditValue, raises EditValueChanged, GotFocus, LostFocus and Validating, and takes its settings from
' Properties. Buttons, labels, group boxes, panels, the image list box and the progress bar are the
' WinForms controls of that kind with the members the designer files set.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter
        MiddleLeft
        MiddleRight
    End Enum

    ''' <summary>
    ''' An editor: a panel holding the WinForms control that shows and edits EditValue. Focus and keys
    ''' of that control are reported as the editor's own; Enter moves on when EnterMoveNextControl.
    ''' </summary>
    Public Class BaseEdit
        Inherits Panel
        Protected Friend ReadOnly Inner As Control
        Private ReadOnly mItem As RepositoryItem
        Private mValue As Object
        Private mError As ErrorProvider
        Protected Syncing As Boolean
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler

        Protected Sub New(inner As Control, item As RepositoryItem)
            Me.Inner = inner
            mItem = item
            item.Owner = Me
            Size = New Size(100, 20)
            If inner Is Nothing Then Return
            inner.Dock = DockStyle.Fill
            Controls.Add(inner)
            item.Appearance.Owner = inner
            AddHandler inner.GotFocus, AddressOf InnerGotFocus
            AddHandler inner.LostFocus, AddressOf InnerLostFocus
            AddHandler inner.KeyDown, AddressOf InnerKeyDown
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return mItem
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                If Object.Equals(mValue, value) Then Return
                mValue = value
                Syncing = True
                Try
                    ShowValue()
                Finally
                    Syncing = False
                End Try
                OnEditValueChanged()
            End Set
        End Property

        ''' <summary>Shows EditValue in the inner control.</summary>
        Protected Overridable Sub ShowValue()
        End Sub

        ''' <summary>Takes a value the user entered in the inner control.</summary>
        Protected Sub UserValue(value As Object)
            If Syncing OrElse Object.Equals(mValue, value) Then Return
            mValue = value
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Applies Properties to the inner control; runs at EndInit and when a binding changes.</summary>
        Friend Overridable Sub OnPropertiesChanged()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            OnPropertiesChanged()
        End Sub

        Public Shadows Function Focus() As Boolean
            Return If(Inner Is Nothing, MyBase.Focus(), Inner.Focus())
        End Function

        ''' <summary>A text shown by an error icon beside the editor; empty hides it.</summary>
        Public Property ErrorText As String
            Get
                Return If(mError?.GetError(Me), "")
            End Get
            Set(value As String)
                ' DevExpress draws the error icon inside the editor's own bounds. Here an
                ' ErrorProvider set on the panel places the icon beside the panel, outside it.
                If mError Is Nothing Then mError = New ErrorProvider
                mError.SetError(Me, value)
            End Set
        End Property

        Private Sub InnerGotFocus(sender As Object, e As EventArgs)
            If mItem.AppearanceFocused.BackColor.A = 255 Then Inner.BackColor = mItem.AppearanceFocused.BackColor
            OnGotFocus(e)
        End Sub

        Private Sub InnerLostFocus(sender As Object, e As EventArgs)
            If mItem.AppearanceFocused.BackColor.A = 255 Then
                Inner.BackColor = If(mItem.Appearance.BackColor.A = 255, mItem.Appearance.BackColor, SystemColors.Window)
            End If
            OnLostFocus(e)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not e.Handled AndAlso Parent IsNot Nothing Then
                Call If(FindForm(), Parent).SelectNextControl(Inner, True, True, True, True)
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New TextBox, New RepositoryItemTextEdit)
        End Sub

        Protected Sub New(inner As Control, item As RepositoryItemTextEdit)
            MyBase.New(inner, item)
            AddHandler inner.TextChanged, AddressOf InnerTextChanged
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Inner.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Protected Overridable Sub InnerTextChanged(sender As Object, e As EventArgs)
            UserValue(Inner.Text)
        End Sub

        Protected Overridable ReadOnly Property DisplayText As String
            Get
                Return Convert.ToString(EditValue)
            End Get
        End Property

        Protected Overrides Sub ShowValue()
            Inner.Text = DisplayText
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            Dim box = TryCast(Inner, TextBox)
            If box Is Nothing Then Return
            ' Only MaxLength and horizontal alignment reach the text box. Mask, NullText and
            ' NullValuePrompt are held but not applied, so no mask limits the input and an empty
            ' box shows no prompt, unlike DevExpress.
            If Properties.MaxLength > 0 Then box.MaxLength = Properties.MaxLength
            Dim align = Properties.Appearance.TextOptions.HAlignment
            box.TextAlign = If(align = HorzAlignment.Center, HorizontalAlignment.Center, If(align = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
        End Sub
    End Class

    ''' <summary>A text box with the editor's buttons beside it; a button raises ButtonPressed and ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly mStrip As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Padding = Padding.Empty}
        Public Event ButtonPressed As EventHandler(Of ButtonPressedEventArgs)
        Public Event ButtonClick As EventHandler(Of ButtonPressedEventArgs)

        Public Sub New()
            Me.New(New TextBox, New RepositoryItemButtonEdit)
        End Sub

        Protected Sub New(inner As Control, item As RepositoryItemButtonEdit)
            MyBase.New(inner, item)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim box = TryCast(Inner, TextBox)
            If box Is Nothing Then Return
            ' HideTextEditor only makes the text read-only here, while DevExpress hides the text
            ' area and stretches the button across the editor.
            box.ReadOnly = Properties.TextEditStyle <> TextEditStyles.Standard
            While mStrip.Controls.Count > 0
                mStrip.Controls(0).Dispose()
            End While
            For Each b As EditorButton In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim btn = b.CreateButton(Height)
                AddHandler btn.Click, Sub() PressButton(b)
                mStrip.Controls.Add(btn)
            Next
            If mStrip.Parent Is Nothing Then Controls.Add(mStrip)
        End Sub

        Protected Overridable Sub PressButton(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            ' ButtonPressed and ButtonClick are both raised on the button's Click, one after the
            ' other. DevExpress raises ButtonPressed when the mouse goes down and ButtonClick only
            ' after it is released over the button.
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonPressed(Me, e, PointToScreen(New Point(0, Height)))
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list of Properties.DataSource: it shows the DisplayMember of each row and sets
    ''' EditValue to the row's ValueMember.
    ''' </summary>
    Public Class LookUpEdit
        Inherits ButtonEdit
        Private ReadOnly mValues As New List(Of Object)

        Public Sub New()
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, New RepositoryItemLookUpEdit)
            AddHandler Combo.SelectedIndexChanged, AddressOf ComboChanged
        End Sub

        Private ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Inner, ComboBox)
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        ''' <summary>The position of EditValue in the list, -1 when it is not there.</summary>
        Public Property ItemIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                Combo.SelectedIndex = value
            End Set
        End Property

        Private Sub ComboChanged(sender As Object, e As EventArgs)
            If Combo.SelectedIndex >= 0 Then UserValue(mValues(Combo.SelectedIndex))
        End Sub

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
        End Sub

        Protected Overrides Sub ShowValue()
            Combo.SelectedIndex = mValues.FindIndex(Function(v) RepositoryItemLookUpEdit.SameValue(v, EditValue))
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            Syncing = True
            Try
                Combo.Items.Clear()
                mValues.Clear()
                For Each row In Properties.Rows()
                    mValues.Add(Properties.ValueOf(row))
                    ' Each row shows a single field in a plain combo list. Beyond choosing the
                    ' display field, the Columns, DropDownRows, BestFitMode and SearchMode leave
                    ' the list unchanged, where DevExpress shows a grid of the visible columns.
                    Combo.Items.Add(Properties.TextOf(row))
                Next
                ShowValue()
            Finally
                Syncing = False
            End Try
        End Sub
    End Class

    ''' <summary>A text box for a date, with a calendar under its button; typed text is read when focus leaves.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New(New TextBox, New RepositoryItemDateEdit)
            AddHandler Inner.Leave, AddressOf ReadText
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
        End Sub

        Protected Overrides ReadOnly Property DisplayText As String
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue).ToShortDateString, Convert.ToString(EditValue))
            End Get
        End Property

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            ReadText(Me, e)
            MyBase.OnLostFocus(e)
        End Sub

        Private Sub ReadText(sender As Object, e As EventArgs)
            Dim d As Date
            If Inner.Text.Trim = "" Then
                UserValue(Nothing)
            ElseIf Date.TryParse(Inner.Text, d) Then
                UserValue(d)
            End If
            Syncing = True
            ShowValue()
            Syncing = False
        End Sub

        Protected Overrides Sub PressButton(button As EditorButton)
            MyBase.PressButton(button)
            ' Every button opens the calendar here, whatever its Kind, while DevExpress opens it
            ' only from the drop-down button.
            Dim calendar As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then calendar.SetDate(CDate(EditValue))
            Dim popup As New ToolStripDropDown With {.Padding = Padding.Empty}
            popup.Items.Add(New ToolStripControlHost(calendar))
            AddHandler calendar.DateSelected, Sub(s, a)
                                                  popup.Close()
                                                  EditValue = a.Start.Date
                                              End Sub
            popup.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A NumericUpDown; EditValue holds the number.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            ' When MinValue and MaxValue are both 0, the spinner is limited to ±1,000,000,000
            ' here, while DevExpress leaves such a spin editor unbounded.
            MyBase.New(New NumericUpDown With {.Minimum = -1000000000, .Maximum = 1000000000}, New RepositoryItemSpinEdit)
            AddHandler Spin.ValueChanged, Sub() UserValue(Spin.Value)
        End Sub

        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return DirectCast(Inner, NumericUpDown)
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue), 0D, CDec(EditValue))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub InnerTextChanged(sender As Object, e As EventArgs)
        End Sub

        Protected Overrides Sub ShowValue()
            Spin.Value = Math.Max(Spin.Minimum, Math.Min(Spin.Maximum, Value))
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            Spin.ReadOnly = Properties.TextEditStyle <> TextEditStyles.Standard
            If Properties.MinValue = 0 AndAlso Properties.MaxValue = 0 Then Return
            Syncing = True
            ' IsFloatValue is not applied, so the spinner keeps NumericUpDown's default of no
            ' decimal places whatever that setting holds.
            Spin.Minimum = Properties.MinValue
            Spin.Maximum = Properties.MaxValue
            ShowValue()
            Syncing = False
        End Sub
    End Class

    ''' <summary>A combo box whose text is EditValue; its list is Properties.Items.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New(New ComboBox, New RepositoryItemComboBox)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Friend Overrides Sub OnPropertiesChanged()
            ' TextEditStyle is not read for the combo box, so DisableTextEditor still allows
            ' typing here, unlike DevExpress, where only list items can be picked.
            Dim combo = DirectCast(Inner, ComboBox)
            combo.Items.Clear()
            combo.Items.AddRange(Properties.Items.ToArray)
            combo.Sorted = Properties.Sorted
            If Properties.MaxLength > 0 Then combo.MaxLength = Properties.MaxLength
        End Sub
    End Class

    Public Class CheckEdit
        Inherits BaseEdit
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New CheckBox, New RepositoryItemCheckEdit)
            AddHandler Box.CheckedChanged, Sub(s, e)
                                               UserValue(Box.Checked)
                                               RaiseEvent CheckedChanged(Me, e)
                                           End Sub
            EditValue = False
        End Sub

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(Inner, CheckBox)
            End Get
        End Property

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Box.Checked = EditValue IsNot Nothing AndAlso Not IsDBNull(EditValue) AndAlso CBool(EditValue)
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            Box.Text = Properties.Caption
        End Sub
    End Class

    ''' <summary>Radio buttons for Properties.Items laid out in columns; EditValue is the checked item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New(New Panel, New RepositoryItemRadioGroup)
            AddHandler Inner.Resize, Sub() ArrangeItems()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowValue()
            For Each item As RadioGroupItem In Properties.Items
                If item.Button IsNot Nothing Then item.Button.Checked = RepositoryItemLookUpEdit.SameValue(item.Value, EditValue)
            Next
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            While Inner.Controls.Count > 0
                Inner.Controls(0).Dispose()
            End While
            For Each item As RadioGroupItem In Properties.Items
                Dim button As New RadioButton With {.Text = item.Description, .Enabled = item.Enabled}
                item.Button = button
                AddHandler button.CheckedChanged, Sub() If button.Checked Then UserValue(item.Value)
                Inner.Controls.Add(button)
            Next
            ArrangeItems()
            Syncing = True
            ShowValue()
            Syncing = False
        End Sub

        Private Sub ArrangeItems()
            Dim count = Inner.Controls.Count
            If count = 0 Then Return
            Dim rows = Math.Max(1, Math.Min(count, Inner.ClientSize.Height \ 20))
            Dim width = Inner.ClientSize.Width \ CInt(Math.Ceiling(count / rows))
            For i = 0 To count - 1
                Inner.Controls(i).SetBounds((i \ rows) * width + 2, (i Mod rows) * 20, width - 2, 20)
            Next
        End Sub
    End Class

    ''' <summary>A bar drawn with its title; CustomDisplayText may change the title.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit
        ''' <summary>
        ''' Held only: the task bar button shows no progress here, unlike DevExpress with this set.
        ''' </summary>
        Public Property ShowProgressInTaskBar As Boolean
        Public Event CustomDisplayText As EventHandler(Of CustomDisplayTextEventArgs)

        Public Sub New()
            MyBase.New(Nothing, New RepositoryItemProgressBar)
            Properties.Appearance.Owner = Me
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            EditValue = 0
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Return CInt(EditValue)
            End Get
            Set(value As Integer)
                EditValue = Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, value))
                Refresh()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim range = Math.Max(1, Properties.Maximum - Properties.Minimum)
            Dim part = (Position - Properties.Minimum) / range
            e.Graphics.Clear(SystemColors.Window)
            e.Graphics.FillRectangle(SystemBrushes.Highlight, 1, 1, CInt((Width - 2) * part), Height - 2)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            If Not Properties.ShowTitle Then Return
            Dim args As New CustomDisplayTextEventArgs(EditValue, CInt(part * 100) & "%")
            RaiseEvent CustomDisplayText(Me, args)
            TextRenderer.DrawText(e.Graphics, args.DisplayText, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ButtonStyle As BorderStyles
        Public Property ShowFocusRectangle As DefaultBoolean
        ''' <summary>
        ''' ButtonStyle, ShowFocusRectangle and ToolTip are stored only, so no tip appears on hover
        ''' as it does in DevExpress.
        ''' </summary>
        Public Property ToolTip As String

        Public Sub New()
            Appearance.Owner = Me
            TextImageRelation = TextImageRelation.ImageBeforeText
            ImageOptions.Changed = Sub()
                                       Image = ImageOptions.Image
                                       TextImageRelation = If(ImageOptions.Location = ImageLocation.MiddleRight, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
                                   End Sub
        End Sub
    End Class

    ''' <summary>A label; with AllowHtmlString its text is shown without the tags.</summary>
    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AllowHtmlString As Boolean
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Shadows Property BorderStyle As BorderStyles
        Public Property HtmlImages As Object

        Public Sub New()
            Appearance.Owner = Me
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                ' Tags are removed when Text is set, so bold, colour and links in the markup are
                ' lost, where DevExpress draws them. If AllowHtmlString is set after Text, the
                ' tags stay in the shown text.
                MyBase.Text = If(AllowHtmlString AndAlso value IsNot Nothing, System.Text.RegularExpressions.Regex.Replace(value, "<[^>]*>", ""), value)
            End Set
        End Property
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
        Public Property Location As GroupElementLocation
    End Class

    ''' <summary>A group box whose caption band is tall enough for the buttons placed in it.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        ''' <summary>
        ''' CaptionImageOptions and AppearanceCaption are held only, and the caption is the
        ''' GroupBox's plain text with no image. DevExpress draws both.
        ''' </summary>
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim top = Font.Height * 2 + 4
                Return New Rectangle(2, top, Math.Max(0, Width - 4), Math.Max(0, Height - top - 2))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            Appearance.Owner = Me
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub

        ''' <summary>Shows the panel in place, grown (with GrowAndShrink) to hold what its filling child holds.</summary>
        Friend Sub Popup(location As Point)
            Dim child = If(Controls.Count = 1 AndAlso Controls(0).Dock = DockStyle.Fill, Controls(0), Nothing)
            If AutoSizeMode = AutoSizeMode.GrowAndShrink AndAlso child IsNot Nothing Then
                For Each c As Control In child.Controls
                    ClientSize = New Size(Math.Max(ClientSize.Width, c.Right + 6), Math.Max(ClientSize.Height, c.Bottom + 6))
                Next
            End If
            If Parent IsNot Nothing Then Me.Location = Parent.PointToClient(location)
            Visible = True
            BringToFront()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The panel a popup editor shows; hidden until then.</summary>
    Public Class PopupContainerControl
        Inherits PanelControl
        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class ListBoxDrawItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Item As Object
        Public Property Handled As Boolean
        Public Sub New(graphics As Graphics, bounds As Rectangle, index As Integer, item As Object)
            Me.Graphics = graphics
            Me.Bounds = bounds
            Me.Index = index
            Me.Item = item
        End Sub
    End Class

    ''' <summary>An owner-drawn list box whose items show an image of ImageList before their text.</summary>
    Public Class ImageListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows ReadOnly Property Items As ImageListBoxItemCollection
        Public Property ImageList As ImageList
        Public Shadows Event DrawItem As EventHandler(Of ListBoxDrawItemEventArgs)

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            Items = New ImageListBoxItemCollection(MyBase.Items)
            Appearance.Owner = Me
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Default)
            End Get
            Set(value As BorderStyles)
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= Items.Count Then Return
            Dim item = Items(e.Index)
            Dim args As New ListBoxDrawItemEventArgs(e.Graphics, e.Bounds, e.Index, item.Value)
            RaiseEvent DrawItem(Me, args)
            If args.Handled Then Return
            e.Graphics.FillRectangle(New SolidBrush(BackColor), e.Bounds)
            Dim x = e.Bounds.Left + 2
            If ImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < ImageList.Images.Count Then
                e.Graphics.DrawImage(ImageList.Images(item.ImageIndex), x, e.Bounds.Top + (e.Bounds.Height - ImageList.ImageSize.Height) \ 2)
                x += ImageList.ImageSize.Width + 4
            End If
            TextRenderer.DrawText(e.Graphics, Convert.ToString(item.Value), Font, New Rectangle(x, e.Bounds.Top, e.Bounds.Right - x, e.Bounds.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Combo
        Ellipsis
        Delete
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        UltraFlat
    End Enum

    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum

    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
    End Enum

    Public Enum ShowDropDown
        SingleClick
        DoubleClick
        Never
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    ''' <summary>A button of a button editor; a change of Enabled is shown at once.</summary>
    Public Class EditorButton
        Private mEnabled As Boolean = True
        Friend Owner As RepositoryItem
        Public Property Caption As String
        Public Property ToolTip As String
        Public Property Kind As ButtonPredefines
        ''' <summary>
        ''' Changing Visible, Caption or Kind after the buttons are made does not redraw them here.
        ''' Only Enabled and additions to Buttons call Changed, while DevExpress updates the shown
        ''' button at once.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Property Width As Integer = -1
        Public Property ImageOptions As EditorButtonImageOptions

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(imageOptions As EditorButtonImageOptions, kind As ButtonPredefines, toolTip As String)
            Me.New(kind)
            Me.ImageOptions = imageOptions
            Me.ToolTip = toolTip
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, toolTip As String)
            Me.New(kind)
            Me.Caption = caption
            Me.Width = width
            ' isLeft and shortcut are dropped. Every button goes to the right of the text and no
            ' key presses it, unlike DevExpress.
            mEnabled = enabled
            Me.Visible = visible
            Me.ImageOptions = imageOptions
            Me.ToolTip = toolTip
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, location As DevExpress.XtraEditors.ImageLocation, image As Image, shortcut As KeyShortcut, appearance As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As Object, enableImageTransparency As Boolean)
            Me.New(kind, caption, width, enabled, visible, isLeft, New EditorButtonImageOptions With {.Image = image, .Location = location}, shortcut, toolTip)
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Owner?.Changed()
            End Set
        End Property

        Friend ReadOnly Property Image As Image
            Get
                Return ImageOptions?.Image
            End Get
        End Property

        ''' <summary>What the button shows when it has no image.</summary>
        Friend ReadOnly Property Face As String
            Get
                If Not String.IsNullOrEmpty(Caption) Then Return Caption
                Return If(Kind = ButtonPredefines.Combo, "▼", If(Kind = ButtonPredefines.Delete, "×", "..."))
            End Get
        End Property

        Friend Function CreateButton(height As Integer) As Button
            Dim button As New Button With {.Image = Image, .Text = If(Image Is Nothing, Face, ""), .Enabled = mEnabled, .Margin = Padding.Empty, .FlatStyle = FlatStyle.Flat, .TabStop = False}
            ' Width is not read here, so the button's width follows its face text or image, not
            ' the width set in DevExpress terms.
            button.Size = New Size(If(Image Is Nothing, Math.Max(22, TextRenderer.MeasureText(button.Text, button.Font).Width + 8), 24), height)
            If Not String.IsNullOrEmpty(ToolTip) Then Call New ToolTip().SetToolTip(button, ToolTip)
            Return button
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)
        Private ReadOnly mOwner As RepositoryItem

        Friend Sub New(owner As RepositoryItem)
            mOwner = owner
        End Sub

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        ''' <summary>
        ''' Only adding a button calls Changed. Removing or replacing one leaves the shown buttons
        ''' as they were, and a replacement gets no Owner, unlike DevExpress, which redraws for any
        ''' change.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = mOwner
            MyBase.InsertItem(index, item)
            mOwner.Changed()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean

        Public Sub New(fieldName As String, caption As String, Optional width As Integer = 20, Optional formatType As FormatType = FormatType.None, Optional formatString As String = "", Optional visible As Boolean = True, Optional alignment As HorzAlignment = HorzAlignment.Default)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.Visible = visible
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

    ''' <summary>An item of a radio group; Enabled shows on its radio button at once.</summary>
    Public Class RadioGroupItem
        Private mEnabled As Boolean = True
        Friend Button As RadioButton
        Public Property Value As Object
        Public Property Description As String
        Public Property Tag As Object

        Public Sub New(value As Object, description As String, Optional enabled As Boolean = True, Optional tag As Object = Nothing)
            Me.Value = value
            Me.Description = description
            mEnabled = enabled
            Me.Tag = tag
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                If Button IsNot Nothing Then Button.Enabled = value
            End Set
        End Property
    End Class

    Public Class ImageListBoxItem
        Public Property Value As Object
        Public Property ImageIndex As Integer
        Public Sub New(value As Object, imageIndex As Integer)
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    ''' <summary>The items of an image list box, kept in the list box's own item list.</summary>
    Public Class ImageListBoxItemCollection
        Private ReadOnly mItems As ListBox.ObjectCollection

        Friend Sub New(items As ListBox.ObjectCollection)
            mItems = items
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As ImageListBoxItem
            Get
                Return DirectCast(mItems(index), ImageListBoxItem)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Function Add(value As Object, imageIndex As Integer) As Integer
            Return mItems.Add(New ImageListBoxItem(value, imageIndex))
        End Function

        Public Sub Clear()
            mItems.Clear()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor, or of the editor a grid cell or tree node shows.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Friend Owner As BaseEdit
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Friend Event PropertiesChanged As EventHandler

        Friend Sub Changed()
            Owner?.OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property MaxLength As Integer
        Public Property NullText As String
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Property TextEditStyle As TextEditStyles
        Public ReadOnly Property Buttons As EditorButtonCollection
        Public Event ButtonPressed As EventHandler(Of ButtonPressedEventArgs)
        Public Event ButtonClick As EventHandler(Of ButtonPressedEventArgs)

        Public Sub New()
            Buttons = New EditorButtonCollection(Me)
        End Sub

        ''' <summary>Raises the button events; at is the screen point under the button.</summary>
        Friend Overridable Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs, at As Point)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>Rows of DataSource shown by DisplayMember, valued by ValueMember.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private mDataSource As Object
        Private mDisplayMember As String = ""
        Private mValueMember As String = ""
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property BestFitMode As BestFitMode
        Public Property DropDownRows As Integer = 7
        Public Property SearchMode As SearchMode
        Public Property UseDropDownRowsAsMaxCount As Boolean
        Public Property ThrowExceptionOnInvalidLookUpEditValueType As Boolean

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Changed()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(value As String)
                mDisplayMember = value
                Changed()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(value As String)
                mValueMember = value
                Changed()
            End Set
        End Property

        Friend Function Rows() As IList
            Return If(mDataSource Is Nothing, New Object() {}, ListBindingHelper.GetList(mDataSource))
        End Function

        ''' <summary>The field a list shows: DisplayMember, else the first column, else ValueMember.</summary>
        Friend ReadOnly Property DisplayField As String
            Get
                If mDisplayMember <> "" Then Return mDisplayMember
                Return If(Columns.Count > 0, Columns(0).FieldName, mValueMember)
            End Get
        End Property

        Friend Function ValueOf(row As Object) As Object
            Return Field(row, mValueMember)
        End Function

        Friend Function TextOf(row As Object) As String
            Return Convert.ToString(Field(row, DisplayField))
        End Function

        Private Shared Function Field(row As Object, name As String) As Object
            If String.IsNullOrEmpty(name) Then Return row
            Dim p = TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        ''' <summary>Equal values, also of different number types (a Short 3 and an Integer 3).</summary>
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            Return Object.Equals(a, b) OrElse (a IsNot Nothing AndAlso b IsNot Nothing AndAlso Not IsDBNull(a) AndAlso Not IsDBNull(b) AndAlso a.ToString = b.ToString)
        End Function
    End Class

    Public Class CalendarAppearances
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceCalendar As New CalendarAppearances
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Private mMin, mMax As Decimal
        Public Property IsFloatValue As Boolean = True

        Public Property MinValue As Decimal
            Get
                Return mMin
            End Get
            Set(value As Decimal)
                mMin = value
                Changed()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return mMax
            End Get
            Set(value As Decimal)
                mMax = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' Items is a plain list, and neither it nor Sorted or MaxLength calls Changed. Items added
        ''' after EndInit reach a shown combo box only when something else calls Changed, while
        ''' DevExpress updates the list at once.
        ''' </summary>
        Public ReadOnly Property Items As New List(Of Object)
        Public Property Sorted As Boolean
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New List(Of RadioGroupItem)
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property ShowTitle As Boolean
    End Class

    ''' <summary>
    ''' A button editor whose button opens PopupControl under it after QueryPopUp; closing the popup
    ''' raises QueryCloseUp first.
    ''' </summary>
    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemButtonEdit
        Public Property PopupControl As PopupContainerControl
        Public Property PopupSizeable As Boolean
        Public Property ShowDropDown As ShowDropDown
        Public Event QueryPopUp As CancelEventHandler
        Public Event QueryCloseUp As CancelEventHandler

        Friend Overrides Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs, at As Point)
            MyBase.RaiseButtonPressed(sender, e, at)
            Dim query As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, query)
            If query.Cancel OrElse PopupControl Is Nothing Then Return
            ' The popup opens for any button, inside its parent panel, not in a separate window as
            ' in DevExpress. ShowDropDown and PopupSizeable are not read, so a click on the text
            ' never opens it and it cannot be resized.
            PopupControl.Popup(at)
        End Sub

        ''' <summary>Closes the popup if it is open.</summary>
        Friend Sub ClosePopup()
            If PopupControl Is Nothing OrElse Not PopupControl.Visible Then Return
            Dim query As New CancelEventArgs
            RaiseEvent QueryCloseUp(Me, query)
            If Not query.Cancel Then PopupControl.Visible = False
        End Sub
    End Class

End Namespace
