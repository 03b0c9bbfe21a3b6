' Shows a completion dialog that reports an export's message, an output folder link, and record
' and line counts. The constructor fills the labels and keeps the raw values in fields. Clicking
' the link uses the stored folder path rather than the label text.
Imports System.IO

Public Class ExportComplete
    Private mText As String
    Private mLink As String
    Private mRecords As Short
    Private mLines As Short

    Public Sub New(Text As String, Link As String, Records As Short, Lines As Short)

        ' This call is required by the designer.
        InitializeComponent()

        lblText.Text = Text
        lblLink.Text = Link
        ' Each "#" prints a digit only when one is present, so 1234 shows "1,234" and 0 shows an
        ' empty label.
        lblRecords.Text = Format(Records, "#,###,###")
        lblLines.Text = Format(Lines, "#,###,###")

        mText = Text
        mLink = Link
        mRecords = Records
        mLines = Lines
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Hides the dialog instead of closing it, so the form object is not disposed here.
        Me.Hide()
    End Sub

    Private Sub lblLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblLink.LinkClicked
        ' The folder is opened only if it still exists on disk when the link is clicked.
        If Directory.Exists(mLink) Then
            Process.Start(mLink)
        End If

    End Sub
End Class
