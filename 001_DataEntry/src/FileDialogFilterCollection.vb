''' <summary>
''' Holds file dialog filters in order and joins them into one pipe-separated string for a dialog's
''' Filter setting. Filters can be supplied at construction or added later through either Add
''' overload, and ToString performs the join.
''' </summary>
Public Class FileDialogFilterCollection
    Inherits System.Collections.CollectionBase

    Public Sub New()
        'This contructor is for when you want to trickle filters in via the Add method
    End Sub

    Public Sub New(ByVal DisplayText As String, ByVal Filter As String)
        Add(DisplayText, Filter)
    End Sub

    ''' <summary>
    ''' Returns the stored filter so a caller can keep using it after adding it.
    ''' </summary>
    Public Function Add(ByVal Filter As FileDialogFilter) As FileDialogFilter
        Me.List.Add(Filter)
        Return Filter
    End Function

    Public Function Add(ByVal DisplayText As String, ByVal Filter As String) As FileDialogFilter
        Dim tcFilter As New FileDialogFilter(DisplayText, Filter)
        Return Me.Add(tcFilter)
    End Function

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder

        ' With two filters, A and B, the result is A's text, then "|", then B's text.
        If List.Count > 1 Then
            sb.Append(List(0).ToString)
            For i As Short = 1 To List.Count - 1
                sb.Append("|" & List(i).ToString)
            Next

            Return sb.ToString
        ElseIf List.Count = 1 Then
            Return List(0).ToString
        ElseIf List.Count = 0 Then
            ' An empty collection yields Nothing rather than an empty string.
            Return Nothing
        End If

    End Function

End Class
