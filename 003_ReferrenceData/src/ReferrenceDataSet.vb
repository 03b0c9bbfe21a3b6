' Loads lookup tables into one in-memory DataSet and answers code-to-description queries against
' it, using a connection built from either server credentials or a file.
' LoadPatientVisitReferences drops any earlier copies of its tables and reloads them all through
' DatabaseTools.DBTools. LoadTextFieldDefinitions does the same for a single table. The table
' properties and the Get and Is lookups then read those tables by name with DataTable.Select
' filters. They return the first matching row or value, or Nothing, an empty string or 0 when none
' matches. A load must run before any lookup: an unloaded table name yields Nothing, and calling
' Select on it throws. GetReferenceCodes and GetDiagnosisCodes instead query the database directly
' into a throwaway DataSet.
Imports System.Windows.Forms

Public Class ReferrenceDataSet
	'<summary> Database connection for the application</summary>
	Private mcnnS As DatabaseTools.DataConnection
	'<summary> The database in memory for the application</summary>
	Private mdsS As DataSet

	Private mdaSettings As DatabaseTools.DataAdapter
	Private mdaCredentials As DatabaseTools.DataAdapter
	Private mdaHCPCS As DatabaseTools.DataAdapter
	Private mdaProviders As DatabaseTools.DataAdapter
	Private mdaProviderTypes As DatabaseTools.DataAdapter
	Private mdaProviderClasses As DatabaseTools.DataAdapter
	Private mdaProvidersUB As DatabaseTools.DataAdapter
	Private mdaProviderContacts As DatabaseTools.DataAdapter
	Private mdaContacts As DatabaseTools.DataAdapter
	Private mdaContactStatus As DatabaseTools.DataAdapter
	Private mdaWithProvidersUB As DatabaseTools.DataAdapter
	Private mdaClients As DatabaseTools.DataAdapter
	Private mdaClientContacts As DatabaseTools.DataAdapter
	Private mdaExportFormats As DatabaseTools.DataAdapter
	Private mdaFields As DatabaseTools.DataAdapter
	Private mdaFormatFields As DatabaseTools.DataAdapter
	Private mdaGrouperInfo As DatabaseTools.DataAdapter
	''' <summary>
	''' Shared by every load in LoadPatientVisitReferences and replaced by a new adapter on each
	''' reload.
	''' </summary>
	Private mdaReferences As DatabaseTools.DataAdapter
	Private mdaTextFieldDefinitions As DatabaseTools.DataAdapter
	Private mdaCountryCodes As DatabaseTools.DataAdapter
	Private mdaStateCodes As DatabaseTools.DataAdapter
	Private mdaFIPS As DatabaseTools.DataAdapter

	Private mSettingsRow As DataRow

	''' <summary>
	''' Exposes the same connection used for loading, so callers can run their own commands against
	''' the same source.
	''' </summary>
	Public ReadOnly Property Connection() As DatabaseTools.DataConnection
		Get
			Return mcnnS
		End Get
	End Property


	''' <summary>
	''' Each table property returns the named table from mdsS. The value is Nothing until the
	''' matching load has run, because the DataTableCollection name indexer returns Nothing for an
	''' absent table.
	''' </summary>
	Public ReadOnly Property TextFieldDefinitionsDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_TextFieldDefinitions")
		End Get
	End Property

	Public ReadOnly Property AdmissionTypeDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_AdmissionType")
		End Get
	End Property

	Public ReadOnly Property GenderDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_Gender")
		End Get
	End Property

	Public ReadOnly Property DiagnosisDataTable() As DataTable
		Get
			Return mdsS.Tables("refDiagnosisCodes")
		End Get
	End Property

	Public ReadOnly Property Diagnosis10DataTable() As DataTable
		Get
			Return mdsS.Tables("refDiagnosisCodesICD10")
		End Get
	End Property

	Public ReadOnly Property DischargeStatusDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_DischargeStatus")
		End Get
	End Property

	Public ReadOnly Property PointOfOriginDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_PointOfOrigin")
		End Get
	End Property

	Public ReadOnly Property StateCodesDataTable() As DataTable
		Get
			' Note the mismatch in naming: StateCodesDataTable returns the table called "States".
			Return mdsS.Tables("States")
		End Get
	End Property

	Public ReadOnly Property BillTypeDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_BillType")
		End Get
	End Property

	Public ReadOnly Property BillFrequencyDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_BillFrequency")
		End Get
	End Property

	Public ReadOnly Property MaritalStatusDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_MaritalStatus")
		End Get
	End Property

	Public ReadOnly Property RaceDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_Race")
		End Get
	End Property

	Public ReadOnly Property CountryCodesDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_CountryCodes")
		End Get
	End Property

	Public ReadOnly Property PayerCodeDataTable() As DataTable
		Get
			Return mdsS.Tables("REF_PayerCode")
		End Get
	End Property

	Public ReadOnly Property RevenueCodeDataTable() As DataTable
		Get
			' RevenueCodeDataTable returns the REF_RevenueCodeSubCategory table, which
			' GetRevCodeRow also reads through this property.
			Return mdsS.Tables("REF_RevenueCodeSubCategory")
		End Get
	End Property

	Public ReadOnly Property ProcedureCodeDataTable() As DataTable
		Get
			Return mdsS.Tables("refProcedureCodes")
		End Get
	End Property

	Public ReadOnly Property ProcedureCode10DataTable() As DataTable
		Get
			Return mdsS.Tables("refProcedureCodesICD10")
		End Get
	End Property


	''' <summary>
	''' Connects to the fixed database name "Support" on the given server, passing the last argument
	''' as-is. The DataSet starts empty, so no lookup works until a load method has run.
	''' </summary>
	Public Sub New(ByVal Server As String, ByVal User As String, ByVal Pass As String)

		mcnnS = New DatabaseTools.DataConnection(Server, "Support", User, Pass, 0)

		mdsS = New DataSet

	End Sub

	''' <summary>
	''' Builds the connection from a file name only; as with the server constructor, the DataSet is
	''' created empty.
	''' </summary>
	Public Sub New(ByVal Filename As String)

		mcnnS = New DatabaseTools.DataConnection(Filename)

		mdsS = New DataSet

	End Sub

	''' <summary>
	''' Clears and removes any earlier copy first, so each call rebuilds the table from a fresh read
	''' rather than adding to a stale one. LoadPatientVisitReferences calls this as one of its
	''' steps.
	''' </summary>
	Public Sub LoadTextFieldDefinitions()
		If mdsS.Tables("REF_TextFieldDefinitions") IsNot Nothing Then
			mdsS.Tables("REF_TextFieldDefinitions").Clear()
			mdsS.Tables.Remove("REF_TextFieldDefinitions")
		End If

		mdaTextFieldDefinitions = New DatabaseTools.DataAdapter(mcnnS.Client)

		' Uses its own adapter, separate from mdaReferences, and passes FieldID both as the key
		' column and as the order column.
		DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaTextFieldDefinitions, "REF_TextFieldDefinitions", "REF_TextFieldDefinitions", "FieldID", "", "FieldID", True, True, True, "")
	End Sub

	''' <summary>
	''' Finds a definition by name with a quoted filter: FieldName "Notes" becomes "FieldName =
	''' 'Notes'". It returns the first match or Nothing, and throws if the table was never loaded.
	''' </summary>
	Public Function GetTextFieldDefinitionRow(ByVal FieldName As String) As DataRow

		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("REF_TextFieldDefinitions").Select("FieldName = '" & FieldName & "'")

		If rowArray.Length > 0 Then Return rowArray(0)

		Return Nothing
	End Function

	''' <summary>
	''' The numeric overload builds an unquoted filter, so FieldID 7 becomes "FieldID = 7".
	''' </summary>
	Public Function GetTextFieldDefinitionRow(ByVal FieldID As Int16) As DataRow

		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("REF_TextFieldDefinitions").Select("FieldID = " & FieldID)

		If rowArray.Length > 0 Then Return rowArray(0)

		Return Nothing
	End Function

	''' <summary>
	''' Rebuilds every patient-visit lookup table in one pass. step1 records how far it got, so a
	''' failure message can name the exact step. It is a Single so that steps such as 46.5 or 58.5
	''' can sit between whole-numbered neighbours.
	''' </summary>
	Public Sub LoadPatientVisitReferences()

		Dim step1 As Single = 0
		Try

            ' Only REF_AdmissionType is tested here. The block then assumes that every other table
            ' listed also exists, as it would after an earlier full load. If any one is missing,
            ' Clear on Nothing throws, and step1 shows which table was missing.
            If mdsS.Tables("REF_AdmissionType") IsNot Nothing Then
                step1 = 1
                mdsS.Tables("REF_AdmissionType").Clear()
                step1 = 2
                mdsS.Tables.Remove("REF_AdmissionType")
                step1 = 3
                mdsS.Tables("REF_BillFrequency").Clear()
                step1 = 4
                mdsS.Tables.Remove("REF_BillFrequency")
                step1 = 5
                mdsS.Tables("REF_BillType").Clear()
                step1 = 6
                mdsS.Tables.Remove("REF_BillType")
                step1 = 7
                mdsS.Tables("REF_PointOfOrigin").Clear()
                step1 = 8
                mdsS.Tables.Remove("REF_PointOfOrigin")
                step1 = 9
                mdsS.Tables("REF_DischargeStatus").Clear()
                step1 = 10
                mdsS.Tables.Remove("REF_DischargeStatus")
                step1 = 11
                mdsS.Tables("REF_Gender").Clear()
                step1 = 12
                mdsS.Tables.Remove("REF_Gender")
                step1 = 13
                mdsS.Tables("REF_MaritalStatus").Clear()
                step1 = 14
                mdsS.Tables.Remove("REF_MaritalStatus")
                step1 = 15
                mdsS.Tables("REF_Race").Clear()
                step1 = 16
                mdsS.Tables.Remove("REF_Race")
                step1 = 17
                mdsS.Tables("CountyGroups").Clear()
                step1 = 18
                mdsS.Tables.Remove("CountyGroups")
                step1 = 19
                mdsS.Tables("refDiagnosisCodes").Clear()
                step1 = 20
                mdsS.Tables.Remove("refDiagnosisCodes")
                step1 = 21
                mdsS.Tables("refDiagnosisCodesICD10").Clear()
                step1 = 22
                mdsS.Tables.Remove("refDiagnosisCodesICD10")
                step1 = 23
                mdsS.Tables("States").Clear()
                step1 = 24
                mdsS.Tables.Remove("States")
                step1 = 25
                mdsS.Tables("REF_PayerCode").Clear()
                step1 = 26
                mdsS.Tables.Remove("REF_PayerCode")
                step1 = 27
                mdsS.Tables("REF_Relationships").Clear()
                step1 = 28
                mdsS.Tables.Remove("REF_Relationships")
                step1 = 29
                mdsS.Tables("EAPGInfo").Clear()
                step1 = 30
                mdsS.Tables.Remove("EAPGInfo")
                step1 = 31
                mdsS.Tables("DRGInfo").Clear()
                step1 = 32
                mdsS.Tables.Remove("DRGInfo")
                step1 = 33
                mdsS.Tables("REF_APRDRG").Clear()
                step1 = 34
                mdsS.Tables.Remove("REF_APRDRG")
                step1 = 35
                ' Removing REF_TextFieldDefinitions here means that when LoadTextFieldDefinitions
                ' runs at step 65, it finds no table and simply loads one.
                mdsS.Tables("REF_TextFieldDefinitions").Clear()
                step1 = 36
                mdsS.Tables.Remove("REF_TextFieldDefinitions")
                step1 = 37
                mdsS.Tables("refPOAExemptDiags").Clear()
                step1 = 38
                mdsS.Tables.Remove("refPOAExemptDiags")
                step1 = 39
                mdsS.Tables("refPOAExemptDiagICD10").Clear()
                step1 = 40
                mdsS.Tables.Remove("refPOAExemptDiagICD10")
                step1 = 41
                mdsS.Tables("REF_CountryCodes").Clear()
                step1 = 42
                mdsS.Tables.Remove("REF_CountryCodes")
                step1 = 43
                mdsS.Tables("REF_RevenueCodeSubCategory").Clear()
                step1 = 44
                mdsS.Tables.Remove("REF_RevenueCodeSubCategory")
                step1 = 45
                mdsS.Tables("refProcedureCodes").Clear()
                step1 = 46
                mdsS.Tables.Remove("refProcedureCodes")
                ' These last three tables are removed without a Clear first, unlike the others in
                ' this block.
                step1 = 46.5
                mdsS.Tables.Remove("refProcedureCodesICD10")
                step1 = 46.75
                mdsS.Tables.Remove("REF_DiagnosisCategories")
                step1 = 46.85
                mdsS.Tables.Remove("REF_DiagnosisCategories10")
            End If

            ' A single adapter is created for this pass and handed to each load call below.
            mdaReferences = New DatabaseTools.DataAdapter(mcnnS.Client)

            step1 = 47
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_AdmissionType", "REF_AdmissionType", "AdmissionTypeID", "", "AdmissionTypeID", True, True, True, "")

            step1 = 48
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_BillFrequency", "REF_BillFrequency", "BillFreqCode", "", "BillFreqCode", True, True, True, "")

            step1 = 49
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_BillType", "REF_BillType", "BillType", "", "BillType", True, True, True, "")

            step1 = 50
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_PointOfOrigin", "REF_PointOfOrigin", "PointOfOrigin", "", "PointOfOrigin", True, True, True, "")

            step1 = 51
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_DischargeStatus", "REF_DischargeStatus", "DischargeStatusID", "", "DischargeStatusID", True, True, True, "")

            step1 = 52
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_Gender", "REF_Gender", "GenderID", "", "GenderID", True, True, True, "")

            step1 = 53
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_MaritalStatus", "REF_MaritalStatus", "MaritalStatus", "", "MaritalStatus", True, True, True, "")

            step1 = 54
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_Race", "REF_Race", "RaceID", "", "RaceID", True, True, True, "")

            step1 = 55
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "CountyGroups", "CountyGroups", "CountyGroupID", "", "CountyGroupID", True, True, True, "")

            step1 = 56
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "refDiagnosisCodes", "refDiagnosisCodes", "DiagnosisCode", "", "DiagnosisCode", True, True, True, "")

            step1 = 57
            ' ICD-10 diagnoses use LoadDataSelectOnly with an explicit column list and the filter
            ' "IsValid <> 0", so only rows flagged valid are held. They are ordered by
            ' OrderNumber.
            DatabaseTools.DBTools.LoadDataSelectOnly(mcnnS, mdsS, mdaReferences, "refDiagnosisCodesICD10", "refDiagnosisCodesICD10", "OrderNumber, DiagnosisCode, ShortDescription, Low, High", "IsValid <> 0", "OrderNumber")

            step1 = 58
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_DiagnosisCategories", "REF_DiagnosisCategories", "DiagCat", "", "DiagCat", True, True, True, "")

            step1 = 58.5
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_DiagnosisCategories10", "REF_DiagnosisCategories10", "DiagCat", "", "DiagCat", True, True, True, "")

            step1 = 59
            ' Unlike most calls here, which repeat one column, this passes StateAbbrev as the key
            ' and StateName as the order column. GetAccidentState matches on StateAbbrev.
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "States", "States", "StateAbbrev", "", "StateName", True, True, True, "")

            step1 = 60
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_PayerCode", "REF_PayerCode", "PayerCodeID", "", "PayerName", True, True, True, "")

            step1 = 61
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_Relationships", "REF_Relationships", "RelationshipID", "", "Description", True, True, True, "")

            step1 = 62
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "EAPGInfo", "EAPGInfo", "EAPG", "", "EAPG", True, True, True, "")

            step1 = 63
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "DRGInfo", "DRGInfo", "DRG", "", "DRG", True, True, True, "")

            step1 = 64
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_APRDRG", "REF_APRDRG", "APRDRGID", "", "APRDRGID", True, True, True, "")

            step1 = 65
            LoadTextFieldDefinitions()

            step1 = 66
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "refPOAExemptDiags", "refPOAExemptDiags", "POAExemptDiag", "", "POAExemptDiag", True, True, True, "")

            step1 = 67
            ' This is the only load that passes False for all three flags; its key column is
            ' DiagOrder, although IsPOAExemptDiagICD10 matches on Diag.
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "refPOAExemptDiagICD10", "refPOAExemptDiagICD10", "DiagOrder", "", "DiagOrder", False, False, False, "")

            step1 = 68
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_CountryCodes", "REF_CountryCodes", "CountryCode3", "", "CountryName", True, True, True, "")

            step1 = 69
            ' Passes two columns, RevenueCode and RevenueCodeSubC, as the order argument.
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "REF_RevenueCodeSubCategory", "REF_RevenueCodeSubCategory", "RevenueCode", "", "RevenueCode, RevenueCodeSubC", True, True, True, "")

            step1 = 70
            DatabaseTools.DBTools.LoadData(mcnnS, mdsS, mdaReferences, "refProcedureCodes", "refProcedureCodes", "ProcedureCode", "", "ProcedureCode", True, True, True, "")

            step1 = 70.5
            ' Same pattern as the ICD-10 diagnosis load, but ordered by ProcedureCode instead of
            ' OrderNumber.
            DatabaseTools.DBTools.LoadDataSelectOnly(mcnnS, mdsS, mdaReferences, "refProcedureCodesICD10", "refProcedureCodesICD10", "OrderNumber, ProcedureCode, ShortDescription, Low, High", "IsValid <> 0", "ProcedureCode")

        Catch ex As Exception
			' MessageBox.Show is modal, so the rethrow below happens only after the user closes
			' the box. Callers still have to handle that exception.
			MessageBox.Show(ex.Message & vbNewLine & _
				"At position: " & step1)
			' Callers get the original error as the inner exception, and the step in the message.
			Throw New Exception(ex.Message & vbNewLine & "At position: " & step1, ex)

		End Try
	End Sub

	''' <summary>
	''' These one-line getters use the String overload of LookUpCode. Each returns the named column
	''' of the first matching row, or an empty string when the code is absent.
	''' </summary>
	Public Function GetGender(ByVal Code As String) As String
		Return LookUpCode("REF_Gender", "GenderID", "GenderDescription", Code)
	End Function

	Public Function GetMaritalStatus(ByVal Code As String) As String
		Return LookUpCode("REF_MaritalStatus", "MaritalStatus", "Description", Code)
	End Function

	Public Function GetRace(ByVal Code As String) As String
		Return LookUpCode("REF_Race", "RaceID", "Description", Code)
	End Function

	Public Function GetCountyGroup(ByVal Code As String) As String
		Return LookUpCode("CountyGroups", "CountyGroupID", "CountyGroup", Code)
	End Function

	Public Function GetAdmissionType(ByVal Code As String) As String
		Return LookUpCode("REF_AdmissionType", "AdmissionTypeID", "Description", Code)
	End Function

	''' <summary>
	''' Returns the Description of the matching row, prefixed with "Newborn - " when that row's
	''' Newborn flag is true. For example, flag True with Description "Transfer" gives "Newborn -
	''' Transfer". It returns an empty string when no row matches.
	''' </summary>
	Public Function GetReferralSource(ByVal Code As String) As String
		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("REF_PointOfOrigin").Select("PointOfOrigin = '" & Code & "'")

		If rowArray.Length > 0 Then
			If rowArray(0)("Newborn") Then
				Return "Newborn - " & rowArray(0)("Description")
			Else
				Return rowArray(0)("Description")
			End If
		Else
			Return String.Empty
		End If

	End Function

	''' <summary>
	''' Finds the category whose LowerRange to UpperRange span contains the code. Because the code
	''' is quoted, text bounds compare as strings: "250.00" falls within "240" to "279". The first
	''' matching row wins, and 0 is returned when no span matches, so 0 means no category.
	''' </summary>
	Public Function GetDiagnosisCategoryFromDiag(ByVal Code As String) As Int16
		Dim rowArray() As DataRow
		rowArray = mdsS.Tables("REF_DiagnosisCategories").Select("LowerRange <= '" & Code & "' AND UpperRange >= '" & Code & "'")

		If rowArray.Length > 0 Then
			Return rowArray(0)("DiagCat")
		Else
			Return 0
		End If
	End Function

	''' <summary>
	''' Does the same range search over the ICD-10 category table loaded at step 58.5.
	''' </summary>
	Public Function GetDiagnosisCategoryFromDiag10(ByVal Code As String) As Int16
		Dim rowArray() As DataRow
		rowArray = mdsS.Tables("REF_DiagnosisCategories10").Select("LowerRange <= '" & Code & "' AND UpperRange >= '" & Code & "'")

		If rowArray.Length > 0 Then
			Return rowArray(0)("DiagCat")
		Else
			Return 0
		End If
	End Function

	Public Function GetDiagnosisDescription(ByVal Code As String) As String
		Return LookUpCode("refDiagnosisCodes", "DiagnosisCode", "LongDescription", Code)
	End Function

	Public Function GetDiagnosisCategory(ByVal Code As String) As String
		Return LookUpCode("REF_DiagnosisCategories", "DiagCat", "DiagCategoryDescription", Code)
	End Function

	''' <summary>
	''' Formats the bounds of one category as "Lower - Upper", for example "240 - 279". It returns
	''' an empty string for an unknown category.
	''' </summary>
	Public Function GetDiagnosisCategoryRange(ByVal Code As String) As String
		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("REF_DiagnosisCategories").Select("DiagCat = '" & Code & "'")

		If rowArray.Length > 0 Then
			Return rowArray(0)("LowerRange") & " - " & rowArray(0)("UpperRange")
		Else
			Return String.Empty
		End If

	End Function

	Public Function GetDischargeStatusDescription(ByVal Code As String) As String
		Return LookUpCode("REF_DischargeStatus", "DischargeStatusID", "Description", Code)
	End Function

	''' <summary>
	''' Reads the same table and key as GetDischargeStatusDescription, but returns the
	''' DischargeStatusGroup column.
	''' </summary>
	Public Function GetDischargeStatusGroup(ByVal Code As String) As String
		Return LookUpCode("REF_DischargeStatus", "DischargeStatusID", "DischargeStatusGroup", Code)
	End Function

	Public Function GetAccidentState(ByVal Code As String) As String
		Return LookUpCode("States", "StateAbbrev", "StateName", Code)
	End Function

	Public Function GetBillType(ByVal Code As String) As String
		Return LookUpCode("REF_BillType", "BillType", "Description", Code)
	End Function

	Public Function GetBillFrequency(ByVal Code As String) As String
		Return LookUpCode("REF_BillFrequency", "BillFreqCode", "Type", Code)
	End Function

	Public Function GetPayer(ByVal Code As String) As String
		Return LookUpCode("REF_PayerCode", "PayerCodeID", "PayerName", Code)
	End Function

	Public Function GetRelation(ByVal Code As String) As String
		Return LookUpCode("REF_Relationships", "RelationshipID", "Description", Code)
	End Function

	Public Function GetEAPG(ByVal Code As String) As String
		Return LookUpCode("EAPGInfo", "EAPG", "EAPGName", Code)
	End Function

	Public Function GetEAPGCategory(ByVal Code As String) As String
		Return LookUpCode("EAPGInfo", "EAPG", "CategoryName", Code)
	End Function

	''' <summary>
	''' Returns the whole DRGInfo row so callers can read several columns from it, or Nothing when
	''' the DRG is absent.
	''' </summary>
	Public Function GetMSDRGRow(ByVal Code As String) As DataRow
		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("DRGInfo").Select("DRG = '" & Code & "'")
		If rowArray.Length > 0 Then
			Return rowArray(0)
		Else
			Return Nothing
		End If

	End Function

	''' <summary>
	''' Like GetMSDRGRow, but it matches APRDRGID in REF_APRDRG.
	''' </summary>
	Public Function GetAPRRow(ByVal Code As String) As DataRow

		Dim rowArray() As DataRow

		rowArray = mdsS.Tables("REF_APRDRG").Select("APRDRGID = '" & Code & "'")
		If rowArray.Length > 0 Then
			Return rowArray(0)
		Else
			Return Nothing
		End If

	End Function

	''' <summary>
	''' This is the only lookup that checks whether its table is loaded; it returns Nothing instead
	''' of throwing. It matches on the Combined column.
	''' </summary>
	Public Function GetRevCodeRow(ByVal Code As String) As DataRow
		Dim rowArray() As DataRow

		If RevenueCodeDataTable Is Nothing Then Return Nothing

		rowArray = RevenueCodeDataTable.Select("Combined = '" & Code & "'")
		If rowArray.Length > 0 Then
			Return rowArray(0)
		Else
			Return Nothing
		End If

	End Function

	''' <summary>
	''' Returns True when at least one row in the exempt list matches the code exactly.
	''' </summary>
	Public Function IsPOAExemptDiag(ByVal Code As String) As Boolean

		If mdsS.Tables("refPOAExemptDiags").Select("POAExemptDiag = '" & Code & "'").Length > 0 Then
			Return True
		Else
			Return False
		End If

	End Function

	''' <summary>
	''' The ICD-10 variant matches on the Diag column rather than DiagOrder, the column passed when
	''' this table was loaded.
	''' </summary>
	Public Function IsPOAExemptDiagICD10(ByVal Code As String) As Boolean

		If mdsS.Tables("refPOAExemptDiagICD10").Select("Diag = '" & Code & "'").Length > 0 Then
			Return True
		Else
			Return False
		End If

	End Function

	''' <summary>
	''' Shared core of the getters. It builds a "Column = 'code'" filter, runs Select and returns
	''' the requested column of the first hit, converted to String. It returns an empty string when
	''' nothing matches, and throws if TableName is not loaded.
	''' </summary>
	Private Function LookUpCode(ByVal TableName As String, ByVal CodeColumnName As String, ByVal LookUpColumnName As String, ByVal Code As String) As String
		Dim rowArray() As DataRow

		rowArray = mdsS.Tables(TableName).Select(CodeColumnName & " = '" & Code & "'")

		If rowArray.Length > 0 Then
			Return rowArray(0)(LookUpColumnName)
		Else
			Return String.Empty
		End If
	End Function

	''' <summary>
	''' Numeric overload for integer key columns: the filter is unquoted, so Code 3 gives "Column =
	''' 3". The result is otherwise the same as the String overload.
	''' </summary>
	Private Function LookUpCode(ByVal TableName As String, ByVal CodeColumnName As String, ByVal LookUpColumnName As String, ByVal Code As Int16) As String
		Dim rowArray() As DataRow

		rowArray = mdsS.Tables(TableName).Select(CodeColumnName & " = " & Code)

		If rowArray.Length > 0 Then
			Return rowArray(0)(LookUpColumnName)
		Else
			Return String.Empty
		End If
	End Function

	''' <summary>
	''' Doubles each single quote, so O'Brien becomes O''Brien.
	''' </summary>
	Private Function GetSQLSafeString(ByVal str As String) As String
		Return str.Replace("'", "''")
	End Function

	''' <summary>
	''' Queries the database directly with the table and sort column inserted into the SQL text, and
	''' fills a new DataSet instead of mdsS. Every call therefore reads the database again, and the
	''' result is independent of the loaded tables and of later reloads.
	''' </summary>
	Public Function GetReferenceCodes(ByVal TableName As String, ByVal SortColumn As String) As DataTable
		Dim Command As DatabaseTools.DataCommand = mcnnS.CreateCommand
		Command.CommandText = "SELECT * FROM " & TableName & " ORDER BY " & SortColumn

		Dim mda As DatabaseTools.DataAdapter = New DatabaseTools.DataAdapter(mcnnS.Client)

		Dim ds As DataSet = New DataSet

		mda.SelectCommand = Command
		mda.Fill(ds, TableName)

		Return ds.Tables(TableName)

	End Function

	''' <summary>
	''' Selects codes whose validity window covers a whole fiscal year, taken as October 1 of the
	''' previous year through September 30. For example, FiscalYear 2015 gives "Low &lt;=
	''' '2014-10-01' AND High &gt;= '2015-09-30'", so codes that start or end partway through that
	''' year are excluded.
	''' </summary>
	Public Function GetDiagnosisCodes(ByVal FiscalYear As Int16) As DataTable
		Dim Command As DatabaseTools.DataCommand = mcnnS.CreateCommand
		Command.CommandText = "SELECT * FROM refDiagnosisCodes " & _
			"WHERE Low <= '" & FiscalYear - 1 & "-10-01' AND High >= '" & FiscalYear & "-09-30' " & _
			"ORDER BY DiagnosisCode"

		Dim mda As DatabaseTools.DataAdapter = New DatabaseTools.DataAdapter(mcnnS.Client)

		Dim ds As DataSet = New DataSet

		mda.SelectCommand = Command
		' The result table is named "Diagnosis", not after the source table, and lives in a new
		' DataSet separate from the loaded refDiagnosisCodes.
		mda.Fill(ds, "Diagnosis")

		Return ds.Tables("Diagnosis")

	End Function

End Class
