-- Schema of the program's main database (MyDBersion 17), in MariaDB/MySQL.
-- Used by scripts/prepare-db.sh and by CrearDBase / ActualizarBasedeDatos (Modmain), which run it
-- as one batch on the database named in the settings file. The code names tables in
-- mixed case (FIJOS, Clientes): the server runs with lower_case_table_names=1.
-- Flags read with Val are TINYINT (never TINYINT(1), which comes back as Boolean); dates are text.

CREATE TABLE IF NOT EXISTS `fijos` (
  `hdecov`          INT          NOT NULL DEFAULT 10,   -- row key, always 10
  `hdbmysqlversion` VARCHAR(10)  NOT NULL DEFAULT '17', -- compared with MyDBersion via Val(Trim())
  `hempresaf`       VARCHAR(255) NOT NULL DEFAULT '',   -- company name
  `hregistro`       VARCHAR(60)  NOT NULL DEFAULT '',   -- RIF; '%' + EncriptarCadena(rif) (non-ASCII chars)
  `hdireccion`      VARCHAR(255) NOT NULL DEFAULT '',
  `htelefono`       VARCHAR(255) NOT NULL DEFAULT '',
  `hotros`          VARCHAR(255) NOT NULL DEFAULT '',
  `hmensaje1`       VARCHAR(255) NOT NULL DEFAULT '',
  `hvende`          TINYINT      NOT NULL DEFAULT 0,    -- CheckState 0/1/2; must never be NULL
  `himprire`        TINYINT      NOT NULL DEFAULT 0,    -- CheckState
  `hvacio1`         TINYINT      NOT NULL DEFAULT 0,    -- CheckState
  `himageruta`      VARCHAR(255) NOT NULL DEFAULT '',   -- logo path (pboxlogo.Tag)
  `hcorreo`         VARCHAR(255) NOT NULL DEFAULT '',   -- sender e-mail
  `hcorreo1`        VARCHAR(255) NOT NULL DEFAULT '',   -- recipient e-mail(s)
  `hinv1`           TINYINT      NOT NULL DEFAULT 0,    -- ModoTrabajo: 0 taller, 1 trabajos
  `hinv2`           TINYINT      NOT NULL DEFAULT 0,    -- WhitoutSafe (CheckState)
  `hinv3`           TINYINT      NOT NULL DEFAULT 0,    -- always written 0, never read
  `hyesido`         TINYINT      NOT NULL DEFAULT 0,    -- YesIUse: 1 = sequential order numbers
  `hidpais`         VARCHAR(20)  NOT NULL DEFAULT 'RIF',-- name of tax id (RIF, NIT, ...)
  `hcountry`        INT          NOT NULL DEFAULT 862,  -- numeric country code
  `hfmone1`         VARCHAR(20)  NOT NULL DEFAULT 'Bs.',
  `hmonsim`         VARCHAR(20)  NOT NULL DEFAULT 'VEB',
  `hserial`         TINYINT      NOT NULL DEFAULT 0,    -- SiIserial (CheckState)
  `hprefijo`        VARCHAR(20)  NOT NULL DEFAULT '',   -- serial prefix
  `hsecuencia`      INT          NOT NULL DEFAULT 0,    -- serial counter (hsecuencia = hsecuencia + 1)
  `hsecuencia1`     INT          NOT NULL DEFAULT 0,    -- order counter
  `hsecuencia2`     INT          NOT NULL DEFAULT 0,
  `hsecuencia3`     INT          NOT NULL DEFAULT 0,
  PRIMARY KEY (`hdecov`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO `fijos` (`hdecov`, `hdbmysqlversion`) VALUES (10, '17');

CREATE TABLE IF NOT EXISTS `usuarios` (
  `user`     VARCHAR(50)  NOT NULL,               -- lower-case login name
  `password` VARCHAR(128) NOT NULL DEFAULT '',    -- SHA2(x,256) hex (64); legacy forms store EncriptarCadena text
  `permisos` VARCHAR(255) NOT NULL DEFAULT '',    -- role name or 25/200-char '0'/'1' string
  `logsg`    INT          NOT NULL DEFAULT 0,     -- level 20..25; the login takes the role from it
  `logsr`    INT          NOT NULL DEFAULT 0,
  PRIMARY KEY (`user`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
-- No seed row needed: pasword.FixUseraddOne inserts 'master' / SHA2('0000') when the table is empty.

-- Customers. Code uses both "clientes" and "Clientes".
CREATE TABLE IF NOT EXISTS `clientes` (
  `clienteid`      INT          NOT NULL AUTO_INCREMENT,
  `crif`           VARCHAR(40)  NOT NULL DEFAULT '',
  `cnombre`        VARCHAR(255) NOT NULL DEFAULT '',
  `cotros`         TEXT         NULL,
  `ctelefono`      VARCHAR(100) NOT NULL DEFAULT '',
  `ccorreo`        VARCHAR(255) NOT NULL DEFAULT '',
  `cobservaciones` TEXT         NULL,               -- always inserted as ''
  `cfechainicio`   VARCHAR(20)  NOT NULL DEFAULT '',-- always inserted as '' (so not DATE)
  `ccheck`         TINYINT      NOT NULL DEFAULT 0, -- inserted as bare False
  PRIMARY KEY (`clienteid`),
  KEY `ix_clientes_crif` (`crif`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Equipment (or "trabajos" in job mode).
CREATE TABLE IF NOT EXISTS `equipos` (
  `equipoid`       INT          NOT NULL AUTO_INCREMENT,
  `eserial`        VARCHAR(60)  NOT NULL DEFAULT '',
  `etipoid`        INT          NOT NULL DEFAULT 0,  -- tipos.tipoid
  `emarcaid`       INT          NOT NULL DEFAULT 0,  -- marcas.marcaid
  `emodeloid`      INT          NOT NULL DEFAULT 0,  -- modelos.modeloid
  `etipo`          VARCHAR(100) NOT NULL DEFAULT '', -- copy of tipos.tipo
  `emarca`         VARCHAR(100) NOT NULL DEFAULT '', -- copy of marcas.marca
  `emodelo`        VARCHAR(100) NOT NULL DEFAULT '', -- copy of modelos.modelo
  `eotros`         VARCHAR(255) NOT NULL DEFAULT '',
  `eidcliente`     INT          NOT NULL DEFAULT 0,  -- clientes.clienteid
  `efecha`         VARCHAR(20)  NOT NULL DEFAULT '', -- text date dd/MM/yyyy
  `estatus`        VARCHAR(30)  NOT NULL DEFAULT '', -- 'SIN ORDENES' / 'ORDEN ABIERTA' / 'ORDEN CERRADA'
  `efechaent`      VARCHAR(20)  NOT NULL DEFAULT '', -- text date or '' (parsed with CDate)
  `efechawarranty` VARCHAR(20)  NOT NULL DEFAULT '', -- text date or ''
  `eulfall`        VARCHAR(255) NOT NULL DEFAULT '', -- last fault, Left(...,250)
  `eulfix`         VARCHAR(255) NOT NULL DEFAULT '', -- last repair, Left(...,250)
  `euldata`        VARCHAR(255) NOT NULL DEFAULT '', -- always '' in visible code
  PRIMARY KEY (`equipoid`),
  KEY `ix_equipos_eserial` (`eserial`),
  KEY `ix_equipos_eidcliente` (`eidcliente`),
  KEY `ix_equipos_etipoid` (`etipoid`),
  KEY `ix_equipos_emarcaid` (`emarcaid`),
  KEY `ix_equipos_emodeloid` (`emodeloid`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Service orders; otempc is the order number used as key everywhere.
CREATE TABLE IF NOT EXISTS `ordenes` (
  `otempc`     VARCHAR(40)  NOT NULL,                -- order number (client id + date + time, or sequential)
  `oequipoid`  INT          NOT NULL DEFAULT 0,      -- equipos.equipoid
  `oclienteid` INT          NOT NULL DEFAULT 0,      -- clientes.clienteid
  `ofecha`     VARCHAR(20)  NOT NULL DEFAULT '',     -- text date dd/MM/yyyy; filtered with SUBSTRING
  `ofalla`     TEXT         NULL,                    -- reported fault
  `ostatus`    TINYINT      NOT NULL DEFAULT 0,      -- 0 open, 1 closed (set with true/false)
  `orealizado` TEXT         NULL,                    -- work done
  `ofechar`    VARCHAR(20)  NOT NULL DEFAULT '',     -- text date
  `observa`    VARCHAR(100) NOT NULL DEFAULT '',     -- order state text, e.g. 'NUEVA'
  `otecnicoid` VARCHAR(50)  NOT NULL DEFAULT '',     -- never written in visible code
  `otecnico`   VARCHAR(50)  NOT NULL DEFAULT '',     -- technician (user name)
  `o1`  TINYINT NOT NULL DEFAULT 0, `o2`  TINYINT NOT NULL DEFAULT 0,
  `o3`  TINYINT NOT NULL DEFAULT 0, `o4`  TINYINT NOT NULL DEFAULT 0,
  `o5`  TINYINT NOT NULL DEFAULT 0, `o6`  TINYINT NOT NULL DEFAULT 0,
  `o7`  TINYINT NOT NULL DEFAULT 0, `o8`  TINYINT NOT NULL DEFAULT 0,
  `o9`  TINYINT NOT NULL DEFAULT 0, `o10` TINYINT NOT NULL DEFAULT 0,
  `o11` TINYINT NOT NULL DEFAULT 0, `o12` TINYINT NOT NULL DEFAULT 0,
  `o13` TINYINT NOT NULL DEFAULT 0, `o14` TINYINT NOT NULL DEFAULT 0,
  `o15` TINYINT NOT NULL DEFAULT 0, `o16` TINYINT NOT NULL DEFAULT 0,
  `o17` TINYINT NOT NULL DEFAULT 0, `o18` TINYINT NOT NULL DEFAULT 0,
  `o19` TINYINT NOT NULL DEFAULT 0, `o20` TINYINT NOT NULL DEFAULT 0,
  `o21` TINYINT NOT NULL DEFAULT 0, `o22` TINYINT NOT NULL DEFAULT 0,
  `o23` TINYINT NOT NULL DEFAULT 0, `o24` TINYINT NOT NULL DEFAULT 0,
  `o25` TINYINT NOT NULL DEFAULT 0,                  -- o1..o25: checklist CheckState 0/1/2
  `ot1` VARCHAR(255) NOT NULL DEFAULT '', `ot2` VARCHAR(255) NOT NULL DEFAULT '',
  `ot3` VARCHAR(255) NOT NULL DEFAULT '', `ot4` VARCHAR(255) NOT NULL DEFAULT '',
  `ot5` VARCHAR(255) NOT NULL DEFAULT '',            -- ot1..ot5: free-text checklist items
  `ccheck`     TINYINT      NOT NULL DEFAULT 0,      -- 0 unpaid, 1 paid
  `ototal`     VARCHAR(30)  NOT NULL DEFAULT '0',    -- amount; only displayed (DECIMAL(12,2) if writer is dot-decimal)
  `fechac`     VARCHAR(20)  NOT NULL DEFAULT '',     -- closing date text
  `ogarantia`  VARCHAR(30)  NOT NULL DEFAULT '',     -- warranty-until date text
  KEY `ix_ordenes_otempc` (`otempc`),
  KEY `ix_ordenes_oequipoid` (`oequipoid`),
  KEY `ix_ordenes_ofecha` (`ofecha`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `tipos` (
  `tipoid` INT          NOT NULL AUTO_INCREMENT,
  `tipo`   VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`tipoid`), KEY `ix_tipos_tipo` (`tipo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `marcas` (
  `marcaid` INT          NOT NULL AUTO_INCREMENT,
  `marca`   VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`marcaid`), KEY `ix_marcas_marca` (`marca`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `modelos` (
  `modeloid` INT          NOT NULL AUTO_INCREMENT,
  `modelo`   VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`modeloid`), KEY `ix_modelos_modelo` (`modelo`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Read by listasimple.Lista_Vendedores.
CREATE TABLE IF NOT EXISTS `vendedores` (
  `vidvende` INT          NOT NULL AUTO_INCREMENT,
  `vnombre`  VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`vidvende`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
