-- A month's data file (InpatientTemplate.dat, OutpatientTemplate.dat and ASCTemplate.dat are all
-- made from this: the code reads the same tables for every project). Stats holds the file's one
-- row; a visit's diagnoses, procedures and revenue codes refer to it by ID, and their RecID is
-- given by the file when a new row is saved.
CREATE TABLE Stats (ProviderID SMALLINT, LongName VARCHAR, Project SMALLINT, [Year] SMALLINT,
  [Month] SMALLINT, [Count] INT);
CREATE TABLE PatientVisit (ID GUID PRIMARY KEY, CreateDate DATETIME,
  PatientVisitControlNumber VARCHAR, MedicalRecordNumber VARCHAR, BillType VARCHAR,
  BillFreqCode VARCHAR, StatementBeginDate DATETIME, StatementEndDate DATETIME, SSN VARCHAR,
  FirstName VARCHAR, MI VARCHAR, LastName VARCHAR, Suffix VARCHAR, StreetAddress VARCHAR,
  City VARCHAR, State VARCHAR, Zip VARCHAR, CountryCode VARCHAR, BirthDate DATETIME,
  Gender VARCHAR, MaritalStatus VARCHAR, Race VARCHAR, AdmissionDate DATETIME,
  AdmissionHour VARCHAR, AdmissionType VARCHAR, ReferralSource VARCHAR, DischargeHour VARCHAR,
  DischargeStatus VARCHAR, AccidentState VARCHAR, PayerNameA VARCHAR, PayerNameB VARCHAR,
  PayerNameC VARCHAR, PayerA VARCHAR, PayerB VARCHAR, PayerC VARCHAR, ICDVersion VARCHAR,
  AdmitDiag VARCHAR, AttendingNPI VARCHAR, AttendingLast VARCHAR, AttendingFirst VARCHAR,
  OperatingNPI VARCHAR, OperatingLast VARCHAR, OperatingFirst VARCHAR, OtherNPI VARCHAR,
  OtherLast VARCHAR, OtherFirst VARCHAR);
CREATE TABLE PatientVisitDiagnosis (RecID INTEGER PRIMARY KEY, ID GUID, DiagnosisOrder SMALLINT,
  DiagnosisCode VARCHAR);
CREATE TABLE PatientVisitProcedures (RecID INTEGER PRIMARY KEY, ID GUID, ProcedureOrder SMALLINT,
  ProcedureCode VARCHAR, ProcedureDate DATETIME);
CREATE TABLE PatientVisitRevenueCodes (RecID INTEGER PRIMARY KEY, ID GUID,
  RevenueCodeOrder SMALLINT, RevenueCode VARCHAR, RevenueCodeSubC VARCHAR, Rate CURRENCY,
  CPT VARCHAR, ServiceDate DATETIME, ServiceUnits INT, CoveredCharges CURRENCY,
  NonCoveredCharges CURRENCY);
