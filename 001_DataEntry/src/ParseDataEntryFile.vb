''' <summary>
''' Splits a data-entry file path into its folder and file name. From the file name it takes a
''' provider number, a year and a month at fixed positions. ParseFilename must run first, because
''' every property only reads the fields it sets. SortValue combines year and month into a number
''' that can be used to order files by period.
''' </summary>
Public Class ParseDataEntryFile
    Private mProvID As Short
    Private mYear As Short
    Private mYearStr As String
    Private mMonth As Short
    Private mMonthShort As String
    Private mMonthLong As String
    Private mFullFilename As String
    Private mFilename As String
    Private mFileNodeText As String
    Private mFolder As String
    Private mSortValue As Integer

    Public Sub New()

    End Sub


#Region " Properties "
    Public ReadOnly Property ProviderID() As Short
        Get
            Return mProvID
        End Get
    End Property

    Public ReadOnly Property Year() As Short
        Get
            Return mYear
        End Get
    End Property

    Public ReadOnly Property YearStr() As String
        Get
            Return mYearStr
        End Get
    End Property

    Public ReadOnly Property Month() As Short
        Get
            Return mMonth
        End Get
    End Property

    Public ReadOnly Property MonthShort() As String
        Get
            Return mMonthShort
        End Get
    End Property

    Public ReadOnly Property MonthLong() As String
        Get
            Return mMonthLong
        End Get
    End Property

    Public ReadOnly Property FullFilename() As String
        Get
            Return mFullFilename
        End Get
    End Property

    Public ReadOnly Property Folder() As String
        Get
            Return mFolder
        End Get
    End Property

    Public ReadOnly Property Filename() As String
        Get
            Return mFilename
        End Get
    End Property

    Public ReadOnly Property FileNodeText() As String
        Get
            Return mFileNodeText
        End Get
    End Property

    Public ReadOnly Property SortValue() As Integer
        Get
            ' The concatenated string is converted to the Integer result. For example, year 2023
            ' and month 7 give "2023" and "07", which becomes 202307. This value is computed each
            ' time and does not use mSortValue.
            Return mYear.ToString & (Me.Month.ToString.PadLeft(2, "0"))
        End Get
    End Property

#End Region

#Region " Methods "
    Public Sub ParseFilename(ByVal FullFilename As String)
        Dim i As Short

        ' The path must contain a backslash or slash; with none, i is -1 and the Folder Substring throws.
        i = FullFilename.LastIndexOfAny("\/")

        mFilename = FullFilename.Substring(i + 1, FullFilename.Length - i - 1)
        ' The folder stops before the last separator, so it has no trailing slash.
        mFolder = FullFilename.Substring(0, i)

        ' Names shorter than 15 characters set only the folder and name. The other fields keep
        ' their defaults, and FullFilename stays Nothing.
        If Filename.Length >= 15 Then
            mFullFilename = FullFilename
            ' The digits sit at fixed positions. For "X012YZ202307.ab", the provider is "012"
            ' giving 12, the year is "2023" and the month is "07" giving 7. Non-numeric characters
            ' in these positions make the conversion throw.
            mProvID = CType(mFilename.Substring(1, 3), Short)
            mYear = CType(mFilename.Substring(6, 4), Short)
            mYearStr = mYear.ToString
            mMonth = CType(mFilename.Substring(10, 2), Short)
            ' A month outside 1 to 12 makes this Date constructor throw. For month 7, the month
            ' names are "Jul" and "July" in an English culture, and the node text is "2023 July".
            Dim dt As New Date(Year, Month, 1)
            mMonthShort = Format(dt, "MMM")
            mMonthLong = Format(dt, "MMMM")
            mFileNodeText = Format(dt, "yyyy MMMM")
        End If
    End Sub

#End Region

End Class
