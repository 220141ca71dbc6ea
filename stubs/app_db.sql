-- Stand-in for the vendor's MySQL server (it commands the installs and can't be had): the
-- database app_db that form1's given SQL reads and writes, on this machine's MariaDB.
-- The licence table starts empty: this stand-in of a licence server always refuses.
CREATE DATABASE IF NOT EXISTS app_db;
CREATE USER IF NOT EXISTS 'app_user'@'localhost' IDENTIFIED BY '<password>';
CREATE USER IF NOT EXISTS 'app_user'@'127.0.0.1' IDENTIFIED BY '<password>';
GRANT ALL ON app_db.* TO 'app_user'@'localhost';
GRANT ALL ON app_db.* TO 'app_user'@'127.0.0.1';
USE app_db;
-- I.A.D.: one row per install, with the support state and the command the vendor sends it.
CREATE TABLE IF NOT EXISTS iadbdc946111b3 (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Software VARCHAR(50),
  version VARCHAR(20),
  n_maquina VARCHAR(100),
  n_serie VARCHAR(100),
  empresa VARCHAR(100),
  f_1_conec DATE,
  Fecha_hasta_asistencia DATE,
  ult_version_autorizada VARCHAR(20),
  f_ult_cone DATE,
  comando VARCHAR(10) NOT NULL DEFAULT '--',
  mensaje VARCHAR(255) NOT NULL DEFAULT '',
  ult_com_rec VARCHAR(10)
);
CREATE TABLE IF NOT EXISTS n_licenciabdc946111b3 (
  id_usuario VARCHAR(50) PRIMARY KEY,
  N_MAQUINA VARCHAR(100),
  N_SERIE VARCHAR(100),
  EMAIL_cliente VARCHAR(100),
  EMPRESA VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS versiones_Software (
  ID INT PRIMARY KEY,
  software VARCHAR(50),
  version VARCHAR(20),
  mejoras VARCHAR(1000),
  fecha DATE
);
-- The version the program is at, so the update check finds nothing newer.
INSERT IGNORE INTO versiones_Software VALUES (10, 'CALRAZO-Ges', '1.02.04', '', '2026-08-01');
