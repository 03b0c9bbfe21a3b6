''' <summary>
''' What several test classes share: a fresh temporary folder, a SQLite database made from SQL
''' text, and a run of code whose message boxes are closed as they appear.
''' </summary>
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
    ''' Runs Action on this thread and closes every message box it shows; returns their count.
    ''' </summary>
    Public Function CountMessageBoxes(ByVal Action As Action) As Integer
        Dim n As Integer = 0
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType.Name.Contains("MessageBox") Then n += 1 : f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            Action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return n
    End Function

End Module
