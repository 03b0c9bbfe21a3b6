' Stand-in for the DevExpress WinForms suite's shared parts (DevExpress.Utils, DevExpress.LookAndFeel,
' DevExpress.Data): appearances, images, the flyout panel and the enumerations that the designer files
' of DataEntry set. An appearance given an owner control hands its font and colours on to it; the
' rest only holds what the designers set.
Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    ''' <summary>Font and colours of a part; with an owner they are shown on the owner control.</summary>
    Public Class AppearanceObject
        Private mOwner As Control
        Private mFont As Font
        Private mForeColor, mBackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BorderColor As Color
        Public Property Image As Image

        Friend Property Owner As Control
            Get
                Return mOwner
            End Get
            Set(value As Control)
                mOwner = value
                Apply()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                Apply()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                Apply()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                Apply()
            End Set
        End Property

        Private Sub Apply()
            If mOwner Is Nothing Then Return
            ' The Options flags are not read: a font, or a colour with full alpha, goes to the
            ' owner even when its UseFont, UseForeColor or UseBackColor is False, unlike
            ' DevExpress, where a cleared flag makes the control ignore that setting.
            If mFont IsNot Nothing Then mOwner.Font = mFont
            If mForeColor.A = 255 Then mOwner.ForeColor = mForeColor
            If mBackColor.A = 255 Then mOwner.BackColor = mBackColor
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>An image and where it sits beside the caption.</summary>
    Public Class ImageOptions
        Private mImage As Image
        Private mLocation As DevExpress.XtraEditors.ImageLocation
        Friend Changed As Action

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property Location As DevExpress.XtraEditors.ImageLocation
            Get
                Return mLocation
            End Get
            Set(value As DevExpress.XtraEditors.ImageLocation)
                mLocation = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    Public Class KeyShortcut
        ''' <summary>
        ''' The key is dropped here, whereas DevExpress's KeyShortcut keeps it in its Key property.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class

    ''' <summary>Images kept under an index; key names are only recorded.</summary>
    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Private ReadOnly mKeys As New Dictionary(Of Integer, String)
        Public Sub SetKeyName(index As Integer, name As String)
            mKeys(index) = name
        End Sub
    End Class

    <Serializable>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Property ImageSize As Size
        Public ReadOnly Property Images As New ImageCollectionImages
        Private mStream As ImageCollectionStreamer

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return mStream
            End Get
            Set(value As ImageCollectionStreamer)
                mStream = value
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PeekFormButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton
        Public Property Caption As String
        Public Property ImageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions

        Public Sub New(caption As String, checked As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions, ParamArray rest() As Object)
            Me.Caption = caption
            Me.ImageOptions = imageOptions
        End Sub
    End Class

    Public Class FlyoutPanelOptions
        Public Property AnchorType As DevExpress.Utils.Win.PopupToolWindowAnchor
        Public Property AnimationType As DevExpress.Utils.Win.PopupToolWindowAnimation
    End Class

    Public Class FlyoutPanelButtonOptions
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton)
        Public Property ShowButtonPanel As Boolean
    End Class

    ''' <summary>
    ''' A panel that stays hidden until ShowPopup; its button panel's Close button hides it again.
    ''' </summary>
    Public Class FlyoutPanel
        Inherits DevExpress.XtraEditors.PanelControl
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Public Property OwnerControl As Control
        Private mClose As Button

        Public Sub New()
            Visible = False
        End Sub

        Public Sub ShowPopup()
            ' Only the first button is shown, and clicking it hides the panel, whereas
            ' DevExpress's FlyoutPanel shows each button and raises ButtonClick instead of hiding
            ' itself.
            If OptionsButtonPanel.ShowButtonPanel AndAlso mClose Is Nothing AndAlso OptionsButtonPanel.Buttons.Count > 0 Then
                mClose = New Button With {.Text = CType(OptionsButtonPanel.Buttons(0), PeekFormButton).Caption, .Size = New Size(60, 24)}
                mClose.Location = New Point(Width - mClose.Width - 4, 3)
                mClose.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                AddHandler mClose.Click, Sub(s, e) HidePopup()
                Controls.Add(mClose)
            End If
            ' It opens over its owner control.
            If OwnerControl IsNot Nothing AndAlso Parent IsNot Nothing Then Location = Parent.PointToClient(OwnerControl.PointToScreen(Point.Empty))
            ' Options.AnchorType and AnimationType are not read: the panel appears at once, placed
            ' only by the step above, whereas DevExpress's FlyoutPanel places and animates it by
            ' those settings.
            Visible = True
            BringToFront()
        End Sub

        Public Sub HidePopup()
            Visible = False
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits DevExpress.XtraEditors.PanelControl
        Public Property FlyoutPanel As FlyoutPanel
    End Class

End Namespace

Namespace DevExpress.Utils.Win
    Public Enum PopupToolWindowAnchor
        Manual
        Top
        Bottom
        Left
        Right
        Center
        Window
    End Enum

    Public Enum PopupToolWindowAnimation
        Slide
        Fade
        None
    End Enum
End Namespace

Namespace DevExpress.Utils.VisualEffects
    Public Class Badge
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class

    ''' <summary>
    ''' SkinName and the other look-and-feel settings are only held here and no skin is applied,
    ''' whereas DevExpress applies this component's skin to controls that use the default look and
    ''' feel.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Public Class ButtonImageOptions
        Inherits DevExpress.Utils.ImageOptions
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum
End Namespace
