-- Schema of Adressen.mdb: the tables and columns the program reads. Grids that format columns by
-- position rely on the column order given here (see ModSprache's caption tables).
CREATE TABLE KUNDENSTAMM (
  KundenNr TEXT, ANREDE TEXT, VORNAME TEXT, Firma TEXT, Zusatz_1 TEXT, Zusatz_2 TEXT,
  Strasse TEXT, Plz TEXT, Ort TEXT, Land TEXT, LKUERZEL TEXT, Telefon TEXT, Telefax TEXT,
  EMAIL TEXT, INTERNET TEXT, BRANCHE TEXT, ID INTEGER PRIMARY KEY, Verkaufsgebiet TEXT,
  Vorlage_Kw TEXT, AUSBLENDEN BOOLEAN NOT NULL DEFAULT 0, KDID INTEGER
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
