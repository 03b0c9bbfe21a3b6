-- The Cryptor database that CryptorDataSet reads: key profiles, groups and the profiles in each
-- group. PriroVex is the table that ExportProfile reads on a server; it has the Profiles columns.
CREATE TABLE Profiles (RecID GUID PRIMARY KEY, FName VARCHAR(50), LName VARCHAR(50),
  Organization VARCHAR(100), Title VARCHAR(50), Phone VARCHAR(50), Email VARCHAR(100),
  Gender SMALLINT, KeyDate DATETIME, ModifiedDate DATETIME, IsPrivate BIT, [Public] TEXT,
  [Private] TEXT);
CREATE TABLE PriroVex (RecID GUID PRIMARY KEY, FName VARCHAR(50), LName VARCHAR(50),
  Organization VARCHAR(100), Title VARCHAR(50), Phone VARCHAR(50), Email VARCHAR(100),
  Gender SMALLINT, KeyDate DATETIME, ModifiedDate DATETIME, IsPrivate BIT, [Public] TEXT,
  [Private] TEXT);
CREATE TABLE Groups (GroupID GUID PRIMARY KEY, GroupName VARCHAR(50));
CREATE TABLE GroupProfiles (GroupProfileID GUID PRIMARY KEY, GroupID GUID, ProfileID GUID);
