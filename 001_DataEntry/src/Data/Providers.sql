-- providers.dat: the providers (added or updated by importing a provider file) and the one key
-- profile that Form2.ExportFile encrypts every export for. Its public key was made once with
-- PriroVex's KeyPair.GenerateKeyPair; its private key is held by the recipient, not shipped here.
CREATE TABLE Providers (ProviderID SMALLINT PRIMARY KEY, LongName VARCHAR, Inpatient BIT,
  Outpatient BIT, [ASC] BIT, InFileName VARCHAR, Address VARCHAR, City VARCHAR, State VARCHAR,
  ZipCode VARCHAR, FedTaxIDSub VARCHAR, FedTaxID VARCHAR, NationalProviderID VARCHAR,
  DataEntryKeyRecID GUID, PublicKey TEXT, PrivateKey TEXT);
CREATE TABLE Profiles (RecID GUID PRIMARY KEY, FName VARCHAR(50), LName VARCHAR(50),
  Organization VARCHAR(100), Title VARCHAR(50), Phone VARCHAR(50), Email VARCHAR(100),
  Gender SMALLINT, KeyDate DATETIME, ModifiedDate DATETIME, IsPrivate BIT, [Public] TEXT,
  [Private] TEXT);
INSERT INTO Profiles VALUES ('e8e996ce-ccd7-45e2-baa3-fd5047caf9f2', 'Data', 'Recipient',
  'UB04 Data Entry', 'Recipient', '', '', 0, '2026-12-15 00:00:00', '2026-12-15 00:00:00', 0,
  'BgIAAACkAABSU0ExAAgAAAEAAQDlDCeARJstqyTBggCIwhMBY4Mvc4PkoA0d3TaoHafj/Iuk1FTi9K3MJkdZBScz16gG98XQuhmin/X6kmV1qslcLrkze9z9MBZLJdcJ4zzX3MvNxYkHa+3DGsDekn3ytOnLDV7VgjSedTBQTMF6NKyHVfuzgMXaIbVZp/SRhSobnG3lqwYTjoSeL+2NgQEnTA4k0H+Og9cFDfBT907SHk+DwpjvKCJU3SifKT7wdxjMOjTOJYZ8O5GtJFleCig8Ou0/Ud6eHZug9KDn9R39zyW5SU4M6AVinw3JS51DLP266iIIIVfxXylTHAw44ujxlNyK++4NZSUrQqm/3NS7AQLC',
  NULL);
