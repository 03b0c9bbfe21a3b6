-- The Support database that ReferrenceDataSet reads: every table LoadPatientVisitReferences and
-- LoadTextFieldDefinitions load, with a few rows of the standard codes. The build makes Support.dat
-- from this text (sqlite3 Support.dat < Support.sql). Dates are written yyyy-mm-dd.

CREATE TABLE REF_AdmissionType (AdmissionTypeID VARCHAR(1) PRIMARY KEY, Description VARCHAR(60));
INSERT INTO REF_AdmissionType VALUES ('1', 'Emergency'), ('2', 'Urgent'), ('3', 'Elective'),
  ('4', 'Newborn'), ('5', 'Trauma'), ('9', 'Information not available');

-- The last digit of the UB-04 type of bill
CREATE TABLE REF_BillFrequency (BillFreqCode VARCHAR(1) PRIMARY KEY, Type VARCHAR(60));
INSERT INTO REF_BillFrequency VALUES ('0', 'Non-payment/zero claim'), ('1', 'Admit through discharge claim'),
  ('2', 'Interim - first claim'), ('3', 'Interim - continuing claim'), ('4', 'Interim - last claim'),
  ('5', 'Late charge only'), ('7', 'Replacement of prior claim'), ('8', 'Void/cancel of prior claim');

-- The UB-04 type of bill without its frequency digit
CREATE TABLE REF_BillType (BillType VARCHAR(3) PRIMARY KEY, Description VARCHAR(60));
INSERT INTO REF_BillType VALUES ('011', 'Hospital - inpatient (including Medicare Part A)'),
  ('012', 'Hospital - inpatient (Medicare Part B only)'), ('013', 'Hospital - outpatient'),
  ('083', 'Special facility - ambulatory surgery center');

-- 5 and 6 are given in the meaning they have for a newborn admission (Newborn = 1).
CREATE TABLE REF_PointOfOrigin (PointOfOrigin VARCHAR(1) PRIMARY KEY, Description VARCHAR(120), Newborn BIT NOT NULL);
INSERT INTO REF_PointOfOrigin VALUES ('1', 'Non-health care facility point of origin', 0),
  ('2', 'Clinic or physician''s office', 0), ('4', 'Transfer from a hospital (different facility)', 0),
  ('5', 'Born inside this hospital', 1), ('6', 'Born outside of this hospital', 1),
  ('8', 'Court/law enforcement', 0), ('9', 'Information not available', 0),
  ('E', 'Transfer from ambulatory surgery center', 0);

CREATE TABLE REF_DischargeStatus (DischargeStatusID VARCHAR(2) PRIMARY KEY, Description VARCHAR(160), DischargeStatusGroup VARCHAR(30));
INSERT INTO REF_DischargeStatus VALUES ('01', 'Discharged to home or self care (routine discharge)', 'Home'),
  ('02', 'Discharged/transferred to a short-term general hospital for inpatient care', 'Transfer'),
  ('03', 'Discharged/transferred to a skilled nursing facility (SNF) with Medicare certification', 'Transfer'),
  ('06', 'Discharged/transferred to home under care of an organized home health service organization', 'Home'),
  ('07', 'Left against medical advice or discontinued care', 'Left against medical advice'),
  ('20', 'Expired', 'Expired'), ('30', 'Still patient', 'Still patient');

CREATE TABLE REF_Gender (GenderID VARCHAR(1) PRIMARY KEY, GenderDescription VARCHAR(20));
INSERT INTO REF_Gender VALUES ('F', 'Female'), ('M', 'Male'), ('U', 'Unknown');

-- The patient marital status codes of the UB-92
CREATE TABLE REF_MaritalStatus (MaritalStatus VARCHAR(1) PRIMARY KEY, Description VARCHAR(30));
INSERT INTO REF_MaritalStatus VALUES ('D', 'Divorced'), ('M', 'Married'), ('P', 'Life partner'),
  ('S', 'Single'), ('U', 'Unknown'), ('W', 'Widowed'), ('X', 'Legally separated');

-- ASC X12 race or ethnicity codes
CREATE TABLE REF_Race (RaceID VARCHAR(1) PRIMARY KEY, Description VARCHAR(40));
INSERT INTO REF_Race VALUES ('7', 'Not provided'), ('A', 'Asian or Pacific Islander'), ('B', 'Black'),
  ('C', 'Caucasian'), ('E', 'Other race or ethnicity'), ('H', 'Hispanic'), ('I', 'American Indian or Alaskan Native');

-- NCHS urban-rural classification scheme for counties (2013)
CREATE TABLE CountyGroups (CountyGroupID INT PRIMARY KEY, CountyGroup VARCHAR(40));
INSERT INTO CountyGroups VALUES (1, 'Large central metro'), (2, 'Large fringe metro'), (3, 'Medium metro'),
  (4, 'Small metro'), (5, 'Micropolitan'), (6, 'Noncore');

-- ICD-9-CM diagnoses, valid from Low through High (ICD-9-CM ended 2015-09-30)
CREATE TABLE refDiagnosisCodes (DiagnosisCode VARCHAR(6) PRIMARY KEY, DiagnosisCodeFull VARCHAR(7),
  ShortDescription VARCHAR(30), LongDescription VARCHAR(250), Low DATETIME, High DATETIME);
INSERT INTO refDiagnosisCodes VALUES
  ('03812', '038.12', 'MRSA septicemia', 'Methicillin resistant Staphylococcus aureus septicemia', '2008-10-01', '2015-09-30'),
  ('25000', '250.00', 'DMII wo cmp nt st uncntr', 'Diabetes mellitus without mention of complication, type II or unspecified type, not stated as uncontrolled', '1979-01-01', '2015-09-30'),
  ('4019', '401.9', 'Hypertension NOS', 'Unspecified essential hypertension', '1979-01-01', '2015-09-30'),
  ('4280', '428.0', 'CHF NOS', 'Congestive heart failure, unspecified', '1979-01-01', '2015-09-30'),
  ('486', '486', 'Pneumonia, organism NOS', 'Pneumonia, organism unspecified', '1979-01-01', '2015-09-30'),
  ('650', '650', 'Normal delivery', 'Normal delivery', '1979-01-01', '2015-09-30'),
  ('99591', '995.91', 'Sepsis', 'Sepsis', '2002-10-01', '2015-09-30'),
  ('V3000', 'V30.00', 'Single lb in-hosp w/o cs', 'Single liveborn, born in hospital, delivered without mention of cesarean section', '1979-01-01', '2015-09-30');

-- ICD-10-CM diagnoses; IsValid 0 marks a category header, not a billable code. OrderNumber is the
-- codes' order in this table.
CREATE TABLE refDiagnosisCodesICD10 (OrderNumber INT PRIMARY KEY, DiagnosisCode VARCHAR(8), IsValid BIT NOT NULL,
  ShortDescription VARCHAR(60), LongDescription VARCHAR(250), Low DATETIME, High DATETIME);
INSERT INTO refDiagnosisCodesICD10 VALUES
  (1, 'A41.9', 1, 'Sepsis, unspecified organism', 'Sepsis, unspecified organism', '2015-10-01', '9999-12-31'),
  (2, 'E11', 0, 'Type 2 diabetes mellitus', 'Type 2 diabetes mellitus', '2015-10-01', '9999-12-31'),
  (3, 'E11.9', 1, 'Type 2 diabetes mellitus without complications', 'Type 2 diabetes mellitus without complications', '2015-10-01', '9999-12-31'),
  (4, 'I10', 1, 'Essential (primary) hypertension', 'Essential (primary) hypertension', '2015-10-01', '9999-12-31'),
  (5, 'I50.9', 1, 'Heart failure, unspecified', 'Heart failure, unspecified', '2015-10-01', '9999-12-31'),
  (6, 'J18.9', 1, 'Pneumonia, unspecified organism', 'Pneumonia, unspecified organism', '2015-10-01', '9999-12-31'),
  (7, 'O80', 1, 'Encounter for full-term uncomplicated delivery', 'Encounter for full-term uncomplicated delivery', '2015-10-01', '9999-12-31'),
  (8, 'Z37.0', 1, 'Single live birth', 'Single live birth', '2015-10-01', '9999-12-31'),
  (9, 'Z38.00', 1, 'Single liveborn infant, delivered vaginally', 'Single liveborn infant, delivered vaginally', '2015-10-01', '9999-12-31');

-- ICD-9-CM chapters
CREATE TABLE REF_DiagnosisCategories (DiagCat SMALLINT PRIMARY KEY, DiagCategoryDescription VARCHAR(120),
  LowerRange VARCHAR(4), UpperRange VARCHAR(4));
INSERT INTO REF_DiagnosisCategories VALUES (1, 'Infectious and parasitic diseases', '001', '139'),
  (2, 'Neoplasms', '140', '239'),
  (3, 'Endocrine, nutritional and metabolic diseases, and immunity disorders', '240', '279'),
  (4, 'Diseases of the blood and blood-forming organs', '280', '289'),
  (7, 'Diseases of the circulatory system', '390', '459'),
  (8, 'Diseases of the respiratory system', '460', '519'),
  (11, 'Complications of pregnancy, childbirth, and the puerperium', '630', '679'),
  (17, 'Injury and poisoning', '800', '999');

-- ICD-10-CM chapters
CREATE TABLE REF_DiagnosisCategories10 (DiagCat SMALLINT PRIMARY KEY, DiagCategoryDescription VARCHAR(120),
  LowerRange VARCHAR(4), UpperRange VARCHAR(4));
INSERT INTO REF_DiagnosisCategories10 VALUES (1, 'Certain infectious and parasitic diseases', 'A00', 'B99'),
  (2, 'Neoplasms', 'C00', 'D49'),
  (4, 'Endocrine, nutritional and metabolic diseases', 'E00', 'E89'),
  (9, 'Diseases of the circulatory system', 'I00', 'I99'),
  (10, 'Diseases of the respiratory system', 'J00', 'J99'),
  (15, 'Pregnancy, childbirth and the puerperium', 'O00', 'O9A'),
  (21, 'Factors influencing health status and contact with health services', 'Z00', 'Z99');

CREATE TABLE States (StateAbbrev VARCHAR(2) PRIMARY KEY, StateName VARCHAR(30));
INSERT INTO States VALUES ('AZ', 'Arizona'), ('CA', 'California'), ('FL', 'Florida'), ('NY', 'New York'),
  ('OK', 'Oklahoma'), ('TX', 'Texas');

-- ASC X12 claim filing indicator codes
CREATE TABLE REF_PayerCode (PayerCodeID VARCHAR(2) PRIMARY KEY, PayerName VARCHAR(30), Description VARCHAR(60));
INSERT INTO REF_PayerCode VALUES ('09', 'Self-pay', 'Self-pay'), ('BL', 'Commercial', 'Blue Cross/Blue Shield'),
  ('CI', 'Commercial', 'Commercial insurance company'), ('HM', 'Managed care', 'Health maintenance organization'),
  ('MA', 'Medicare', 'Medicare Part A'), ('MB', 'Medicare', 'Medicare Part B'), ('MC', 'Medicaid', 'Medicaid'),
  ('WC', 'Workers'' compensation', 'Workers'' compensation health claim');

-- ASC X12 individual relationship codes
CREATE TABLE REF_Relationships (RelationshipID VARCHAR(2) PRIMARY KEY, Description VARCHAR(30));
INSERT INTO REF_Relationships VALUES ('01', 'Spouse'), ('18', 'Self'), ('19', 'Child'), ('20', 'Employee'),
  ('21', 'Unknown'), ('53', 'Life partner'), ('G8', 'Other relationship');

-- Enhanced ambulatory patient groups
CREATE TABLE EAPGInfo (EAPG VARCHAR(3) PRIMARY KEY, EAPGName VARCHAR(80), CategoryName VARCHAR(40));
INSERT INTO EAPGInfo VALUES ('001', 'Photochemotherapy', 'Significant procedure'),
  ('002', 'Superficial needle biopsy and aspiration', 'Significant procedure'),
  ('005', 'Nail procedures', 'Significant procedure');

-- MS-DRGs
CREATE TABLE DRGInfo (DRG VARCHAR(3) PRIMARY KEY, MDC VARCHAR(2), DRGType VARCHAR(4), Description VARCHAR(120));
INSERT INTO DRGInfo VALUES ('193', '04', 'MED', 'Simple pneumonia and pleurisy with MCC'),
  ('291', '05', 'MED', 'Heart failure and shock with MCC'),
  ('292', '05', 'MED', 'Heart failure and shock with CC'),
  ('470', '08', 'SURG', 'Major joint replacement or reattachment of lower extremity without MCC'),
  ('795', '15', 'MED', 'Normal newborn'),
  ('871', '18', 'MED', 'Septicemia or severe sepsis without MV >96 hours with MCC');

-- APR-DRGs
CREATE TABLE REF_APRDRG (APRDRGID VARCHAR(3) PRIMARY KEY, MDC VARCHAR(2), Description VARCHAR(120));
INSERT INTO REF_APRDRG VALUES ('139', '04', 'Other pneumonia'), ('194', '05', 'Heart failure'),
  ('302', '08', 'Knee joint replacement'), ('560', '14', 'Vaginal delivery'),
  ('640', '15', 'Neonate birthwt >2499g, normal newborn or neonate w other problem'),
  ('720', '18', 'Septicemia & disseminated infections');

-- Entry fields by UB-04 form locator (FieldID) and PatientVisit column (FieldName)
CREATE TABLE REF_TextFieldDefinitions (FieldID SMALLINT PRIMARY KEY, FieldName VARCHAR(40), Description VARCHAR(60));
INSERT INTO REF_TextFieldDefinitions VALUES (4, 'BillType', 'Type of bill'), (11, 'Gender', 'Patient sex'),
  (13, 'AdmissionHour', 'Admission hour'), (14, 'AdmissionType', 'Priority (type) of admission or visit'),
  (15, 'ReferralSource', 'Point of origin for admission or visit'), (16, 'DischargeHour', 'Discharge hour'),
  (17, 'DischargeStatus', 'Patient discharge status'), (29, 'AccidentState', 'Accident state'),
  (69, 'AdmitDiag', 'Admitting diagnosis code');

-- Codes exempt from present-on-admission reporting
CREATE TABLE refPOAExemptDiags (POAExemptDiag VARCHAR(6) PRIMARY KEY);
INSERT INTO refPOAExemptDiags VALUES ('650'), ('V270'), ('V3000');

CREATE TABLE refPOAExemptDiagICD10 (DiagOrder INT PRIMARY KEY, Diag VARCHAR(8));
INSERT INTO refPOAExemptDiagICD10 VALUES (1, 'O80'), (2, 'Z37.0'), (3, 'Z38.00');

-- ISO 3166-1 country codes
CREATE TABLE REF_CountryCodes (CountryCode3 VARCHAR(3) PRIMARY KEY, CountryCode2 VARCHAR(2), CountryName VARCHAR(60));
INSERT INTO REF_CountryCodes VALUES ('CAN', 'CA', 'Canada'), ('DEU', 'DE', 'Germany'), ('MEX', 'MX', 'Mexico'),
  ('GBR', 'GB', 'United Kingdom'), ('USA', 'US', 'United States');

-- UB-04 revenue codes: category (first three digits), subcategory (last digit), the whole code
CREATE TABLE REF_RevenueCodeSubCategory (RevenueCode VARCHAR(3), RevenueCodeSubC VARCHAR(1), Combined VARCHAR(4) PRIMARY KEY,
  Abbreviation VARCHAR(20), Description VARCHAR(80));
INSERT INTO REF_RevenueCodeSubCategory VALUES
  ('012', '0', '0120', 'ROOM-BOARD/SEMI', 'Room & board - semi-private two beds, general classification'),
  ('012', '1', '0121', 'MED-SUR-GY/2BED', 'Room & board - semi-private two beds, medical/surgical/gyn'),
  ('025', '0', '0250', 'PHARMACY', 'Pharmacy, general classification'),
  ('030', '0', '0300', 'LABORATORY', 'Laboratory, general classification'),
  ('030', '1', '0301', 'LAB/CHEMISTRY', 'Laboratory, chemistry'),
  ('032', '0', '0320', 'DX X-RAY', 'Radiology - diagnostic, general classification'),
  ('036', '0', '0360', 'OR SERVICES', 'Operating room services, general classification'),
  ('045', '0', '0450', 'EMERG ROOM', 'Emergency room, general classification');

-- ICD-9-CM procedures
CREATE TABLE refProcedureCodes (ProcedureCode VARCHAR(4) PRIMARY KEY, ProcedureCodeFull VARCHAR(5),
  ShortDescription VARCHAR(30), LongDescription VARCHAR(250), Low DATETIME, High DATETIME);
INSERT INTO refProcedureCodes VALUES ('4709', '47.09', 'Other appendectomy', 'Other appendectomy', '1979-01-01', '2015-09-30'),
  ('741', '74.1', 'Low cervical c-section', 'Low cervical cesarean section', '1979-01-01', '2015-09-30'),
  ('8151', '81.51', 'Total hip replacement', 'Total hip replacement', '1979-01-01', '2015-09-30'),
  ('8154', '81.54', 'Total knee replacement', 'Total knee replacement', '1979-01-01', '2015-09-30'),
  ('9904', '99.04', 'Packed cell transfusion', 'Transfusion of packed cells', '1979-01-01', '2015-09-30');

-- ICD-10-PCS procedures
CREATE TABLE refProcedureCodesICD10 (OrderNumber INT PRIMARY KEY, ProcedureCode VARCHAR(7), IsValid BIT NOT NULL,
  ShortDescription VARCHAR(60), LongDescription VARCHAR(250), Low DATETIME, High DATETIME);
INSERT INTO refProcedureCodesICD10 VALUES
  (1, '0DTJ4ZZ', 1, 'Resection of Appendix, Perc Endo Approach', 'Resection of Appendix, Percutaneous Endoscopic Approach', '2015-10-01', '9999-12-31'),
  (2, '0FT44ZZ', 1, 'Resection of Gallbladder, Perc Endo Approach', 'Resection of Gallbladder, Percutaneous Endoscopic Approach', '2015-10-01', '9999-12-31'),
  (3, '10D00Z1', 1, 'Extraction of POC, Low, Open Approach', 'Extraction of Products of Conception, Low, Open Approach', '2015-10-01', '9999-12-31'),
  (4, '30233N1', 1, 'Transfuse Nonaut Red Blood Cells in Periph Vein, Perc', 'Transfusion of Nonautologous Red Blood Cells into Peripheral Vein, Percutaneous Approach', '2015-10-01', '9999-12-31'),
  (5, '5A1955Z', 1, 'Respiratory Ventilation, Greater than 96 Consecutive Hours', 'Respiratory Ventilation, Greater than 96 Consecutive Hours', '2015-10-01', '9999-12-31');
