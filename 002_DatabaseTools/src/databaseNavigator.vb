''' <summary>
''' Record navigator control that moves through the rows of a DataTable by driving the position of
''' the host's binding manager for that table. Bind must come first, because it stores the host and
''' table that every button handler, CurrentRow and the record label read. Each move changes that
''' shared position, refreshes the "position/count" label and raises RowChanged; the New button adds
''' a row and raises NewRecord instead. Designer anchors are saved in each control's Tag at
''' construction, so width changes can briefly pin every control to the left.
''' </summary>
Public Class DatabaseNavigator
    ''' <summary>
    ''' Host whose BindingContext supplies the position; with the same host and table, the bound
    ''' editing controls get the same manager and so stay on the same row.
    ''' </summary>
    Private C As ContainerControl
    Private DataSource As DataTable
    Private mShowDelete, mShowNew As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Must follow InitializeComponent, since it copies the designer-set anchors into Tag for
        ' Anchors(True) to restore later.
        SetAnchorTags()
    End Sub

    Public Property ShowNewButton() As Boolean
        Get
            Return mShowNew
        End Get
        Set(ByVal Value As Boolean)
            mShowNew = Value
            ' Pinning every control to the left before resizing stops right-anchored controls from
            ' sliding while Width changes. Width then ends at the right edge of btnNew or of
            ' btnLast, which shows or clips the New button.
            Anchors(False)
            If mShowNew Then
                Width = btnNew.Left + btnNew.Width
            Else
                Width = btnLast.Left + btnLast.Width
            End If
            Anchors(True)
        End Set
    End Property

    Public Property ShowDeleteButton() As Boolean
        Get
            Return mShowDelete
        End Get
        Set(ByVal Value As Boolean)
            mShowDelete = Value
            Anchors(False)
            Anchors(True)
        End Set
    End Property

    Public Overloads Sub Bind(ByVal Form As Form, ByVal DataTable As DataTable)
        C = Form
        DataSource = DataTable
        UpdateRecordLabel()
        ' RowChanged is raised only when the table has rows, so a handler can read CurrentRow at
        ' once.
        If C.BindingContext(DataSource).Count > 0 Then
            OnRowChanged(New EventArgs)
        End If
    End Sub

    Public Overloads Sub Bind(ByVal UserControl As UserControl, ByVal DataTable As DataTable)
        C = UserControl
        DataSource = DataTable
        UpdateRecordLabel()
        If C.BindingContext(DataSource).Count > 0 Then
            OnRowChanged(New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unwraps the DataRowView that the binding manager exposes into its DataRow; an empty table
    ''' gives Nothing, because the function then ends without a Return.
    ''' </summary>
    Public Function CurrentRow() As DataRow
        If C.BindingContext(DataSource).Count > 0 Then
            Return CType(C.BindingContext(DataSource).Current, DataRowView).Row
        End If
    End Function

    Private Sub UpdateRecordLabel()
        ' Shows a one-based position over the count with thousands separators: position 1233 of
        ' 5000 rows displays "1,234/5,000".
        lblRec.Text = Format(C.BindingContext(DataSource).Position + 1, "#,###,##0") & _
        "/" & Format(C.BindingContext(DataSource).Count, "#,###,##0")
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        Dim p As Integer = C.BindingContext(DataSource).Position
        Dim n As Integer = C.BindingContext(DataSource).Count - 1
        ' Acts only when the position would change, so a click at the first row raises no extra
        ' RowChanged.
        If p <> 0 Then
            C.BindingContext(DataSource).Position = 0
            UpdateRecordLabel()
            OnRowChanged(New EventArgs)
        End If
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Dim p As Integer = C.BindingContext(DataSource).Position
        Dim n As Integer = C.BindingContext(DataSource).Count - 1
        If p > 0 Then
            C.BindingContext(DataSource).Position -= 1
            UpdateRecordLabel()
            OnRowChanged(New EventArgs)
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim p As Integer = C.BindingContext(DataSource).Position
        Dim n As Integer = C.BindingContext(DataSource).Count - 1
        ' n is the last index: with 10 rows and p = 9, n > p fails, so nothing moves and no event
        ' fires.
        If n > p Then
            C.BindingContext(DataSource).Position += 1
            UpdateRecordLabel()
            OnRowChanged(New EventArgs)
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim p As Integer = C.BindingContext(DataSource).Position
        Dim n As Integer = C.BindingContext(DataSource).Count - 1
        If p <> n Then
            C.BindingContext(DataSource).Position = n
            UpdateRecordLabel()
            OnRowChanged(New EventArgs)
        End If
    End Sub

    Private Sub Anchors(ByVal toggle As Boolean)
        If toggle Then
            btnFirst.Anchor = btnFirst.Tag
            btnPrev.Anchor = btnPrev.Tag
            lblRec.Anchor = lblRec.Tag
            btnNext.Anchor = btnNext.Tag
            btnLast.Anchor = btnLast.Tag
            btnNew.Anchor = btnNew.Tag
        Else
            btnFirst.Anchor = AnchorStyles.Left
            btnPrev.Anchor = AnchorStyles.Left
            lblRec.Anchor = AnchorStyles.Left
            btnNext.Anchor = AnchorStyles.Left
            btnLast.Anchor = AnchorStyles.Left
            btnNew.Anchor = AnchorStyles.Left
        End If
    End Sub

    Private Sub SetAnchorTags()
        btnFirst.Tag = btnFirst.Anchor
        btnPrev.Tag = btnPrev.Anchor
        lblRec.Tag = lblRec.Anchor
        btnNext.Tag = btnNext.Anchor
        btnLast.Tag = btnLast.Anchor
        btnNew.Tag = btnNew.Anchor
    End Sub

    Public Event RowChanged As EventHandler
    Protected Sub OnRowChanged(ByVal e As EventArgs)
        RaiseEvent RowChanged(Me, e)
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' AddNew adds a row to the table's view and makes it current, so the label is refreshed
        ' afterward to count it. NewRecord is raised here rather than RowChanged.
        C.BindingContext(DataSource).AddNew()
        UpdateRecordLabel()
        OnNewRecord(New EventArgs)
    End Sub
    Public Event NewRecord As EventHandler
    Protected Sub OnNewRecord(ByVal e As EventArgs)
        RaiseEvent NewRecord(Me, e)
    End Sub

End Class
