' Lets the user choose the data folder through a folder browser, saving each choice to application
' settings at once and marking the dialog result OK; the close button is enabled at start when the
' stored folder exists.
Imports DevExpress.XtraEditors.Controls

Public Class Settings

    Sub New()
        InitializeComponent()
        edtDataFolder.Text = My.Settings.DataFolder
        ' The result stays Cancel unless a folder is picked in the browser.
        DialogResult = DialogResult.Cancel
        If IO.Directory.Exists(edtDataFolder.Text) Then
            btnClose.Enabled = True
        End If
    End Sub

    Private Sub edtDataFolder_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles edtDataFolder.ButtonClick
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog

        If IO.Directory.Exists(edtDataFolder.Text) Then
            fbd.SelectedPath = edtDataFolder.Text
        End If
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Settings.DataFolder = fbd.SelectedPath
            edtDataFolder.Text = fbd.SelectedPath
            My.Settings.Save()
            DialogResult = DialogResult.OK
        End If
        fbd.Dispose()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
