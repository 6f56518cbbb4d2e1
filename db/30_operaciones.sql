-- Products, patterns and alarms; clients, accounts and the product transaction tables; alarms on
-- transactions (TransaccionReporte) and without transaction (OperacionesSinTran), related persons,
-- evidence files, and the procedures of the operation, alarm and report forms.
-- Catalogs of other files used here: Cat_Plaza, Cat_Estado, CAT_SUCURSAL, CAT_NACIONALIDAD,
-- CAT_TIPOPERSONA, CAT_MONEDA, cat_CASFIM_ext, FUNCIONARIO (officers: executives of the clients).
SET NAMES utf8mb4;

-- Names the code compares: producto (spConProducto, OperPreoAdmin, FRMFraccionadas) and ALIAS
-- (sp_ConsultarProducto, ReporteOperPreo, FrmNewInsuales). Product 2 keeps its operations in
-- MERCADODECAPITALES (OperPreoAdmin.vb joins that name for "MERCADO DE DINERO").
CREATE TABLE cat_producto (
  idproducto INT NOT NULL PRIMARY KEY,
  producto VARCHAR(60) NOT NULL,
  ALIAS VARCHAR(60) NOT NULL,
  activo BOOLEAN NOT NULL DEFAULT 1
);
INSERT INTO cat_producto VALUES (1,'BANCA TRADICIONAL','BANCA TRADICIONAL',1),
  (2,'MERCADO DE DINERO','MERCADO DE CAPITALES',1), (7,'BANCA INTERNACIONAL','BANCA INTERNACIONAL',1),
  (8,'CREDITO','CREDITO',1), (11,'DIVISAS','DIVISAS',1);

CREATE TABLE CAT_SUBPRODUCTO (
  IDSUBPRODUCTO INT AUTO_INCREMENT PRIMARY KEY,
  IDPRODUCTO INT NOT NULL,
  SUBPRODUCTO VARCHAR(100) NOT NULL,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);

-- 1 RELEVANTE is the type of the relevant-operation alarms (sp_ReportesCNBV_Relevantes).
CREATE TABLE CAT_TIPO_ALARMA (
  IdTipoAlarma INT NOT NULL PRIMARY KEY,
  Alarma VARCHAR(50) NOT NULL
);
INSERT INTO CAT_TIPO_ALARMA VALUES (1,'RELEVANTE'),(2,'INUSUAL'),(3,'PREOCUPANTE');

-- 3 REPORTAR: what the SITI files send (OperPreoAdmin stores its worrying operations with 3 and
-- selects the third status by default); the files set 5 ENVIADO; 4 and 5 lock an alarm.
CREATE TABLE CAT_ESTATUSALARMA (
  IdEstatusAlarma INT NOT NULL PRIMARY KEY,
  EstatusAlarma VARCHAR(50) NOT NULL
);
INSERT INTO CAT_ESTATUSALARMA VALUES (1,'PENDIENTE'),(2,'EN INVESTIGACIÓN'),(3,'REPORTAR'),
  (4,'CERRADO'),(5,'ENVIADO');

-- Ids the code uses: 1 worrying operation (OperPreoAdmin), 3 fractioned operations
-- (FRMFraccionadas), 99 relevant operation reported by its amount in pesos (ClassSITI).
-- Operations without transaction find theirs by name. IDPRODUCTO NULL: any product.
CREATE TABLE CAT_PATRON (
  IDPATRON INT NOT NULL PRIMARY KEY,
  PATRON VARCHAR(100) NOT NULL,
  IDPRODUCTO INT NULL,
  IDTIPOALARMA INT NOT NULL,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);
INSERT INTO CAT_PATRON VALUES (1,'PATRON INTERNA PREOCUPANTE',NULL,3,1),
  (2,'PATRON NUEVA INUSUAL',NULL,2,1), (3,'PATRON FRACCIONADAS',NULL,2,1),
  (99,'PATRON RELEVANTE MONEDA EXTRANJERA',NULL,1,1);

-- Reasons listed when an alarm is closed (Detalles).
CREATE TABLE CAT_RAZON (
  IDRAZON INT AUTO_INCREMENT PRIMARY KEY,
  RAZON VARCHAR(200) NOT NULL,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE CLIENTES (
  IDCLIENTE INT AUTO_INCREMENT PRIMARY KEY,
  IDTIPOPERSONA INT NOT NULL DEFAULT 2,
  NOMBREORAZONS VARCHAR(150) NOT NULL,
  APATERNO VARCHAR(60) NOT NULL DEFAULT '',
  AMATERNO VARCHAR(60) NOT NULL DEFAULT '',
  RFC VARCHAR(13) NOT NULL DEFAULT '',
  CURP VARCHAR(18) NOT NULL DEFAULT '',
  FECHANACCONSTITUCION DATETIME NULL,
  CALLE VARCHAR(100) NOT NULL DEFAULT '',
  NUMEROEXT VARCHAR(20) NOT NULL DEFAULT '',
  NUMEROINT VARCHAR(20) NOT NULL DEFAULT '',
  COLONIA VARCHAR(100) NOT NULL DEFAULT '',
  CP VARCHAR(10) NOT NULL DEFAULT '',
  IDESTADO INT NULL,
  IDPLAZA INT NULL,
  TELEFONO VARCHAR(30) NOT NULL DEFAULT '',
  IDACTIVIDADECONOMICA VARCHAR(10) NULL,
  IDNACIONALIDAD INT NULL,
  IDSUCURSAL INT NULL,
  IDFUNCIONARIO INT NULL,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE CUENTAS (
  IDCUENTA INT AUTO_INCREMENT PRIMARY KEY,
  NOCUENTA VARCHAR(30) NOT NULL,
  IDCLIENTE INT NOT NULL,
  IDPRODUCTO INT NOT NULL,
  IDSUBPRODUCTO INT NOT NULL DEFAULT 0,
  FECHAAPERTURA DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  SALDO DECIMAL(18,2) NOT NULL DEFAULT 0,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);

-- One table per product, named after cat_producto.producto without spaces (MERCADODECAPITALES
-- for product 2). MONTOMB: the amount in pesos (NULL: MONTO is already in pesos).
CREATE TABLE BANCATRADICIONAL (
  IDTRANSACCION INT AUTO_INCREMENT PRIMARY KEY,
  IDCUENTA INT NOT NULL,
  IDSUBPRODUCTO INT NOT NULL DEFAULT 0,
  FECHA DATETIME NOT NULL,
  MONTO DECIMAL(18,2) NOT NULL DEFAULT 0,
  IDMONEDA INT NOT NULL DEFAULT 1,
  MONTOMB DECIMAL(18,2) NULL,
  NUMEROREFERENCIA VARCHAR(40) NOT NULL DEFAULT '',
  IDTIPOOPERACION INT NOT NULL DEFAULT 1,
  IDINSTRUMENTO INT NOT NULL DEFAULT 1,
  IDSUCURSAL INT NULL
);
CREATE TABLE MERCADODECAPITALES LIKE BANCATRADICIONAL;
CREATE TABLE BANCAINTERNACIONAL LIKE BANCATRADICIONAL;
CREATE TABLE CREDITO LIKE BANCATRADICIONAL;
CREATE TABLE DIVISAS LIKE BANCATRADICIONAL;

-- Every operation of every product with its account.
CREATE VIEW vwOperacion AS
SELECT o.*, c.NOCUENTA, c.IDCLIENTE,
       CONCAT_WS(' ', NULLIF(cl.NOMBREORAZONS,''), NULLIF(cl.APATERNO,''), NULLIF(cl.AMATERNO,'')) AS CLIENTE
FROM (SELECT 1 AS IDPRODUCTO, t.* FROM BANCATRADICIONAL t
      UNION ALL SELECT 2, t.* FROM MERCADODECAPITALES t
      UNION ALL SELECT 7, t.* FROM BANCAINTERNACIONAL t
      UNION ALL SELECT 8, t.* FROM CREDITO t
      UNION ALL SELECT 11, t.* FROM DIVISAS t) o
JOIN CUENTAS c ON c.IDCUENTA = o.IDCUENTA
JOIN CLIENTES cl ON cl.IDCLIENTE = c.IDCLIENTE;

-- Alarms on transactions: IdTransaccion is the operation's id in its product's table.
CREATE TABLE TransaccionReporte (
  IdTransaccion INT NOT NULL,
  IdProducto INT NOT NULL,
  IdSubProducto INT NOT NULL DEFAULT 0,
  IdTipoAlarma INT NOT NULL,
  IdPatron INT NOT NULL,
  IdEstatusAlarma INT NOT NULL DEFAULT 1,
  Fecha DATETIME NULL,
  Razon VARCHAR(4000) NULL,
  Nota VARCHAR(4000) NULL,
  FechaDeteccion DATETIME NULL,
  b24H BOOLEAN NOT NULL DEFAULT 0,
  PRIMARY KEY (IdTransaccion, IdProducto, IdPatron, IdTipoAlarma)
);

-- Alarms without transaction (OperInuSinTran: INUSUAL, OperPreoSinTran: PREOCUPANTE).
-- Ciudad and idPlaza are Cat_Plaza ids; IdProducto is the pattern's product, 0 for none.
CREATE TABLE OperacionesSinTran (
  idSinTransaccion INT AUTO_INCREMENT PRIMARY KEY,
  IdProducto INT NOT NULL DEFAULT 0,
  IdPatron INT NOT NULL,
  IdAlarma INT NOT NULL,
  Nombre VARCHAR(150) NOT NULL,
  ApePaterno VARCHAR(60) NOT NULL DEFAULT '',
  ApeMaterno VARCHAR(60) NOT NULL DEFAULT '',
  RFC VARCHAR(20) NOT NULL DEFAULT '',
  CURP VARCHAR(20) NOT NULL DEFAULT '',
  FechaNacimiento DATETIME NULL,
  Domicilio VARCHAR(200) NOT NULL DEFAULT '',
  Colonia VARCHAR(100) NOT NULL DEFAULT '',
  Ciudad INT NULL,
  Telefono VARCHAR(30) NOT NULL DEFAULT '',
  ActividadEcon VARCHAR(10) NOT NULL DEFAULT '',
  Nota VARCHAR(4000) NOT NULL DEFAULT '',
  Razon VARCHAR(4000) NOT NULL DEFAULT '',
  IdEstatusTransaccion INT NOT NULL,
  FechaDeteccion DATETIME NOT NULL,
  FechaRecepcion DATETIME NULL,
  ReporteAnonimo BOOLEAN NOT NULL DEFAULT 0,
  PaisNacionalidad INT NULL,
  FechaOperacion DATETIME NOT NULL,
  idsucursal INT NULL,
  CodigoPostalSucursal VARCHAR(10) NOT NULL DEFAULT '',
  PlazaSucursal INT NULL,
  es24Horas BOOLEAN NOT NULL DEFAULT 0,
  idTipoPersona INT NULL,
  idPlaza INT NULL
);

-- The program inserts without a column list, in this order after the identity.
CREATE TABLE PersonasRelacionadas (
  IdElemento INT AUTO_INCREMENT PRIMARY KEY,
  IdTransaccion INT NOT NULL,
  IdProducto INT NOT NULL,
  IdPatron INT NOT NULL,
  IdTipoAlarma INT NOT NULL,
  NoCuenta VARCHAR(30) NOT NULL,
  ClaveCNBVInstitucion VARCHAR(20) NOT NULL,
  Nombre VARCHAR(150) NOT NULL,
  APaterno VARCHAR(60) NOT NULL DEFAULT '',
  AMaterno VARCHAR(60) NOT NULL DEFAULT ''
);

CREATE TABLE tbl_Evidencias (
  IdArchivo INT AUTO_INCREMENT PRIMARY KEY,
  IdProducto INT NOT NULL,
  IdPatron INT NOT NULL,
  IdTransaccion INT NOT NULL,
  NombreArchivo VARCHAR(260) NOT NULL,
  Archivo LONGBLOB NULL
);

DELIMITER $$

-- ---------------------------------------------------------------- combos (clave, nombre)
CREATE PROCEDURE SP_ConsultaClientes()
SELECT IDCLIENTE AS clave, CONCAT_WS(' ', NULLIF(NOMBREORAZONS,''), NULLIF(APATERNO,''), NULLIF(AMATERNO,'')) AS nombre
FROM CLIENTES WHERE ACTIVO = 1 ORDER BY nombre$$

-- p_perfil: the caller's profile key (clsVaribles.liPerfilB or 1); clients are not limited by it.
CREATE PROCEDURE spLlenaComboCliente(p_perfil INT)
CALL SP_ConsultaClientes()$$

CREATE PROCEDURE SP_ConsultaClienteID(p_id INT)
SELECT IDTIPOPERSONA, NOMBREORAZONS, APATERNO, AMATERNO, RFC, CURP, FECHANACCONSTITUCION, CALLE,
       NUMEROEXT, NUMEROINT, COLONIA, IDESTADO, TELEFONO, IDPLAZA, IDACTIVIDADECONOMICA,
       IDNACIONALIDAD, IDSUCURSAL
FROM CLIENTES WHERE IDCLIENTE = p_id$$

-- p_id 0 or NULL: every product; p_activo 1: active ones only. Names are the aliases.
CREATE PROCEDURE sp_ConsultarProducto(p_id INT, p_activo INT)
SELECT idproducto AS clave, ALIAS AS nombre FROM cat_producto
WHERE (IFNULL(p_id,0) = 0 OR idproducto = p_id) AND (p_activo IS NULL OR activo = p_activo)
ORDER BY idproducto$$

CREATE PROCEDURE spConProducto()
SELECT idproducto AS clave, producto AS nombre FROM cat_producto WHERE activo = 1 ORDER BY idproducto$$

CREATE PROCEDURE spLlenaComboProducto()
CALL spConProducto()$$

CREATE PROCEDURE spLlenaComboProductoAlias()
CALL sp_ConsultarProducto(0, 1)$$

-- Every product, active or not.
CREATE PROCEDURE spLlenaComboProductoTodos()
SELECT idproducto AS clave, producto AS nombre FROM cat_producto ORDER BY idproducto$$

CREATE PROCEDURE spLlenaComboEstatusTransacciones()
SELECT IdEstatusAlarma AS clave, EstatusAlarma AS nombre FROM CAT_ESTATUSALARMA ORDER BY IdEstatusAlarma$$

-- p_producto NULL: every product; p_activo 1: active patterns only.
CREATE PROCEDURE spLlenaComboPatronProducto(p_producto INT, p_activo INT)
SELECT IDPATRON AS clave, PATRON AS nombre FROM CAT_PATRON
WHERE (p_producto IS NULL OR IDPRODUCTO IS NULL OR IDPRODUCTO = p_producto)
  AND (p_activo IS NULL OR ACTIVO = p_activo)
ORDER BY PATRON$$

-- Accounts of a product. p_opcion: 1 active accounts only, otherwise all (the form sends 2).
CREATE PROCEDURE spLlenaComboCuenta(p_producto INT, p_opcion INT)
SELECT IDCUENTA AS clave, NOCUENTA AS nombre FROM CUENTAS
WHERE IDPRODUCTO = p_producto AND (IFNULL(p_opcion,2) <> 1 OR ACTIVO = 1) ORDER BY NOCUENTA$$

-- p_producto: the product's name or alias without spaces ('MERCADODECAPITALES').
CREATE PROCEDURE sp_ConsultarCtaXProducto(p_cliente INT, p_producto VARCHAR(60))
SELECT c.IDCUENTA AS clave, c.NOCUENTA AS nombre FROM CUENTAS c
JOIN cat_producto p ON p.idproducto = c.IDPRODUCTO
WHERE c.IDCLIENTE = p_cliente
  AND (REPLACE(p.producto,' ','') = p_producto OR REPLACE(p.ALIAS,' ','') = p_producto)
ORDER BY c.NOCUENTA$$

CREATE PROCEDURE spLlenaListaRazon()
SELECT IDRAZON AS clave, RAZON AS nombre FROM CAT_RAZON WHERE ACTIVO = 1 ORDER BY RAZON$$

-- The executives: active officers.
CREATE PROCEDURE sp_ConsultaXFuncionario()
SELECT IdFuncionario AS clave,
       CONCAT_WS(' ', NULLIF(Nombre1,''), NULLIF(ApellidoPaterno,''), NULLIF(ApellidoMaterno,'')) AS nombre
FROM FUNCIONARIO WHERE ESTATUS = 1 ORDER BY nombre$$

-- ---------------------------------------------------------------- operations without transaction
-- Inserts (p_id '' or not a number: OperPreoSinTran's id label starts as 'IdTransaccion') or
-- updates the alarm; pattern and alarm type come by name. One row: Resultado (the alarm's id,
-- -1 on error) and MsgError.
CREATE PROCEDURE spOperacionSinTran(p_id VARCHAR(20), p_nombre VARCHAR(150), p_paterno VARCHAR(60),
  p_materno VARCHAR(60), p_rfc VARCHAR(20), p_curp VARCHAR(20), p_fnac DATETIME, p_domicilio VARCHAR(200),
  p_colonia VARCHAR(100), p_ciudad VARCHAR(20), p_telefono VARCHAR(30), p_actividad VARCHAR(10),
  p_nota VARCHAR(4000), p_razon VARCHAR(4000), p_fdeteccion DATETIME, p_estatus VARCHAR(20),
  p_frecepcion DATETIME, p_patron VARCHAR(100), p_alarma VARCHAR(50), p_anonimo INT,
  p_foperacion DATETIME, p_nacionalidad VARCHAR(20), p_sucursal VARCHAR(20), p_cpsucursal VARCHAR(10),
  p_plazasucursal VARCHAR(20), p_plaza VARCHAR(20), p_tipopersona VARCHAR(20), p_24 INT)
proc: BEGIN
  DECLARE v_patron, v_alarma, v_producto, v_id INT;
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    GET DIAGNOSTICS CONDITION 1 @msg = MESSAGE_TEXT;
    ROLLBACK;
    SELECT -1 AS Resultado, @msg AS MsgError;
  END;
  SELECT IDPATRON, IFNULL(IDPRODUCTO,0) INTO v_patron, v_producto FROM CAT_PATRON WHERE PATRON = p_patron LIMIT 1;
  SELECT IdTipoAlarma INTO v_alarma FROM CAT_TIPO_ALARMA WHERE Alarma = p_alarma LIMIT 1;
  IF v_patron IS NULL OR v_alarma IS NULL THEN
    SELECT -1 AS Resultado, CONCAT('No existe el patrón ', p_patron, ' o la alarma ', p_alarma) AS MsgError;
    LEAVE proc;
  END IF;
  START TRANSACTION;
  IF IFNULL(p_id,'') NOT REGEXP '^[0-9]+$' THEN
    INSERT INTO OperacionesSinTran (IdProducto, IdPatron, IdAlarma, Nombre, FechaOperacion,
      IdEstatusTransaccion, FechaDeteccion) VALUES (v_producto, v_patron, v_alarma, '', p_foperacion, 1, p_fdeteccion);
    SET v_id = LAST_INSERT_ID();
  ELSE
    SET v_id = p_id;
  END IF;
  UPDATE OperacionesSinTran SET IdPatron = v_patron, IdAlarma = v_alarma, Nombre = p_nombre,
    ApePaterno = IFNULL(p_paterno,''), ApeMaterno = IFNULL(p_materno,''), RFC = IFNULL(p_rfc,''),
    CURP = IFNULL(p_curp,''), FechaNacimiento = p_fnac, Domicilio = IFNULL(p_domicilio,''),
    Colonia = IFNULL(p_colonia,''), Ciudad = NULLIF(p_ciudad,''), Telefono = IFNULL(p_telefono,''),
    ActividadEcon = IFNULL(p_actividad,''), Nota = IFNULL(p_nota,''), Razon = IFNULL(p_razon,''),
    IdEstatusTransaccion = p_estatus, FechaDeteccion = IFNULL(p_fdeteccion, NOW()),
    FechaRecepcion = p_frecepcion, ReporteAnonimo = IFNULL(p_anonimo,0), FechaOperacion = p_foperacion,
    PaisNacionalidad = NULLIF(p_nacionalidad,''), idsucursal = NULLIF(p_sucursal,''),
    CodigoPostalSucursal = IFNULL(p_cpsucursal,''), PlazaSucursal = NULLIF(p_plazasucursal,''),
    idPlaza = IFNULL(NULLIF(p_plaza,''), NULLIF(p_ciudad,'')), idTipoPersona = NULLIF(p_tipopersona,''),
    es24Horas = IFNULL(p_24,0)
  WHERE idSinTransaccion = v_id;
  COMMIT;
  SELECT v_id AS Resultado, '' AS MsgError;
END$$

-- OperInuSinTran.vb: 28 arguments.
CREATE PROCEDURE spOperacionesSinTran(p_id VARCHAR(20), p_nombre VARCHAR(150), p_paterno VARCHAR(60),
  p_materno VARCHAR(60), p_rfc VARCHAR(20), p_curp VARCHAR(20), p_fnac DATETIME, p_domicilio VARCHAR(200),
  p_colonia VARCHAR(100), p_ciudad VARCHAR(20), p_telefono VARCHAR(30), p_actividad VARCHAR(10),
  p_nota VARCHAR(4000), p_razon VARCHAR(4000), p_fdeteccion DATETIME, p_estatus VARCHAR(20),
  p_frecepcion DATETIME, p_patron VARCHAR(100), p_alarma VARCHAR(50), p_anonimo INT,
  p_foperacion DATETIME, p_nacionalidad VARCHAR(20), p_sucursal VARCHAR(20), p_cpsucursal VARCHAR(10),
  p_plazasucursal VARCHAR(20), p_plaza VARCHAR(20), p_tipopersona VARCHAR(20), p_24 INT)
CALL spOperacionSinTran(p_id, p_nombre, p_paterno, p_materno, p_rfc, p_curp, p_fnac, p_domicilio,
  p_colonia, p_ciudad, p_telefono, p_actividad, p_nota, p_razon, p_fdeteccion, p_estatus, p_frecepcion,
  p_patron, p_alarma, p_anonimo, p_foperacion, p_nacionalidad, p_sucursal, p_cpsucursal,
  p_plazasucursal, p_plaza, p_tipopersona, p_24)$$

-- OperPreoSinTran.vb: 26 arguments, no locality nor person type: the locality is the city and
-- the person a natural person (2), as the form asks for both surnames and the CURP.
CREATE PROCEDURE spOperacionesSinTransaccion(p_id VARCHAR(20), p_nombre VARCHAR(150), p_paterno VARCHAR(60),
  p_materno VARCHAR(60), p_rfc VARCHAR(20), p_curp VARCHAR(20), p_fnac DATETIME, p_domicilio VARCHAR(200),
  p_colonia VARCHAR(100), p_ciudad VARCHAR(20), p_telefono VARCHAR(30), p_actividad VARCHAR(10),
  p_nota VARCHAR(4000), p_razon VARCHAR(4000), p_fdeteccion DATETIME, p_estatus VARCHAR(20),
  p_frecepcion DATETIME, p_patron VARCHAR(100), p_alarma VARCHAR(50), p_anonimo INT,
  p_foperacion DATETIME, p_nacionalidad VARCHAR(20), p_sucursal VARCHAR(20), p_cpsucursal VARCHAR(10),
  p_plazasucursal VARCHAR(20), p_24 INT)
CALL spOperacionSinTran(p_id, p_nombre, p_paterno, p_materno, p_rfc, p_curp, p_fnac, p_domicilio,
  p_colonia, p_ciudad, p_telefono, p_actividad, p_nota, p_razon, p_fdeteccion, p_estatus, p_frecepcion,
  p_patron, p_alarma, p_anonimo, p_foperacion, p_nacionalidad, p_sucursal, p_cpsucursal,
  p_plazasucursal, p_ciudad, '2', p_24)$$

-- ---------------------------------------------------------------- worrying operations
-- A product's operations of the period (whole days), of the executive's clients (NULL: all).
-- p_tipo NULL: every operation, with the note and reason of its worrying alarm if it has one
-- (OperPreoAdmin picks operations to report); p_tipo given or p_reportados 1: only operations
-- with an alarm of that type (3 by default).
CREATE PROCEDURE spOp_ReportPreocupante(p_producto INT, p_funcionario INT, p_desde DATETIME,
  p_hasta DATETIME, p_tipo INT, p_reportados INT)
SELECT o.IDTRANSACCION, o.IDCUENTA, o.NOCUENTA, o.FECHA, cl.IDTIPOPERSONA, cl.IDNACIONALIDAD,
       o.CLIENTE AS NOMBREORAZONS, IFNULL(o.MONTOMB, o.MONTO) AS MONTOMB, IFNULL(tr.Razon,'') AS RAZON,
       IFNULL(tr.Nota,'') AS NOTA, o.IDSUBPRODUCTO, o.NUMEROREFERENCIA, IFNULL(tr.IdPatron,1) AS IdPatron
FROM vwOperacion o
JOIN CLIENTES cl ON cl.IDCLIENTE = o.IDCLIENTE
LEFT JOIN TransaccionReporte tr ON tr.IdTransaccion = o.IDTRANSACCION AND tr.IdProducto = o.IDPRODUCTO
     AND tr.IdTipoAlarma = IFNULL(p_tipo, 3)
WHERE o.IDPRODUCTO = p_producto AND o.FECHA >= DATE(p_desde) AND o.FECHA < DATE(p_hasta) + INTERVAL 1 DAY
  AND (p_funcionario IS NULL OR cl.IDFUNCIONARIO = p_funcionario)
  AND (tr.IdTransaccion IS NOT NULL OR (p_tipo IS NULL AND p_reportados = 0))
ORDER BY o.FECHA, o.IDTRANSACCION$$

-- (executive, product, from, to, alarm type); the product is the procedure's own when NULL.
CREATE PROCEDURE sp_ReportPreocupanteBT(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,1), a, d, h, t, 0)$$
CREATE PROCEDURE sp_ReportPreocupanteMCapitales(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,2), a, d, h, t, 0)$$
CREATE PROCEDURE sp_ReportPreocupanteBI(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,7), a, d, h, t, 0)$$
CREATE PROCEDURE sp_ReportPreocupanteCredito(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,8), a, d, h, t, 0)$$
CREATE PROCEDURE sp_ReportPreocupanteDivisas(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,11), a, d, h, t, 0)$$
CREATE PROCEDURE sp_ReportPreocupanteMCapitalesReportados(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,2), a, d, h, t, 1)$$
CREATE PROCEDURE sp_ReportPreocupanteBIReportados(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,7), a, d, h, t, 1)$$
CREATE PROCEDURE sp_ReportPreocupanteDivisasReportados(a INT, p INT, d DATETIME, h DATETIME, t INT)
CALL spOp_ReportPreocupante(IFNULL(p,11), a, d, h, t, 1)$$

-- ---------------------------------------------------------------- fractioned operations
-- Alarms of pattern 3 on a product's operations of the period. Read by position: 0 the
-- transaction, 2 the name, 6 the alarm status, 7 the amount.
CREATE PROCEDURE spOp_ReportFraccionadas(p_producto INT, p_cliente INT, p_cuenta VARCHAR(30),
  p_estatus INT, p_desde DATETIME, p_hasta DATETIME)
SELECT o.IDTRANSACCION, o.NOCUENTA, o.CLIENTE AS NOMBREORAZONS, o.NUMEROREFERENCIA, o.FECHA,
       o.IDSUBPRODUCTO, tr.IdEstatusAlarma AS idestatusalarma, o.MONTO, e.EstatusAlarma AS ESTATUS
FROM TransaccionReporte tr
JOIN vwOperacion o ON o.IDTRANSACCION = tr.IdTransaccion AND o.IDPRODUCTO = tr.IdProducto
LEFT JOIN CAT_ESTATUSALARMA e ON e.IdEstatusAlarma = tr.IdEstatusAlarma
WHERE tr.IdProducto = p_producto AND tr.IdPatron = 3
  AND o.FECHA >= DATE(p_desde) AND o.FECHA < DATE(p_hasta) + INTERVAL 1 DAY
  AND (p_cliente IS NULL OR o.IDCLIENTE = p_cliente) AND (p_cuenta IS NULL OR o.NOCUENTA = p_cuenta)
  AND (p_estatus IS NULL OR tr.IdEstatusAlarma = p_estatus)
ORDER BY o.FECHA, o.IDTRANSACCION$$

-- The fractions of an operation: the operations of its account on its day.
CREATE PROCEDURE spOp_ReportFraccionadasDetalle(p_producto INT, p_transaccion INT)
SELECT d.IDTRANSACCION, d.NOCUENTA, d.NUMEROREFERENCIA, d.FECHA, d.MONTO, d.IDMONEDA,
       IFNULL(d.MONTOMB, d.MONTO) AS MONTOMB
FROM vwOperacion t
JOIN vwOperacion d ON d.IDPRODUCTO = t.IDPRODUCTO AND d.IDCUENTA = t.IDCUENTA AND DATE(d.FECHA) = DATE(t.FECHA)
WHERE t.IDPRODUCTO = p_producto AND t.IDTRANSACCION = p_transaccion
ORDER BY d.FECHA, d.IDTRANSACCION$$

-- (product, client, account number, alarm status, from, to)
CREATE PROCEDURE sp_ReportFraccionadasBT(p INT, c INT, n VARCHAR(30), e INT, d DATETIME, h DATETIME)
CALL spOp_ReportFraccionadas(1, c, n, e, d, h)$$
CREATE PROCEDURE sp_ReportFraccionadasMCAPITALES(p INT, c INT, n VARCHAR(30), e INT, d DATETIME, h DATETIME)
CALL spOp_ReportFraccionadas(2, c, n, e, d, h)$$
CREATE PROCEDURE sp_ReportFraccionadasBI(p INT, c INT, n VARCHAR(30), e INT, d DATETIME, h DATETIME)
CALL spOp_ReportFraccionadas(7, c, n, e, d, h)$$
CREATE PROCEDURE sp_ReportFraccionadasCDTO(p INT, c INT, n VARCHAR(30), e INT, d DATETIME, h DATETIME)
CALL spOp_ReportFraccionadas(8, c, n, e, d, h)$$
CREATE PROCEDURE sp_ReportFraccionadasDIVISAS(p INT, c INT, n VARCHAR(30), e INT, d DATETIME, h DATETIME)
CALL spOp_ReportFraccionadas(11, c, n, e, d, h)$$
CREATE PROCEDURE sp_ReportFraccionadasBT_Detalle(t INT) CALL spOp_ReportFraccionadasDetalle(1, t)$$
CREATE PROCEDURE sp_ReportFraccionadasMCAP_Detalle(t INT) CALL spOp_ReportFraccionadasDetalle(2, t)$$
CREATE PROCEDURE sp_ReportFraccionadasBI_Detalle(t INT) CALL spOp_ReportFraccionadasDetalle(7, t)$$
CREATE PROCEDURE sp_ReportFraccionadasCDTO_Detalle(t INT) CALL spOp_ReportFraccionadasDetalle(8, t)$$
CREATE PROCEDURE sp_ReportFraccionadasDIV_Detalle(t INT) CALL spOp_ReportFraccionadasDetalle(11, t)$$

-- ---------------------------------------------------------------- new unusual operations
-- A product's operations of the period (client and account ids NULL: all), with the status of
-- their 'PATRON NUEVA INUSUAL' alarm if they have one. The form hides columns 1,4,6,8,10,12,14
-- and reads column 0 (the transaction).
CREATE PROCEDURE spOp_NuevaInusual(p_producto INT, p_cliente INT, p_cuenta INT, p_desde DATETIME, p_hasta DATETIME)
SELECT o.IDTRANSACCION AS `TRANSACCIÓN`, o.IDCUENTA, o.NOCUENTA AS `NÚMERO CUENTA`,
       o.CLIENTE AS `NOMBRE O RAZÓN SOCIAL`, o.IDCLIENTE, o.FECHA, o.IDSUBPRODUCTO,
       o.NUMEROREFERENCIA AS `NÚMERO REFERENCIA`, o.IDMONEDA, o.MONTO, o.IDTIPOOPERACION,
       IFNULL(o.MONTOMB, o.MONTO) AS `MONTO MN`, o.IDSUCURSAL, cl.RFC, tr.IdEstatusAlarma AS IDESTATUSALARMA,
       IFNULL(e.EstatusAlarma,'') AS `ESTATUS ALARMA`
FROM vwOperacion o
JOIN CLIENTES cl ON cl.IDCLIENTE = o.IDCLIENTE
LEFT JOIN TransaccionReporte tr ON tr.IdTransaccion = o.IDTRANSACCION AND tr.IdProducto = o.IDPRODUCTO
     AND tr.IdTipoAlarma = 2 AND tr.IdPatron = (SELECT IDPATRON FROM CAT_PATRON WHERE PATRON = 'PATRON NUEVA INUSUAL')
LEFT JOIN CAT_ESTATUSALARMA e ON e.IdEstatusAlarma = tr.IdEstatusAlarma
WHERE o.IDPRODUCTO = p_producto AND o.FECHA >= DATE(p_desde) AND o.FECHA < DATE(p_hasta) + INTERVAL 1 DAY
  AND (p_cliente IS NULL OR o.IDCLIENTE = p_cliente) AND (p_cuenta IS NULL OR o.IDCUENTA = p_cuenta)
ORDER BY o.FECHA, o.IDTRANSACCION$$

-- (client, account, from, to)
CREATE PROCEDURE sp_NuevaInusualBT(c INT, n INT, d DATETIME, h DATETIME) CALL spOp_NuevaInusual(1, c, n, d, h)$$
CREATE PROCEDURE sp_NuevaInusualMCapitales(c INT, n INT, d DATETIME, h DATETIME) CALL spOp_NuevaInusual(2, c, n, d, h)$$
CREATE PROCEDURE sp_NuevaInusualBI(c INT, n INT, d DATETIME, h DATETIME) CALL spOp_NuevaInusual(7, c, n, d, h)$$
CREATE PROCEDURE sp_NuevaInusualCredito(c INT, n INT, d DATETIME, h DATETIME) CALL spOp_NuevaInusual(8, c, n, d, h)$$
CREATE PROCEDURE sp_NuevaInusualDivisas(c INT, n INT, d DATETIME, h DATETIME) CALL spOp_NuevaInusual(11, c, n, d, h)$$

-- ---------------------------------------------------------------- dormant accounts
-- A product's active accounts (the form sends 3 for product 2). p_opcion 1: the last operation is
-- more than p_dias days old; 2: never operated; 3: either; NULL: every account. Column 6 is the
-- balance (read by position).
CREATE PROCEDURE spS_DormatAccount(p_producto INT, p_opcion INT, p_dias INT)
BEGIN
  IF p_producto = 3 THEN SET p_producto = 2; END IF;
  SELECT c.IDPRODUCTO AS Id_Producto, c.NOCUENTA, CONCAT_WS(' ', NULLIF(cl.NOMBREORAZONS,''),
         NULLIF(cl.APATERNO,''), NULLIF(cl.AMATERNO,'')) AS CLIENTE, c.FECHAAPERTURA AS `FECHA APERTURA`,
         u.ULTIMA AS `ÚLTIMA OPERACIÓN`, DATEDIFF(CURDATE(), IFNULL(u.ULTIMA, c.FECHAAPERTURA)) AS `DÍAS SIN OPERAR`,
         c.SALDO
  FROM CUENTAS c
  JOIN CLIENTES cl ON cl.IDCLIENTE = c.IDCLIENTE
  LEFT JOIN (SELECT IDCUENTA, MAX(FECHA) AS ULTIMA FROM vwOperacion WHERE IDPRODUCTO = p_producto GROUP BY IDCUENTA) u
       ON u.IDCUENTA = c.IDCUENTA
  WHERE c.IDPRODUCTO = p_producto AND c.ACTIVO = 1
    AND (p_opcion IS NULL
      OR (p_opcion IN (1,3) AND u.ULTIMA < CURDATE() - INTERVAL IFNULL(p_dias,0) DAY)
      OR (p_opcion IN (2,3) AND u.ULTIMA IS NULL))
  ORDER BY c.NOCUENTA;
END$$

-- (option 0 by days, 1 never operated, 2 both; days)
CREATE PROCEDURE sp_CtasDormidaBT(o INT, d INT) CALL spS_DormatAccount(1, o + 1, d)$$
CREATE PROCEDURE sp_CtasDormidaMCapitales(o INT, d INT) CALL spS_DormatAccount(2, o + 1, d)$$
CREATE PROCEDURE sp_CtasDormidaBI(o INT, d INT) CALL spS_DormatAccount(7, o + 1, d)$$
CREATE PROCEDURE sp_CtasDormidaCredito(o INT, d INT) CALL spS_DormatAccount(8, o + 1, d)$$
CREATE PROCEDURE sp_CtasDormidaDivisas(o INT, d INT) CALL spS_DormatAccount(11, o + 1, d)$$

-- ---------------------------------------------------------------- alarms not yet handled
-- "DIAS VENCIMIENTO" = days left until the alarm's due date: today counts 0, a negative number
-- means overdue (frmVigenciaCon paints rows below "0" as "Vencidas"). Due date: 60 days after
-- detection (the detection date, else the operation date), 1 day for a 24-hour alarm.
CREATE FUNCTION fnDiasVencimiento(p_deteccion DATETIME, p_24 INT) RETURNS INT NO SQL
RETURN DATEDIFF(DATE(p_deteccion) + INTERVAL IF(IFNULL(p_24,0) = 1, 1, 60) DAY, CURDATE())$$

-- Unusual and worrying alarms on transactions neither closed (4) nor sent (5). p_tipo: alarm
-- type (NULL: 2 and 3); p_cliente: client id; p_cuenta: account number. Grouped by column 2.
CREATE PROCEDURE SPR_InusualesNoInvestigados(p_tipo INT, p_cliente INT, p_cuenta VARCHAR(30))
SELECT 0 AS Marcar, tr.IdTransaccion AS IDTRANSACCION, IFNULL(o.CLIENTE,'') AS CLIENTE,
       IFNULL(p.PATRON,'') AS PATRON, IFNULL(o.NUMEROREFERENCIA,'') AS NUMEROREFERENCIA,
       IFNULL(o.NOCUENTA,'') AS CUENTA, pr.ALIAS AS PRODUCTO, tr.Fecha AS fecha,
       e.EstatusAlarma AS ESTATUS, fnDiasVencimiento(IFNULL(tr.FechaDeteccion, tr.Fecha), tr.b24H) AS `DIAS VENCIMIENTO`,
       tr.IdProducto AS IDPRODUCTO, tr.IdPatron AS IDPATRON, tr.IdEstatusAlarma AS IDESTATUSALARMA,
       tr.IdSubProducto AS IdSubproducto, tr.IdTipoAlarma AS IDTIPOALARMA
FROM TransaccionReporte tr
LEFT JOIN vwOperacion o ON o.IDTRANSACCION = tr.IdTransaccion AND o.IDPRODUCTO = tr.IdProducto
LEFT JOIN CAT_PATRON p ON p.IDPATRON = tr.IdPatron
LEFT JOIN cat_producto pr ON pr.idproducto = tr.IdProducto
LEFT JOIN CAT_ESTATUSALARMA e ON e.IdEstatusAlarma = tr.IdEstatusAlarma
WHERE tr.IdEstatusAlarma NOT IN (4,5)
  AND (tr.IdTipoAlarma = p_tipo OR (p_tipo IS NULL AND tr.IdTipoAlarma IN (2,3)))
  AND (p_cliente IS NULL OR o.IDCLIENTE = p_cliente) AND (p_cuenta IS NULL OR o.NOCUENTA = p_cuenta)
ORDER BY CLIENTE, tr.Fecha$$

-- The same for alarms without transaction. The first column is hidden by position.
CREATE PROCEDURE SPR_InusualesNoInvestigadosSinTX(p_tipo INT)
SELECT s.idSinTransaccion AS ID, s.Nombre AS NOMBRE, s.ApePaterno AS `APELLIDO PATERNO`,
       s.ApeMaterno AS `APELLIDO MATERNO`, a.Alarma AS ALARMA, s.FechaOperacion AS `FECHA OPERACIÓN`,
       s.FechaDeteccion AS `FECHA DETECCIÓN`, s.IdEstatusTransaccion AS `ID ESTATUS TRANSACCIÓN`,
       e.EstatusAlarma AS `ESTATUS TRANSACCIÓN`, fnDiasVencimiento(s.FechaDeteccion, s.es24Horas) AS `DIAS VENCIMIENTO`
FROM OperacionesSinTran s
LEFT JOIN CAT_TIPO_ALARMA a ON a.IdTipoAlarma = s.IdAlarma
LEFT JOIN CAT_ESTATUSALARMA e ON e.IdEstatusAlarma = s.IdEstatusTransaccion
WHERE s.IdEstatusTransaccion NOT IN (4,5)
  AND (s.IdAlarma = p_tipo OR (p_tipo IS NULL AND s.IdAlarma IN (2,3)))
ORDER BY s.FechaDeteccion, s.idSinTransaccion$$

DELIMITER ;
