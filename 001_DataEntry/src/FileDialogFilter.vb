''' <summary>
''' Holds one file-dialog filter entry as a display label and a wildcard pattern, and formats them
''' into the "label (pattern)|pattern" pair that a dialog's filter string expects.
''' </summary>
Public Class FileDialogFilter
    Private mDisplayText As String
    Private mFilter As String

    Public Property DisplayText() As String
        Get
            Return mDisplayText
        End Get
        Set(ByVal value As String)
            mDisplayText = value
        End Set
    End Property

    Public Property Filter() As String
        Get
            Return mFilter
        End Get
        Set(ByVal value As String)
            mFilter = value
        End Set
    End Property

#Region " Constructors "
    ''' <summary>
    ''' Stores both arguments unchanged, with no checks on either value.
    ''' </summary>
    Sub New(ByVal DisplayText As String, ByVal Filter As String)
        mDisplayText = DisplayText
        mFilter = Filter
    End Sub

    ''' <summary>
    ''' Always builds the "All Files (*.*)|*.*" entry.
    ''' </summary>
    Sub New(Optional ByVal AllFiles As Boolean = False)
        mDisplayText = "All Files"
        mFilter = "*.*"
    End Sub
#End Region

#Region " ToString "
    ''' <summary>
    ''' Yields the dialog pair "Text (Filter)|Filter", e.g. "Text Files (*.txt)|*.txt".
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Filter is written twice: once inside the visible label and once after the pipe, as the
        ' pattern the dialog matches.
        Return DisplayText & " (" & Filter & ")|" & Filter
    End Function

#End Region

End Class
