-- The database CSMMDB: its tables, saved queries and first rows. The database stand-in in stubs/
-- makes the file that constr names from this text where none exists yet.
CREATE TABLE CompanyMaster (CompanyMailingName Text);
INSERT INTO CompanyMaster VALUES ('Cable TV Subscription');

-- One user to log in with: admin, password admin (kept as GetHMACSHA256 with commonenckey).
CREATE TABLE Users (UserName Text PRIMARY KEY, Password Text);
INSERT INTO Users VALUES ('admin', '6bc84c6c8992298a1552ad6ce6d5020201a4c3edb0161d51760c5c876c4b5b8d');

CREATE TABLE Staff_Details (Staff_Id Integer PRIMARY KEY, Staff_Name Text, Sex Text, Martial_Status Text,
  Qualification Text, Guardian_name Text, Add1 Text, Add2 Text, City Text, Pincode Text, Conduct_No Text,
  IsActive Number);
-- AreaNo is the area's number under the name that the delete and the customers use.
CREATE TABLE AreaDetails (AreaCode Integer PRIMARY KEY, AreaName Text, Staff_Id Number, AreaNo Integer AS (AreaCode));
CREATE TABLE PartyDetails (PartyUniqueId Integer PRIMARY KEY, PartyId Number, AreaNo Number, PartyName Text,
  MonthlyCharges Double, DepositCollected Double, OpeningBalance Double DEFAULT 0);
CREATE TABLE tblCabCon (ConnectionId Integer PRIMARY KEY AUTOINCREMENT, PartyUniqueId Number, ConDate DateTime, ConType Text);
CREATE TABLE CMonSubs (PartyUniqueId Number, ColMonth DateTime, Subscription Double);
CREATE TABLE CMCollection (CollId Integer PRIMARY KEY AUTOINCREMENT, PartyUniqueId Number, ColType Text,
  ColDate DateTime, ColAmount Double, SubsMonth Text);
CREATE TABLE ExpType (TypeOfExp Text PRIMARY KEY);
CREATE TABLE Expenses (ExId Integer PRIMARY KEY AUTOINCREMENT, ExDate DateTime, SNo Number, BillDet Text, Amt Double, Descp Text);

-- Work tables of the reports, which drop and create them again on every run.
CREATE TABLE CLP (AreaCode Number);
CREATE TABLE TBLREP (Coumlid Number);
CREATE TABLE OPTBLREP (Coumlid Number);
CREATE TABLE CTmpBal (PartyUniqueId Number, PartyId Number, AreaNo Number, AreaName Text, PartyName Text,
  OpBalance Double, AddSubs Double);

-- Saved queries, run by name.
CREATE TABLE MSysQueries (Name Text PRIMARY KEY, SQL Text);
-- For the incharge's areas: each customer's balance before the From date and its charges of the period.
INSERT INTO MSysQueries VALUES ('GetOPBalReport', 'PARAMETERS @StaffID, @DF, @DT;
INSERT INTO CTmpBal (PartyUniqueId, PartyId, AreaNo, AreaName, PartyName, OpBalance, AddSubs)
SELECT a.PartyUniqueId, a.PartyId, a.AreaNo, b.AreaName, a.PartyName,
  ifnull(a.OpeningBalance, 0)
  + ifnull((SELECT sum(Subscription) FROM CMonSubs WHERE PartyUniqueId = a.PartyUniqueId AND ColMonth < @DF), 0)
  - ifnull((SELECT sum(ColAmount) FROM CMCollection WHERE PartyUniqueId = a.PartyUniqueId AND ColDate < @DF), 0),
  ifnull((SELECT sum(Subscription) FROM CMonSubs WHERE PartyUniqueId = a.PartyUniqueId AND ColMonth >= @DF AND ColMonth <= @DT), 0)
FROM PartyDetails a, AreaDetails b WHERE b.AreaCode = a.AreaNo AND b.Staff_Id = @StaffID');
-- Each customer with its area and its newest connection status.
INSERT INTO MSysQueries VALUES ('PreparePartyList', 'SELECT a.PartyUniqueId, a.PartyId, a.PartyName, a.AreaNo, b.AreaName,
  a.MonthlyCharges, (SELECT ConType FROM tblCabCon WHERE PartyUniqueId = a.PartyUniqueId ORDER BY ConnectionId DESC LIMIT 1) AS ConType
FROM PartyDetails a, AreaDetails b WHERE b.AreaCode = a.AreaNo ORDER BY a.AreaNo, a.PartyId');
