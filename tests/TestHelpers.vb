''' <summary>
''' What several test classes share: a fresh temporary folder, a SQLite database made from SQL
''' text, and a run of code whose message boxes are closed as they appear.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestHelpers

    Public Function NewFolder() As String
        Dim f As String = Path.Combine(Path.GetTempPath(), "ub04t_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(f)
        Return f
    End Function

    Public Sub MakeDatabase(ByVal Filename As String, ByVal Sql As String)
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Filename & ";BinaryGUID=False")
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs Action on this thread and answers the dialogs it shows: a message box is closed, a
    ''' file dialog gets FileName and Open. Returns the count of message boxes. With Answer, a message
    ''' box is answered with that button instead.
    ''' </summary>
    Public Function CountMessageBoxes(ByVal Action As Action, Optional ByVal FileName As String = Nothing, Optional ByVal Answer As DialogResult = DialogResult.None) As Integer
        Dim closed As New List(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       If Not closed.Contains(f) Then closed.Add(f)
                                       If Answer = DialogResult.None Then f.Close() Else f.DialogResult = Answer
                                   ElseIf FileName IsNot Nothing Then
                                       Dim name As ComboBox = AllControls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                       If name Is Nothing Then Continue For
                                       name.Text = FileName
                                       FileName = Nothing
                                       AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return closed.Count
    End Function

    Public Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
