''' <summary>
''' The start: with no data folder set, or one that is not there, the Welcome wizard runs first;
''' then the main window.
''' </summary>
Module Program

    Sub Main()
        Application.EnableVisualStyles()
        If Not IO.Directory.Exists(My.Settings.DataFolder) Then Application.Run(New Welcome)
        If IO.Directory.Exists(My.Settings.DataFolder) Then Application.Run(New Form2)
    End Sub

End Module
