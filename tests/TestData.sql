-- The tests' own rows, added to the shipped schema (Adressen.sql). Customers 1 and 7 are hidden.
INSERT INTO KUNDENSTAMM (ID,KundenNr,ANREDE,Firma,Zusatz_1,Strasse,Plz,Ort,Land,LKUERZEL,Telefon,EMAIL,INTERNET,BRANCHE,AUSBLENDEN,KDID) VALUES
 (1,'K-001','Firma','Aaron Versteckt','','Geheimweg 9','80331','München','Deutschland','D','089-333','x@hidden.test','www.hidden.test','Handel',1,101),
 (2,'K-002','Firma','Alpha Maschinenbau','Werk 2','Hauptstr. 1','10115','Berlin','Deutschland','D','030-111','info@alpha.test','www.alpha.test','Maschinenbau',0,102),
 (3,'K-003','Firma','Beta Chemie','','Ringweg 5','20095','Hamburg','Deutschland','D','040-222','info@beta.test','www.beta.test','Chemie',0,103),
 (4,'K-004','Firma','Gamma Foods','Ltd.','High St 7','SW1','London','England','GB','+44-20','info@gamma.test','www.gamma.test','Food',0,104),
 (5,'K-005','Firma','Delta O''Neil','','Oak Rd 3','12345','Dublin','Irland','IRL','+353','d@delta.test','www.delta.test','Handel',0,105),
 (6,'K-006','Firma','Epsilon Bau','','Am Markt 1','50667','Köln','Deutschland','D','0221-6','e@eps.test','www.eps.test','Bau',0,106),
 (7,'K-007','Firma','Zeta Versteckt','','Weg 7','50667','Köln','Deutschland','D','0221-7','z@zeta.test','www.zeta.test','Bau',1,107);
INSERT INTO KUNDENFILTER (Feldname,Text_de,Text_en,ANZEIGEN) VALUES ('KDID','KDID','Cust. int. ID',0);
INSERT INTO ANSPRECHPARTNER (ANREDE,VORNAME,NAME,ABTEILUNG,Telefon,Fax,EMail,BRIEFANREDE,KDID) VALUES
 ('Herr','Hans','Meier','Einkauf','030-1','030-2','meier@alpha.test','Sehr geehrter Herr Meier',2),
 ('Frau','Eva','Albers','Technik','030-3','030-4','albers@alpha.test','Sehr geehrte Frau Albers',2),
 ('Herr','Bob','Brown','Sales','+44-1','+44-2','bob@gamma.test','Dear Mr Brown',4);
INSERT INTO KUNDENINFO (Kategorie,Erstellt_Am,Erstellt_Von,Info_Text,KDID) VALUES
 ('Besuch','2024-03-01 00:00:00','HM','Interesse an Pumpen.',2),
 ('Anruf','2024-04-01 00:00:00','HM','Rückruf vereinbart.',2),
 ('Messe','2023-09-12 00:00:00','EA','Kontakt auf der Messe.',3);
-- Heads: 10 offer, 11 offer and order, 12 order (customer 2); 13, 16 (unknown currency), 17 (no amount, newest) offers (3);
-- 14 offer and order (4); 15 offer (hidden 1).
INSERT INTO VERFOLGKOPF (VERFOLGID,KDID,AnfAm,AnfNr,ANGAM,ANGNR,ANGWERT,AUFAM,AUFNR,AUFWERT,WAEHRUNGSNAME,Adr_Name,Adr_Strasse,Adr_Ortszeile,LAdrName,AufAdrName) VALUES
 (10,2,'2024-01-05 00:00:00','ANF-10','2024-01-10 00:00:00','ANG-10',1000,NULL,NULL,NULL,'EURO','Alpha','Hauptstr. 1','10115 Berlin',NULL,NULL),
 (11,2,'2024-02-05 00:00:00','ANF-11','2024-02-10 00:00:00','ANG-11',195.583,'2024-03-01 00:00:00','AUF-11',195.583,'DM','Alpha','Hauptstr. 1','10115 Berlin','Alpha Lager','Alpha'),
 (12,2,NULL,NULL,NULL,NULL,NULL,'2025-06-01 00:00:00','AUF-12',120,'US$',NULL,NULL,NULL,'Alpha US','Alpha US'),
 (13,3,'2024-05-05 00:00:00','ANF-13','2024-05-10 00:00:00','ANG-13',941.8,NULL,NULL,NULL,'DKK','Beta','Ringweg 5','20095 Hamburg',NULL,NULL),
 (14,4,NULL,NULL,'2025-02-10 00:00:00','ANG-14',240,'2025-03-01 00:00:00','AUF-14',240,'CAD','Gamma','High St 7','London','Gamma Depot','Gamma'),
 (15,1,NULL,NULL,'2025-02-10 00:00:00','ANG-15',50,NULL,NULL,NULL,'EURO','Aaron',NULL,NULL,NULL,NULL),
 (16,3,NULL,NULL,'2024-06-01 00:00:00','ANG-16',500,NULL,NULL,NULL,'CHF','Beta',NULL,NULL,NULL,NULL),
 (17,3,NULL,NULL,'2025-01-01 00:00:00','ANG-17',NULL,NULL,NULL,NULL,'EURO','Beta',NULL,NULL,NULL,NULL);
INSERT INTO POSANGEBOT (PosID,VerfolgId,KDID,Pos,Bezeichnung,Artikelnummer,Menge,EPreis,Rabatt,GPreis,Einheit,Warengruppe,GeaendertAm) VALUES
 (1,10,2,'001','Pumpe P100','P-100',2,300,0,600,'Stk','PU','2024-01-10 00:00:00'),
 (2,10,2,'002','Ventil V20','V-20',4,100,0,400,'Stk','VE','2024-01-10 00:00:00'),
 (3,11,2,'001','Pumpe P200','P-200',1,195.583,0,195.583,'Stk','PU','2024-02-10 00:00:00'),
 (4,13,3,'001','Dichtung D5','D-5',100,9.418,0,941.8,'Stk','O''K','2024-05-10 00:00:00'),
 (5,14,4,'001','Pumpe P100','P-100',1,240,0,240,'Stk','PU','2025-02-10 00:00:00');
INSERT INTO POSAUFTRAG (PosID,VerfolgId,KDID,Pos,Bezeichnung,Artikelnummer,Menge,EPreis,Rabatt,GPreis,Einheit,Warengruppe,GeaendertAm) VALUES
 (1,11,2,'001','Pumpe P200','P-200',1,195.583,0,195.583,'Stk','PU','2024-03-01 00:00:00'),
 (2,12,2,'001','Ventil V20','V-20',1,100,0,100,'Stk','VE','2025-06-01 00:00:00'),
 (3,12,2,'002','Dichtung D5','D-5',2,10,0,20,'Stk','DI','2025-06-01 00:00:00'),
 (4,14,4,'001','Pumpe P100','P-100',1,240,0,240,'Stk','PU','2025-03-01 00:00:00');
INSERT INTO Warengruppe (WG,Text_de,Text_en,ANZEIGEN) VALUES
 ('PU','Pumpen','Pumps',1),('VE','Ventile','Valves',1),('DI','Dichtungen','Seals',1),('XX','Alt','Old',0),('O''K','O''Brien Teile','O''Brien parts',1);
INSERT INTO Position_Intern (PosId,InternerBestCode,TatsMenge,ExternerBestCode,KdId,AnsId,KalkulationsID,ArtikelID,VerfolgId,StuecklistenID) VALUES
 (1,'INT-1',2,'0',2,0,0,7,10,0),(2,'INT-2',4,'0',2,0,0,8,10,0);
