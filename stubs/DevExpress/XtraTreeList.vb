' Stand-in for the DevExpress tree list (DevExpress.XtraTreeList): a TreeView whose nodes are
' TreeListNodes, kept in the order CompareNodeValues gives when a column is sorted. The focused node
' shows, at the right of its row, the buttons of the repository item that CustomNodeCellEdit gives it;
' pressing one raises the item's ButtonPressed, or opens its popup.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Class TreeListAppearances
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class TreeListOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>
    ''' These options are stored, but drawing in this stub ignores them: no grid lines or indicator
    ''' column are painted, unlike DevExpress, which draws them when they are True.
    ''' </summary>
    Public Class TreeListOptionsView
        Public Property AutoWidth As Boolean = True
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class

    Public Class GetCustomNodeCellEditEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Node As TreeListNode
        Public Property RepositoryItem As RepositoryItem
        Public Sub New(column As TreeListColumn, node As TreeListNode)
            Me.Column = column
            Me.Node = node
        End Sub
    End Class

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As TreeListNode
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
    End Class

    Public Class CompareNodeValuesEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node1 As TreeListNode
        Public ReadOnly Property Node2 As TreeListNode
        Public ReadOnly Property Column As TreeListColumn
        Public Property Result As Integer
        Public Sub New(node1 As TreeListNode, node2 As TreeListNode, column As TreeListColumn, result As Integer)
            Me.Node1 = node1
            Me.Node2 = node2
            Me.Column = column
            Me.Result = result
        End Sub
        Public ReadOnly Property SortOrder As SortOrder
            Get
                Return Column.SortOrder
            End Get
        End Property
    End Class

    ''' <summary>The editor open in the focused node; Hide closes its popup.</summary>
    Public Class TreeListInplaceEditor
        Private ReadOnly mTree As TreeList
        Friend Sub New(tree As TreeList)
            mTree = tree
        End Sub
        Public Sub Hide()
            mTree.ClosePopup()
        End Sub
    End Class

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize
        Private mEditor As RepositoryItemButtonEdit
        Private mPopup As RepositoryItemPopupContainerEdit
        Private ReadOnly mTip As New ToolTip
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Appearance As New TreeListAppearances
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public Property ColumnPanelRowHeight As Integer
        ''' <summary>
        ''' Stored but never read in this stub. The focused node always shows its editor's buttons,
        ''' whatever the mode, whereas DevExpress uses the mode to decide when buttons appear.
        ''' </summary>
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public Event CustomNodeCellEdit As EventHandler(Of GetCustomNodeCellEditEventArgs)
        Public Event FocusedNodeChanged As EventHandler(Of FocusedNodeChangedEventArgs)
        Public Event CompareNodeValues As EventHandler(Of CompareNodeValuesEventArgs)

        Public Sub New()
            DrawMode = TreeViewDrawMode.OwnerDrawText
            HideSelection = False
        End Sub

        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>
        ''' Here this is non-null whenever the focused node got a button editor, and each read makes
        ''' a new object. In DevExpress it is Nothing until an in-place editor is actually open.
        ''' </summary>
        Public ReadOnly Property ActiveEditor As TreeListInplaceEditor
            Get
                Return If(mEditor Is Nothing, Nothing, New TreeListInplaceEditor(Me))
            End Get
        End Property

        ''' <summary>Adds a node under parentNode (a TreeListNode; anything else adds a root node).</summary>
        Public Function AppendNode(nodeData As Object, parentNode As Object, tag As Object) As TreeListNode
            Dim node As New TreeListNode With {.Tag = tag}
            ' Only the first element of an array nodeData becomes the node's text here. DevExpress
            ' gives each element to the column at its index.
            If nodeData IsNot Nothing Then node.Text = Convert.ToString(If(TypeOf nodeData Is Array, DirectCast(nodeData, Array).GetValue(0), nodeData))
            Dim parent = TryCast(parentNode, TreeListNode)
            Dim nodes = If(parent Is Nothing, Me.Nodes, parent.Nodes)
            nodes.Insert(SortedIndex(nodes, node), node)
            Return node
        End Function

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
        End Sub

        ''' <summary>
        ''' Empty in this stub, so column widths never change. DevExpress sizes each column to fit
        ''' its content.
        ''' </summary>
        Public Sub BestFitColumns(Optional applyAutoWidth As Boolean = False)
        End Sub

        Private Function Compare(a As TreeListNode, b As TreeListNode) As Integer
            Dim column = Columns.FirstOrDefault(Function(c) c.SortOrder <> SortOrder.None)
            If column Is Nothing Then Return 0
            Dim e As New CompareNodeValuesEventArgs(a, b, column, String.Compare(a.Text, b.Text, StringComparison.CurrentCulture))
            RaiseEvent CompareNodeValues(Me, e)
            Return If(column.SortOrder = SortOrder.Descending, -e.Result, e.Result)
        End Function

        ''' <summary>Where node belongs among nodes: after every other node that sorts before or with it.</summary>
        Private Function SortedIndex(nodes As TreeNodeCollection, node As TreeListNode) As Integer
            Dim index = 0
            For Each other As TreeListNode In nodes
                If other IsNot node AndAlso Compare(other, node) <= 0 Then index += 1
            Next
            Return index
        End Function

        ''' <summary>Moves a node whose value changed to its sorted place.</summary>
        Friend Sub Place(node As TreeListNode)
            Dim nodes = If(node.Parent Is Nothing, Me.Nodes, node.Parent.Nodes)
            Dim index = SortedIndex(nodes, node)
            If nodes.IndexOf(node) = index Then Return
            Dim expanded = node.IsExpanded, focused = SelectedNode Is node
            nodes.Remove(node)
            nodes.Insert(index, node)
            If expanded Then node.Expand()
            If focused Then SelectedNode = node
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            mEditor = Nothing
            If FocusedNode IsNot Nothing Then
                Dim args As New GetCustomNodeCellEditEventArgs(Columns.FirstOrDefault, FocusedNode)
                RaiseEvent CustomNodeCellEdit(Me, args)
                mEditor = TryCast(args.RepositoryItem, RepositoryItemButtonEdit)
                If mEditor IsNot Nothing Then
                    RemoveHandler mEditor.PropertiesChanged, AddressOf EditorChanged
                    AddHandler mEditor.PropertiesChanged, AddressOf EditorChanged
                End If
            End If
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(FocusedNode))
            Invalidate()
        End Sub

        Private Sub EditorChanged(sender As Object, e As EventArgs)
            Invalidate()
        End Sub

        ''' <summary>The visible buttons of the focused node's editor with their places, right-aligned in its row.</summary>
        Private Function ButtonPlaces() As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim places As New List(Of KeyValuePair(Of EditorButton, Rectangle))
            If mEditor Is Nothing OrElse SelectedNode Is Nothing Then Return places
            Dim row = SelectedNode.Bounds
            Dim right = ClientSize.Width - 2
            For Each b In mEditor.Buttons.Reverse
                If Not b.Visible Then Continue For
                Dim width = If(b.Image IsNot Nothing, 22, TextRenderer.MeasureText(b.Face, Font).Width + 10)
                right -= width
                places.Insert(0, New KeyValuePair(Of EditorButton, Rectangle)(b, New Rectangle(right, row.Top, width, row.Height)))
            Next
            Return places
        End Function

        ''' <summary>Draws a node's text, the focused one on the FocusedRow colour with its editor's buttons.</summary>
        Protected Overrides Sub OnDrawNode(e As DrawTreeNodeEventArgs)
            MyBase.OnDrawNode(e)
            If e.Bounds.IsEmpty Then Return
            Dim focused = e.Node Is SelectedNode
            Dim back = If(Not focused, BackColor, If(Appearance.FocusedRow.BackColor.A = 255, Appearance.FocusedRow.BackColor, SystemColors.Highlight))
            Using brush As New SolidBrush(back)
                e.Graphics.FillRectangle(brush, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, e.Node.Text, Font, e.Bounds, If(focused AndAlso back = SystemColors.Highlight, SystemColors.HighlightText, ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            If Not focused Then Return
            For Each spot In ButtonPlaces()
                Dim b = spot.Key, r = spot.Value
                ControlPaint.DrawButton(e.Graphics, r, If(b.Enabled, ButtonState.Normal, ButtonState.Inactive))
                If b.Image IsNot Nothing Then
                    If b.Enabled Then
                        e.Graphics.DrawImage(b.Image, r.Left + (r.Width - 16) \ 2, r.Top + (r.Height - 16) \ 2, 16, 16)
                    Else
                        ControlPaint.DrawImageDisabled(e.Graphics, New Bitmap(b.Image, 16, 16), r.Left + (r.Width - 16) \ 2, r.Top + (r.Height - 16) \ 2, SystemColors.Control)
                    End If
                Else
                    TextRenderer.DrawText(e.Graphics, b.Face, Font, r, If(b.Enabled, SystemColors.ControlText, SystemColors.GrayText))
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            For Each spot In ButtonPlaces()
                If Not spot.Value.Contains(e.Location) Then Continue For
                If spot.Key.Enabled Then
                    mEditor.RaiseButtonPressed(Me, New ButtonPressedEventArgs(spot.Key), PointToScreen(New Point(spot.Value.Left, spot.Value.Bottom)))
                    If TypeOf mEditor Is RepositoryItemPopupContainerEdit Then mPopup = DirectCast(mEditor, RepositoryItemPopupContainerEdit)
                End If
                Return
            Next
            ClosePopup()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim tip = ButtonPlaces().Where(Function(p) p.Value.Contains(e.Location)).Select(Function(p) p.Key.ToolTip).FirstOrDefault
            If mTip.GetToolTip(Me) <> If(tip, "") Then mTip.SetToolTip(Me, tip)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Friend Sub ClosePopup()
            mPopup?.ClosePopup()
            mPopup = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Inherits TreeNode

        ''' <summary>Sets the node's text (this tree shows one column) and keeps the node in sorted place.</summary>
        Public Sub SetValue(column As Object, value As Object)
            ' The column argument is ignored here and the value always becomes the node's text.
            ' DevExpress stores it in the given column's cell.
            Text = Convert.ToString(value)
            TryCast(TreeView, TreeList)?.Place(Me)
        End Sub

    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String
        Public Property MinWidth As Integer
        Public Property Width As Integer
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property SortMode As DevExpress.XtraGrid.ColumnSortMode
        Public Property SortOrder As SortOrder
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
    End Class
End Namespace
