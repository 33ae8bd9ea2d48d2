-- The table of the collections database that the bdRecaudacion stand-in reads.
CREATE TABLE IF NOT EXISTS tblPersonal (
  idPersonal INT AUTO_INCREMENT PRIMARY KEY,
  NTrafico INT NULL,
  NombreCompleto VARCHAR(200) NULL
);
