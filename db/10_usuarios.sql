-- Sign-in, main window and audit: users, profiles, the permission catalog, the profile's
-- permissions, password settings, audit, access control and the HIT process log.
SET NAMES utf8mb4;

CREATE TABLE Perfil (
  IdPerfil INT AUTO_INCREMENT PRIMARY KEY,
  Perfil VARCHAR(100) NOT NULL
);

CREATE TABLE Usuario (
  IdUsuario INT AUTO_INCREMENT PRIMARY KEY,
  Usuario VARCHAR(100) NOT NULL UNIQUE,
  Password VARCHAR(128) NOT NULL DEFAULT '',
  IdPerfil INT NOT NULL,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  APaterno VARCHAR(100) NOT NULL DEFAULT '',
  AMaterno VARCHAR(100) NOT NULL DEFAULT '',
  FCambioPassword DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  Activo BOOLEAN NOT NULL DEFAULT 1,
  Bloqueado BOOLEAN NOT NULL DEFAULT 0,
  FUltimoAcceso DATETIME NULL,
  Intentos INT NOT NULL DEFAULT 0
);

-- Spelled as the program spells it.
CREATE VIEW UsuarioPefil AS
SELECT u.IdPerfil AS idPerfil, u.Usuario, p.Perfil AS NombrePerfil, u.Nombre, u.APaterno, u.AMaterno,
       u.FCambioPassword, u.IdUsuario, u.Activo, u.Bloqueado, u.FUltimoAcceso
FROM Usuario u JOIN Perfil p ON p.IdPerfil = u.IdPerfil;

-- One row per check box of Permiso (IdControl = its Tag) and, for module 1, per menu item it
-- grants (Etiqueta = the item's Name); otherwise Etiqueta is the check box caption. Control is
-- the check box Name (for module 5 the button of the official-letters module). Modules: 1 client,
-- 2 server, 3 KYC, 4 KYE, 5 official letters. Seccion is the tab of Permiso.
-- Group items and items without a check box of their own go with their group's permission:
-- ToolStripMenuItem1 Seguridad 29, 2 Actualizadores 22 (and RazonesMenu), 3 Catálogos 33,
-- 4 Listas Negras 55 (and PaisesToolStripMenuItem), 5 KYC with its two items 71, 6 Otros 75
-- (with UmbralesToolStripMenuItem, Rep6ToolStripMenuItem), GeneracionArchivosSITI 9, ACMensual 121.
CREATE TABLE Controles (
  IdModulo INT NOT NULL,
  IdControl INT NOT NULL,
  Control VARCHAR(60) NOT NULL,
  Etiqueta VARCHAR(80) NOT NULL,
  Descripcion VARCHAR(100) NOT NULL,
  Seccion VARCHAR(50) NOT NULL,
  PRIMARY KEY (IdModulo, IdControl, Etiqueta)
);

CREATE TABLE PerfilPermiso (
  IdPerfil INT NOT NULL,
  IdModulo INT NOT NULL,
  IdControl INT NOT NULL,
  Activo BOOLEAN NOT NULL DEFAULT 0,
  PRIMARY KEY (IdPerfil, IdModulo, IdControl)
);

CREATE TABLE ConfigPassw (
  IdConfigPassw INT AUTO_INCREMENT PRIMARY KEY,
  DiasVigencia INT NOT NULL,
  IntentosFallidos INT NOT NULL,
  TimeoutCliente INT NOT NULL
);

CREATE TABLE AUDITORIA (
  IdAuditoria INT AUTO_INCREMENT PRIMARY KEY,
  IdUsuario INT NULL,
  IdSuceso INT NULL,
  IdTipoSuceso INT NULL,
  FechAudi DATETIME NULL,
  CTxtAud TEXT NULL,
  PCname VARCHAR(100) NULL,
  AudPrgId VARCHAR(200) NULL,
  AudUsrId VARCHAR(100) NULL,
  AudMaquina VARCHAR(100) NULL,
  AudFecHra DATETIME NULL
);

CREATE TABLE AccesoControl (
  IdAccesoControl INT AUTO_INCREMENT PRIMARY KEY,
  IdUsuario INT NOT NULL,
  IdAplicacion INT NOT NULL,
  FechaEntrada DATETIME NOT NULL,
  FechaSalida DATETIME NULL,
  Activo BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE PROCESOHITLOG (
  IdLog INT AUTO_INCREMENT PRIMARY KEY,
  STRFUNCION VARCHAR(200) NULL,
  STRLOG TEXT NULL,
  FECHA DATETIME NULL
);

DELIMITER $$

-- Rows when the user exists, is active, is not blocked and the stored password matches.
CREATE PROCEDURE spcbExisteUsuario(p_Usuario VARCHAR(100), p_Password VARCHAR(128))
BEGIN
  SELECT IdUsuario, Usuario FROM Usuario
  WHERE Usuario = p_Usuario AND Password = p_Password AND Activo = 1 AND Bloqueado = 0;
END$$

-- The same for the machine's own account (host\user), without password.
CREATE PROCEDURE spcbExisteUsuarioWindows(p_Usuario VARCHAR(100))
BEGIN
  SELECT IdUsuario, Usuario FROM Usuario
  WHERE Usuario = p_Usuario AND Activo = 1 AND Bloqueado = 0;
END$$

-- 'A' records an access on p_Fecha and resets the failed attempts; 'B' blocks the user.
CREATE PROCEDURE spUltimoAcceso(p_Fecha DATETIME, p_Usuario VARCHAR(100), p_Opcion VARCHAR(1))
BEGIN
  IF p_Opcion = 'A' THEN
    UPDATE Usuario SET FUltimoAcceso = IFNULL(p_Fecha, NOW()), Intentos = 0 WHERE Usuario = p_Usuario;
  ELSEIF p_Opcion = 'B' THEN
    UPDATE Usuario SET Bloqueado = 1 WHERE Usuario = p_Usuario;
  END IF;
END$$

-- 1 profiles with their user count; 2 the number of profiles; 3, 4 and 8 the profile's
-- permissions of modules 2, 1 (active only, with the menu item Names) and 3; 6 creates (id 0,
-- returns the new id in column Perfil) or renames a profile; 7 the module-level permissions
-- (Permiso's "Módulo ..." check boxes) by caption.
CREATE PROCEDURE spConPerfil(p_Opcion INT, p_IdPerfil INT, p_Nombre VARCHAR(100))
BEGIN
  SET p_IdPerfil = IFNULL(p_IdPerfil, 0);
  CASE p_Opcion
    WHEN 1 THEN
      SELECT p.IdPerfil AS idperfil, p.Perfil AS perfil, COUNT(u.IdUsuario) AS Usuarios
      FROM Perfil p LEFT JOIN Usuario u ON u.IdPerfil = p.IdPerfil
      GROUP BY p.IdPerfil, p.Perfil ORDER BY p.IdPerfil;
    WHEN 2 THEN
      SELECT COUNT(*) AS Perfiles FROM Perfil;
    WHEN 3 THEN
      SELECT DISTINCT c.Control AS control, pp.Activo AS activo
      FROM PerfilPermiso pp JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
      WHERE pp.IdPerfil = p_IdPerfil AND pp.IdModulo = 2;
    WHEN 4 THEN
      SELECT c.Control AS control, pp.Activo AS activo, c.Etiqueta AS ETIQUETA
      FROM PerfilPermiso pp JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
      WHERE pp.IdPerfil = p_IdPerfil AND pp.IdModulo = 1 AND pp.Activo = 1
      ORDER BY pp.IdControl; -- the "Inusuales" row (1) before its sub-options, which Permiso clears on it
    WHEN 6 THEN
      IF p_IdPerfil = 0 THEN
        INSERT INTO Perfil (Perfil) VALUES (TRIM(p_Nombre));
        SELECT LAST_INSERT_ID() AS Perfil;
      ELSE
        UPDATE Perfil SET Perfil = TRIM(p_Nombre) WHERE IdPerfil = p_IdPerfil;
        SELECT p_IdPerfil AS Perfil;
      END IF;
    WHEN 7 THEN
      SELECT DISTINCT c.Etiqueta AS etiqueta, pp.Activo AS activo
      FROM PerfilPermiso pp JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
      WHERE pp.IdPerfil = p_IdPerfil AND c.Seccion = 'Módulos';
    WHEN 8 THEN
      SELECT DISTINCT c.Control AS control, pp.Activo AS activo
      FROM PerfilPermiso pp JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
      WHERE pp.IdPerfil = p_IdPerfil AND pp.IdModulo = 3;
    ELSE
      SELECT NULL AS control, NULL AS activo FROM DUAL WHERE 1 = 0;
  END CASE;
END$$

-- p_Programa is "<program>/<host\user>"; p_Fecha the day of the event.
CREATE PROCEDURE spGrabaAuditoria(p_IdSuceso INT, p_IdUsuario INT, p_IdTipoSuceso INT, p_Texto TEXT,
                                  p_Programa VARCHAR(200), p_Maquina VARCHAR(100), p_Fecha DATETIME)
BEGIN
  INSERT INTO AUDITORIA (IdUsuario, IdSuceso, IdTipoSuceso, FechAudi, CTxtAud, PCname, AudPrgId,
                         AudUsrId, AudMaquina, AudFecHra)
  VALUES (p_IdUsuario, p_IdSuceso, p_IdTipoSuceso, IFNULL(p_Fecha, CURDATE()), p_Texto, p_Maquina,
          p_Programa, SUBSTRING_INDEX(p_Programa, '/', -1), p_Maquina, NOW());
END$$

-- The user's session rows of one application: 1 opens one, 2 lists them, 3 closes the open ones.
CREATE PROCEDURE spCRU_AccesoControl(p_IdUsuario INT, p_IdAplicacion INT, p_Opcion INT)
BEGIN
  SET p_IdAplicacion = IFNULL(p_IdAplicacion, 1);
  IF p_Opcion = 1 THEN
    INSERT INTO AccesoControl (IdUsuario, IdAplicacion, FechaEntrada, Activo) VALUES (p_IdUsuario, p_IdAplicacion, NOW(), 1);
  ELSEIF p_Opcion = 3 THEN
    UPDATE AccesoControl SET Activo = 0, FechaSalida = NOW()
    WHERE IdUsuario = p_IdUsuario AND IdAplicacion = p_IdAplicacion AND Activo = 1;
  ELSE
    SELECT * FROM AccesoControl WHERE IdUsuario = p_IdUsuario AND IdAplicacion = p_IdAplicacion;
  END IF;
END$$

-- The status bar: the user's full name and profile.
CREATE PROCEDURE spcbDatosUsuario(p_Usuario VARCHAR(100))
BEGIN
  SELECT CONCAT_WS(' ', u.Nombre, NULLIF(u.APaterno, ''), NULLIF(u.AMaterno, '')) AS Nombre, p.Perfil AS NombrePerfil
  FROM Usuario u JOIN Perfil p ON p.IdPerfil = u.IdPerfil WHERE u.Usuario = p_Usuario;
END$$

DELIMITER ;

-- Rows the program needs: the password settings, the permission catalog, one profile holding
-- every permission and its user admin (password "admin": Registro.Encripta gives the SHA-256 hex).
INSERT INTO ConfigPassw (DiasVigencia, IntentosFallidos, TimeoutCliente) VALUES (15, 3, 30);

INSERT INTO Controles (IdModulo, IdControl, Control, Etiqueta, Descripcion, Seccion) VALUES
(1,1,'chkInusuales','InusualesMenu','Inusuales','Reportes'),
(1,6,'chkOperInusuales','Inusuales Transaccionales','Inusuales Transaccionales','Reportes'),
(1,8,'chkDormant','DorminaToolStripMenuItem','Cuentas Dormidas','Reportes'),
(1,9,'chkFormatoCNBV','CNFSMenu','CNBV','Reportes'),
(1,9,'chkFormatoCNBV','GeneracionArchivosSITIToolStripMenuItem','CNBV','Reportes'),
(1,22,'chkActual','RazonesMenu','Actualizadores','Actualizadores'),
(1,22,'chkActual','ToolStripMenuItem2','Actualizadores','Actualizadores'),
(1,23,'ParametrosDeGrupoMenu','ParametrosDeGrupoMenu','Parámetros de Grupo','Actualizadores'),
(1,25,'chkTipoCambio','TipoCambioMenu','Tipo de Cambio','Actualizadores'),
(1,27,'chkAsigGrpo','AsignacionDeGruposMenu','Asignación de Grupos','Actualizadores'),
(1,29,'chkSeguridad','ToolStripMenuItem1','Seguridad','Seguridad'),
(1,30,'chkUsuario','UsuarioMenu','Usuarios','Seguridad'),
(1,31,'chkPerfil','PerfilesMenu','Perfiles','Seguridad'),
(1,32,'chkAuditoria','AuditoriaMenu','Auditoría','Seguridad'),
(1,33,'chkCatalogos','ToolStripMenuItem3','Catalogos','Catálogos'),
(1,34,'chkOficiales','OficialesMenuI','Oficiales','Catálogos'),
(1,35,'chkPais','PaisToolStripMenuItem','País','Catálogos'),
(1,36,'chkTipOp','TipoOperacionMenu','Tipo Operación','Catálogos'),
(1,37,'chkInstrumMon','InstrumentoMonetarioToolStripMenuItem','Instrumento Monetario','Catálogos'),
(1,38,'chkOrgInter','OrganismosInternacionalesToolStripMenuItem','Organismos Internacionales','Catálogos'),
(1,40,'chkEstado','EstadoToolStripMenuItem','Estado','Catálogos'),
(1,41,'chkActEco','ActividadEconomicaMenu','Actividad Económica','Catálogos'),
(1,42,'ChkInsFin','InstitucionFinancieraMenu','Institución Financiera','Catálogos'),
(1,44,'chkConf','ConfiguracionMenu','Configuración','Catálogos'),
(1,45,'chkProductos','ProductosMenu','Productos','Catálogos'),
(1,46,'chkSubproductos','SubProductosMenu','SubProductos','Catálogos'),
(1,47,'chkMoneda','MonedaToolStripMenuItem','Moneda','Catálogos'),
(1,48,'chkIntitucional','InstitucionalesMenu','Institucionales','Catálogos'),
(1,55,'chkListasrest','PaisesToolStripMenuItem','Listas Negras','Listas Negras'),
(1,55,'chkListasrest','ToolStripMenuItem4','Listas Negras','Listas Negras'),
(1,56,'ChkPersonas','PersonasBoletinadasMenu','Búsqueda','Listas Negras'),
(1,56,'ChkPersonas','PersonaslMenu','Búsqueda','Listas Negras'),
(1,57,'chkClientes','ClientesBoletinadosMenu','Coincidencias Detectadas','Listas Negras'),
(1,57,'chkClientes','ClientesToolStripMenuItem','Coincidencias Detectadas','Listas Negras'),
(1,60,'chkNueva','NuevaInusalToolStripMenuItem','Nueva Inusual','Reportes'),
(1,61,'chkTransacciones','TransaccionesMenuT','Transacciones','Reportes'),
(1,63,'chkOperInusualesF','InusualesFraccionadasToolStripMenuItem','Inusuales Fraccionadas','Reportes'),
(1,64,'chkOperPreocupantes','PreocupantesMenu','Preocupantes','Reportes'),
(1,68,'chkTodosProductos','OperacionesInusualesToolStripMenuItem1','Todos los Productos','Reportes'),
(1,69,'chkRelevantes','RelevantesToolStripMenuItem','Relevantes','Reportes'),
(1,71,'chkPerfTran','AlarmasKYCToolStripMenuItem','Alarmas Perfil Transaccional','Reportes'),
(1,71,'chkPerfTran','ClientesSinKYCToolStripMenuItem','Alarmas Perfil Transaccional','Reportes'),
(1,71,'chkPerfTran','PerfilTransaccionalToolStripMenuItem','Alarmas Perfil Transaccional','Reportes'),
(1,71,'chkPerfTran','ToolStripMenuItem5','Alarmas Perfil Transaccional','Reportes'),
(1,73,'chkConfigClaves','ConfiguracionClavesToolStripMenuItem','Configuración Claves','Seguridad'),
(1,74,'ChkModuloClientes','Módulo Clientes','Módulo Clientes','Módulos'),
(1,75,'chkReportes','Rep6ToolStripMenuItem','Reportes','Reportes'),
(1,75,'chkReportes','ReportesMenu','Reportes','Reportes'),
(1,75,'chkReportes','ToolStripMenuItem6','Reportes','Reportes'),
(1,75,'chkReportes','UmbralesToolStripMenuItem','Reportes','Reportes'),
(1,80,'ChkMant','MantenimientoToolStripMenuItem','Mantenimiento','Catálogos'),
(1,81,'chkIngrDep','IngresosDepositosToolStripMenuItem','Ingresos/Depósitos','Reportes'),
(1,82,'chkFuncionarios2','FuncionariosToolStripMenuItem','Funcionarios','Catálogos'),
(1,83,'chkCanales','CanalesToolStripMenuItem','Canales','Catálogos'),
(1,114,'chkTIF','TransferenciaInternacionalToolStripMenuItem','Transferencia Internacional de Fondos','Reportes'),
(1,115,'chkreportdlls','ReporteUSDEfectivoToolStripMenuItem','Dólares en Efectivo','Reportes'),
(1,118,'chkCheques','ChequesDeCajaToolStripMenuItem','Cheques de Caja','Reportes'),
(1,121,'chkAcumuladoMen','ACMensualToolStripMenuItem','Acumulado Mensual','Reportes'),
(1,121,'chkAcumuladoMen','AcumuladoMensualToolStripMenuItem','Acumulado Mensual','Reportes'),
(1,122,'chkRepAnom','mnu_ReportesAnom','Reportes Anónimos','Reportes'),
(1,125,'chkProcesoHIT','mnuProcesoHit','ProcesoHIT','ProcesoHIT'),
(1,126,'chkPatronesCat','mnuPatrones','Patrones','Catálogos'),
(1,127,'chkActVul','mnuActividadVulnerable','Actividad Vulnerable','Catálogos'),
(1,128,'chkConcepto','mnuConcepto','Concepto','Catálogos'),
(1,129,'chkDesRec','mnuDestinoRecurso','Destino Recurso','Catálogos'),
(1,130,'chkID','mnuIdentificacion','Identificación','Catálogos'),
(1,131,'chkInstrument','mnuInstrumento','Instrumento','Catálogos'),
(1,132,'chkTransfer','mnuTipoTransferencia','Tipo Transferencia','Catálogos'),
(1,133,'chkParents','mnuParentesco','Parentesco','Catálogos'),
(1,134,'chkProcRec','mnuProcedenciaRecurso','Origen Recurso','Catálogos'),
(1,135,'chkTipoCuenta','mnuTipoCuenta','Tipo Cuenta','Catálogos'),
(1,136,'chkTipoDom','mnuTipoDomicilio','Tipo Domicilio','Catálogos'),
(1,137,'chkEstrucCorp','mnuEstructuraCorp','Estructura Corp','Catálogos'),
(1,138,'chkTipoPer','mnuTipoPersona','Tipo Persona','Catálogos'),
(1,139,'chkFigLegal','mnuFiguraLegal','Figura Legal','Catálogos'),
(1,140,'chkSucs','mnuSucursales','Sucursales','Catálogos'),
(1,141,'chkFuentIng','mnuFuenteIngreso','Fuente Ingreso','Catálogos'),
(1,156,'chkGrupoRiesgo','mnuGrupoRiesgo','Grupo de Monitoreo','Catálogos'),
(1,157,'chkAvisos','mnuAvisos','Avisos','Reportes'),
(1,159,'chkInterInfo','mnuIntercambioDeInformación','Intercambio de información','Reportes'),
(1,161,'chkReviewer','bReviewer','Reviewer','ProcesoHIT'),
(1,162,'chkComp','bCompliance','Compliance','ProcesoHIT'),
(1,165,'chkCASFIM','mnuCASFIM','CASFIM','Catálogos'),
(1,166,'chkLocalidad','mnuLocalidad','Localidad','Catálogos'),
(1,166,'chkLocalidad','mnuLocalidad2','Localidad','Catálogos'),
(1,167,'chkSectorEco','mnuSectoresEco','Sectores Económicos','Catálogos'),
(1,178,'chkInuSnT','mnuInusualSnT','Inusuales Conductuales','Reportes'),
(1,179,'chkPreoSnT','mnuPreocupantesnT','Preocupantes Sin Transacción','Reportes'),
(1,180,'chkPreoCnT','mnuPreocupanteConT','Preocupantes Con Transacción','Reportes'),
(1,182,'chkControlAcceso','mnuControlAcceso','Control de Accesos','Seguridad'),
(1,183,'chkCuentasUSD','mnuCuentasUSD','Cuentas USD','Catálogos'),
(1,184,'chkPropositoCuenta','mnuPropositoCuenta','Tipo de Servicio','Catálogos'),
(1,185,'chkRelacion','mnuRelacion','Relación Cuenta','Catálogos'),
(1,186,'chkRazonUSD','mnuRazonesCuentaUSD','Razones Cuenta USD','Catálogos'),
(1,187,'chkRazonMX','mnuRazonesUsoUSDMexico','Razones Uso USD México','Catálogos'),
(1,188,'chkListaSPID','mnuListaSPID','SPID','Listas Negras'),
(1,191,'chkAsesoria','mnuAsesorias','Alarmas Asesorías','Reportes'),
(1,192,'chkVigenciaAlertas','mnuVigenciaAlertas','Vigencia de Alertas','Reportes'),
(1,197,'chkparamsgen','mnuParamsgen','Parámetros Generales','Actualizadores'),
(1,198,'chkObjCta','mnuObjCta','Objeto de la Cuenta','Catálogos'),
(1,199,'chkBoxParamMR','mnuParamsMR','Parametros Modelo Riesgo','Catálogos'),
(1,200,'CheckBox1','mnuEBR','EBR','Reportes'),
(1,201,'chkNacionalidad','mnuNacionalidad','Nacionalidad','Catálogos'),
(1,202,'chkCdOperacion','mnuCiudadOperacion','Ciudad de Operación','Catálogos'),
(1,203,'chkRiesgoPPE','mnuRiesgoPPE','Riesgo PPE','Catálogos'),
(1,204,'chkCatsEBR','mnuCatsEBR','Catalogos EBR','Catálogos'),
(1,205,'chkEstatusCta','mnuEstatusCta','Estatus de la Cuenta','Catálogos'),
(1,206,'chkReporteJ13','mnuReporteJ13','Reporte J13','Reportes'),
(1,207,'chkReporteJ14','mnuReporteJ14','Reporte J14','Reportes'),
(1,208,'chkPerfilCta','mnuPerfilCta','Perfil de la Cuenta','Catálogos'),
(1,211,'chkParamPerfilCta','mnuParamsPerfilCta','Parámetros Reporte Perfil de la Cuenta','Actualizadores'),
(2,84,'chkserver','Minds Server','Minds Server','Server'),
(2,85,'chkTCambio','Tipos de Cambio','Tipos de Cambio','Server'),
(2,86,'chktran','Transacciones Diarias','Transacciones Diarias','Server'),
(2,88,'ChkInuS','Operaciones Inusuales','Operaciones Inusuales','Server'),
(2,89,'chkReproceso','Proceso por Periodo','Proceso por Periodo','Server'),
(2,90,'ChkListasS','Verificación Clientes vs Listas','Verificación Clientes vs Listas','Server'),
(2,92,'ChkRiesgo','Calificación automática de riesgo','Calificación automática de riesgo','Server'),
(2,93,'chkLogs','Log de transacciones','Log de transacciones','Server'),
(2,94,'chkAuditS','Auditoría','Auditoría','Server'),
(2,95,'ChkrelevantesS','Operaciones Relevantes','Operaciones Relevantes','Server'),
(2,96,'ChkFraccS','Inusuales Fraccionadas','Inusuales Fraccionadas','Server'),
(2,99,'ChkModuloServer','Módulo Server','Módulo Server','Módulos'),
(2,100,'chkListas','Listas Restringidas','Listas Restringidas','Server'),
(2,101,'chkConfigCarga','Configuración Proceso Automático','Configuración Proceso Automático','Server'),
(2,103,'chkPerfilTranServer','Perfíl Transaccional','Perfíl Transaccional','Server'),
(2,150,'chkPatDormeria','Patrones Dormeria','Patrones Dormeria','Server'),
(2,151,'chkAcumuladoMenS','Acumulado Mensual','Acumulado Mensual','Server'),
(2,152,'chkTransFondos','Transferencia Internacional de Fondos','Transferencia Internacional de Fondos','Server'),
(2,153,'chkDllsEfec','Dólares en Efectivo','Dólares en Efectivo','Server'),
(2,160,'chkChequesServer','Cheques de Caja','Cheques de Caja','Server'),
(2,189,'chkRPerfilTran','Recalcular Perfil Transaccional','Recalcular Perfil Transaccional','Server'),
(2,190,'chkRCuentaRel','Recalcular Cuentas Relacionadas','Recalcular Cuentas Relacionadas','Server'),
(2,193,'chkRevExpediente','Revisión de Expediente','Revisión de Expediente','Server'),
(2,194,'chkVigDoctos','Vigencia de Documentos','Vigencia de Documentos','Server'),
(2,209,'chkRevisionPerilCta','Revisión Perfil de la Cuenta','Revisión Perfil de la Cuenta','Server'),
(3,108,'ChkModuloKYC','Módulo KYC','Módulo KYC','Módulos'),
(3,109,'chkKYCEstatus','KYC Estatus','KYC Estatus','KYC Controles'),
(3,163,'chkKYCNuevoCliente','Permite Nuevo Cliente','Permite Nuevo Cliente','KYC Controles'),
(3,164,'chkCalificacionOC','Calificación Riesgo O.C','Calificación Riesgo O.C','KYC Controles'),
(3,181,'chkCalifRiesgoABC','Evaluación de Riesgo','Evaluación de Riesgo','KYC Controles'),
(3,195,'chkAVigDoctos','Alerta de Vigencia de Documentos','Alerta de Vigencia de Documentos','KYC Controles'),
(3,196,'chkRevExp','Reporte Revisión de Expediente','Reporte Revisión de Expediente','KYC Controles'),
(3,210,'chkRepPerfilCtas','Reporte de Perfil de las Cuentas','Reporte de Perfil de las Cuentas','KYC Controles'),
(5,142,'btnImportarXML','Importar XML','Importar XML','Contestador de Oficios'),
(5,144,'btnLog','Log de Carga','Log de Carga','Contestador de Oficios'),
(5,145,'btnCapturaManual','Captura Manual','Captura Manual','Contestador de Oficios'),
(5,146,'btnBuscarCoincidencias','Búsqueda de Coincidencias en Clientes','Búsqueda de Coincidencias en Clientes','Contestador de Oficios'),
(5,147,'btnLogOperacionRespuesta','Log de Operación Respuesta','Log de Operación Respuesta','Contestador de Oficios'),
(5,149,'btnRespuesta','Generar Respuesta','Generar Respuesta','Contestador de Oficios');

INSERT INTO Perfil (IdPerfil, Perfil) VALUES (1, 'Administrador');
INSERT INTO PerfilPermiso (IdPerfil, IdModulo, IdControl, Activo)
SELECT DISTINCT 1, IdModulo, IdControl, 1 FROM Controles;
INSERT INTO Usuario (Usuario, Password, IdPerfil, Nombre, APaterno, AMaterno, FCambioPassword, Activo, Bloqueado)
VALUES ('admin', '8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918', 1, 'Administrador', '', '', NOW(), 1, 0);
