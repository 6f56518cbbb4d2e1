-- Profiles, permissions and officers (Perfil, Permiso, FrmFuncionario).
SET NAMES utf8mb4;

CREATE TABLE PERFIL_KYC_EDITAR_REGISTRO (
  IdPerfil INT NOT NULL PRIMARY KEY,
  PuedeEditar BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE CAT_KYCESTATUS (
  IDKYCESTATUS INT AUTO_INCREMENT PRIMARY KEY,
  KYCESTATUS VARCHAR(100) NOT NULL,
  ACTIVO BOOLEAN NOT NULL DEFAULT 1
);

-- The KYC statuses a profile may move from (PERFIL_KYCEstatus_Permitidos) and to
-- (tblPermiso_KYCEstatus_Perfil).
CREATE TABLE PERFIL_KYCEstatus_Permitidos (
  IdPerfil INT NOT NULL,
  IdKYCEstatus INT NOT NULL,
  PRIMARY KEY (IdPerfil, IdKYCEstatus)
);

CREATE TABLE tblPermiso_KYCEstatus_Perfil (
  IdPerfil INT NOT NULL,
  IdKYCEstatus INT NOT NULL,
  PRIMARY KEY (IdPerfil, IdKYCEstatus)
);

CREATE TABLE CAT_GENERO (
  IDSEXO INT AUTO_INCREMENT PRIMARY KEY,
  SEXO VARCHAR(30) NOT NULL
);

CREATE TABLE CAT_MUNICIPIO (
  IDMUNICIPIO INT AUTO_INCREMENT PRIMARY KEY,
  MUNICIPIO VARCHAR(100) NOT NULL,
  IDESTADO INT NULL
);

CREATE TABLE FUNCIONARIO (
  IdFuncionario INT AUTO_INCREMENT PRIMARY KEY,
  Nombre1 VARCHAR(100) NOT NULL DEFAULT '',
  ApellidoPaterno VARCHAR(100) NOT NULL DEFAULT '',
  ApellidoMaterno VARCHAR(100) NOT NULL DEFAULT '',
  NoEmpleado VARCHAR(30) NOT NULL DEFAULT '',
  FECHANACIMIENTO DATETIME NULL,
  IDSEXO INT NULL,
  IDESTADONACIMIENTO INT NULL,
  IDPAISNACIMIENTO INT NULL,
  NUMEROINT VARCHAR(30) NOT NULL DEFAULT '',
  NUMEROEXT VARCHAR(30) NOT NULL DEFAULT '',
  IDPAIS INT NULL,
  Area VARCHAR(100) NOT NULL DEFAULT '',
  RFC VARCHAR(20) NOT NULL DEFAULT '',
  CURP VARCHAR(25) NOT NULL DEFAULT '',
  Calle VARCHAR(150) NOT NULL DEFAULT '',
  Colonia VARCHAR(100) NOT NULL DEFAULT '',
  CP VARCHAR(10) NOT NULL DEFAULT '',
  Telefono VARCHAR(30) NOT NULL DEFAULT '',
  Puesto VARCHAR(100) NOT NULL DEFAULT '',
  Departamento VARCHAR(100) NOT NULL DEFAULT '',
  IdSucursal INT NULL,
  IdEstado INT NULL,
  IdNacionalidad INT NULL,
  IdPlaza INT NULL,
  IDMUNICIPIO INT NULL,
  EMAIL VARCHAR(100) NOT NULL DEFAULT '',
  ESTATUS BOOLEAN NOT NULL DEFAULT 1,
  FechaAlta DATETIME NULL,
  FechaModificacion DATETIME NULL,
  FechaBaja DATETIME NULL
);

-- Mandatory-field rules of the officers screen: column 0 the control's Tag, column 3 the flag.
CREATE TABLE Campos_Perfil (
  campoControl VARCHAR(50) NOT NULL,
  campoPantalla VARCHAR(50) NOT NULL,
  campoDescripcion VARCHAR(100) NOT NULL,
  obligatorio BOOLEAN NOT NULL DEFAULT 0,
  PRIMARY KEY (campoPantalla, campoControl)
);

DELIMITER $$

CREATE PROCEDURE spGrabaPermiso(p_IdPerfil INT, p_IdModulo INT, p_IdControl INT, p_Activo BOOLEAN)
BEGIN
  INSERT INTO PerfilPermiso (IdPerfil, IdModulo, IdControl, Activo)
  VALUES (p_IdPerfil, p_IdModulo, p_IdControl, IFNULL(p_Activo, 0))
  ON DUPLICATE KEY UPDATE Activo = IFNULL(p_Activo, 0);
END$$

-- Always one row: Notas lists the profile's active permissions (the audit's before/after text).
CREATE PROCEDURE SpConPermisosCad(p_IdPerfil INT)
BEGIN
  SELECT IFNULL(GROUP_CONCAT(DISTINCT CONCAT(pp.IdModulo, '-', pp.IdControl, ' ', IFNULL(c.Descripcion, ''))
                ORDER BY pp.IdModulo, pp.IdControl SEPARATOR ', '), '') AS Notas
  FROM PerfilPermiso pp
  LEFT JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
  WHERE pp.IdPerfil = p_IdPerfil AND pp.Activo = 1;
END$$

-- 1: the profile's permissions of the official-letters module (5) by button name.
CREATE PROCEDURE spPerfilPermisoOficio(p_Opcion INT, p_IdPerfil INT)
BEGIN
  SELECT DISTINCT c.Control, pp.Activo AS Expr1
  FROM PerfilPermiso pp JOIN Controles c ON c.IdModulo = pp.IdModulo AND c.IdControl = pp.IdControl
  WHERE pp.IdPerfil = p_IdPerfil AND pp.IdModulo = 5;
END$$

CREATE PROCEDURE spIU_PERFIL_KYC_EDITAR_REGISTRO(p_IdPerfil INT, p_PuedeEditar BOOLEAN)
BEGIN
  INSERT INTO PERFIL_KYC_EDITAR_REGISTRO (IdPerfil, PuedeEditar) VALUES (p_IdPerfil, IFNULL(p_PuedeEditar, 0))
  ON DUPLICATE KEY UPDATE PuedeEditar = IFNULL(p_PuedeEditar, 0);
END$$

-- Empties both status lists of the profile; Permiso inserts them again.
CREATE PROCEDURE spD_KYCEstatus_Perfil(p_IdPerfil INT)
BEGIN
  DELETE FROM PERFIL_KYCEstatus_Permitidos WHERE IdPerfil = p_IdPerfil;
  DELETE FROM tblPermiso_KYCEstatus_Perfil WHERE IdPerfil = p_IdPerfil;
END$$

CREATE PROCEDURE spS_PERFIL_KYCEstatus_Permitidos(p_IdPerfil INT)
BEGIN
  SELECT k.IDKYCESTATUS, k.KYCESTATUS
  FROM PERFIL_KYCEstatus_Permitidos p JOIN CAT_KYCESTATUS k ON k.IDKYCESTATUS = p.IdKYCEstatus
  WHERE p.IdPerfil = p_IdPerfil ORDER BY k.KYCESTATUS;
END$$

CREATE PROCEDURE spS_tblPermiso_KYCEstatus_Perfil(p_IdPerfil INT)
BEGIN
  SELECT k.IDKYCESTATUS, k.KYCESTATUS
  FROM tblPermiso_KYCEstatus_Perfil p JOIN CAT_KYCESTATUS k ON k.IDKYCESTATUS = p.IdKYCEstatus
  WHERE p.IdPerfil = p_IdPerfil ORDER BY k.KYCESTATUS;
END$$

-- The export: every permission of the catalog and whether the profile holds it.
CREATE PROCEDURE spS_PerfilPermisos(p_IdPerfil INT)
BEGIN
  SELECT p.Perfil,
         CASE c.IdModulo WHEN 1 THEN 'Cliente' WHEN 2 THEN 'Server' WHEN 3 THEN 'KYC' WHEN 4 THEN 'KYE'
                         ELSE 'Contestador de Oficios' END AS `Módulo`,
         c.Seccion AS `Sección`, c.Descripcion AS Permiso,
         CASE WHEN pp.Activo = 1 THEN 'SI' ELSE 'NO' END AS Activo
  FROM (SELECT DISTINCT IdModulo, IdControl, Descripcion, Seccion FROM Controles) c
  JOIN Perfil p ON p.IdPerfil = p_IdPerfil
  LEFT JOIN PerfilPermiso pp ON pp.IdPerfil = p.IdPerfil AND pp.IdModulo = c.IdModulo AND pp.IdControl = c.IdControl
  ORDER BY c.IdModulo, c.Seccion, c.IdControl;
END$$

-- 0 or NULL: every officer.
CREATE PROCEDURE sp_ConsultarFuncionario(p_IdFuncionario INT)
BEGIN
  SET p_IdFuncionario = IFNULL(p_IdFuncionario, 0);
  SELECT IdFuncionario, Nombre1, ApellidoPaterno, ApellidoMaterno, NoEmpleado, FECHANACIMIENTO, IDSEXO,
         IDESTADONACIMIENTO, IDPAISNACIMIENTO, NUMEROINT, NUMEROEXT, IDPAIS, Area, RFC, CURP, Calle, Colonia,
         CP, Telefono, Puesto, Departamento, IdSucursal, IdEstado, IdNacionalidad, IdPlaza, IDMUNICIPIO,
         EMAIL, ESTATUS
  FROM FUNCIONARIO WHERE p_IdFuncionario = 0 OR IdFuncionario = p_IdFuncionario
  ORDER BY IdFuncionario;
END$$

-- Inserts an officer when p_IdFuncionario is NULL, otherwise updates it. p_Fecha is the day of
-- the change (registration date on insert), p_FechaBaja the day it was withdrawn.
CREATE PROCEDURE sp_CargarFuncionario(p_IdFuncionario INT, p_IdPaisNacimiento INT, p_IdEstadoNacimiento INT,
  p_IdPais INT, p_IdEstado INT, p_IdMunicipio INT, p_IdPlaza INT, p_IdNacionalidad INT, p_IdSucursal INT,
  p_IdSexo INT, p_NoEmpleado VARCHAR(30), p_Nombre VARCHAR(100), p_ApellidoPaterno VARCHAR(100),
  p_ApellidoMaterno VARCHAR(100), p_FechaNacimiento DATETIME, p_RFC VARCHAR(20), p_CURP VARCHAR(25),
  p_Calle VARCHAR(150), p_NumeroExt VARCHAR(30), p_NumeroInt VARCHAR(30), p_Colonia VARCHAR(100),
  p_CP VARCHAR(10), p_Telefono VARCHAR(30), p_Email VARCHAR(100), p_Area VARCHAR(100),
  p_Departamento VARCHAR(100), p_Puesto VARCHAR(100), p_Fecha DATETIME, p_FechaBaja DATETIME, p_Estatus BOOLEAN)
BEGIN
  IF p_IdFuncionario IS NULL THEN
    INSERT INTO FUNCIONARIO (Nombre1, ApellidoPaterno, ApellidoMaterno, NoEmpleado, FECHANACIMIENTO, IDSEXO,
      IDESTADONACIMIENTO, IDPAISNACIMIENTO, NUMEROINT, NUMEROEXT, IDPAIS, Area, RFC, CURP, Calle, Colonia, CP,
      Telefono, Puesto, Departamento, IdSucursal, IdEstado, IdNacionalidad, IdPlaza, IDMUNICIPIO, EMAIL, ESTATUS,
      FechaAlta, FechaBaja)
    VALUES (IFNULL(p_Nombre, ''), IFNULL(p_ApellidoPaterno, ''), IFNULL(p_ApellidoMaterno, ''), IFNULL(p_NoEmpleado, ''),
      p_FechaNacimiento, p_IdSexo, p_IdEstadoNacimiento, p_IdPaisNacimiento, IFNULL(p_NumeroInt, ''),
      IFNULL(p_NumeroExt, ''), p_IdPais, IFNULL(p_Area, ''), IFNULL(p_RFC, ''), IFNULL(p_CURP, ''), IFNULL(p_Calle, ''),
      IFNULL(p_Colonia, ''), IFNULL(p_CP, ''), IFNULL(p_Telefono, ''), IFNULL(p_Puesto, ''), IFNULL(p_Departamento, ''),
      p_IdSucursal, p_IdEstado, p_IdNacionalidad, p_IdPlaza, p_IdMunicipio, IFNULL(p_Email, ''), IFNULL(p_Estatus, 1),
      IFNULL(p_Fecha, NOW()), p_FechaBaja);
  ELSE
    UPDATE FUNCIONARIO SET Nombre1 = IFNULL(p_Nombre, ''), ApellidoPaterno = IFNULL(p_ApellidoPaterno, ''),
      ApellidoMaterno = IFNULL(p_ApellidoMaterno, ''), NoEmpleado = IFNULL(p_NoEmpleado, ''),
      FECHANACIMIENTO = p_FechaNacimiento, IDSEXO = p_IdSexo, IDESTADONACIMIENTO = p_IdEstadoNacimiento,
      IDPAISNACIMIENTO = p_IdPaisNacimiento, NUMEROINT = IFNULL(p_NumeroInt, ''), NUMEROEXT = IFNULL(p_NumeroExt, ''),
      IDPAIS = p_IdPais, Area = IFNULL(p_Area, ''), RFC = IFNULL(p_RFC, ''), CURP = IFNULL(p_CURP, ''),
      Calle = IFNULL(p_Calle, ''), Colonia = IFNULL(p_Colonia, ''), CP = IFNULL(p_CP, ''),
      Telefono = IFNULL(p_Telefono, ''), Puesto = IFNULL(p_Puesto, ''), Departamento = IFNULL(p_Departamento, ''),
      IdSucursal = p_IdSucursal, IdEstado = p_IdEstado, IdNacionalidad = p_IdNacionalidad, IdPlaza = p_IdPlaza,
      IDMUNICIPIO = p_IdMunicipio, EMAIL = IFNULL(p_Email, ''), ESTATUS = IFNULL(p_Estatus, 1),
      FechaModificacion = IFNULL(p_Fecha, NOW()), FechaBaja = p_FechaBaja
    WHERE IdFuncionario = p_IdFuncionario;
  END IF;
END$$

CREATE PROCEDURE sp_Val_CamposFuncionario()
BEGIN
  SELECT campoControl, campoPantalla, campoDescripcion, obligatorio
  FROM Campos_Perfil WHERE campoPantalla = 'PantallaFuncionarios';
END$$

CREATE PROCEDURE spS_FuncionariosExport()
BEGIN
  SELECT f.IdFuncionario AS `Id`, f.NoEmpleado AS `No. Empleado`, f.Nombre1 AS `Nombre`,
         f.ApellidoPaterno AS `Apellido Paterno`, f.ApellidoMaterno AS `Apellido Materno`,
         f.FECHANACIMIENTO AS `Fecha Nacimiento`, g.SEXO AS `Género`, en.Estado AS `Estado Nacimiento`,
         pn.PAIS AS `País Nacimiento`, f.RFC, f.CURP, f.Calle, f.NUMEROEXT AS `No Exterior`,
         f.NUMEROINT AS `No Interior`, f.Colonia, f.CP AS `Código Postal`, m.MUNICIPIO AS `Delegación`,
         e.Estado AS `Estado`, pa.PAIS AS `País`, n.DESCRIPCION AS `Nacionalidad`, f.Telefono AS `Teléfono`,
         f.EMAIL AS `Email`, f.Area AS `Área`, f.Departamento, f.Puesto, s.NOMBRESUCURSAL AS `Sucursal`,
         pl.PLAZA AS `Plaza`, CASE WHEN f.ESTATUS = 1 THEN 'ACTIVO' ELSE 'INACTIVO' END AS `Estatus`
  FROM FUNCIONARIO f
  LEFT JOIN CAT_GENERO g ON g.IDSEXO = f.IDSEXO
  LEFT JOIN Cat_Estado en ON en.IdEstado = f.IDESTADONACIMIENTO
  LEFT JOIN Cat_Estado e ON e.IdEstado = f.IdEstado
  LEFT JOIN CAT_PAIS pn ON pn.IDPAIS = f.IDPAISNACIMIENTO
  LEFT JOIN CAT_PAIS pa ON pa.IDPAIS = f.IDPAIS
  LEFT JOIN CAT_MUNICIPIO m ON m.IDMUNICIPIO = f.IDMUNICIPIO
  LEFT JOIN CAT_NACIONALIDAD n ON n.IDNACIONALIDAD = f.IdNacionalidad
  LEFT JOIN CAT_SUCURSAL s ON s.IDSUCURSAL = f.IdSucursal
  LEFT JOIN CAT_PLAZA pl ON pl.IDPLAZA = f.IdPlaza
  ORDER BY f.IdFuncionario;
END$$

-- The officers screen's combos (clave, nombre); 0 or NULL: all rows. clave is text: the screen selects
-- an officer's value by the grid's text of the id (ToString), and Mono's ComboBox matches it by Equals.
CREATE PROCEDURE sp_ConsultarGenero(p_Id INT)
BEGIN
  SELECT CAST(IDSEXO AS CHAR) AS clave, SEXO AS nombre FROM CAT_GENERO
  WHERE IFNULL(p_Id, 0) = 0 OR IDSEXO = p_Id ORDER BY IDSEXO;
END$$

CREATE PROCEDURE sp_ConsultarEstado(p_Id INT)
BEGIN
  SELECT CAST(IdEstado AS CHAR) AS clave, Estado AS nombre FROM Cat_Estado
  WHERE IFNULL(p_Id, 0) = 0 OR IdEstado = p_Id ORDER BY IdEstado;
END$$

CREATE PROCEDURE sp_ConsultarPais()
BEGIN
  SELECT CAST(IDPAIS AS CHAR) AS clave, PAIS AS nombre FROM CAT_PAIS ORDER BY PAIS;
END$$

CREATE PROCEDURE sp_ConsultarSucursal(p_Id INT)
BEGIN
  SELECT CAST(IDSUCURSAL AS CHAR) AS clave, NOMBRESUCURSAL AS nombre FROM CAT_SUCURSAL
  WHERE IFNULL(p_Id, 0) = 0 OR IDSUCURSAL = p_Id ORDER BY NOMBRESUCURSAL;
END$$

CREATE PROCEDURE sp_ComboPlaza(p_Id INT)
BEGIN
  SELECT CAST(IDPLAZA AS CHAR) AS clave, PLAZA AS nombre FROM CAT_PLAZA
  WHERE IFNULL(p_Id, 0) = 0 OR IDPLAZA = p_Id ORDER BY PLAZA;
END$$

CREATE PROCEDURE sp_ConsultarMunicipio(p_Id INT)
BEGIN
  SELECT CAST(IDMUNICIPIO AS CHAR) AS clave, MUNICIPIO AS nombre FROM CAT_MUNICIPIO
  WHERE IFNULL(p_Id, 0) = 0 OR IDMUNICIPIO = p_Id ORDER BY MUNICIPIO;
END$$

CREATE PROCEDURE sp_ConsultarNacionalidad(p_Id INT)
BEGIN
  SELECT CAST(IDNACIONALIDAD AS CHAR) AS clave, DESCRIPCION AS nombre FROM CAT_NACIONALIDAD
  WHERE IFNULL(p_Id, 0) = 0 OR IDNACIONALIDAD = p_Id ORDER BY DESCRIPCION;
END$$

DELIMITER ;

-- Two plain statuses so the KYC status lists of Permiso have something to offer.
INSERT INTO CAT_KYCESTATUS (IDKYCESTATUS, KYCESTATUS, ACTIVO) VALUES (1, 'PENDIENTE', 1), (2, 'AUTORIZADO', 1);

-- The officers' gender list (no screen of the program keeps it).
INSERT INTO CAT_GENERO (IDSEXO, SEXO) VALUES (1, 'MASCULINO'), (2, 'FEMENINO');

-- One rule per field of FrmFuncionario whose label the screen has (the plaza combo has none);
-- mandatory are the fields FrmFuncionario.ValidaCampos names.
INSERT INTO Campos_Perfil (campoControl, campoPantalla, campoDescripcion, obligatorio) VALUES
('NOEMPLEADO', 'PantallaFuncionarios', 'No. Empleado', 1),
('NOMBRE', 'PantallaFuncionarios', 'Nombre', 1),
('APELLIDOPATERNO', 'PantallaFuncionarios', 'Apellido Paterno', 1),
('APELLIDOMATERNO', 'PantallaFuncionarios', 'Apellido Materno', 1),
('FECHANACIMIENTO', 'PantallaFuncionarios', 'Fecha Nacimiento', 0),
('IDSEXO', 'PantallaFuncionarios', 'Género', 0),
('IDESTADONACIMIENTO', 'PantallaFuncionarios', 'Estado Nacimiento', 0),
('IDPAISNACIMIENTO', 'PantallaFuncionarios', 'País Nacimiento', 0),
('RFC', 'PantallaFuncionarios', 'RFC', 0),
('CURP', 'PantallaFuncionarios', 'Curp', 0),
('CALLE', 'PantallaFuncionarios', 'Calle', 0),
('NUMEROEXT', 'PantallaFuncionarios', 'No Exterior', 0),
('NUMEROINT', 'PantallaFuncionarios', 'No Interior', 0),
('COLONIA', 'PantallaFuncionarios', 'Colonia', 0),
('CP', 'PantallaFuncionarios', 'Codigo Postal', 0),
('IDMUNICIPIO', 'PantallaFuncionarios', 'Delegación', 0),
('IDESTADO', 'PantallaFuncionarios', 'Estado', 1),
('IDPAIS', 'PantallaFuncionarios', 'País', 0),
('IDNACIONALIDAD', 'PantallaFuncionarios', 'Nacionalidad', 1),
('TELEFONO', 'PantallaFuncionarios', 'Teléfono', 0),
('EMAIL', 'PantallaFuncionarios', 'Email', 0),
('AREA', 'PantallaFuncionarios', 'Área', 0),
('DEPARTAMENTO', 'PantallaFuncionarios', 'Departamento', 0),
('PUESTO', 'PantallaFuncionarios', 'Puesto', 0),
('IDSUCURSAL', 'PantallaFuncionarios', 'Sucursal', 1);
