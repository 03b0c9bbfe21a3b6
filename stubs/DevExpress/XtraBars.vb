' Stand-in for the DevExpress bars (DevExpress.XtraBars): a BarManager shows each Bar as a ToolStrip in
' the BarDockControl on the bar's side; a BarButtonItem is a ToolStripButton (or menu item) raising
' ItemClick, and one with ActAsDropDown then shows its DropDownControl under it; a BarSubItem drops its
' links down. PopupControlContainer is a panel shown in place by ShowPopup and hidden by HidePopup.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum

    ''' <summary>The sides a bar docks to, numbered as DockStyle numbers them.</summary>
    Public Enum BarDockStyle
        None = DockStyle.None
        Top = DockStyle.Top
        Bottom = DockStyle.Bottom
        Left = DockStyle.Left
        Right = DockStyle.Right
        Standalone = 6
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Class BarItemAppearances
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(item As BarItem, Optional beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>An item of bars and menus; every place it is shown follows its Caption, Hint, Enabled and image.</summary>
    Public Class BarItem
        Inherits Component
        Private ReadOnly mShown As New List(Of ToolStripItem)
        Private mCaption, mHint As String
        Private mEnabled As Boolean = True
        Public Property Id As Integer
        Public Property Name As String
        Public Property PaintStyle As BarItemPaintStyle
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances
        Public Event ItemClick As EventHandler(Of ItemClickEventArgs)

        Public Sub New()
            ImageOptions.Changed = AddressOf ShowState
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                ShowState()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return mHint
            End Get
            Set(value As String)
                mHint = value
                ShowState()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                ShowState()
            End Set
        End Property

        Private Sub ShowState()
            For Each shown In mShown
                shown.Text = mCaption
                shown.ToolTipText = mHint
                shown.Enabled = mEnabled
                shown.Image = ImageOptions.Image
                shown.DisplayStyle = If(PaintStyle = BarItemPaintStyle.Standard AndAlso ImageOptions.Image IsNot Nothing AndAlso TypeOf shown.Owner Is ToolStrip AndAlso Not TypeOf shown.Owner Is ToolStripDropDown, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            Next
        End Sub

        ''' <summary>Makes the ToolStripItem that shows this item on a bar, or in a menu.</summary>
        Friend Overridable Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim shown As ToolStripItem = If(inMenu, New ToolStripMenuItem, New ToolStripButton)
            AddHandler shown.Click, Sub() OnClick(shown)
            Return Track(shown)
        End Function

        Protected Function Track(shown As ToolStripItem) As ToolStripItem
            shown.ImageScaling = ToolStripItemImageScaling.None
            mShown.Add(shown)
            ShowState()
            Return shown
        End Function

        Protected Overridable Sub OnClick(shown As ToolStripItem)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Shared Sub AddLinks(items As ToolStripItemCollection, links As List(Of LinkPersistInfo), inMenu As Boolean)
            For Each link In links
                If link.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                items.Add(link.Item.CreateItem(inMenu))
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ActAsDropDown As Boolean
        ''' <summary>
        ''' ButtonStyle is kept but never read here. A Check button does not stay pressed after a
        ''' click, as it does in DevExpress, and a drop-down opens only through ActAsDropDown.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupControlContainer

        Protected Overrides Sub OnClick(shown As ToolStripItem)
            MyBase.OnClick(shown)
            If ActAsDropDown AndAlso DropDownControl IsNot Nothing AndAlso shown.Owner IsNot Nothing Then
                DropDownControl.ShowPopup(shown.Owner.PointToScreen(New Point(shown.Bounds.Left, shown.Bounds.Bottom)))
            End If
        End Sub
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim shown As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem, New ToolStripDropDownButton)
            AddLinks(shown.DropDownItems, LinksPersistInfo, True)
            AddHandler shown.Click, Sub() OnClick(shown)
            Return Track(shown)
        End Function
    End Class

    Public Class OptionsBar
        Public Property DrawDragBorder As Boolean = True
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public ReadOnly Property BarAppearance As New BarItemAppearances
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New OptionsBar
    End Class

    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DockWindowTabFont As Font
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Puts each bar, as a ToolStrip, into the dock control on its side.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar In Bars
                Dim dock = DockControls.FirstOrDefault(Function(d) d.Dock = CType(bar.DockStyle, DockStyle))
                If dock Is Nothing Then Continue For
                ' The grip is always hidden, so the bar cannot be dragged.
                ' OptionsBar.DrawDragBorder and AllowQuickCustomization are held but not read,
                ' while DevExpress draws the drag border when that option is True.
                Dim strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .Text = bar.Text}
                If bar.BarAppearance.Normal.Font IsNot Nothing Then strip.Font = bar.BarAppearance.Normal.Font
                BarItem.AddLinks(strip.Items, bar.LinksPersistInfo, False)
                dock.Controls.Add(strip)
            Next
        End Sub
    End Class

    ''' <summary>A panel shown over its form by ShowPopup; HidePopup hides it and raises CloseUp.</summary>
    Public Class PopupControlContainer
        Inherits PanelControl
        Public Property Manager As BarManager
        Public Property ShowCloseButton As Boolean
        Public Event CloseUp As EventHandler

        Public Sub New()
            Visible = False
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
        End Sub

        ''' <summary>Held only: the popup keeps its frame.</summary>
        Public Shadows Property BorderStyle As BorderStyles

        ''' <summary>Shows the panel with its top-left corner at a screen point.</summary>
        Public Sub ShowPopup(screenPoint As Point)
            ' The panel is moved inside the control that holds it, so it shows only within that
            ' parent and is clipped at its edges. DevExpress opens the container in a popup window
            ' of its own. Here a click elsewhere does not close it; only HidePopup does.
            Popup(screenPoint)
        End Sub

        Public Sub HidePopup()
            Visible = False
            RaiseEvent CloseUp(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class GalleryItemGroup
    End Class

    Public Class BarGallery
        Public Property ColumnCount As Integer
        Public Property ImageSize As Size
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
    End Class
End Namespace

Namespace DevExpress.XtraBars.Commands
    Public Class CommandBarController
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property BarItems As New List(Of BarItem)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
