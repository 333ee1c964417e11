-- Land.MDB of a Holzernte 7.1 installation: the names behind the old species, grade and unit numbers.
CREATE TABLE Baumarten(Ba_Nr SHORT,Baumart TEXT(255));
CREATE TABLE Guete(Guete_Nr SHORT,Guete TEXT(255));
CREATE TABLE Einheit_Stueck(Einheit_Nr SHORT,Einheit TEXT(255));
INSERT INTO Baumarten VALUES (1,'Fichte'),(91,'Lärche 7.1');
INSERT INTO Guete VALUES (3,'B 7.1'),(4,'C 7.1');
INSERT INTO Einheit_Stueck VALUES (5,'Festmeter 7.1');
