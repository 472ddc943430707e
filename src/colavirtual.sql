-- Base de datos de la fila virtual (MariaDB). Se puede cargar de nuevo sin perder datos.
CREATE DATABASE IF NOT EXISTS colavirtual CHARACTER SET utf8mb4;
USE colavirtual;

-- Mensajes de la banda de la pantalla; color es el ARGB con signo del texto (-65536 es rojo).
CREATE TABLE IF NOT EXISTS mensajes (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  orden INT NULL,
  nombre VARCHAR(100) NULL,
  texto VARCHAR(500) NULL,
  color INT NULL,
  estado TINYINT(1) NOT NULL DEFAULT 1
);

-- Un llamado por fila, en el orden de id: el ticket como se muestra (CA3), el puesto al que se
-- llama y el grupo de pantalla (My.Settings.idpantalla) que lo muestra.
CREATE TABLE IF NOT EXISTS tickets (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ticket VARCHAR(20) NOT NULL,
  puesto VARCHAR(50) NOT NULL,
  idpantalla INT NOT NULL
);

CREATE USER IF NOT EXISTS 'sa'@'localhost';
GRANT ALL PRIVILEGES ON colavirtual.* TO 'sa'@'localhost';
