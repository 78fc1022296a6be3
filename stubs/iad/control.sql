-- Stand-in for the maker's control server ("IAD", control.example): the database, user and
-- tables that Form1.7 (Conexion_externa, existo_en_IAD, insertar_ID_en_IAD, IAD_*,
-- revisar_Actualizacion) reads and writes, on the local MariaDB. It holds no licence grant and
-- no command: a machine's row starts with an empty command and the dates the program sends.
CREATE DATABASE IF NOT EXISTS base_interna;
CREATE USER IF NOT EXISTS 'usuario_ext'@'%' IDENTIFIED BY 'PASSWORD_PLACEHOLDER';
CREATE USER IF NOT EXISTS 'usuario_ext'@'localhost' IDENTIFIED BY 'PASSWORD_PLACEHOLDER';
GRANT SELECT, INSERT, UPDATE ON base_interna.* TO 'usuario_ext'@'%';
GRANT SELECT, INSERT, UPDATE ON base_interna.* TO 'usuario_ext'@'localhost';
-- Form1_Load treats an id below 3008 as no registration, so the ids start there.
CREATE TABLE IF NOT EXISTS base_interna.iadbdc946111b3 (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Software VARCHAR(50),
  version VARCHAR(20),
  n_maquina VARCHAR(100),
  n_serie VARCHAR(100),
  empresa VARCHAR(200),
  f_1_conec DATE,
  f_ult_cone DATE,
  fecha_hasta_Asistencia DATE,
  ult_version_autorizada VARCHAR(20),
  comando VARCHAR(10) NOT NULL DEFAULT '',
  mensaje VARCHAR(255) NOT NULL DEFAULT '',
  ult_com_rec VARCHAR(10)
) AUTO_INCREMENT = 3008;
CREATE TABLE IF NOT EXISTS base_interna.versiones_software (
  ID INT NOT NULL PRIMARY KEY,
  software VARCHAR(50),
  version VARCHAR(20),
  mejoras VARCHAR(255),
  fecha DATE
);
INSERT IGNORE INTO base_interna.versiones_software (ID, software, version, mejoras, fecha)
  VALUES (8, 'RENBELIX', '1.16.01', 'Nueva version disponible', '2026-12-01');
FLUSH PRIVILEGES;
