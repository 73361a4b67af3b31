-- Stand-in for the sibling program's database DORDABEX_DBASE: only the customers table that
-- Modmain.FINDClienteGisin3 reads (by RIF or by id), with a few rows, so that a customer unknown
-- to this program is found there and copied in.
CREATE DATABASE IF NOT EXISTS `DORDABEX_DBASE` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE TABLE IF NOT EXISTS `DORDABEX_DBASE`.`clientes` (
  `cid`        INT          NOT NULL AUTO_INCREMENT,
  `crif`       VARCHAR(40)  NOT NULL DEFAULT '',
  `cnombre`    VARCHAR(255) NOT NULL DEFAULT '',
  `cdireccion` VARCHAR(255) NOT NULL DEFAULT '',
  `ctelefono`  VARCHAR(100) NOT NULL DEFAULT '',
  `ccorreo`    VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (`cid`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
INSERT IGNORE INTO `DORDABEX_DBASE`.`clientes` (`cid`, `crif`, `cnombre`, `cdireccion`, `ctelefono`, `ccorreo`) VALUES
  (1, 'J-30123456-7', 'Comercial Los Andes', 'Av. Bolivar, Merida', '0274-2511234', 'andes@example.com'),
  (2, 'V-12.345.678', 'Maria Perez', 'Calle 5, Valencia', '0414-5550101', 'maria@example.com'),
  (3, 'J-40555666-1', 'Inversiones Caribe', 'Av. Principal, Puerto La Cruz', '0281-2667788', 'caribe@example.com');
