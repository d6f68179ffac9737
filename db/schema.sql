-- dalneZa's database, in the plainest form MariaDB runs (the SQL Server stand-in of
-- stubs/sqlserver hands the program's statements to MariaDB with sql_mode=MSSQL).
-- Each screen's tables stand in a section of their own.

-- == Gobierno (start) ==
CREATE TABLE Gob_Empresas (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Clave varchar(10) NULL,
  Nombre varchar(100) NULL,
  Rfc varchar(15) NULL,
  Direccion varchar(150) NULL,
  Ciudad varchar(60) NULL,
  Estado varchar(60) NULL,
  Pais varchar(60) NULL,
  Telefono varchar(30) NULL,
  Id_Usuario int NULL,
  Estatus varchar(10) NOT NULL DEFAULT 'ACTIVO'
);

CREATE TABLE Gob_Sucursales (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Sucursal varchar(10) NOT NULL,
  Nombre varchar(100) NULL,
  Tipo varchar(20) NULL,
  Estatus varchar(10) NOT NULL DEFAULT 'ACTIVO'
);

CREATE TABLE Gob_Rel_DirEmpSuc (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Clave varchar(10) NULL,
  Id_Sucursal_Taller int NULL
);

CREATE TABLE Gob_Usuarios (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Usuario varchar(30) NOT NULL,
  Nombre varchar(100) NULL,
  Password varchar(50) NULL,
  Grupo varchar(30) NULL,
  Email varchar(100) NULL,
  Autoriza varchar(2) NOT NULL DEFAULT 'NO',
  Estatus varchar(10) NOT NULL DEFAULT 'ACTIVO'
);
