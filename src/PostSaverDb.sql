-- The program's data file, PostSaverDb.mdb, in its plainest form: the build makes it beside the
-- program from this script when none is there, and keeps an existing one with the user's data.
CREATE TABLE tblMessage (MessageId INTEGER PRIMARY KEY AUTOINCREMENT, Subject TEXT, MessageBody TEXT, Kishur TEXT, KishurPic TEXT, KishurSeret TEXT, MilotMafteach TEXT);
CREATE TABLE tblEntries (KnisaId INTEGER PRIMARY KEY AUTOINCREMENT, TaarichKnisa DATETIME, ZmanPticha TEXT, ZmanSgira TEXT);
CREATE TABLE tblUser (UserId INTEGER PRIMARY KEY AUTOINCREMENT, ModoulType TEXT, RegStartDate DATETIME, RegEndDate DATETIME, HdSn TEXT, PasValid TEXT);
CREATE TABLE tblPasswordAdmin (PassRegId INTEGER PRIMARY KEY, Sisma TEXT);
CREATE TABLE tblPasswordAmi (PassRegId INTEGER PRIMARY KEY, Sisma TEXT, RegLocal TEXT);
-- A new Demo install: 30 days from the day the file is made, entry password 1234.
INSERT INTO tblUser (ModoulType, RegStartDate, RegEndDate, HdSn, PasValid)
    VALUES ('Demo', datetime('now', 'localtime', 'start of day'), datetime('now', 'localtime', 'start of day', '+30 days'), '', '1234');
INSERT INTO tblPasswordAdmin (PassRegId, Sisma) VALUES (49, ''), (50, '');
INSERT INTO tblPasswordAmi (PassRegId, Sisma, RegLocal) VALUES (50, '', '');
