' Writes the visits in one data-entry database to a fixed-width text file, one or more lines per
' visit. The constructor opens the database and reads its project, year, month and provider.
' Export then names the file, loads the visit, charge and diagnosis rows, and asks MakeLine for
' each line. MakeLine fills a blank line with Mid assignments at fixed 1-based columns and calls
' MakeRevs for each charge slot and MakeSummaryCharges on a visit's last line. The charge and
' diagnosis positions and the running charge totals are passed ByRef, so each line of a visit
' carries on where the one before it stopped.
Imports System.IO

Public Class Export
    ''' <summary>
    ''' Every output line is exactly this many characters; Mid assignments overwrite in place and
    ''' never lengthen it, so text past the end is cut off.
    ''' </summary>
    Private LINE_LENGTH = 4257
    ''' <summary>
    ''' Number of charge slots on one line; more charges than this spill onto extra lines for the
    ''' same visit.
    ''' </summary>
    Private REV_MAX = 22
    ''' <summary>
    ''' Number of diagnosis slots on one line, used the same way as REV_MAX.
    ''' </summary>
    Private DIAG_MAX = 18

    Private mDBFilename As String
    Private mEntryData As EntryDataSet
    Private mProvData As ProvidersDataSet
    Private mProject As EntryDataSet.DataProject
    Private mYear As Int16
    Private mMonth As Int16
    Private mCount As Int32
    Private mFolder As String
    Private mProvRow As DataRow
    Private mtxtFilename As String
    Public ReadOnly Property ExportFilename As String
        Get
            Return mtxtFilename
        End Get
    End Property

    ''' <summary>
    ''' Records counts visits written and Lines counts text lines; one visit can give several lines.
    ''' </summary>
    Private mRecords As Int16 = 0
    Private mLines As Int16 = 0
    Public ReadOnly Property Records As Int16
        Get
            Return mRecords
        End Get
    End Property
    Public ReadOnly Property Lines As Int16
        Get
            Return mLines
        End Get
    End Property

    Public Sub New(ByVal DBFilename As String, ByVal ProvData As ProvidersDataSet, ByVal Folder As String)
        mDBFilename = DBFilename
        mProvData = ProvData
        mFolder = Folder
        mEntryData = New EntryDataSet(DBFilename, "<database-password>")
        ' Project, period and provider are read once here, so SetFilename and every line of the
        ' file use the same values.
        mProject = mEntryData.GetProject()
        mYear = mEntryData.GetYear
        mMonth = mEntryData.GetMonth
        mCount = mEntryData.GetCount
        mProvRow = GetProviderRow()
    End Sub
    Public Sub Export()
        SetFilename()
        Using s As New StreamWriter(mtxtFilename)

            mEntryData.LoadForExport()


            ' VisitDataTable is only read after LoadForExport, which must run first.
            For Each drow As DataRow In mEntryData.VisitDataTable.Rows
                Dim aRevs As DataRow() = mEntryData.GetRevs(drow.Item("ID"))
                Dim aDiags As DataRow() = mEntryData.GetDiags(drow.Item("ID"))
                Dim iRevsCount As Int16 = 0
                Dim iDiagCount As Int16 = 0
                If Not aRevs Is Nothing Then iRevsCount = aRevs.Length
                If Not aDiags Is Nothing Then iDiagCount = aDiags.Length
                ' Ceiling division without floating-point rounding: 30 charges give Int(30/22) =
                ' 1, plus 1 for the remainder 8, so 2 pages; exactly 22 gives 1.
                Dim numRevPages As Int16 = Int(iRevsCount / REV_MAX) + IIf(iRevsCount Mod REV_MAX = 0, 0, 1)
                Dim numDiagPages As Int16 = Int(iDiagCount / DIAG_MAX) + IIf(iDiagCount Mod DIAG_MAX = 0, 0, 1)
                Dim RevIndex As Int16 = 0
                Dim DiagIndex As Int16 = 0
                ' A visit always gets at least one line, even with no charges and no diagnoses,
                ' because iNumPages starts at 1 before taking the larger page count.
                Dim iNumPages As Int16 = 1
                If numRevPages > iNumPages Then iNumPages = numRevPages
                If numDiagPages > iNumPages Then iNumPages = numDiagPages
                ' Totals are reset for each visit and summed across all its pages, so the summary
                ' on the last page covers every charge of the visit.
                Dim TotalCharges As Double = 0.0
                Dim TotalNonCharges As Double = 0.0
                For iPageLoop As Int16 = 1 To iNumPages
                    s.WriteLine(MakeLine(drow, iPageLoop, iNumPages, RevIndex, DiagIndex, TotalCharges, TotalNonCharges))
                    mLines += 1
                Next
                mRecords += 1
            Next

            s.Flush()
            s.Close()
        End Using
    End Sub
    Private Sub SetFilename()
        ' The month is padded to two digits, so month 3 becomes "03" and files sort in month
        ' order.
        mtxtFilename = mFolder & "\" & mProvRow.Item("LongName") & " - " & mYear & "-" & mMonth.ToString.PadLeft(2, "0") & " - "
        ' A project outside these three cases leaves the name ending in " - " with no extension.
        Select Case mProject
            Case EntryDataSet.DataProject.Inpatient
                mtxtFilename += "IP.txt"
            Case EntryDataSet.DataProject.Outpatient
                mtxtFilename += "OP.txt"
            Case EntryDataSet.DataProject.ASC
                mtxtFilename += "AS.txt"
        End Select
    End Sub
    Private Function GetProviderRow() As DataRow
        Return mProvData.GetProviderRow(mEntryData.GetProviderID)
    End Function
    ''' <summary>
    ''' Fills one 79-column charge slot starting at column x and adds this row's charges to the
    ''' visit's running totals.
    ''' </summary>
    Private Sub MakeRevs(ByRef strLine As String, ByVal ChargeRow As DataRow, ByVal x As Int16, ByRef TotalCharges As Double, ByRef TotalNonCharges As Double)
        ' Concatenating String.Empty turns a DBNull into an empty string, and Mid with an empty
        ' string writes nothing, so the field stays blank.
        Mid(strLine, x) = ChargeRow.Item("RevenueCode") & String.Empty
        If ChargeRow.Item("Rate") IsNot DBNull.Value AndAlso ChargeRow.Item("Rate").ToString.Trim.Length > 0 Then
            ' The rate is written with two decimals and the point removed, so 12.5 becomes "1250".
            ' CPT is used only when there is no rate.
            Mid(strLine, x + 28) = Format(ChargeRow.Item("Rate"), "0.00").Replace(".", "")
        ElseIf ChargeRow.Item("CPT") IsNot DBNull.Value AndAlso ChargeRow.Item("CPT").ToString.Trim.Length > 0 Then
            ' CPT shares the rate's columns starting at x + 28.
            Mid(strLine, x + 28) = ChargeRow.Item("CPT") & String.Empty
        End If

        If ChargeRow.Item("ServiceDate") IsNot DBNull.Value Then Mid(strLine, x + 42) = Format(ChargeRow.Item("ServiceDate"), "MM/dd/yyyy")
        ' Units are right-aligned in 7 columns.
        Mid(strLine, x + 52) = (ChargeRow.Item("ServiceUnits") & String.Empty).ToString.PadLeft(7, " ")

        Dim aSplit As String()
        ' Charges are written as 7 right-aligned dollar columns followed by 2 cent columns, with
        ' no decimal point.
        aSplit = (ChargeRow.Item("CoveredCharges") & String.Empty).ToString.Split(".")
        If aSplit.Length = 1 Then
            ' A whole amount such as "80" becomes "     80" followed by "00" in the cent columns;
            ' an empty value writes only spaces and no "00".
            Mid(strLine, x + 59) = aSplit(0).ToString.PadLeft(7, " ")
            If aSplit(0).Trim.Length > 0 Then Mid(strLine, x + 7 + 59) = "00"
        ElseIf aSplit.Length = 2 Then
            ' "123.5" splits into "123" and "5", giving "    123" and "50", so the 9 columns read
            ' "    12350".
            Mid(strLine, x + 59) = aSplit(0).ToString.PadLeft(7, " ") + aSplit(1).ToString.PadRight(2, "0")
        End If
        aSplit = (ChargeRow.Item("NonCoveredCharges") & String.Empty).ToString.Split(".")
        If aSplit.Length = 1 Then
            Mid(strLine, x + 68) = aSplit(0).ToString.PadLeft(7, " ")
            If aSplit(0).Trim.Length > 0 Then Mid(strLine, x + 7 + 68) = "00"
        ElseIf aSplit.Length = 2 Then
            Mid(strLine, x + 68) = aSplit(0).ToString.PadLeft(7, " ") + aSplit(1).ToString.PadRight(2, "0")
        End If

        ' Only numeric values are summed; a blank or non-numeric charge is still written as text
        ' but adds nothing.
        If IsNumeric(ChargeRow.Item("CoveredCharges") & String.Empty) Then TotalCharges += Convert.ToDouble(ChargeRow.Item("CoveredCharges"))
        If IsNumeric(ChargeRow.Item("NonCoveredCharges") & String.Empty) Then TotalNonCharges += Convert.ToDouble(ChargeRow.Item("NonCoveredCharges"))

    End Sub
    ''' <summary>
    ''' Writes the visit's covered total at column 2781 and its non-covered total 9 columns later,
    ''' in the same 7-plus-2 layout as MakeRevs.
    ''' </summary>
    Private Sub MakeSummaryCharges(ByRef strLine As String, ByVal TotalCharges As Double, ByVal TotalNonCharges As Double)
        ' The totals are rounded to whole cents first, since a sum of charges can come out just
        ' below its exact value; any further digits would be cut off.
        Dim aSplit As String() = Math.Round(TotalCharges, 2).ToString.Split(".")
        If aSplit.Length = 1 Then
            Mid(strLine, 2781) = aSplit(0).ToString.PadLeft(7, " ")
            If aSplit(0).Trim.Length > 0 Then Mid(strLine, 2781 + 7) = "00"
        ElseIf aSplit.Length = 2 Then
            Mid(strLine, 2781) = aSplit(0).ToString.PadLeft(7, " ")
            ' Any digits after the first two are dropped; after rounding, 1234.567 becomes 1234.57
            ' and splits into "1234" and "57".
            If aSplit(1).Length > 2 Then aSplit(1) = aSplit(1).Substring(0, 2)
            Mid(strLine, 2781 + 7) = aSplit(1).ToString.PadRight(2, "0")
        End If
        aSplit = Math.Round(TotalNonCharges, 2).ToString.Split(".")
        If aSplit.Length = 1 Then
            Mid(strLine, 2781 + 9) = aSplit(0).ToString.PadLeft(7, " ")
            If aSplit(0).Trim.Length > 0 Then Mid(strLine, 2781 + 7 + 9) = "00"
        ElseIf aSplit.Length = 2 Then
            Mid(strLine, 2781 + 9) = aSplit(0).ToString.PadLeft(7, " ")
            If aSplit(1).Length > 2 Then aSplit(1) = aSplit(1).Substring(0, 2)
            Mid(strLine, 2781 + 7 + 9) = aSplit(1).ToString.PadRight(2, "0")
        End If

    End Sub
    ''' <summary>
    ''' Builds one line of a visit; Page counts from 1, and RevIndex, DiagIndex and the totals are
    ''' advanced here for the next call.
    ''' </summary>
    Private Function MakeLine(ByVal VRow As DataRow, ByVal Page As Int16, ByVal TotalPages As Int16, ByRef RevIndex As Int16, ByRef DiagIndex As Int16, ByRef TotalCharges As Double, ByRef TotalNonCharges As Double) As String
        Dim strLine As String = Space(LINE_LENGTH)
        ' The provider code and the visit control number go on every line, so continuation lines
        ' can be matched to their first line.
        Mid(strLine, 1) = mProvRow.Item("InFileName")
        Mid(strLine, 199) = VRow.Item("PatientVisitControlNumber") & String.Empty
        ' Provider, patient, date, physician and payer fields are written only on a visit's first
        ' line; later lines leave these columns blank.
        If Page = 1 Then
            Mid(strLine, 26) = mProvRow.Item("Address") & String.Empty
            Mid(strLine, 51) = mProvRow.Item("City") & String.Empty
            Mid(strLine, 63) = mProvRow.Item("State") & String.Empty
            Mid(strLine, 65) = mProvRow.Item("ZipCode") & String.Empty
            Mid(strLine, 219) = VRow.Item("MedicalRecordNumber") & String.Empty
            Mid(strLine, 243) = VRow.Item("BillType") & String.Empty
            Mid(strLine, 246) = VRow.Item("BillFreqCode") & String.Empty
            Mid(strLine, 247) = mProvRow.Item("FedTaxIDSub") & String.Empty
            Mid(strLine, 251) = mProvRow.Item("FedTaxID") & String.Empty

            If VRow.Item("StatementBeginDate") IsNot DBNull.Value Then
                Dim dt As Date = VRow.Item("StatementBeginDate")
                Mid(strLine, 261) = Format(dt, "MM/dd/yyyy")
            End If
            If VRow.Item("StatementEndDate") IsNot DBNull.Value Then
                Dim dt As Date = VRow.Item("StatementEndDate")
                Mid(strLine, 271) = Format(dt, "MM/dd/yyyy")
            End If
            Mid(strLine, 288) = (VRow.Item("SSN") & String.Empty).ToString.Replace("-", "")
            ' Later fields overwrite earlier ones, so a value too long for its field runs into the
            ' next field's columns unless that field writes a value of its own.
            Mid(strLine, 297) = VRow.Item("FirstName") & String.Empty
            Mid(strLine, 317) = VRow.Item("MI") & String.Empty
            Mid(strLine, 318) = VRow.Item("LastName") & String.Empty
            Mid(strLine, 348) = VRow.Item("Suffix") & String.Empty
            Mid(strLine, 353) = VRow.Item("StreetAddress") & String.Empty
            Mid(strLine, 393) = VRow.Item("City") & String.Empty
            Mid(strLine, 423) = VRow.Item("State") & String.Empty
            Mid(strLine, 425) = VRow.Item("Zip") & String.Empty
            Mid(strLine, 434) = VRow.Item("CountryCode") & String.Empty
            If VRow.Item("BirthDate") IsNot DBNull.Value Then
                Dim dt As Date = VRow.Item("BirthDate")
                Mid(strLine, 436) = Format(dt, "MM/dd/yyyy")
            End If
            Mid(strLine, 446) = VRow.Item("Gender") & String.Empty
            Mid(strLine, 447) = VRow.Item("MaritalStatus") & String.Empty
            Mid(strLine, 448) = VRow.Item("Race") & String.Empty
            If VRow.Item("AdmissionDate") IsNot DBNull.Value Then
                Dim dt As Date = VRow.Item("AdmissionDate")
                Mid(strLine, 449) = Format(dt, "MM/dd/yyyy")
            End If
            ' Hours are zero-padded to two digits, so 7 becomes "07"; a DBNull hour writes
            ' nothing.
            Mid(strLine, 459) = IIf(VRow.Item("AdmissionHour") Is DBNull.Value, String.Empty, VRow.Item("AdmissionHour").ToString.PadLeft(2, "0"))
            Mid(strLine, 461) = VRow.Item("AdmissionType") & String.Empty
            Mid(strLine, 462) = VRow.Item("ReferralSource") & String.Empty
            Mid(strLine, 463) = IIf(VRow.Item("DischargeHour") Is DBNull.Value, String.Empty, VRow.Item("DischargeHour").ToString.PadLeft(2, "0"))
            Mid(strLine, 465) = VRow.Item("DischargeStatus") & String.Empty
            Mid(strLine, 489) = VRow.Item("AccidentState") & String.Empty
            Mid(strLine, 2817) = VRow.Item("PayerNameA") & String.Empty
            Mid(strLine, 2840) = VRow.Item("PayerNameB") & String.Empty
            Mid(strLine, 2863) = VRow.Item("PayerNameC") & String.Empty
            Mid(strLine, 2991) = mProvRow.Item("NationalProviderID")
            Mid(strLine, 3528) = VRow.Item("ICDVersion") & String.Empty
            Mid(strLine, 3690) = VRow.Item("AdmitDiag") & String.Empty

            Mid(strLine, 3865) = (VRow.Item("AttendingNPI") & String.Empty).ToString.Trim
            Mid(strLine, 3887) = (VRow.Item("AttendingLast") & String.Empty).ToString.Trim
            Mid(strLine, 3903) = (VRow.Item("AttendingFirst") & String.Empty).ToString.Trim
            Mid(strLine, 3915) = (VRow.Item("OperatingNPI") & String.Empty).ToString.Trim
            Mid(strLine, 3937) = (VRow.Item("OperatingLast") & String.Empty).ToString.Trim
            Mid(strLine, 3953) = (VRow.Item("OperatingFirst") & String.Empty).ToString.Trim
            Mid(strLine, 3965) = (VRow.Item("OtherNPI") & String.Empty).ToString.Trim
            Mid(strLine, 3987) = (VRow.Item("OtherLast") & String.Empty).ToString.Trim
            Mid(strLine, 4003) = (VRow.Item("OtherFirst") & String.Empty).ToString.Trim

            Mid(strLine, 4065) = VRow.Item("PayerA") & String.Empty
            Mid(strLine, 4067) = VRow.Item("PayerB") & String.Empty
            Mid(strLine, 4069) = VRow.Item("PayerC") & String.Empty
        End If
        ' Charge slots start at column 1039 and are 79 columns wide, so the 22nd slot ends at
        ' column 2776, just before the field written at 2777.
        Dim iPos As Int16 = 1039
        Dim aRev As DataRow() = mEntryData.GetRevs(VRow.Item("ID"))
        ' When every charge is already written on earlier pages, RevIndex equals the count and
        ' this block is skipped, leaving the charge area blank.
        If Not aRev Is Nothing AndAlso RevIndex <= aRev.Count - 1 Then
            ' Writes up to REV_MAX charges from RevIndex on; on the last charge, RevIndex is set
            ' to the count and the loop ends early, otherwise RevIndex moves past each written
            ' row.
            For iRev As Int16 = RevIndex To RevIndex + REV_MAX - 1
                Dim ChargeRow As DataRow = aRev(iRev)
                MakeRevs(strLine, ChargeRow, iPos, TotalCharges, TotalNonCharges)
                iPos += 79
                If iRev = aRev.Count - 1 Then
                    RevIndex = aRev.Count
                    Exit For
                End If
                RevIndex += 1
            Next
        End If

        ' The totals are only complete once every charge has been written, so the summary goes on
        ' the last page only.
        If Page = TotalPages Then
            Mid(strLine, 2777) = "0001"
            MakeSummaryCharges(strLine, TotalCharges, TotalNonCharges)
        End If

        ' The integer page number is converted to text, so page 1 writes "1" at column 2801 and
        ' the rest of the field stays blank.
        Mid(strLine, 2801) = Page
        Mid(strLine, 2804) = TotalPages

        ' Diagnosis slots are 8 columns wide starting at column 3529; the 18th slot starts at
        ' 3665.
        iPos = 3529
        Dim aDiags As DataRow() = mEntryData.GetDiags(VRow.Item("ID"))
        If Not aDiags Is Nothing AndAlso DiagIndex <= aDiags.Count - 1 Then
            For iDiag As Int16 = DiagIndex To DiagIndex + DIAG_MAX - 1
                Dim DiagRow As DataRow = aDiags(iDiag)
                ' Dots are removed from diagnosis codes, and surrounding spaces are trimmed.
                Mid(strLine, iPos) = (DiagRow("DiagnosisCode") & String.Empty).ToString.Trim.Replace(".", "")
                iPos += 8
                ' Same paging as the charges: DiagIndex ends at the count once the last diagnosis
                ' is written, and later pages skip this block.
                If iDiag = aDiags.Count - 1 Then
                    DiagIndex = aDiags.Count
                    Exit For
                End If
                DiagIndex += 1
            Next
        End If
        Return strLine
    End Function
End Class
