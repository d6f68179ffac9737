-- Rows without which dalneZa can't start or a job can't be tried: the program reads them but
-- has no screen to enter them.

-- == Gobierno (start) ==
INSERT INTO Gob_Empresas (Id_Empresa, Clave, Nombre, Rfc, Direccion, Ciudad, Estado, Pais, Telefono, Estatus) VALUES
 ('01', '01', 'MAQUINARIA DEL NORTE SA DE CV', 'MNO900101AB1', 'AV. INDUSTRIAL 100', 'CULIACAN', 'SINALOA', 'MEXICO', '667-100-2000', 'ACTIVO'),
 ('02', '02', 'SERVICIOS AGRICOLAS DEL VALLE SA DE CV', 'SAV950505CD2', 'CARR. INTERNACIONAL KM 5', 'LOS MOCHIS', 'SINALOA', 'MEXICO', '668-200-3000', 'ACTIVO');

INSERT INTO Gob_Sucursales (Id_Sucursal, Nombre, Tipo) VALUES
 ('01', 'MATRIZ', 'MAQUINARIA'),
 ('02', 'TALLER CULIACAN', 'TALLER'),
 ('03', 'MOSTRADOR', 'CLIENTES');

INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave, Id_Sucursal_Taller) VALUES
 ('01', '01', '01', 2),
 ('01', '02', '02', 2),
 ('01', '03', '03', 2),
 ('02', '01', '01', 2);

INSERT INTO Gob_Usuarios (Usuario, Nombre, Password, Grupo, Email, Autoriza) VALUES
 ('ADMIN', 'ADMINISTRADOR DEL SISTEMA', 'admin', 'ADMINISTRADORES', 'admin@dalneza.local', 'NO'),
 ('SUPERVISOR', 'SUPERVISOR DE TALLER', 'super', 'SUPERVISORES', 'supervisor@dalneza.local', 'SI');
