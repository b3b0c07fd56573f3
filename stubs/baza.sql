-- Stand-in of the back end web service: the database baza.db that Service1 serves.
CREATE TABLE Firme (ID INTEGER PRIMARY KEY, Naziv TEXT);
CREATE TABLE Empl (ID INTEGER PRIMARY KEY, Ime TEXT, Prezime TEXT, FirmaID INTEGER);
INSERT INTO Firme VALUES (1, 'Alfa'), (2, 'Beta'), (3, 'Gama');
INSERT INTO Empl VALUES (1, 'Marko', 'Markovic', 1), (2, 'Ana', 'Markovic', 1), (3, 'Petar', 'Petrovic', 2),
 (4, 'Jelena', 'Ilic', 3), (5, 'Ivan', 'Ivanovic', 3);
