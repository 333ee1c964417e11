-- Rows the import needs in the new HIEB database besides its seed: the forest office, enterprise,
-- state and the names the old species, grade, unit and diameter type numbers map to.
INSERT INTO Def1Staat(StaatNr,IDStaat,Germ,Standard) VALUES (71,'DX','Staat 71',0);
INSERT INTO Def1Forstamt(IDHerkunft,IDBL,IDForstamt,IDStaat,ForstamtName) VALUES (71,7,'71','DX','Forstamt 71');
INSERT INTO Def1ForstBetrieb(IDFBNummer,IDHerkunft,FB_Name) VALUES (7101,71,'Betrieb 7101');
INSERT INTO Def1BaZuordnung(IDBa,Germ) VALUES (71,'Lärche 7.1');
INSERT INTO Def1Gueteklassen(IDGuete,Guete) VALUES (72,'B 7.1'),(73,'C 7.1');
INSERT INTO DefM6EinheitStueck(IDEHStueck,Germ) VALUES (71,'Festmeter 7.1');
INSERT INTO DefM5DurchmesserArt(IDDMArt,Germ) VALUES (7,'Zopf 7.1');
