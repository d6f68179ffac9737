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

-- == Maquinaria ==
CREATE TABLE TipoMaquinaria (
  Id_TipoMaquinaria int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  TipoMaquinaria varchar(50) NOT NULL,
  PreFijo varchar(3) NULL,
  iva int NOT NULL DEFAULT 16,
  Fum datetime NULL,
  Id_usuario int NULL
);

CREATE TABLE Marcas (
  Id_Marca int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Marca varchar(50) NOT NULL
);

CREATE TABLE ModeloMaquinaria (
  Id_Modelo int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_TipoMaquinaria int NOT NULL,
  Id_Marca int NOT NULL,
  Modelo varchar(50) NOT NULL,
  Estatus char(1) NOT NULL DEFAULT '1',
  Fum datetime NULL,
  Id_usuario int NULL,
  MNuevaDivision varchar(2) NOT NULL DEFAULT '',
  MNuevaDepto varchar(4) NOT NULL DEFAULT '',
  MNuevaFamilia varchar(6) NOT NULL DEFAULT '',
  MUsadaDivision varchar(2) NOT NULL DEFAULT '',
  MUsadaDepto varchar(4) NOT NULL DEFAULT '',
  MUsadaFamilia varchar(6) NOT NULL DEFAULT ''
);

CREATE TABLE Maquinaria (
  Id_Maquinaria int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Cliente varchar(6) NOT NULL,
  Serie varchar(20) NOT NULL,
  SerieMotor varchar(20) NULL,
  SerieTransmision varchar(20) NULL,
  Id_Marca int NOT NULL,
  Id_Modelo int NOT NULL,
  Comentarios varchar(250) NOT NULL DEFAULT '',
  Es_Propia int NOT NULL DEFAULT 0,
  Clasificacion int NOT NULL DEFAULT 1,
  Articulo varchar(21) NOT NULL DEFAULT '',
  Imagen longblob NULL,
  CostoCompra decimal(18,4) NULL,
  Acondicionamiento decimal(18,4) NULL,
  Oc varchar(20) NULL,
  RecPed varchar(20) NULL,
  Hrs_MO decimal(18,4) NULL,
  FechaAlta datetime NULL,
  Fum datetime NULL,
  Id_Usuario int NULL,
  Estatus int NOT NULL DEFAULT 1
);

CREATE TABLE MaquinariaEnVenta (
  Id_MaquinariaEnVta int NOT NULL PRIMARY KEY,
  ImgFrontal longblob NULL,
  ImgTrasera longblob NULL,
  ImgLateralDer longblob NULL,
  ImgLateralIzq longblob NULL,
  Precio decimal(18,4) NOT NULL DEFAULT 0,
  Moneda varchar(10) NOT NULL DEFAULT '',
  Anio varchar(4) NOT NULL DEFAULT '',
  Horas varchar(10) NOT NULL DEFAULT '',
  Ubicacion varchar(100) NOT NULL DEFAULT '',
  Id_Usuario int NULL,
  Fum datetime NULL
);

-- alm.Articulos (the stand-in maps schema.name to schema_name)
CREATE TABLE alm_Articulos (
  articulo varchar(21) NOT NULL PRIMARY KEY,
  estatus varchar(10) NOT NULL DEFAULT 'ACTIVO',
  codigo int NULL,
  CodigoProveedor varchar(30) NULL,
  division varchar(2) NULL,
  depto varchar(4) NULL,
  familia varchar(6) NULL,
  nombre varchar(150) NULL,
  NombreIngles varchar(150) NULL,
  iva decimal(18,4) NULL,
  marca int NULL,
  unidadvta varchar(10) NULL,
  tipo varchar(20) NULL,
  origen varchar(20) NULL,
  fecha datetime NULL,
  fum datetime NULL,
  id_usuario varchar(30) NULL,
  unidad_empaque varchar(10) NULL,
  capacidad_empaque decimal(18,4) NULL,
  unidad_operacion varchar(10) NULL,
  capacidad_operacion decimal(18,4) NULL,
  codigobarra varchar(30) NULL,
  Es_KIT int NOT NULL DEFAULT 0,
  Inventariable int NOT NULL DEFAULT 1,
  Imagen longblob NULL,
  PrecioVenta decimal(18,4) NULL,
  CostoMinimo decimal(18,4) NULL,
  CostoMaximo decimal(18,4) NULL
);

-- The warehouse tree: a row with a blank Depto names its division, one with a blank Familia
-- names its department.
CREATE TABLE Familias (
  Division varchar(2) NOT NULL,
  Depto varchar(4) NOT NULL DEFAULT '',
  Familia varchar(6) NOT NULL DEFAULT '',
  Nombre varchar(60) NOT NULL DEFAULT '',
  PRIMARY KEY (Division, Depto, Familia)
);

CREATE TABLE TiposMovimientoMaquinaria (
  Id_TipoMovimiento int NOT NULL PRIMARY KEY,
  TipoMovimiento varchar(30) NOT NULL
);

CREATE TABLE MovimientosMaquinaria (
  Movimiento varchar(10) NOT NULL PRIMARY KEY,
  ID_EMPRESA varchar(10) NOT NULL,
  ID_CLIENTE varchar(6) NULL,
  Id_Maquinaria int NOT NULL,
  Entrada_Salida char(1) NOT NULL,
  TipoMovimiento varchar(30) NOT NULL,
  Referencia varchar(20) NOT NULL DEFAULT '',
  Estatus varchar(10) NOT NULL DEFAULT 'CAPTURA',
  Fecha datetime NOT NULL,
  Concepto varchar(250) NOT NULL DEFAULT '',
  Comentarios varchar(500) NOT NULL DEFAULT '',
  Solicita varchar(60) NULL,
  Autoriza varchar(60) NULL,
  Entrego varchar(60) NULL,
  SerieCheckList varchar(10) NULL,
  FolioCheckList varchar(10) NULL,
  Id_Usuario int NULL,
  Fum datetime NULL
);

CREATE TABLE RentaMaquinaria (
  Movimiento varchar(10) NOT NULL PRIMARY KEY,
  ID_EMPRESA varchar(10) NOT NULL,
  ID_CLIENTE varchar(6) NULL,
  Id_Maquinaria int NOT NULL,
  Entrada_Salida char(1) NOT NULL,
  TipoMovimiento varchar(30) NOT NULL,
  Referencia varchar(20) NOT NULL DEFAULT '',
  Estatus varchar(10) NOT NULL DEFAULT 'CAPTURA',
  Fecha datetime NOT NULL,
  Concepto varchar(250) NOT NULL DEFAULT '',
  Comentarios varchar(500) NOT NULL DEFAULT '',
  Solicita varchar(60) NULL,
  Autoriza varchar(60) NULL,
  Entrego varchar(60) NULL,
  SerieCheckList varchar(10) NULL,
  FolioCheckList varchar(10) NULL,
  CheckList longblob NULL,
  Id_Usuario int NULL,
  Fum datetime NULL
);

-- Checklists: shared with the inspection screens (issue of FrmAbcInspeccionMaquinaria); add
-- their columns here in place. A checklist is free while Movimiento is ''.
CREATE TABLE Folios_InspeccionMAQ (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NULL,
  Id_Empleado int NULL,
  Serie varchar(10) NOT NULL,
  Folio int NOT NULL,
  Usado int NOT NULL DEFAULT 0,
  Id_Usuario varchar(30) NULL,
  Fum datetime NULL,
  UNIQUE (Id_Empresa, Serie, Folio)
);

CREATE TABLE InspeccionMaq (
  Serie varchar(10) NOT NULL,
  Folio int NOT NULL,
  Id_Maquinaria int NOT NULL,
  Movimiento varchar(30) NOT NULL DEFAULT '',
  Tipo varchar(20) NULL,
  Fecha datetime NULL,
  Horas decimal(18,4) NULL,
  DeDir varchar(150) NULL,
  DeCiudad varchar(60) NULL,
  DeEdo varchar(60) NULL,
  DePais varchar(60) NULL,
  ADir varchar(150) NULL,
  ACiudad varchar(60) NULL,
  AEdo varchar(60) NULL,
  APais varchar(60) NULL,
  Chofer varchar(60) NULL,
  TipoTransporte varchar(20) NULL,
  Transporte varchar(60) NULL,
  Placas varchar(20) NULL,
  Id_Usuario varchar(30) NULL,
  Fum datetime NULL,
  PRIMARY KEY (Serie, Folio)
);

-- == Inspecciones ==
-- Service contracts (FrmServiciosContrato) and the machines under each; frmSelContrato picks
-- them for the daily inspections (FrmInspeccionDiaria).
CREATE TABLE ServiciosContrato (
  Movimiento varchar(30) NOT NULL PRIMARY KEY,
  Id_Empresa varchar(10) NULL,
  Folio int NOT NULL DEFAULT 0,
  Id_Cliente varchar(20) NOT NULL,
  Contrato varchar(50) NOT NULL,
  FechaContrato DATETIME(3) NULL,
  Concepto varchar(250) NULL,
  Estatus varchar(20) NOT NULL DEFAULT 'ACTIVO',
  Id_Usuario varchar(30) NULL,
  Fum DATETIME(3) NULL
);

CREATE TABLE ServiciosContratoMaq (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Movimiento varchar(30) NOT NULL,
  Id_Maquinaria int NOT NULL,
  Estatus varchar(20) NOT NULL DEFAULT 'Activo',
  Id_Usuario varchar(30) NULL,
  Fum DATETIME(3) NULL
);

-- Daily inspection of a machine under a contract; the 23 check items hold 1/0.
CREATE TABLE ServiciosContratoInspeccion (
  id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Contrato varchar(50) NOT NULL,
  Id_Maquinaria int NOT NULL,
  Fecha DATETIME(3) NULL,
  Id_Empleado int NOT NULL,
  HoraEnrada varchar(10) NULL,
  HoraSalida varchar(10) NULL,
  HorasExtraInicio varchar(10) NULL,
  HorasExtraFin varchar(10) NULL,
  TotalHorasExtra decimal(18,4) NOT NULL DEFAULT 0,
  Horas decimal(18,4) NOT NULL DEFAULT 0,
  NivelesAceite int NOT NULL DEFAULT 0,
  Anticongelante int NOT NULL DEFAULT 0,
  SistemaHidraulico int NOT NULL DEFAULT 0,
  ArranqueMotor int NOT NULL DEFAULT 0,
  SopleteoFiltrosAire int NOT NULL DEFAULT 0,
  SopleteoRadiador int NOT NULL DEFAULT 0,
  Engrasado int NOT NULL DEFAULT 0,
  Motor_Filtro int NOT NULL DEFAULT 0,
  Motor_Aceite int NOT NULL DEFAULT 0,
  Hidraulico_Filtro int NOT NULL DEFAULT 0,
  Hidraulico_Aceite int NOT NULL DEFAULT 0,
  Diferencial_Aceite int NOT NULL DEFAULT 0,
  Transmision_Filtro int NOT NULL DEFAULT 0,
  Transmision_Aceite int NOT NULL DEFAULT 0,
  AC_Filtro int NOT NULL DEFAULT 0,
  Mandos_Aceite int NOT NULL DEFAULT 0,
  SistElectrico int NOT NULL DEFAULT 0,
  SistHidraulico int NOT NULL DEFAULT 0,
  PuentesTransmision int NOT NULL DEFAULT 0,
  Frenos int NOT NULL DEFAULT 0,
  Motor int NOT NULL DEFAULT 0,
  Carroceria int NOT NULL DEFAULT 0,
  MandosDireccion int NOT NULL DEFAULT 0,
  MtoCorrectivo varchar(4000) NULL,
  Id_Usuario varchar(30) NULL,
  Fum DATETIME(3) NULL
);

-- == Taller ==
-- Receptions of machines for service (FrmServicioTaller); Accion is the text of the grid's
-- invoicing cell (PRE-FACTURAR, then FINALIZAR).
CREATE TABLE RecepcionMaquinaria (
  Folio int NOT NULL PRIMARY KEY,
  Movimiento varchar(10) NOT NULL,
  Caso int NOT NULL DEFAULT 0,
  Estatus varchar(10) NOT NULL DEFAULT 'SERVICIO',
  Accion varchar(15) NOT NULL DEFAULT '',
  TipoServicio varchar(20) NOT NULL DEFAULT '',
  Clasificacion varchar(15) NOT NULL DEFAULT '',
  FechaRecepcion datetime NULL,
  FechaCompromiso datetime NULL,
  Id_Maquinaria int NOT NULL,
  Concepto varchar(50) NOT NULL DEFAULT '',
  Comentarios varchar(250) NULL,
  Id_Empleado int NOT NULL DEFAULT 0,
  Id_Empresa int NOT NULL,
  Id_Sucursal_Taller int NOT NULL,
  Id_Sucursal_Proveedor int NOT NULL,
  Id_Usuario_Recibio int NOT NULL DEFAULT 0,
  Id_Usuario int NULL,
  NumPedidos int NULL,
  CantidadArticulos decimal(18,4) NULL,
  TotalHorasReales decimal(18,4) NULL,
  TotalHorasFacturables decimal(18,4) NULL,
  HorasServicio decimal(18,4) NULL,
  CostoNeto decimal(18,2) NULL,
  PrecioVentaNeto decimal(18,2) NULL,
  AutorizaFactura int NOT NULL DEFAULT 0,
  Fum datetime NULL,
  UNIQUE (Movimiento)
);

-- Orders of a service (parts TALLER/ACOND/..., TRASLADO, MO) and their lines
CREATE TABLE PedidosTaller (
  Pedido varchar(15) NOT NULL PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Movimiento varchar(10) NOT NULL,
  Tipo varchar(12) NOT NULL,
  GrupoGastos varchar(20) NULL,
  Folio int NOT NULL,
  Fecha datetime NOT NULL,
  Estatus varchar(10) NOT NULL DEFAULT 'CAPTURA',
  Confirmo varchar(10) NOT NULL DEFAULT 'NO',
  Renglones int NOT NULL DEFAULT 0,
  Articulos int NOT NULL DEFAULT 0,
  Cantidad decimal(18,4) NOT NULL DEFAULT 0,
  SubtotalCosto decimal(18,2) NOT NULL DEFAULT 0,
  SubtotalPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  ImpuestosCosto decimal(18,2) NOT NULL DEFAULT 0,
  ImpuestosVenta decimal(18,2) NOT NULL DEFAULT 0,
  TotalCosto decimal(18,2) NOT NULL DEFAULT 0,
  TotalPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  Moneda varchar(10) NULL,
  TC decimal(18,4) NULL,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL,
  Id_Cliente varchar(6) NULL,
  Version varchar(20) NULL,
  CodigoAutorizacion int NOT NULL DEFAULT 0,
  Autoriza varchar(30) NULL
);

CREATE TABLE PedidosTallerDet (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NULL,
  Pedido varchar(15) NOT NULL,
  Renglon int NOT NULL,
  Articulo varchar(21) NOT NULL,
  Descripcion varchar(150) NULL,
  UnidadMedida varchar(10) NULL,
  Costo decimal(18,2) NOT NULL DEFAULT 0,
  PrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  ImporteCosto decimal(18,2) NOT NULL DEFAULT 0,
  ImportePrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  Iva decimal(18,2) NOT NULL DEFAULT 0,
  ImpIvaCosto decimal(18,2) NOT NULL DEFAULT 0,
  ImpIvaPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  SubtotalCosto decimal(18,2) NOT NULL DEFAULT 0,
  SubtotalPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  Pedida decimal(18,4) NOT NULL DEFAULT 0,
  Recibida decimal(18,4) NOT NULL DEFAULT 0,
  Pendiente decimal(18,4) NOT NULL DEFAULT 0,
  Devuelta decimal(18,4) NOT NULL DEFAULT 0,
  Estatus varchar(10) NOT NULL DEFAULT 'CAPTURA',
  Factura varchar(20) NULL DEFAULT '',
  Cotizacion varchar(20) NULL DEFAULT '',
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL
);

CREATE TABLE PedidosTallerMO (
  Pedido varchar(15) NOT NULL,
  Renglon int NOT NULL,
  Clasificacion varchar(15) NULL,
  Tipo varchar(50) NULL,
  Id_TipoMO int NULL,
  Descripcion varchar(250) NOT NULL DEFAULT '',
  Fecha datetime NOT NULL,
  HrInicio varchar(5) NOT NULL,
  HrFin varchar(5) NOT NULL,
  Horas decimal(18,4) NOT NULL DEFAULT 0,
  HorasFacturables decimal(18,4) NOT NULL DEFAULT 0,
  PrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  ImportePrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  Iva decimal(18,2) NOT NULL DEFAULT 0,
  ImpIvaPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  SubtotalPrecioVenta decimal(18,2) NOT NULL DEFAULT 0,
  Estatus varchar(10) NOT NULL DEFAULT 'Activo',
  Id_Empleado int NOT NULL,
  Os varchar(15) NULL,
  Id_Usuario varchar(30) NULL,
  Fum datetime NULL,
  PRIMARY KEY (Pedido, Renglon)
);

-- Mechanics' log (FrmBitacora writes it; FrmServicioTaller checks labour hours against it)
CREATE TABLE Bitacora (
  Id_Registro int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empleado int NOT NULL,
  Id_Clasificacion int NULL,
  Clasificacion varchar(30) NULL,
  Subclasificacion varchar(30) NULL,
  Fecha datetime NOT NULL,
  HrInicio time NOT NULL,
  HrFin time NOT NULL,
  Descripcion varchar(250) NULL,
  Servicio varchar(10) NULL,
  Codigo varchar(20) NULL,
  Id_Usuario int NULL,
  Fum datetime NULL
);

CREATE TABLE Tipo_OrdenesServicio (
  Id_OS int NOT NULL PRIMARY KEY,
  Clasificacion varchar(20) NOT NULL
);

CREATE TABLE TiposMO (
  Id_TipoMO int NOT NULL PRIMARY KEY,
  Descripcion varchar(50) NOT NULL
);

-- Price authorisations an order may carry (PedidosTaller.CodigoAutorizacion)
CREATE TABLE TareasAumentosLimites (
  IdAumento int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Solicitante varchar(60) NULL,
  IdResponsable int NULL,
  Fum datetime NULL
);

-- Folio series of the operations by company and branch (sp_incoperacion, DameFolioOperacion,
-- ActualizaFolioOperacion); Folio is the last folio given.
CREATE TABLE Operaciones (
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Tipo varchar(20) NOT NULL,
  Folio decimal(18,0) NOT NULL DEFAULT 0,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL,
  PRIMARY KEY (Id_Empresa, Id_Sucursal, Tipo)
);

CREATE TABLE DeptosCompra (
  Depto varchar(20) NOT NULL PRIMARY KEY,
  Nombre varchar(60) NULL
);

-- Stock of an article by company and branch key (Tienda = Gob_Rel_DirEmpSuc.Clave)
CREATE TABLE Existencias (
  Id_Empresa varchar(10) NOT NULL,
  Articulo varchar(21) NOT NULL,
  Tienda varchar(10) NOT NULL,
  Existencia decimal(18,4) NOT NULL DEFAULT 0,
  Disponible decimal(18,4) NOT NULL DEFAULT 0,
  Apartado decimal(18,4) NOT NULL DEFAULT 0,
  Separado decimal(18,4) NOT NULL DEFAULT 0,
  CostoUltimo decimal(18,4) NOT NULL DEFAULT 0,
  CostoProm decimal(18,4) NOT NULL DEFAULT 0,
  SaldoCosto decimal(18,4) NOT NULL DEFAULT 0,
  UltEntrada datetime NULL,
  UltSalida datetime NULL,
  PRIMARY KEY (Id_Empresa, Articulo, Tienda)
);

-- Gives the next folio of the series Tipo (creating it at 1) in @Folio (VOficina sp_IncOperacion)
DELIMITER //
CREATE PROCEDURE sp_incoperacion(IN Tipo varchar(20), IN Id_Empresa varchar(10), IN Id_Sucursal varchar(10), OUT Folio double)
BEGIN
  INSERT INTO Operaciones (Id_Empresa, Id_Sucursal, Tipo, Folio, Fum)
    SELECT Id_Empresa, Id_Sucursal, Tipo, 0, NOW() FROM DUAL
    WHERE NOT EXISTS (SELECT 1 FROM Operaciones O WHERE O.Id_Empresa = Id_Empresa AND O.Id_Sucursal = Id_Sucursal AND O.Tipo = Tipo);
  UPDATE Operaciones O SET O.Folio = O.Folio + 1, O.Fum = NOW()
    WHERE O.Id_Empresa = Id_Empresa AND O.Id_Sucursal = Id_Sucursal AND O.Tipo = Tipo;
  SELECT O.Folio INTO Folio FROM Operaciones O
    WHERE O.Id_Empresa = Id_Empresa AND O.Id_Sucursal = Id_Sucursal AND O.Tipo = Tipo;
END //
DELIMITER ;

-- == Herramientas ==
-- Employees, their departments and positions (the workshop's tool, log and commission screens
-- read them; Id_Sucursal is the employee's branch, Gob_Sucursales.Id_Sucursal).
CREATE TABLE Nom_Departamentos (
  Cve_Depto varchar(10) NOT NULL PRIMARY KEY,
  Descripcion varchar(60) NOT NULL
);

CREATE TABLE Nom_Puestos (
  Id_Puesto int NOT NULL PRIMARY KEY,
  Descripcion varchar(60) NOT NULL,
  Puesto varchar(60) NOT NULL
);

CREATE TABLE Nom_Empleados (
  Id_Empleado int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Cve_Empleado varchar(10) NOT NULL,
  Nombre varchar(100) NOT NULL,
  Cve_Depto varchar(10) NULL,
  Id_Puesto int NULL,
  Id_Sucursal varchar(10) NULL,
  Estatus varchar(10) NOT NULL DEFAULT 'ACTIVO'
);

-- Tool types (tabla = 'tipoherramienta') and the departments they belong to.
CREATE TABLE tablas (
  tabla varchar(30) NOT NULL,
  clave varchar(30) NOT NULL,
  campo1 varchar(30) NULL
);

CREATE TABLE deptos (
  depto varchar(10) NOT NULL PRIMARY KEY,
  descripcion varchar(60) NULL
);

-- Tools (articles) assigned to employees. Estatus: 1 active, 0 inactive, -1 never listed.
CREATE TABLE AsigHerramienta (
  ID int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_empleado int NOT NULL,
  nom_empleado varchar(100) NULL,
  id_articulo varchar(21) NOT NULL,
  descripcion varchar(150) NULL,
  cantidad int NOT NULL DEFAULT 0,
  comentarios varchar(255) NULL,
  fum datetime NULL,
  usuario varchar(30) NULL,
  estatus int NOT NULL DEFAULT 1
);

CREATE TABLE ClasificacionBitacora (
  Id_ClasificacionBitacora int NOT NULL PRIMARY KEY,
  Descripcion varchar(60) NOT NULL
);

-- Invoices and quotes (TipoDocto FACTURA / COTIZACION) of the workshop's services
-- (MovimientoTaller = RecepcionMaquinaria.Movimiento); their MO and MOP lines name the mechanic
-- credited with the labour (Id_Empleado_Comision).
CREATE TABLE Facturas (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NULL,
  Movimiento varchar(20) NOT NULL,
  MovimientoTaller varchar(20) NULL,
  TipoDocto varchar(20) NOT NULL DEFAULT 'FACTURA',
  Estatus varchar(20) NOT NULL DEFAULT 'NORMAL',
  Fecha datetime NULL,
  Moneda varchar(10) NULL,
  Cve_Documento varchar(20) NULL,
  Serie varchar(10) NULL,
  Folio int NULL,
  Id_Sucursal varchar(10) NULL,
  Id_Cliente varchar(20) NULL,
  Cliente varchar(20) NULL,
  GpoCredito varchar(20) NULL,
  NomFac varchar(150) NULL,
  DireccionFac varchar(150) NULL,
  EntreCallesFac varchar(150) NULL,
  ColoniaFac varchar(80) NULL,
  CiudadFac varchar(60) NULL,
  EdoFac varchar(60) NULL,
  PaisFac varchar(60) NULL,
  CPostalFac varchar(10) NULL,
  Rfc varchar(15) NULL,
  NoCtaPago varchar(30) NULL,
  MetodoPago varchar(10) NULL,
  FormaPago int NULL,
  TipoCredito varchar(10) NULL,
  Concepto varchar(250) NULL,
  Plazo int NULL,
  TCambio decimal(18,4) NULL,
  FechaVence datetime NULL,
  Renglones int NULL,
  Articulos decimal(18,4) NULL,
  Subtotal decimal(18,2) NULL,
  ImpuestoArt decimal(18,2) NULL,
  DescuentoArt decimal(18,2) NULL,
  Neto decimal(18,2) NULL,
  Id_Vendedor varchar(10) NULL,
  OC varchar(30) NULL,
  Observaciones varchar(250) NULL,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL
);

CREATE TABLE FacturasDet (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Movimiento varchar(20) NOT NULL,
  Articulo varchar(21) NOT NULL,
  Descripcion varchar(150) NULL,
  Cantidad decimal(18,4) NOT NULL DEFAULT 0,
  Precio decimal(18,4) NOT NULL DEFAULT 0,
  Importe decimal(18,4) NOT NULL DEFAULT 0,
  Total decimal(18,4) NOT NULL DEFAULT 0,
  Id_Empleado_Comision int NULL,
  Id_Empresa varchar(10) NULL,
  Id_Sucursal varchar(10) NULL,
  Concepto varchar(150) NULL,
  UnidadVta varchar(10) NULL,
  PrecioVenta decimal(18,4) NULL,
  Iva decimal(18,2) NULL,
  Impuesto decimal(18,2) NULL,
  PorcDscto decimal(18,2) NULL,
  Descuento decimal(18,2) NULL,
  Subtotal decimal(18,2) NULL,
  PrecioNormal decimal(18,4) NULL,
  Id_Precio int NULL,
  PedidoTaller varchar(15) NULL,
  SobrePedido int NULL,
  Porc_Sobre_Pedido decimal(18,2) NULL
);

-- == Inventarios ==
-- Branches of a company; Clave is the branch's store in Existencias (Tienda).
CREATE TABLE Sucursales (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Clave varchar(10) NOT NULL,
  Nombre varchar(100) NULL
);

CREATE TABLE Articulos (
  Articulo varchar(21) NOT NULL PRIMARY KEY,
  Descripcion varchar(150) NOT NULL,
  Division varchar(2) NULL,
  Depto varchar(4) NULL,
  Familia varchar(6) NULL,
  Inventariable int NULL,
  Nombre varchar(150) NOT NULL DEFAULT '',
  CodigoProveedor varchar(30) NOT NULL DEFAULT '',
  Estatus varchar(10) NOT NULL DEFAULT 'ACTIVO'
);

-- Physical counts: Estatus 0 open, 1 closed; Periodo '01'..'12'.
CREATE TABLE InvFisicos (
  Movimiento varchar(20) NOT NULL PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Ejercicio int NOT NULL,
  Periodo varchar(2) NOT NULL,
  Estatus int NULL DEFAULT 0,
  FechaApertura datetime NOT NULL,
  FechaCierre datetime NULL,
  Responsable int NULL,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL
);

CREATE TABLE InvFisicosDet (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Movimiento varchar(20) NOT NULL,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Articulo varchar(21) NOT NULL,
  Descripcion varchar(150) NULL,
  ExistenciaSistema decimal(18,4) NOT NULL DEFAULT 0,
  ExistenciaFisica decimal(18,4) NOT NULL DEFAULT 0,
  AjusteEntradas decimal(18,4) NOT NULL DEFAULT 0,
  AjusteSalidas decimal(18,4) NOT NULL DEFAULT 0,
  CostoPromedio decimal(18,4) NOT NULL DEFAULT 0,
  CostoTotalSistema decimal(18,4) NOT NULL DEFAULT 0,
  CostoTotalExistenciaFisica decimal(18,4) NOT NULL DEFAULT 0,
  Arancel varchar(30) NULL
);

-- == Checador ==
-- Attendance clocks (modSincronizaChecador) and the punches read from them.
CREATE TABLE Nom_Checadores (
  Id_Checador int NOT NULL PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Ip_Checador varchar(40) NOT NULL,
  Puerto_Checador int NOT NULL DEFAULT 4370,
  Pass_Checador varchar(20) NULL,
  EstaSincronizado int NOT NULL DEFAULT 0
);

CREATE TABLE Nom_RegistroCheckInOut (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Checador int NOT NULL,
  Id_Empleado int NOT NULL,
  EnrollNumber int NOT NULL,
  FechayHora datetime NOT NULL,
  Fecha datetime NOT NULL,
  Hora varchar(5) NOT NULL,
  TipoAsistencia int NOT NULL
);

-- == Comun ==
-- Clients (frmSelCliente, TraeCliente); Estatus NORMAL lets a client take a service
CREATE TABLE Clientes (
  Id_Cliente varchar(20) NOT NULL PRIMARY KEY,
  Nombre varchar(150) NOT NULL,
  Rfc varchar(15) NULL,
  Direccion varchar(150) NULL,
  EntreCalles varchar(150) NULL,
  Colonia varchar(80) NULL,
  CPostal varchar(10) NULL,
  Ciudad varchar(60) NULL,
  Edo varchar(60) NULL,
  Pais varchar(60) NULL,
  Telefono varchar(30) NULL,
  Email varchar(100) NULL,
  Tipo varchar(20) NULL,
  CtaCtb1 varchar(30) NULL,
  CtaCtb2 varchar(30) NULL,
  Plazo int NULL,
  LimiteCredito decimal(18,2) NULL,
  Id_Precio int NULL,
  Id_Vendedor varchar(10) NULL,
  Estatus varchar(20) NOT NULL DEFAULT 'NORMAL'
);

-- Permissions a user holds (ChecaPermisoDeUsuario, frmSupervisor), by Gob_Usuarios.Usuario
CREATE TABLE Gob_PermisosUsuario (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Usuario varchar(30) NOT NULL,
  Permiso varchar(60) NOT NULL
);

-- Contacts of a client (CliPro 'CLI') or supplier ('PRO') of key Codigo (FrmSelContactos)
CREATE TABLE Contactos (
  Id_Contacto int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CliPro varchar(3) NOT NULL,
  Codigo varchar(20) NOT NULL,
  Nombre varchar(100) NOT NULL,
  Puesto varchar(60) NULL,
  Telefono varchar(30) NULL,
  Email varchar(100) NULL
);

-- == Casos ==
-- Cases of the clients (frmAbcCasos, frmAltaCasos); a workshop service opens one of TipoCaso
-- 'SERVICIO TALLER' (ServicioTaller = RecepcionMaquinaria.Movimiento, id_FolioServicio its Folio).
-- Genera and AsignadoA are Gob_Usuarios.Id; Id_Usuario is the login that wrote it last.
CREATE TABLE Casos (
  Caso int NOT NULL PRIMARY KEY,
  FechaCreacion datetime NULL,
  Id_Empresa varchar(10) NULL,
  Id_Sucursal varchar(10) NULL,
  Id_Cliente varchar(20) NOT NULL,
  ServicioTaller varchar(10) NOT NULL DEFAULT '',
  id_FolioServicio int NOT NULL DEFAULT 0,
  TipoCaso varchar(20) NOT NULL DEFAULT '',
  EstatusCaso varchar(15) NOT NULL DEFAULT 'ACTIVO',
  Origen varchar(15) NOT NULL DEFAULT '',
  Prioridad varchar(10) NOT NULL DEFAULT 'NORMAL',
  ChecaVence varchar(2) NOT NULL DEFAULT 'NO',
  FechaVence datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
  Descripcion varchar(500) NOT NULL DEFAULT '',
  AsignadoA int NOT NULL DEFAULT 0,
  Id_MecanicoResponsable int NOT NULL DEFAULT 0,
  Genera int NOT NULL DEFAULT 0,
  Fum datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
  Id_Usuario varchar(30) NOT NULL DEFAULT ''
);

-- Companies under the older name the case reports (and FrmServiciosContrato) join: Id is
-- Gob_Empresas.Id, the key RecepcionMaquinaria.Id_Empresa holds.
CREATE VIEW Empresas AS SELECT Id, Id_Empresa, Clave, Nombre FROM Gob_Empresas;

-- Calls logged on a case (frmRegistrarLlamadaCaso); Id_Contacto = Contactos.Id_Contacto or 0
CREATE TABLE Casos_Llamadas (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Caso int NOT NULL,
  Fecha datetime NOT NULL,
  Tipo varchar(20) NOT NULL DEFAULT '',
  Id_Contacto int NOT NULL DEFAULT 0,
  Observaciones varchar(500) NOT NULL DEFAULT '',
  Id_Usuario varchar(30) NOT NULL DEFAULT '',
  Fum datetime NOT NULL
);

-- Comments on a case (frmRegistrarComentarioCaso)
CREATE TABLE Casos_Observaciones (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Caso int NOT NULL,
  Fecha datetime NOT NULL,
  Observacion varchar(500) NOT NULL DEFAULT '',
  Id_Usuario varchar(30) NOT NULL DEFAULT '',
  Fum datetime NOT NULL
);

-- == OrdenServicio ==
-- Service orders (frmOrdenServicio): Orden = 'OS' + Folio; TempAccion is the action the order
-- offers next (EJECUTAR, COMPROBAR, FINALIZAR); PedidoTaller is the 'MO' order of its labour lines
-- (PedidosTallerMO.Os = Orden).
CREATE TABLE OrdenesServicio (
  Folio int NOT NULL PRIMARY KEY,
  Orden varchar(15) NOT NULL,
  Id_Empresa varchar(10) NOT NULL,
  Tipo varchar(20) NOT NULL DEFAULT '',
  Fecha datetime NOT NULL,
  Id_Empleado int NOT NULL,
  FolioCaso int NOT NULL DEFAULT 0,
  Evidencia longblob NULL,
  MovimientoTaller varchar(10) NOT NULL DEFAULT '',
  Estatus varchar(15) NOT NULL DEFAULT 'CAPTURA',
  TempAccion varchar(15) NOT NULL DEFAULT '',
  Concepto varchar(250) NOT NULL DEFAULT '',
  Renglones int NOT NULL DEFAULT 0,
  Horas decimal(18,4) NOT NULL DEFAULT 0,
  PedidoTaller varchar(15) NOT NULL DEFAULT '',
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL,
  UNIQUE (Orden)
);

-- Maintenance services (Tipo PREVENTIVO/CORRECTIVO every Periodicidad Unidad) and the machine
-- models they apply to (frmServicioMttoTaller) with the articles each relation takes.
CREATE TABLE ServicioMttoTaller (
  Id_ServicioMttoTaller varchar(10) NOT NULL PRIMARY KEY,
  Tipo varchar(15) NOT NULL,
  Descripcion varchar(150) NOT NULL,
  Periodicidad int NOT NULL DEFAULT 0,
  Unidad varchar(10) NOT NULL
);

CREATE TABLE Rel_SeMttoTaller (
  Id_RelSeMttoTaller int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_ServicioMttoTaller varchar(10) NOT NULL,
  Id_ModeloMaquinaria int NOT NULL,
  Id_Maquinaria int NOT NULL DEFAULT 0,
  Fum datetime NULL,
  Id_Usuario varchar(30) NOT NULL DEFAULT '',
  Equipo varchar(60) NULL,
  Ip varchar(40) NULL,
  MAC varchar(40) NULL
);

CREATE TABLE Rel_SeMttoTallerDet (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_RelSeMttoTaller int NOT NULL,
  Articulo varchar(21) NOT NULL,
  Descripcion varchar(150) NOT NULL DEFAULT '',
  Cantidad decimal(18,4) NOT NULL DEFAULT 0,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL,
  Equipo varchar(60) NULL,
  IP varchar(40) NULL,
  MAC varchar(40) NULL
);

-- Documents of the clients' accounts (frmSelVistaCliedocta shows the notes NCA/NCR; the invoices
-- viewer reads the balances through cli_edocta), their document types and the salespeople.
CREATE TABLE Cliedocta (
  Id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL,
  Cve_Documento varchar(20) NOT NULL,
  Serie varchar(10) NOT NULL,
  Numero int NOT NULL,
  Fecha datetime NOT NULL,
  FechaVence datetime NULL,
  sEstatus varchar(10) NOT NULL DEFAULT 'ACTUALIZAD',
  Referencia varchar(30) NOT NULL DEFAULT '',
  Id_Cliente varchar(20) NOT NULL,
  Id_Vendedor varchar(10) NOT NULL DEFAULT '',
  Concepto varchar(250) NOT NULL DEFAULT '',
  Moneda varchar(10) NOT NULL DEFAULT 'Pesos',
  TCambio decimal(18,4) NOT NULL DEFAULT 1,
  Importe decimal(18,2) NOT NULL DEFAULT 0,
  Iva decimal(18,2) NOT NULL DEFAULT 0,
  Total decimal(18,2) NOT NULL DEFAULT 0,
  SaldoDocto decimal(18,2) NOT NULL DEFAULT 0,
  Cfdi_Uuid varchar(40) NULL,
  Cfdi_Canc_Acuse varchar(40) NULL,
  Poliza varchar(20) NULL,
  PolizaCancelacion varchar(20) NULL,
  TempAccion varchar(15) NULL,
  TempAutorizado varchar(15) NULL,
  Fum datetime NULL,
  Id_Usuario varchar(30) NULL
);

CREATE VIEW cli_edocta AS SELECT * FROM Cliedocta;

CREATE TABLE TipoDoctos (
  Serie varchar(10) NOT NULL,
  Tipo varchar(30) NOT NULL,
  Id_Empresa varchar(10) NOT NULL,
  Id_Sucursal varchar(10) NOT NULL
);

CREATE TABLE Vendedores (
  Id_Vendedor varchar(10) NOT NULL PRIMARY KEY,
  Nombre varchar(100) NOT NULL,
  Email varchar(100) NULL
);

-- Payment methods of a sales document (Facturas.MetodoPago)
CREATE TABLE MetodosPago (
  MetodoPago varchar(10) NOT NULL PRIMARY KEY,
  Descripcion varchar(60) NOT NULL
);
