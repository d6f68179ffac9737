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

-- == Maquinaria ==
INSERT INTO Marcas (Marca) VALUES
 ('JOHN DEERE'), ('CATERPILLAR'), ('NEW HOLLAND'), ('KOMATSU');

INSERT INTO Familias (Division, Depto, Familia, Nombre) VALUES
 ('01', '', '', 'MAQUINARIA'),
 ('01', '0101', '', 'MAQUINARIA NUEVA'),
 ('01', '0101', '010101', 'TRACTORES NUEVOS'),
 ('01', '0101', '010102', 'EXCAVADORAS NUEVAS'),
 ('01', '0102', '', 'MAQUINARIA USADA'),
 ('01', '0102', '010201', 'TRACTORES USADOS'),
 ('01', '0102', '010202', 'EXCAVADORAS USADAS'),
 ('02', '', '', 'REFACCIONES'),
 ('02', '0201', '', 'MOTOR'),
 ('02', '0201', '020101', 'FILTROS');

INSERT INTO TiposMovimientoMaquinaria (Id_TipoMovimiento, TipoMovimiento) VALUES
 (1, 'ENTRADA'), (2, 'VENTA'), (3, 'RENTA'), (4, 'PRESTAMO');

-- Own units are registered under client 000000 (FrmMaquinaria)
INSERT INTO Clientes (Id_Cliente, Nombre, Estatus) VALUES ('000000', 'MAQUINARIA PROPIA', 'NORMAL');

-- == Taller ==
INSERT INTO Tipo_OrdenesServicio (Id_OS, Clasificacion) VALUES
 (1, 'FACTURABLE'), (2, 'PROPIO'), (3, 'GARANTIA'), (4, 'REPROCESO'), (5, 'CONCESION'),
 (6, 'PDI'), (7, 'VTA_ANTICIPADA'), (8, 'LEVANTAMIENTO');

INSERT INTO TiposMO (Id_TipoMO, Descripcion) VALUES
 (1, 'MANO DE OBRA TALLER'), (2, 'MANO DE OBRA CAMPO'), (3, 'DIAGNOSTICO');

INSERT INTO DeptosCompra (Depto, Nombre) VALUES
 ('ALMACEN', 'ALMACEN DE REFACCIONES'), ('TRASLADOS', 'TRASLADOS DE MECANICOS');

-- The AUTONUMERO series of each branch (the operations' own series the screens create)
INSERT INTO Operaciones (Id_Empresa, Id_Sucursal, Tipo, Folio) VALUES
 ('01', '01', 'AUTONUMERO', 0), ('01', '02', 'AUTONUMERO', 0), ('01', '03', 'AUTONUMERO', 0),
 ('02', '01', 'AUTONUMERO', 0);

-- Parts and their stock; TRA is the line of a mechanic's exit (TRASLADO order)
INSERT INTO alm_Articulos (articulo, estatus, codigo, CodigoProveedor, division, depto, familia, nombre, iva, unidadvta, Inventariable, PrecioVenta, CostoMinimo, CostoMaximo) VALUES
 ('REF-FILTRO-01', 'ACTIVO', 9001, 'FA-100', '01', '0101', '010101', 'FILTRO DE ACEITE MOTOR', 16, 'PZA', 0, 350, 150, 250),
 ('REF-BANDA-02', 'ACTIVO', 9002, 'BV-220', '01', '0101', '010101', 'BANDA DE VENTILADOR', 16, 'PZA', 0, 480, 250, 350),
 ('REF-ACEITE-03', 'ACTIVO', 9003, 'AC-15W40', '01', '0102', '010201', 'ACEITE 15W40 CUBETA 19 L', 16, 'CUB', 1, 1900, 1100, 1500),
 ('TRA', 'ACTIVO', 9004, 'TRA', '00', '0000', '000000', 'TRASLADO DE MECANICO', 16, 'SERV', 0, 0, 0, 0);

INSERT INTO Existencias (Id_Empresa, Articulo, Tienda, Existencia, Disponible, CostoUltimo, CostoProm) VALUES
 ('01', 'REF-FILTRO-01', '03', 40, 40, 200, 200),
 ('01', 'REF-BANDA-02', '03', 25, 25, 300, 300),
 ('01', 'REF-ACEITE-03', '03', 10, 10, 1300, 1300),
 ('01', 'REF-FILTRO-01', '01', 15, 15, 200, 200),
 ('01', 'REF-BANDA-02', '01', 8, 8, 300, 300);

-- The workshop's technicians (FrmServicioTaller lists the mechanics of the post "Tecnico")
INSERT INTO Nom_Puestos (Id_Puesto, Descripcion, Puesto) VALUES (10, 'TECNICO', 'TECNICO');
INSERT INTO Nom_Empleados (Cve_Empleado, Nombre, Cve_Depto, Id_Puesto, Id_Sucursal) VALUES
 ('T001', 'ROBERTO SANCHEZ RUIZ', 'TAL', 10, '02'),
 ('T002', 'MARIO CASTRO LEYVA', 'TAL', 10, '02');

-- Who may finish a service of each type (ChecaPermisoDeUsuario FINALIZAR_SERVICIO_<tipo>)
INSERT INTO Gob_PermisosUsuario (Usuario, Permiso) VALUES
 ('ADMIN', 'FINALIZAR_SERVICIO_FACTURABLE'), ('ADMIN', 'FINALIZAR_SERVICIO_PROPIO'),
 ('ADMIN', 'FINALIZAR_SERVICIO_GARANTIA');

-- == Herramientas ==
INSERT INTO ClasificacionBitacora (Id_ClasificacionBitacora, Descripcion) VALUES
 (1, 'SERVICIO DE TALLER'), (2, 'PERMISOS'), (3, 'LIMPIEZA DE TALLER'), (4, 'CAPACITACION'), (5, 'TIEMPO MUERTO');

INSERT INTO Nom_Departamentos (Cve_Depto, Descripcion) VALUES
 ('TAL', 'TALLER MECANICO'), ('ADM', 'ADMINISTRACION');

INSERT INTO Nom_Puestos (Id_Puesto, Descripcion, Puesto) VALUES
 (1, 'MECANICO', 'MECANICO'), (2, 'AYUDANTE DE MECANICO', 'AYUDANTE DE MECANICO'), (3, 'AUXILIAR ADMINISTRATIVO', 'AUXILIAR ADMINISTRATIVO');

INSERT INTO Nom_Empleados (Cve_Empleado, Nombre, Cve_Depto, Id_Puesto, Id_Sucursal) VALUES
 ('M001', 'JUAN PEREZ LOPEZ', 'TAL', 1, '02'),
 ('M002', 'PEDRO RAMIREZ SOTO', 'TAL', 2, '02'),
 ('A001', 'LAURA GOMEZ DIAZ', 'ADM', 3, '01');

-- == Inventarios ==
INSERT INTO Sucursales (Id_Empresa, Id_Sucursal, Clave, Nombre) VALUES
 ('01', '01', '01', 'MATRIZ'),
 ('01', '02', '02', 'TALLER CULIACAN'),
 ('01', '03', '03', 'MOSTRADOR');

INSERT INTO Articulos (Articulo, Descripcion, Division, Depto, Familia) VALUES
 ('FIL-ACE-01', 'FILTRO DE ACEITE', '02', '0201', '020101'),
 ('FIL-AIR-01', 'FILTRO DE AIRE', '02', '0201', '020101'),
 ('LLAVE-TOR-01', 'LLAVE DE TORQUE', '02', '0201', '020101');

INSERT INTO Existencias (Id_Empresa, Tienda, Articulo, Existencia, CostoProm) VALUES
 ('01', '02', 'FIL-ACE-01', 10, 150),
 ('01', '02', 'FIL-AIR-01', 5, 320),
 ('01', '02', 'LLAVE-TOR-01', 3, 2500);

-- == Selector de articulos (FrmSelArtTaldedex) ==
-- The workshop's parts and tools as the picker lists them (Articulos with their stock); the
-- tools are the articles of the departments in tablas 'tipoherramienta'.
INSERT INTO Articulos (Articulo, Descripcion, Nombre, CodigoProveedor, Division, Depto, Familia, Estatus) VALUES
 ('REF-FILTRO-01', 'FILTRO DE ACEITE MOTOR', 'FILTRO DE ACEITE MOTOR', 'FA-100', '01', '0101', '010101', 'ACTIVO'),
 ('REF-BANDA-02', 'BANDA DE VENTILADOR', 'BANDA DE VENTILADOR', 'BV-220', '01', '0101', '010101', 'ACTIVO'),
 ('REF-ACEITE-03', 'ACEITE 15W40 CUBETA 19 L', 'ACEITE 15W40 CUBETA 19 L', 'AC-15W40', '01', '0102', '010201', 'ACTIVO'),
 ('HER-LLAVE-01', 'JUEGO DE LLAVES COMBINADAS', 'JUEGO DE LLAVES COMBINADAS', 'LC-24', '03', '0301', '030101', 'ACTIVO'),
 ('HER-GATO-02', 'GATO HIDRAULICO 20 TON', 'GATO HIDRAULICO 20 TON', 'GH-20', '03', '0301', '030102', 'ACTIVO'),
 ('HER-TORQ-03', 'TORQUIMETRO 1/2', 'TORQUIMETRO 1/2', 'TQ-12', '03', '0302', '030201', 'ACTIVO');

-- The inventory's articles above are listed under their description.
UPDATE Articulos SET Nombre = Descripcion WHERE Nombre = '';

INSERT INTO alm_Articulos (articulo, estatus, codigo, CodigoProveedor, division, depto, familia, nombre, iva, unidadvta, Inventariable, PrecioVenta, CostoMinimo, CostoMaximo) VALUES
 ('HER-LLAVE-01', 'ACTIVO', 9101, 'LC-24', '03', '0301', '030101', 'JUEGO DE LLAVES COMBINADAS', 16, 'JGO', 1, 2400, 1200, 1800),
 ('HER-GATO-02', 'ACTIVO', 9102, 'GH-20', '03', '0301', '030102', 'GATO HIDRAULICO 20 TON', 16, 'PZA', 1, 5200, 2800, 3800),
 ('HER-TORQ-03', 'ACTIVO', 9103, 'TQ-12', '03', '0302', '030201', 'TORQUIMETRO 1/2', 16, 'PZA', 1, 4100, 2100, 3000);

INSERT INTO Existencias (Id_Empresa, Articulo, Tienda, Existencia, Disponible, CostoUltimo, CostoProm) VALUES
 ('01', 'HER-LLAVE-01', '02', 6, 6, 1500, 1500),
 ('01', 'HER-GATO-02', '02', 4, 4, 3200, 3200),
 ('01', 'HER-TORQ-03', '02', 3, 3, 2500, 2500);

INSERT INTO deptos (depto, descripcion) VALUES
 ('0301', 'HERRAMIENTA MANUAL'), ('0302', 'HERRAMIENTA DE MEDICION');

INSERT INTO tablas (tabla, clave, campo1) VALUES
 ('tipoherramienta', 'MANUAL', '0301'), ('tipoherramienta', 'MEDICION', '0302');

-- == Checador ==
INSERT INTO Nom_Checadores (Id_Checador, Id_Empresa, Ip_Checador, Puerto_Checador, Pass_Checador, EstaSincronizado) VALUES
 (1, '01', '127.0.0.1', 4370, '', 0);

-- == Comun ==
INSERT INTO Clientes (Id_Cliente, Nombre, Rfc, Direccion, Ciudad, Edo, Pais, Telefono, Tipo, Estatus) VALUES
 ('000001', 'AGRICOLA EL PORVENIR SA DE CV', 'APO010101AA1', 'CARRETERA A NAVOLATO KM 7', 'CULIACAN', 'SINALOA', 'MEXICO', '667-555-0101', 'AGRICOLA', 'NORMAL'),
 ('000002', 'CONSTRUCTORA DEL PACIFICO SA DE CV', 'CPA020202BB2', 'BLVD. COSTA RICA 500', 'MAZATLAN', 'SINALOA', 'MEXICO', '669-555-0202', 'CONSTRUCCION', 'NORMAL'),
 ('000003', 'TRANSPORTES RAMIREZ', 'TRA030303CC3', 'AV. OBREGON 1200', 'LOS MOCHIS', 'SINALOA', 'MEXICO', '668-555-0303', 'TRANSPORTE', 'SUSPENDIDO');

INSERT INTO Contactos (CliPro, Codigo, Nombre, Puesto, Telefono, Email) VALUES
 ('CLI', '000001', 'ROBERTO SANCHEZ', 'GERENTE DE CAMPO', '667-555-0111', 'rsanchez@porvenir.example'),
 ('CLI', '000002', 'MARIA LOPEZ', 'COMPRAS', '669-555-0222', 'mlopez@pacifico.example');

-- The supervisor may approve every change the screens ask approval for
INSERT INTO Gob_PermisosUsuario (Usuario, Permiso) VALUES
 ('SUPERVISOR', 'MODIFICA_MAQUINARIA'), ('SUPERVISOR', 'ELIMINAR_MAQUINARIA'),
 ('SUPERVISOR', 'MODIFICAR_SERVICIO'), ('SUPERVISOR', 'ELIMINAR_SERVICIO'),
 ('SUPERVISOR', 'SERVICIO_SIN_CHECKLIST'), ('SUPERVISOR', 'MODIFICAR_SERVICIOxCONTRATO'),
 ('SUPERVISOR', 'ELIMINAR_SERVICIOxCONTRATO'), ('SUPERVISOR', 'MODIFICAR_CASO'),
 ('SUPERVISOR', 'AGREGA_MAQ_EN_SERVICIO'), ('SUPERVISOR', 'ELIMINA_ASIGHERAMIENTA'),
 ('SUPERVISOR', 'ELIMINA_REG_BITACORA');

-- == Casos ==
-- (cases, calls and comments are entered through the screens)

-- == OrdenServicio ==
-- Maintenance services of the catalogue (frmServicioMttoTaller relates them to machine models)
INSERT INTO ServicioMttoTaller (Id_ServicioMttoTaller, Tipo, Descripcion, Periodicidad, Unidad) VALUES
 ('PM250', 'PREVENTIVO', 'SERVICIO PREVENTIVO 250 HORAS', 250, 'HORAS'),
 ('PM500', 'PREVENTIVO', 'SERVICIO PREVENTIVO 500 HORAS', 500, 'HORAS'),
 ('PM06M', 'PREVENTIVO', 'REVISION GENERAL SEMESTRAL', 6, 'MESES'),
 ('CO001', 'CORRECTIVO', 'CAMBIO DE SELLOS HIDRAULICOS', 0, 'DIAS');

INSERT INTO Vendedores (Id_Vendedor, Nombre, Email) VALUES
 ('1', 'CARLOS MENDOZA ARCE', 'cmendoza@dalneza.local'),
 ('2', 'SOFIA LUGO VEGA', 'slugo@dalneza.local');

INSERT INTO TipoDoctos (Serie, Tipo, Id_Empresa, Id_Sucursal) VALUES
 ('NCR', 'NOTA DE CREDITO', '01', '01'),
 ('NCA', 'NOTA DE CARGO', '01', '01');

INSERT INTO MetodosPago (MetodoPago, Descripcion) VALUES
 ('01', 'EFECTIVO'), ('02', 'CHEQUE NOMINATIVO'), ('03', 'TRANSFERENCIA ELECTRONICA'),
 ('04', 'TARJETA DE CREDITO'), ('99', 'OTROS');

-- One credit note and one earlier invoice, for the two document viewers (the larger program
-- writes them; dalneZa only shows them)
INSERT INTO Cliedocta (Id_Empresa, Id_Sucursal, Cve_Documento, Serie, Numero, Fecha, FechaVence, sEstatus, Referencia, Id_Cliente, Id_Vendedor, Concepto, Moneda, TCambio, Importe, Iva, Total, SaldoDocto, Fum, Id_Usuario) VALUES
 ('01', '01', 'NCR0000001', 'NCR', 1, '2026-11-20', '2026-11-20', 'ACTUALIZAD', 'FA0000000001', '000001', 2, 'DESCUENTO POR PRONTO PAGO', 'Pesos', 1, 1000, 160, 1160, 1160, '2026-11-20 10:00:00', 'ADMIN');

INSERT INTO Facturas (Id_Empresa, Movimiento, TipoDocto, Estatus, Fecha, Moneda, Cve_Documento, Serie, Folio, Id_Sucursal, Id_Cliente, Cliente, GpoCredito, NomFac, DireccionFac, EntreCallesFac, ColoniaFac, CiudadFac, EdoFac, PaisFac, CPostalFac, Rfc, NoCtaPago, MetodoPago, FormaPago, TipoCredito, Concepto, Plazo, TCambio, FechaVence, Renglones, Articulos, Subtotal, ImpuestoArt, DescuentoArt, Neto, Id_Vendedor, OC, Observaciones, Fum, Id_Usuario) VALUES
 ('01', 'FA0000000001', 'FACTURA', 'ACTUALIZAD', '2026-11-15', 'Pesos', 'FA0000000001', 'FA', 1, '01', '000001', '000001', 'GENERAL', 'AGRICOLA EL PORVENIR SA DE CV', 'CARRETERA A NAVOLATO KM 7', 'ENTRE CAMINO VIEJO Y CANAL', 'CAMPO EL DIEZ', 'CULIACAN', 'SINALOA', 'MEXICO', '80300', 'APO010101AA1', '1234', '03', 1, 'CREDITO', 'REFACCIONES PARA TRACTOR', 30, 1, '2026-12-15', 2, 3, 2500, 400, 0, 2900, 1, 'OC-7781', 'ENTREGA EN RANCHO', '2026-11-15 12:00:00', 'ADMIN');

INSERT INTO FacturasDet (Movimiento, Articulo, Descripcion, Cantidad, Precio, Importe, Total, Id_Empleado_Comision, Id_Empresa, Id_Sucursal, Concepto, UnidadVta, PrecioVenta, Iva, Impuesto, PorcDscto, Descuento, Subtotal, PrecioNormal, Id_Precio, PedidoTaller, SobrePedido, Porc_Sobre_Pedido) VALUES
 ('FA0000000001', 'FIL-ACE-01', 'FILTRO DE ACEITE', 2, 500, 1000, 1160, 0, '01', '01', 'FILTRO DE ACEITE', 'PZA', 500, 16, 160, 0, 0, 1160, 500, 1, '', 0, 0),
 ('FA0000000001', 'BAN-VEN-02', 'BANDA DE VENTILADOR', 1, 1500, 1500, 1740, 0, '01', '01', 'BANDA DE VENTILADOR', 'PZA', 1500, 16, 240, 0, 0, 1740, 1500, 1, '', 0, 0);
