''' <summary>
''' Holds a file path together with its password; both are given to the constructor, can be read or
''' replaced through the two properties afterward, and are stored exactly as given.
''' </summary>
Public Class OleDbFilenameInfo
    Private mFilename As String
    Private mPassword As String

    Public Property Filename() As String
        Get
            Return mFilename
        End Get
        Set(ByVal Value As String)
            mFilename = Value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return mPassword
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property

    Public Sub New(ByVal Filename As String, ByVal Password As String)
        mFilename = Filename
        mPassword = Password
    End Sub
End Class
