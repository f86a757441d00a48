CREATE TABLE tblArtists (ArtistId INTEGER PRIMARY KEY, ArtistName TEXT NOT NULL);
INSERT INTO tblArtists VALUES (1, 'Miles Davis'), (2, 'Billie Holiday'), (3, 'John Coltrane');
