-- The regulator's SITI report files (ClassSITI): their parameters and the operations they send.
SET NAMES utf8mb4;

-- One row. Ids may carry dashes (the program drops them); folders without a trailing separator.
CREATE TABLE ParamRep (
  IdInstitucionFinanciera VARCHAR(20) NOT NULL,
  IdOrganismoInternacional VARCHAR(20) NOT NULL,
  RutaRelevantes VARCHAR(260) NOT NULL,
  RutaInusuales VARCHAR(260) NOT NULL,
  RutaPreocupantes VARCHAR(260) NOT NULL
);
INSERT INTO ParamRep VALUES ('040-001','001-002','/tmp/SITI/Relevantes','/tmp/SITI/Inusuales','/tmp/SITI/Preocupantes');

-- One row per alarm with what a file line needs: alarms on transactions (the operation's branch
-- gives plaza and postal code, ALIAS), then alarms without transaction (idSinTransaccion as
-- idtransaccion, no account nor amount). The program concatenates text fields, so none is NULL.
CREATE VIEW vwSITI AS
SELECT IFNULL(s.IDPLAZA, cl.IDPLAZA) AS plaza, IFNULL(s.CODIGOPOSTAL,'') AS ALIAS, o.IDTIPOOPERACION,
       o.IDINSTRUMENTO AS instrumento, o.NOCUENTA, tr.IdPatron AS idpatron, o.MONTO AS monto,
       IFNULL(o.MONTOMB, o.MONTO) AS montopesosF, CAST(o.IDMONEDA AS CHAR) AS idmoneda, o.FECHA AS fecha,
       IFNULL(tr.FechaDeteccion, tr.Fecha) AS fechadeteccion, IFNULL(cl.IDNACIONALIDAD,'') AS nacionalidad,
       cl.IDTIPOPERSONA AS tipopersona, cl.NOMBREORAZONS, cl.APATERNO AS APaterno, cl.AMATERNO AS AMaterno,
       cl.RFC AS rfc, cl.CURP AS curp, cl.FECHANACCONSTITUCION AS fnacimiento, cl.CALLE, cl.NUMEROEXT,
       cl.NUMEROINT, cl.CP, cl.COLONIA AS colonia, cl.IDPLAZA AS PLAZACLI, cl.TELEFONO AS telefono,
       IFNULL(cl.IDACTIVIDADECONOMICA,'') AS IDACTIVIDADECONOMICA, tr.IdTransaccion AS idtransaccion,
       tr.IdTipoAlarma AS IDTIPOALARMA, tr.IdProducto AS idproducto, IFNULL(tr.Nota,'') AS nota,
       IFNULL(tr.Razon,'') AS razon, tr.IdEstatusAlarma AS idestatusalarma, tr.b24H
FROM TransaccionReporte tr
JOIN vwOperacion o ON o.IDTRANSACCION = tr.IdTransaccion AND o.IDPRODUCTO = tr.IdProducto
JOIN CLIENTES cl ON cl.IDCLIENTE = o.IDCLIENTE
LEFT JOIN CAT_SUCURSAL s ON s.IDSUCURSAL = o.IDSUCURSAL
UNION ALL
SELECT IFNULL(st.PlazaSucursal, st.Ciudad), st.CodigoPostalSucursal, 0, 0, '', st.IdPatron, 0, 0, '',
       st.FechaOperacion, st.FechaDeteccion, IFNULL(st.PaisNacionalidad,''), IFNULL(st.idTipoPersona,2),
       st.Nombre, st.ApePaterno, st.ApeMaterno, st.RFC, st.CURP, st.FechaNacimiento, st.Domicilio, '', '',
       '', st.Colonia, IFNULL(st.idPlaza, st.Ciudad), st.Telefono, st.ActividadEcon, st.idSinTransaccion,
       st.IdAlarma, st.IdProducto, st.Nota, st.Razon, st.IdEstatusTransaccion, st.es24Horas
FROM OperacionesSinTran st;

DELIMITER $$

-- Relevant operations (alarm type 1) of the period, neither closed nor sent yet.
CREATE PROCEDURE sp_ReportesCNBV_Relevantes(p_desde DATETIME, p_hasta DATETIME)
SELECT * FROM vwSITI
WHERE IDTIPOALARMA = 1 AND idestatusalarma NOT IN (4,5)
  AND fecha >= DATE(p_desde) AND fecha < DATE(p_hasta) + INTERVAL 1 DAY
ORDER BY fecha, idproducto, idtransaccion$$

-- Alarms of one type to report (status 3) on operations of the period; p_24 given: only those
-- whose 24-hour flag equals it. Each operation's related persons follow it, one row each, with
-- B_ESPERSONAREL true (a BOOLEAN column: the program compares its text with "True") and the
-- operation's keys (the program marks every row it writes by them).
CREATE PROCEDURE spOp_ReporteCNBV(p_tipo INT, p_desde DATETIME, p_hasta DATETIME, p_24 INT)
BEGIN
  DROP TEMPORARY TABLE IF EXISTS tmpSITI;
  CREATE TEMPORARY TABLE tmpSITI (B_ESPERSONAREL BOOLEAN NOT NULL) AS
  SELECT v.*, 0 AS B_ESPERSONAREL, 0 AS IdElemento, NULL AS NOCUENTAREL, NULL AS CLAVECNBVREL,
         NULL AS NOMBREREL, NULL AS PATERNOREL, NULL AS MATERNOREL
  FROM vwSITI v
  WHERE v.IDTIPOALARMA = p_tipo AND v.idestatusalarma = 3 AND (p_24 IS NULL OR v.b24H = p_24)
    AND v.fecha >= DATE(p_desde) AND v.fecha < DATE(p_hasta) + INTERVAL 1 DAY
  UNION ALL
  SELECT v.*, 1, pr.IdElemento, pr.NoCuenta, pr.ClaveCNBVInstitucion, pr.Nombre, pr.APaterno, pr.AMaterno
  FROM vwSITI v
  JOIN PersonasRelacionadas pr ON pr.IdTransaccion = v.idtransaccion AND pr.IdProducto = v.idproducto
       AND pr.IdPatron = v.idpatron AND pr.IdTipoAlarma = v.IDTIPOALARMA
  WHERE v.IDTIPOALARMA = p_tipo AND v.idestatusalarma = 3 AND (p_24 IS NULL OR v.b24H = p_24)
    AND v.fecha >= DATE(p_desde) AND v.fecha < DATE(p_hasta) + INTERVAL 1 DAY;
  SELECT * FROM tmpSITI ORDER BY fecha, idproducto, idtransaccion, idpatron, B_ESPERSONAREL, IdElemento;
  DROP TEMPORARY TABLE tmpSITI;
END$$

-- Third argument: 1 the 24-hour file, 0 the ordinary one (left out: 0).
CREATE PROCEDURE sp_ReportesCNBV_INUSUALES(p_desde DATETIME, p_hasta DATETIME, p_24 INT)
CALL spOp_ReporteCNBV(2, p_desde, p_hasta, IFNULL(p_24, 0))$$

CREATE PROCEDURE sp_ReportesCNBV_PREOCUPANTES(p_desde DATETIME, p_hasta DATETIME)
CALL spOp_ReporteCNBV(3, p_desde, p_hasta, NULL)$$

-- 24-hour unusual alarms to report, in the names of the older file layout.
CREATE PROCEDURE spConR24HrsSITI(p_desde DATETIME, p_hasta DATETIME)
SELECT plaza, ALIAS AS sucCP, IDTIPOOPERACION AS tipooperacion, instrumento, NOCUENTA AS cuenta, idpatron,
       montopesosF, monto, idmoneda AS clave, fecha, IDTIPOALARMA AS idalarma, fechadeteccion, nacionalidad,
       tipopersona, NOMBREORAZONS AS clientenom, APaterno, AMaterno, rfc, curp, fnacimiento,
       CONCAT_WS(' ', CALLE, NUMEROEXT, NUMEROINT) AS domicilio, colonia, PLAZACLI AS plazacli, telefono,
       IDACTIVIDADECONOMICA AS id_actividad, nota, razon, idtransaccion, idproducto
FROM vwSITI
WHERE IDTIPOALARMA = 2 AND idestatusalarma = 3 AND b24H = 1
  AND fecha >= DATE(p_desde) AND fecha < DATE(p_hasta) + INTERVAL 1 DAY
ORDER BY fecha, idproducto, idtransaccion$$

DELIMITER ;
