' Stand-in for the DevExpress grid (DevExpress.XtraGrid): GridControl is a DataGridView in virtual mode
' that shows the rows of its DataSource table through the GridView's columns (FieldName, Caption,
' ColumnEdit: lookup cells are combo boxes, date and masked cells are formatted text), with the
' new-item row at the bottom. A row handle is the index of a shown row; the new-item row has
' GridControl.NewItemRowHandle. (Mono's DataGridView loops when a sorted bound view gets a new row,
' so the grid reads the table itself.)
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Class GridControl
        Inherits DataGridView
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private mSource As Object
        Private mView As BaseView
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Sub New()
            BackgroundColor = SystemColors.Window
            RowHeadersWidth = 24
            AddHandler DataError, Sub(s, e) e.ThrowException = False
        End Sub

        ''' <summary>Ctrl+Tab, which the grid would take to leave itself, goes to the view's KeyDown first.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim view = TryCast(mView, GridView)
            If keyData = (Keys.Control Or Keys.Tab) AndAlso view IsNot Nothing Then
                Dim e As New KeyEventArgs(keyData)
                view.DialogKey(e)
                If e.Handled Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Public Property MainView As BaseView
            Get
                Return mView
            End Get
            Set(value As BaseView)
                mView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                TryCast(mView, GridView)?.Bind()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property TabStop As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    ''' <summary>A column of a grid view: the field it shows and the editor of its cells.</summary>
    Public Class GridColumn
        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Friend Function CreateColumn() As DataGridViewColumn
            Dim column As DataGridViewColumn
            Dim look = TryCast(ColumnEdit, RepositoryItemLookUpEdit)
            If look IsNot Nothing Then
                column = New DataGridViewComboBoxColumn With {.DataSource = look.DataSource, .DisplayMember = look.DisplayField, .ValueMember = look.ValueMember, .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
            Else
                column = New DataGridViewTextBoxColumn
                If TypeOf ColumnEdit Is RepositoryItemDateEdit Then column.DefaultCellStyle.Format = "d"
                Dim text = TryCast(ColumnEdit, RepositoryItemTextEdit)
                If text IsNot Nothing AndAlso text.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric Then column.DefaultCellStyle.Format = text.Mask.EditMask
            End If
            column.Name = Name
            column.HeaderText = Caption
            column.Width = Width
            column.ReadOnly = Not OptionsColumn.AllowEdit
            column.SortMode = DataGridViewColumnSortMode.NotSortable
            column.DefaultCellStyle.Font = AppearanceCell.Font
            column.Tag = Me
            Return column
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName OrElse c.Name = fieldName)
            End Get
        End Property
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private mGrid As GridControl
        Public Property Name As String
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                If mGrid Is value Then Return
                mGrid = value
                Attach(value)
            End Set
        End Property

        Protected Overridable Sub Attach(grid As GridControl)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridOptionsView
        Public Property BestFitUseErrorInfo As DefaultBoolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    ''' <summary>
    ''' The rows and columns of a GridControl. The grid shows the rows of the source table in
    ''' SortInfo order, then the new-item row; a value typed there starts a new row (InitNewRow),
    ''' which joins the table when the row is left or UpdateCurrentRow is called. Its events are the
    ''' grid's: CellValueChanged after a cell is posted (a lookup cell posts when a value is picked),
    ''' KeyDown, and GotFocus and LostFocus when focus enters or leaves the grid.
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property NewItemRowText As String
        Private mPushing As Boolean
        Private mTable As DataTable
        Private mRows As New List(Of DataRow)
        Private mNew As DataRow
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event InitNewRow As EventHandler(Of InitNewRowEventArgs)
        Public Event KeyDown As KeyEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler

        ''' <summary>Shows the columns, before any data is bound.</summary>
        Public Overrides Sub EndInit()
            If GridControl IsNot Nothing Then Bind()
        End Sub

        Protected Overrides Sub Attach(grid As GridControl)
            grid.VirtualMode = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False ' the view's code deletes rows
            AddHandler grid.CellValueNeeded, Sub(s, e) e.Value = GetRowCellValue(Handle(e.RowIndex), ColumnAt(e.ColumnIndex))
            AddHandler grid.CellValuePushed, AddressOf CellPushed
            AddHandler grid.RowLeave, Sub(s, e) If e.RowIndex = mRows.Count Then grid.BeginInvoke(New MethodInvoker(AddressOf RowLeft))
            AddHandler grid.KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
            ' Enter and Leave: focus moving into or out of the grid and its cell editor within the form
            ' (a drop-down list or another window does not count). After the Welcome wizard has applied
            ' its settings, Mono gives the grid no GotFocus or LostFocus for the rest of the run, but
            ' Enter and Leave still come.
            AddHandler grid.Enter, Sub(s, e) RaiseEvent GotFocus(Me, e)
            AddHandler grid.Leave, Sub(s, e) RaiseEvent LostFocus(Me, e)
            AddHandler grid.EditingControlShowing, Sub(s, e)
                                                       Dim list = TryCast(e.Control, ComboBox)
                                                       If list Is Nothing Then Return
                                                       list.SelectedIndex = -1
                                                       list.SelectedIndex = -1 ' twice: the first is undone by the list's binding
                                                       Dim value = grid.CurrentCell.Value
                                                       If value IsNot Nothing AndAlso Not IsDBNull(value) Then list.SelectedValue = value
                                                       RemoveHandler list.SelectionChangeCommitted, AddressOf Picked
                                                       AddHandler list.SelectionChangeCommitted, AddressOf Picked
                                                   End Sub
        End Sub

        Friend Sub DialogKey(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        ''' <summary>A value picked in a lookup cell's list is posted at once.</summary>
        Private Sub Picked(sender As Object, e As EventArgs)
            GridControl.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ''' <summary>
        ''' Posts an edited cell. Mono posts every cell whose editor was open, so a value equal to
        ''' the cell's own is not posted.
        ''' </summary>
        Private Sub CellPushed(sender As Object, e As DataGridViewCellValueEventArgs)
            If Stored(e.Value).Equals(If(GetRowCellValue(Handle(e.RowIndex), ColumnAt(e.ColumnIndex)), DBNull.Value)) Then Return
            mPushing = True
            Try
                SetRowCellValue(Handle(e.RowIndex), ColumnAt(e.ColumnIndex), e.Value)
            Finally
                mPushing = False
            End Try
        End Sub

        ''' <summary>Builds the grid's columns from the visible GridColumns and shows the source table.</summary>
        Friend Sub Bind()
            Dim grid = GridControl
            grid.Columns.Clear()
            Dim source = grid.DataSource
            Dim table = If(TryCast(source, DataTable), TryCast(source, DataView)?.Table)
            If mTable IsNot table Then
                If mTable IsNot Nothing Then
                    RemoveHandler mTable.RowChanged, AddressOf TableChanged
                    RemoveHandler mTable.RowDeleted, AddressOf TableChanged
                    RemoveHandler mTable.TableCleared, AddressOf TableChanged
                End If
                mTable = table
                mNew = Nothing
                If table IsNot Nothing Then
                    AddHandler table.RowChanged, AddressOf TableChanged
                    AddHandler table.RowDeleted, AddressOf TableChanged
                    AddHandler table.TableCleared, AddressOf TableChanged
                End If
            End If
            For Each column In Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                Dim shown = column.CreateColumn()
                If table IsNot Nothing AndAlso table.Columns.Contains(column.FieldName) Then shown.ValueType = table.Columns(column.FieldName).DataType
                grid.Columns.Add(shown)
                Dim item = column.ColumnEdit
                If item IsNot Nothing Then
                    RemoveHandler item.PropertiesChanged, AddressOf EditorChanged
                    AddHandler item.PropertiesChanged, AddressOf EditorChanged
                End If
            Next
            grid.MultiSelect = OptionsSelection.MultiSelect
            grid.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            RefreshData()
        End Sub

        Private Sub EditorChanged(sender As Object, e As EventArgs)
            If GridControl?.DataSource IsNot Nothing Then Bind()
        End Sub

        Private Sub TableChanged(sender As Object, e As EventArgs)
            If mPushing Then GridControl.BeginInvoke(New MethodInvoker(AddressOf RefreshData)) Else RefreshData()
        End Sub

        ''' <summary>Reads the table's rows again in SortInfo order and repaints.</summary>
        Public Sub RefreshData()
            Dim rows = If(mTable Is Nothing, New List(Of DataRow), mTable.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached).ToList)
            For Each sort In SortInfo.AsEnumerable.Reverse.Where(Function(i) mTable IsNot Nothing AndAlso mTable.Columns.Contains(i.Column.FieldName))
                Dim field = sort.Column.FieldName
                Dim key = Function(r As DataRow) If(IsDBNull(r(field)), Nothing, r(field))
                rows = If(sort.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, rows.OrderByDescending(key), rows.OrderBy(key)).ToList
            Next
            mRows = rows
            Dim grid = GridControl
            If grid Is Nothing OrElse grid.ColumnCount = 0 Then Return
            grid.RowCount = mRows.Count + If(mTable IsNot Nothing AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso OptionsBehavior.AllowAddRows <> DefaultBoolean.False, 1, 0)
            grid.Invalidate()
        End Sub

        Private Function Handle(index As Integer) As Integer
            Return If(index >= mRows.Count, GridControl.NewItemRowHandle, index)
        End Function

        Private Function Index(rowHandle As Integer) As Integer
            Return If(rowHandle = GridControl.NewItemRowHandle, mRows.Count, rowHandle)
        End Function

        Private Function ColumnAt(index As Integer) As GridColumn
            Return DirectCast(GridControl.Columns(index).Tag, GridColumn)
        End Function

        Private Function FieldOf(column As Object) As String
            Return If(TypeOf column Is GridColumn, DirectCast(column, GridColumn).FieldName, CStr(column))
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Dim row = GridControl.CurrentCell?.RowIndex
                Return If(row.HasValue, Handle(row.Value), GridControl.InvalidRowHandle)
            End Get
            Set(value As Integer)
                Dim row = Index(value)
                If row < 0 OrElse row >= GridControl.RowCount Then Return
                Dim column = If(GridControl.CurrentCell?.ColumnIndex, GridControl.Columns.GetFirstColumn(DataGridViewElementStates.Visible)?.Index)
                If column.HasValue Then GridControl.CurrentCell = GridControl(column.Value, row)
            End Set
        End Property

        ''' <summary>The data row behind a row handle: the started new row for the new-item row; Nothing for a bad handle.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If rowHandle = GridControl.NewItemRowHandle Then Return mNew
            Return If(rowHandle >= 0 AndAlso rowHandle < mRows.Count, mRows(rowHandle), Nothing)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim row = GetDataRow(rowHandle)
            Return If(row Is Nothing OrElse Not row.Table.Columns.Contains(FieldOf(column)), Nothing, row(FieldOf(column)))
        End Function

        ''' <summary>A value as the table keeps it: Nothing and "" are DBNull.</summary>
        Private Shared Function Stored(value As Object) As Object
            Return If(value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = ""), DBNull.Value, value)
        End Function

        ''' <summary>Sets a cell (starting a new row on the new-item row) and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As Object, value As Object)
            If rowHandle = GridControl.NewItemRowHandle Then StartNewRow()
            Dim row = GetDataRow(rowHandle)
            If row Is Nothing Then Return
            row(FieldOf(column)) = Stored(value)
            GridControl.Invalidate()
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, If(TypeOf column Is GridColumn, column, Columns(CStr(column))), value))
        End Sub

        Private Sub StartNewRow()
            If mNew IsNot Nothing OrElse mTable Is Nothing Then Return
            mNew = mTable.NewRow
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(GridControl.NewItemRowHandle))
        End Sub

        ''' <summary>Focuses the new-item row and starts a new row there (InitNewRow).</summary>
        Public Sub AddNewRow()
            FocusedRowHandle = GridControl.NewItemRowHandle
            StartNewRow()
        End Sub

        Private Sub RowLeft()
            If FocusedRowHandle <> GridControl.NewItemRowHandle Then UpdateCurrentRow()
        End Sub

        ''' <summary>
        ''' Posts the value being edited, then adds a started new row to the table; focus stays on
        ''' the row it is on (the new row, if it was on the new-item row).
        ''' </summary>
        Public Sub UpdateCurrentRow()
            GridControl.EndEdit()
            If mNew Is Nothing Then Return
            Dim row = mNew
            Dim focused = If(FocusedRowHandle = GridControl.NewItemRowHandle, row, GetFocusedDataRow())
            mNew = Nothing
            mTable.Rows.Add(row)
            RefreshData()
            Dim index = mRows.IndexOf(focused)
            If index >= 0 AndAlso GridControl.CurrentCell IsNot Nothing Then GridControl.CurrentCell = GridControl(GridControl.CurrentCell.ColumnIndex, index)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle = GridControl.NewItemRowHandle Then
                mNew = Nothing
                RefreshData()
            Else
                GetDataRow(rowHandle)?.Delete()
            End If
        End Sub

        Private Function GetSelectedRows() As Integer()
            Return GridControl.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.RowIndex).Where(Function(i) i < mRows.Count).Distinct.OrderBy(Function(i) i).ToArray
        End Function

        Public Sub DeleteSelectedRows()
            For Each row In GetSelectedRows().Select(Function(i) mRows(i)).ToList
                row.Delete()
            Next
        End Sub

        Public Sub MoveNext()
            FocusedRowHandle = Index(FocusedRowHandle) + 1
        End Sub

        Public Sub CloseEditor()
            GridControl.EndEdit()
        End Sub

    End Class

End Namespace
