''' <summary>
''' Exercises ReferrenceDataSet against Support.dat opened two ways: as a file, and as a "server"
''' folder holding a copy named Support.db opened with a user name and password. Both is built once,
''' when the class is first used, from one instance of each kind loaded by
''' LoadPatientVisitReferences, and is shared by the read-only lookup tests. Tests that load or
''' reload tables themselves make fresh instances through OnFile and OnServer. Codes joins one
''' column of a table into a space-separated string, so a whole list can be compared, order
''' included, in a single assertion.
''' </summary>
Public Class ReferrenceDataTests

    ' Support.dat, made by the build from 003_ReferrenceData/src/Support.sql
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Support.dat")

    ''' <summary>
    ''' Each call opens a new dataset on the same shared Support.dat, with nothing loaded yet.
    ''' </summary>
    Private Shared Function OnFile() As ReferrenceData.ReferrenceDataSet
        Return New ReferrenceData.ReferrenceDataSet(Support)
    End Function

    ' A "server" is a folder holding Support.db.
    Private Shared Function OnServer() As ReferrenceData.ReferrenceDataSet
        ' Every call copies Support.dat into a new folder, so each server instance has a store of
        ' its own.
        Dim folder As String = NewFolder()
        File.Copy(Support, Path.Combine(folder, "Support.db"))
        Return New ReferrenceData.ReferrenceDataSet(folder, "user", "pass")
    End Function

    Private Shared Function Loaded(ByVal rd As ReferrenceData.ReferrenceDataSet) As ReferrenceData.ReferrenceDataSet
        ' Loading must finish without raising any message box.
        Assert.Equal(0, CountMessageBoxes(Sub() rd.LoadPatientVisitReferences()))
        Return rd
    End Function

    ''' <summary>
    ''' Both instances are loaded once and then reused by every test that only reads them.
    ''' </summary>
    Private Shared ReadOnly Both As ReferrenceData.ReferrenceDataSet() = {Loaded(OnFile()), Loaded(OnServer())}

    Private Shared Function Codes(ByVal dt As DataTable, ByVal Column As String) As String
        ' CStr is applied to each value, so the column must hold no DBNull in any row.
        Return String.Join(" ", dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(Column))))
    End Function

    <Fact>
    Public Sub LoadPatientVisitReferencesTwiceDropsAndReloads()
        ' Fresh instances are used here because reloading replaces their tables.
        For Each rd In {OnFile(), OnServer()}
            Loaded(rd)
            Dim first As DataTable = rd.AdmissionTypeDataTable
            Loaded(rd)
            ' A second load drops the table and builds a new one, rather than refilling the first,
            ' yet the contents come back the same.
            Assert.NotSame(first, rd.AdmissionTypeDataTable)
            Assert.Equal("1 2 3 4 5 9", Codes(rd.AdmissionTypeDataTable, "AdmissionTypeID"))
            Assert.Equal("Elective", rd.GetAdmissionType("3"))
        Next
    End Sub

    <Fact>
    Public Sub ICD10TablesHoldOnlyValidCodesInTheirOrder()
        For Each rd In Both
            ' Only valid codes are kept, in the order shown, and Diagnosis10DataTable has five
            ' columns.
            Assert.Equal("A41.9 E11.9 I10 I50.9 J18.9 O80 Z37.0 Z38.00", Codes(rd.Diagnosis10DataTable, "DiagnosisCode"))
            Assert.Equal(5, rd.Diagnosis10DataTable.Columns.Count)
            Assert.Equal("0DTJ4ZZ 0FT44ZZ 10D00Z1 30233N1 5A1955Z", Codes(rd.ProcedureCode10DataTable, "ProcedureCode"))
        Next
    End Sub

    <Fact>
    Public Sub TextFieldDefinitionsByNameAndID()
        For Each rd In {OnFile(), OnServer()}
            ' Text field definitions load separately from the visit references. They can be found
            ' by name as a string or by FieldID as a Short.
            rd.LoadTextFieldDefinitions()
            Assert.Equal(4S, rd.GetTextFieldDefinitionRow("BillType")("FieldID"))
            Assert.Equal("ReferralSource", rd.GetTextFieldDefinitionRow(15S)("FieldName"))
            Assert.Null(rd.GetTextFieldDefinitionRow("NoSuchField"))
            Assert.Null(rd.GetTextFieldDefinitionRow(99S))
            ' A later LoadPatientVisitReferences, then a second one, still find the definitions.
            Loaded(rd)
            Assert.Equal(9, rd.TextFieldDefinitionsDataTable.Rows.Count)
            Loaded(rd)
            Assert.Equal("Gender", rd.GetTextFieldDefinitionRow(11S)("FieldName"))
        Next
    End Sub

    <Theory>
    <InlineData("GetGender", "F", "Female", "X")>
    <InlineData("GetMaritalStatus", "M", "Married", "Z")>
    <InlineData("GetRace", "H", "Hispanic", "Z")>
    <InlineData("GetCountyGroup", "5", "Micropolitan", "9")>
    <InlineData("GetAdmissionType", "1", "Emergency", "7")>
    <InlineData("GetReferralSource", "2", "Clinic or physician's office", "3")>
    <InlineData("GetReferralSource", "5", "Newborn - Born inside this hospital", "7")>
    <InlineData("GetDiagnosisDescription", "4280", "Congestive heart failure, unspecified", "4281")>
    <InlineData("GetDiagnosisCategory", "8", "Diseases of the respiratory system", "5")>
    <InlineData("GetDiagnosisCategoryRange", "7", "390 - 459", "5")>
    <InlineData("GetDischargeStatusDescription", "20", "Expired", "99")>
    <InlineData("GetDischargeStatusGroup", "02", "Transfer", "99")>
    <InlineData("GetAccidentState", "TX", "Texas", "XX")>
    <InlineData("GetBillType", "013", "Hospital - outpatient", "019")>
    <InlineData("GetBillFrequency", "7", "Replacement of prior claim", "6")>
    <InlineData("GetPayer", "MC", "Medicaid", "ZZ")>
    <InlineData("GetRelation", "18", "Self", "99")>
    <InlineData("GetEAPG", "005", "Nail procedures", "999")>
    <InlineData("GetEAPGCategory", "001", "Significant procedure", "999")>
    Public Sub LookupsFindKnownCodesAndGiveEmptyForUnknown(ByVal Lookup As String, ByVal Code As String, ByVal Expected As String, ByVal Unknown As String)
        For Each rd In Both
            ' CallByName calls each lookup by name with a single string code. An unknown code
            ' gives "" rather than Nothing.
            Assert.Equal(Expected, CallByName(rd, Lookup, CallType.Method, Code))
            Assert.Equal("", CallByName(rd, Lookup, CallType.Method, Unknown))
        Next
    End Sub

    <Fact>
    Public Sub RowLookupsAndPOAExemption()
        ' On a fresh, unloaded instance the revenue code lookup finds nothing, even for a code
        ' that exists once loaded.
        Assert.Null(OnFile().GetRevCodeRow("0250"))
        For Each rd In Both
            Assert.Equal("Heart failure and shock with MCC", rd.GetMSDRGRow("291")("Description"))
            Assert.Null(rd.GetMSDRGRow("999"))
            Assert.Equal("Heart failure", rd.GetAPRRow("194")("Description"))
            Assert.Null(rd.GetAPRRow("999"))
            Assert.Equal("PHARMACY", rd.GetRevCodeRow("0250")("Abbreviation"))
            ' Revenue codes match only in full, so "025" does not find "0250".
            Assert.Null(rd.GetRevCodeRow("025"))
            Assert.True(rd.IsPOAExemptDiag("V3000"))
            Assert.False(rd.IsPOAExemptDiag("4280"))
            Assert.True(rd.IsPOAExemptDiagICD10("Z38.00"))
            Assert.False(rd.IsPOAExemptDiagICD10("I10"))
        Next
    End Sub

    <Theory>
    <InlineData("001", 1)>
    <InlineData("240", 3)>
    <InlineData("25000", 3)>
    <InlineData("279", 3)>
    <InlineData("280", 4)>
    <InlineData("4019", 7)>
    <InlineData("V3000", 0)>
    Public Sub DiagnosisCategoryByICD9Range(ByVal Code As String, ByVal Category As Int16)
        For Each rd In Both
            ' The ICD-9 ranges place 001 in category 1, 240 to 279 in category 3 (five-digit 25000
            ' included) and 280 in category 4. V3000 falls in no category and gives 0.
            Assert.Equal(Category, rd.GetDiagnosisCategoryFromDiag(Code))
        Next
    End Sub

    <Theory>
    <InlineData("A41.9", 1)>
    <InlineData("E00", 4)>
    <InlineData("E11.9", 4)>
    <InlineData("O80", 15)>
    <InlineData("Z38.00", 21)>
    <InlineData("F32.9", 0)>
    Public Sub DiagnosisCategoryByICD10Range(ByVal Code As String, ByVal Category As Int16)
        For Each rd In Both
            ' An ICD-10 code outside every range, such as F32.9 here, gives category 0.
            Assert.Equal(Category, rd.GetDiagnosisCategoryFromDiag10(Code))
        Next
    End Sub

    <Fact>
    Public Sub GetReferenceCodesReadsTheTableSorted()
        For Each rd In {OnFile(), OnServer()}
            ' The rows come back sorted by the description column.
            Assert.Equal("Female Male Unknown", Codes(rd.GetReferenceCodes("REF_Gender", "GenderDescription"), "GenderDescription"))
        Next
    End Sub

    ' A code counts for fiscal year N when it is valid from October 1 of N-1 through September 30
    ' of N: 038.12 came in on 2008-10-01 (FY 2009), 995.91 on 2002-10-01, and ICD-9 ended 2015-09-30.
    <Theory>
    <InlineData(2002S, "25000 4019 4280 486 650 V3000")>
    <InlineData(2008S, "25000 4019 4280 486 650 99591 V3000")>
    <InlineData(2009S, "03812 25000 4019 4280 486 650 99591 V3000")>
    <InlineData(2015S, "03812 25000 4019 4280 486 650 99591 V3000")>
    <InlineData(2016S, "")>
    Public Sub GetDiagnosisCodesKeepsCodesValidForTheWholeFiscalYear(ByVal FiscalYear As Int16, ByVal Expected As String)
        For Each rd In {OnFile(), OnServer()}
            ' The codes come back in text order, as the expected strings show (03812 before
            ' 25000). From fiscal year 2016 no ICD-9 code is valid.
            Assert.Equal(Expected, Codes(rd.GetDiagnosisCodes(FiscalYear), "DiagnosisCode"))
        Next
    End Sub

End Class
