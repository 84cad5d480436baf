-- The tables and columns of the host's database that Form1 reads and writes, on the MariaDB that
-- stands in for it. Ids, and the Journal columns that Form1 fills with names, are text.
CREATE TABLE IF NOT EXISTS Users (Username VARCHAR(100) PRIMARY KEY, ShortUser VARCHAR(20), Suspended BOOLEAN NULL);
CREATE TABLE IF NOT EXISTS Settings (SettingsId VARCHAR(40) PRIMARY KEY, Id INT, Username VARCHAR(100), StrValue1 VARCHAR(255));
CREATE TABLE IF NOT EXISTS Companies (CompanyId VARCHAR(40) PRIMARY KEY, CompanyName VARCHAR(255), Owner VARCHAR(100), RegDate DATETIME);
CREATE TABLE IF NOT EXISTS Contacts (ContactId VARCHAR(40) PRIMARY KEY, Descriptor INT, Type VARCHAR(50), DisplayName VARCHAR(255),
  LastName VARCHAR(100), JobTitle VARCHAR(100), Company VARCHAR(255), ContactStatus VARCHAR(50), Username VARCHAR(100), RegDate DATETIME);
CREATE TABLE IF NOT EXISTS DiaryTable (ContactId VARCHAR(40), Username VARCHAR(100), Icon INT, Type INT, Subject VARCHAR(255), ItemDate DATETIME);
CREATE TABLE IF NOT EXISTS LogItems (ItemId VARCHAR(40), ShortUser VARCHAR(20), Icon INT, Type INT, Tag INT, Subject VARCHAR(255), LogDate DATETIME);
CREATE TABLE IF NOT EXISTS Vacancies (JobNumber VARCHAR(40) PRIMARY KEY, Company VARCHAR(255), JobTitle VARCHAR(100), DisplayName VARCHAR(255),
  Username VARCHAR(100), RegDate DATETIME);
CREATE TABLE IF NOT EXISTS Journal (Event INT, Type VARCHAR(255), Name VARCHAR(255), EntityId VARCHAR(255), Text VARCHAR(255),
  Username VARCHAR(100), EventDate DATETIME);
CREATE TABLE IF NOT EXISTS CandidatesList2 (JobNumber VARCHAR(40), CVSent VARCHAR(5), DateCVSent DATETIME);
CREATE TABLE IF NOT EXISTS Interviews (InterviewId VARCHAR(40) PRIMARY KEY, Company VARCHAR(255), Job VARCHAR(255), ClientName VARCHAR(255),
  CandidateName VARCHAR(255), IsFinalInterview BOOLEAN, Username VARCHAR(100), InterviewDate DATETIME);
CREATE TABLE IF NOT EXISTS Placements (PlacementId VARCHAR(40) PRIMARY KEY, VacancyId VARCHAR(40), Company VARCHAR(255), Position VARCHAR(100),
  DisplayName VARCHAR(255), ClientName VARCHAR(255), Username VARCHAR(100), DatePlaced DATETIME, StartDate DATETIME);
