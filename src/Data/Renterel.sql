-- The program's database: every table and column that its SQL names, with a few starting rows.
-- The build makes Renterel.mdb beside the exe from this file when that file is absent.
CREATE TABLE tblManuy (ManuyId INTEGER PRIMARY KEY AUTOINCREMENT, HDate DATETIME, Fname TEXT, Lname TEXT,
  Address TEXT, City TEXT, Ezor TEXT, Tel TEXT, Email TEXT, Gova TEXT, Bdate DATETIME, HebrewBdate TEXT, Gil INTEGER,
  GenderId INTEGER, MishpachtiId INTEGER, Yeladim BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0, YeladimNum TEXT,
  YeladimGarimEim TEXT, Meashen BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Army BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0, YeladimPratim TEXT, Kalkali TEXT, Eisuk TEXT,
  MotzaId INTEGER, SafaId INTEGER, DatId INTEGER, HaskalaId INTEGER, EyesId INTEGER, HairTypeId INTEGER,
  HairColorId INTEGER, GufId INTEGER, EifoGar TEXT, LaavorMakom BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  RishayonNehiga BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0, Barie BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  BariePerut TEXT, Offi TEXT, Hobbies TEXT, AboutYou TEXT, picMain TEXT, pic1 TEXT, pic2 TEXT, pic3 TEXT, pic4 TEXT,
  pic5 TEXT, pic6 TEXT, pic7 TEXT, pic8 TEXT, pic9 TEXT, pic10 TEXT, Paeil BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  MegilW INTEGER, AdGilW INTEGER, MishpachtiIdW INTEGER, MotzaIdW INTEGER, SafaIdW INTEGER, DatIdW INTEGER,
  HaskalaIdW INTEGER, GufIdW INTEGER, RemarkW TEXT);
CREATE TABLE tblGender (GenderId INTEGER PRIMARY KEY AUTOINCREMENT, Gender TEXT);
CREATE TABLE tblMishpachti (MishpachtiId INTEGER PRIMARY KEY AUTOINCREMENT, Mishpachti TEXT);
CREATE TABLE tblMotza (MotzaId INTEGER PRIMARY KEY AUTOINCREMENT, Motza TEXT);
CREATE TABLE tblSafa (SafaId INTEGER PRIMARY KEY AUTOINCREMENT, Safa TEXT);
CREATE TABLE tblDat (DatId INTEGER PRIMARY KEY AUTOINCREMENT, Dat TEXT);
CREATE TABLE tblHaskala (HaskalaId INTEGER PRIMARY KEY AUTOINCREMENT, Haskala TEXT);
CREATE TABLE tblGuf (GufId INTEGER PRIMARY KEY AUTOINCREMENT, Guf TEXT);
CREATE TABLE tblEyes (EyesId INTEGER PRIMARY KEY AUTOINCREMENT, Eyes TEXT);
CREATE TABLE tblHairColor (HairColorId INTEGER PRIMARY KEY AUTOINCREMENT, HairColor TEXT);
CREATE TABLE tblHairType (HairTypeId INTEGER PRIMARY KEY AUTOINCREMENT, HairType TEXT);
CREATE TABLE tblCity (CityId INTEGER PRIMARY KEY AUTOINCREMENT, City TEXT);
CREATE TABLE tblBus (BusId INTEGER PRIMARY KEY AUTOINCREMENT, Shem TEXT, Ktovet TEXT, Eir TEXT, Mikud TEXT,
  Tel TEXT, Fax TEXT, Email TEXT, Logo TEXT, SadeText1 TEXT);
CREATE TABLE tblEntries (KnisaId INTEGER PRIMARY KEY AUTOINCREMENT, KDate DATETIME, KTime DATETIME, SgiraTime DATETIME);
CREATE TABLE tblTizkoret (TizkoretId INTEGER PRIMARY KEY AUTOINCREMENT, TDate DATETIME, TTime DATETIME,
  Butza BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0, Tizkoret TEXT);
CREATE TABLE tblPgishot (PgishaId INTEGER PRIMARY KEY AUTOINCREMENT, Pdate DATETIME, Ptime DATETIME,
  MaleManuyId INTEGER, MalePicMain TEXT, MaleFullName TEXT, MaleGil INTEGER, FemaleManuyId INTEGER,
  FemalePicMain TEXT, FemaleFullName TEXT, FemaleGil INTEGER, Address TEXT, City TEXT, PlaceName TEXT, Remark TEXT,
  Butza BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0, Sikum TEXT, MaleRemark TEXT, FemaleRemark TEXT);
CREATE TABLE tblSichot (SichaId INTEGER PRIMARY KEY AUTOINCREMENT, ManuyId INTEGER, Sdate DATETIME, Stime DATETIME,
  Sicha TEXT);

INSERT INTO tblGender (GenderId, Gender) VALUES (2, 'גבר'), (3, 'אשה');
INSERT INTO tblMishpachti (Mishpachti) VALUES ('לא משנה'), ('רווק/ה'), ('גרוש/ה'), ('אלמן/ה');
INSERT INTO tblMotza (Motza) VALUES ('לא משנה'), ('אשכנזי'), ('ספרדי'), ('תימני');
INSERT INTO tblSafa (Safa) VALUES ('לא משנה'), ('עברית'), ('אנגלית'), ('רוסית');
INSERT INTO tblDat (Dat) VALUES ('לא משנה'), ('חילוני'), ('מסורתי'), ('דתי');
INSERT INTO tblHaskala (Haskala) VALUES ('לא משנה'), ('תיכונית'), ('אקדמית');
INSERT INTO tblGuf (Guf) VALUES ('לא משנה'), ('רזה'), ('ממוצע'), ('מלא');
INSERT INTO tblEyes (Eyes) VALUES ('לא משנה'), ('חום'), ('כחול'), ('ירוק');
INSERT INTO tblHairColor (HairColor) VALUES ('לא משנה'), ('שחור'), ('חום'), ('בלונד');
INSERT INTO tblHairType (HairType) VALUES ('לא משנה'), ('חלק'), ('מתולתל'), ('גלי');
INSERT INTO tblCity (City) VALUES ('אשדוד'), ('ירושלים'), ('תל אביב'), ('חיפה');
INSERT INTO tblBus (Shem, Ktovet, Eir, Mikud, Tel, Fax, Email, Logo, SadeText1)
  VALUES ('', '', '', '', '', '', '', 'NoPic.jpg', '');
