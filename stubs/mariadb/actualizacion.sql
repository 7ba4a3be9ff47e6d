-- Sustituto de la base de datos de SQL Server para el modo /s /b: tablas, procedimientos y datos
-- de ejemplo en MariaDB (aplicación de prueba 3). El usuario lleva los mismos textos que el programa.
DROP DATABASE IF EXISTS actualizacion;
CREATE DATABASE actualizacion CHARACTER SET utf8mb4;
USE actualizacion;

CREATE TABLE Modulos (
  IdModulo INT PRIMARY KEY, Nombre VARCHAR(100), Version VARCHAR(20), Fecha VARCHAR(20),
  VersionPrincipal INT, VersionSecundaria INT, RutaInstalacion VARCHAR(260), ArchivoRAR VARCHAR(260),
  ArchivoMaestro VARCHAR(260), TipoListados INT, Principal INT);
CREATE TABLE RutasDescarga (
  IdRutaDescarga INT PRIMARY KEY, Nombre VARCHAR(100), Tipo INT, TipoDesc VARCHAR(50), Principal INT,
  PrincipalDesc VARCHAR(10), Servidor VARCHAR(100), Usuario VARCHAR(50), Contrasena VARCHAR(50),
  Carpeta VARCHAR(260), DireccionHttp VARCHAR(260));
CREATE TABLE RegistroCambios (
  IdModulo INT, VersionPrincipal INT, VersionSecundaria INT, Texto VARCHAR(1000));

INSERT INTO Modulos VALUES
  (31, 'Programa de prueba', '2.1', '2026-11-02', 2, 1, '#', 'Prueba.zip', 'Prueba.exe', 0, 1),
  (32, 'Informes', '2.3', '2026-11-20', 2, 3, '#Modulos', 'Informes.zip', 'Informes.dll', 0, 0),
  (33, 'Contabilidad', '3.0', '2026-11-25', 3, 0, '#Modulos', 'Contabilidad.zip', 'Contabilidad.dll', 0, 0),
  (34, 'Listados', '1.2', '2026-11-10', 1, 2, '#Listados', 'Listados.zip', 'Listados.xml', 1, 0),
  (35, 'Utilidades', '1.1', '2026-08-30', 1, 1, '#Modulos', 'Utilidades.zip', 'Utilidades.dll', 0, 0);
INSERT INTO RutasDescarga VALUES
  (2, 'Servidor principal', 0, 'Principal', 1, 'Sí', '127.0.0.1', 'distribucion', 'distribucion', NULL, NULL),
  (3, 'Carpeta de red', 1, 'Carpeta local', 0, 'No', NULL, NULL, NULL, '/srv/actualizacion/red', NULL);
-- Listados y Utilidades no tienen notas de cambios.
INSERT INTO RegistroCambios VALUES
  (32, 2, 1, '2.1: Informe de ventas por zona.'),
  (32, 2, 3, '2.3: Exportación de informes a PDF.'),
  (33, 3, 0, '3.0: Nuevo plan contable.');

CREATE PROCEDURE up_ac_Modulos_Select()
  SELECT IdModulo, Nombre, Version, Fecha, VersionPrincipal, VersionSecundaria, RutaInstalacion,
         ArchivoRAR, ArchivoMaestro, TipoListados, Principal, CAST(NULL AS CHAR(20)) AS VersionInstalada
  FROM Modulos ORDER BY IdModulo;

CREATE PROCEDURE up_ac_RutasDescarga_Select()
  SELECT * FROM RutasDescarga ORDER BY IdRutaDescarga;

-- Las notas de las versiones posteriores a la dada, de la más antigua a la más nueva.
CREATE PROCEDURE up_ac_RegistroCambios_Select_CambiosVersion(IN IdModulo INT, IN VersionPrincipal INT,
  IN VersionSecundaria INT, OUT TextoCambios VARCHAR(5000))
  SELECT GROUP_CONCAT(r.Texto ORDER BY r.VersionPrincipal, r.VersionSecundaria SEPARATOR '\n') INTO TextoCambios
  FROM RegistroCambios r
  WHERE r.IdModulo = IdModulo AND (r.VersionPrincipal > VersionPrincipal
    OR (r.VersionPrincipal = VersionPrincipal AND r.VersionSecundaria > VersionSecundaria));

CREATE OR REPLACE USER '<USUARIO_BD>'@'localhost' IDENTIFIED BY '<CONTRASENA_BD>';
CREATE OR REPLACE USER '<USUARIO_BD>'@'127.0.0.1' IDENTIFIED BY '<CONTRASENA_BD>';
GRANT SELECT, EXECUTE ON actualizacion.* TO '<USUARIO_BD>'@'localhost', '<USUARIO_BD>'@'127.0.0.1';
