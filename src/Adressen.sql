-- Schema of Adressen.mdb: the tables and columns the program reads. Grids that format columns by
-- position rely on the column order given here (see ModSprache's caption tables). The customer
-- fields that the search compares ignore case, as text does in Access.
CREATE TABLE KUNDENSTAMM (
  KundenNr TEXT COLLATE NOCASE, ANREDE TEXT COLLATE NOCASE, VORNAME TEXT COLLATE NOCASE,
  Firma TEXT COLLATE NOCASE, Zusatz_1 TEXT COLLATE NOCASE, Zusatz_2 TEXT COLLATE NOCASE,
  Strasse TEXT COLLATE NOCASE, Plz TEXT COLLATE NOCASE, Ort TEXT COLLATE NOCASE,
  Land TEXT COLLATE NOCASE, LKUERZEL TEXT COLLATE NOCASE, Telefon TEXT COLLATE NOCASE,
  Telefax TEXT COLLATE NOCASE, EMAIL TEXT COLLATE NOCASE, INTERNET TEXT COLLATE NOCASE,
  BRANCHE TEXT COLLATE NOCASE, ID INTEGER PRIMARY KEY, Verkaufsgebiet TEXT COLLATE NOCASE,
  Vorlage_Kw TEXT COLLATE NOCASE, AUSBLENDEN BOOLEAN NOT NULL DEFAULT 0, KDID INTEGER
);

CREATE TABLE KUNDENFILTER (
  Feldname TEXT, Text_de TEXT, Text_en TEXT, ANZEIGEN BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE ANSPRECHPARTNER (
  ANREDE TEXT, VORNAME TEXT, NAME TEXT, ABTEILUNG TEXT, VERANTWORTLICH TEXT, Telefon TEXT,
  Fax TEXT, EMail TEXT, BRIEFANREDE TEXT, LBesuchAm DATETIME, Bemerkung TEXT, KDID INTEGER,
  ID INTEGER PRIMARY KEY
);

CREATE TABLE KUNDENINFO (
  Kategorie TEXT, Erstellt_Am DATETIME, Erstellt_Von TEXT, Info_Text TEXT, KDID INTEGER,
  ID INTEGER PRIMARY KEY
);

CREATE TABLE VERFOLGKOPF (
  AnfAm DATETIME, AnfNr TEXT, ANGAM DATETIME, ANGNR TEXT, ANGWERT DOUBLE, AUFAM DATETIME,
  AUFNR TEXT, AUFWERT DOUBLE, UNSERZEICHEN TEXT, VKKUERZEL TEXT, WAEHRUNGSNAME TEXT,
  VERFOLGID INTEGER PRIMARY KEY, KDID INTEGER, Adr_Name TEXT, Adr_Strasse TEXT,
  Adr_Ortszeile TEXT, Ans_Ansprechpartner TEXT, Ans_Abteilung TEXT, LAdrName TEXT,
  LAdrStrasse TEXT, LAdrOrtszeile TEXT, AufAdrName TEXT, AufAdrStrasse TEXT, AufAdrOrt TEXT
);

CREATE TABLE POSANGEBOT (
  Pos TEXT, Bezeichnung TEXT, Artikelnummer TEXT, Menge DOUBLE, EPreis DOUBLE, Rabatt DOUBLE,
  GPreis DOUBLE, Einheit TEXT, Artikelzusatztext TEXT, Warengruppe TEXT, KDID INTEGER,
  VerfolgId INTEGER, PosID INTEGER PRIMARY KEY, GeaendertAm DATETIME
);

CREATE TABLE POSAUFTRAG (
  Pos TEXT, Bezeichnung TEXT, Artikelnummer TEXT, Menge DOUBLE, EPreis DOUBLE, Rabatt DOUBLE,
  GPreis DOUBLE, Einheit TEXT, Artikelzusatztext TEXT, Warengruppe TEXT, KDID INTEGER,
  VerfolgId INTEGER, PosID INTEGER PRIMARY KEY, GeaendertAm DATETIME
);

CREATE TABLE Warengruppe (
  WG TEXT, Text_de TEXT, Text_en TEXT, ANZEIGEN BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE Position_Intern (
  InternerBestCode TEXT, TatsMenge DOUBLE, ExternerBestCode TEXT, KdId INTEGER, AnsId INTEGER,
  KalkulationsID INTEGER, ArtikelID INTEGER, VerfolgId INTEGER, StuecklistenID INTEGER,
  PosId INTEGER PRIMARY KEY
);

-- The search fields that the customer search offers.
INSERT INTO KUNDENFILTER (Feldname, Text_de, Text_en) VALUES
  ('KundenNr', 'Kundennr.', 'Customer no.'), ('ANREDE', 'Anrede.', 'Title.'),
  ('Firma', 'Firma.', 'Company'), ('Zusatz_1', 'Zusatz 1.', 'Company add. 1'),
  ('Zusatz_2', 'Zusatz 2.', 'Company add. 2'), ('Strasse', 'Strasse.', 'Street'),
  ('Plz', 'Plz.', 'Zip-Code'), ('Ort', 'Ort.', 'Location'), ('Land', 'Land.', 'Country'),
  ('LKUERZEL', 'L.-Kürzel', 'Country code'), ('Telefon', 'Telefon', 'Phone'),
  ('Telefax', 'Telefax', 'Fax'), ('EMAIL', 'E-Mail', 'E-Mail'), ('INTERNET', 'Internet', 'Internet'),
  ('BRANCHE', 'Branche', 'Industry sector'), ('Verkaufsgebiet', 'Verkaufsgebiet', 'Sales area'),
  ('Vorlage_Kw', 'Bitte Kunde Kontaktieren (in KW)', 'Please, contact customer in Week');
