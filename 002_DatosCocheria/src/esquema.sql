-- Base de datos de Funeraria Modelo: tablas que usan las clases de DatosCocheria y los pocos
-- catálogos que necesitan las pantallas. Se puede volver a cargar sin perder lo ya guardado.
CREATE DATABASE IF NOT EXISTS cocheria CHARACTER SET utf8mb4;
USE cocheria;

CREATE TABLE IF NOT EXISTS config (
  categoria VARCHAR(50) NOT NULL DEFAULT '',
  nombre VARCHAR(100) NOT NULL PRIMARY KEY,
  valor VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS empresas (
  identi CHAR(2) NOT NULL,
  codigo INT NOT NULL,
  razonSocial VARCHAR(100) NOT NULL DEFAULT '',
  domicilio VARCHAR(150) NOT NULL DEFAULT '',
  fechaBajaLogica DATE NOT NULL DEFAULT '1900-01-01',
  PRIMARY KEY (identi, codigo)
);

CREATE TABLE IF NOT EXISTS entidades (
  identi CHAR(2) NOT NULL,
  codigo INT NOT NULL,
  descripcion VARCHAR(100) NOT NULL DEFAULT '',
  codProveedor INT NOT NULL DEFAULT 0,
  conMetalica INT NOT NULL DEFAULT 0,
  personaFisica INT NOT NULL DEFAULT 0,
  personaJuridica INT NOT NULL DEFAULT 0,
  fechaBajaLogica DATE NOT NULL DEFAULT '1900-01-01',
  PRIMARY KEY (identi, codigo)
);

CREATE TABLE IF NOT EXISTS personas (
  codigo INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  identi CHAR(2) NOT NULL,
  codigoServicio INT NOT NULL DEFAULT 0,
  tipodoc INT NOT NULL DEFAULT 0,
  numerodoc VARCHAR(20) NULL DEFAULT '',
  nombres VARCHAR(100) NULL DEFAULT '',
  apellidos VARCHAR(100) NULL DEFAULT '',
  domicilio VARCHAR(150) NULL DEFAULT '',
  telefonoFijo VARCHAR(50) NULL DEFAULT '',
  telefonoParticular VARCHAR(50) NULL DEFAULT '',
  codFuneraria INT NOT NULL DEFAULT 0,
  esAdministrativo INT NOT NULL DEFAULT 0,
  esChoferFurgon INT NOT NULL DEFAULT 0,
  esChoferFunebre INT NOT NULL DEFAULT 0,
  esChoferPorta INT NOT NULL DEFAULT 0,
  esChoferRemis INT NOT NULL DEFAULT 0,
  fechaBajaLogica DATE NOT NULL DEFAULT '1900-01-01'
);

CREATE TABLE IF NOT EXISTS servicios (
  codigo INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  numeroPresupuesto INT NOT NULL DEFAULT 0,
  fecha DATE NOT NULL DEFAULT '1900-01-01',
  hora VARCHAR(10) NULL DEFAULT '',
  codTomadoPor INT NOT NULL DEFAULT 0,
  codPersonaExtinto INT NOT NULL DEFAULT 0,
  localidad VARCHAR(100) NULL DEFAULT '',
  nacimiento DATE NOT NULL DEFAULT '1900-01-01',
  estadoCivil VARCHAR(30) NULL DEFAULT '',
  conyuge VARCHAR(100) NULL DEFAULT '',
  padre VARCHAR(100) NULL DEFAULT '',
  madre VARCHAR(100) NULL DEFAULT '',
  nacionalidad VARCHAR(50) NULL DEFAULT '',
  codObraSocial1 INT NOT NULL DEFAULT 0,
  codObraSocial2 INT NOT NULL DEFAULT 0,
  causa CHAR(1) NULL DEFAULT '',
  retiradoDe VARCHAR(150) NULL DEFAULT '',
  codVelatorio INT NOT NULL DEFAULT 0,
  velatorio VARCHAR(150) NULL DEFAULT '',
  sala VARCHAR(50) NULL DEFAULT '',
  fechaSepelio DATE NOT NULL DEFAULT '1900-01-01',
  horaSepelio VARCHAR(10) NULL DEFAULT '',
  ordenRetiro VARCHAR(50) NULL DEFAULT '',
  codCementerio INT NOT NULL DEFAULT 0,
  sepultura CHAR(1) NULL DEFAULT '',
  codPersonaSolicitante1 INT NOT NULL DEFAULT 0,
  codPersonaSolicitante2 INT NOT NULL DEFAULT 0,
  parentesco1 INT NOT NULL DEFAULT 0,
  parentesco2 INT NOT NULL DEFAULT 0,
  documentoFallecido INT NOT NULL DEFAULT 0,
  libretaCasamiento INT NOT NULL DEFAULT 0,
  tituloNichoParcela INT NOT NULL DEFAULT 0,
  reciboSocio INT NOT NULL DEFAULT 0,
  reciboSueldo INT NOT NULL DEFAULT 0,
  carnetObraSocial INT NOT NULL DEFAULT 0,
  responso INT NOT NULL DEFAULT 0,
  avisoDiario INT NOT NULL DEFAULT 0,
  coronas INT NOT NULL DEFAULT 0,
  codTipoAtaud INT NOT NULL DEFAULT 0,
  codChoferFurgon INT NOT NULL DEFAULT 0,
  codChoferFunebre INT NOT NULL DEFAULT 0,
  codChoferPorta INT NOT NULL DEFAULT 0,
  codChoferRemis1 INT NOT NULL DEFAULT 0,
  codChoferRemis2 INT NOT NULL DEFAULT 0,
  codChoferRemis3 INT NOT NULL DEFAULT 0,
  observaciones VARCHAR(2000) NULL DEFAULT '',
  retiraDocumentacion VARCHAR(100) NULL DEFAULT '',
  importe DECIMAL(14,2) NOT NULL DEFAULT 0,
  impuestos DECIMAL(14,2) NOT NULL DEFAULT 0,
  conformidadEmitida INT NOT NULL DEFAULT 0,
  pagado INT NOT NULL DEFAULT 0,
  facturado INT NOT NULL DEFAULT 0,
  eliminado INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS comprobantes (
  tipo CHAR(2) NOT NULL,
  serie CHAR(1) NOT NULL,
  sucursal INT NOT NULL,
  numero INT NOT NULL,
  anulada INT NOT NULL DEFAULT 0,
  eliminado INT NOT NULL DEFAULT 0,
  fecha DATE NOT NULL DEFAULT '1900-01-01',
  senior VARCHAR(100) NULL DEFAULT '',
  domicilio VARCHAR(150) NULL DEFAULT '',
  localidad VARCHAR(100) NULL DEFAULT '',
  cuit VARCHAR(20) NULL DEFAULT '',
  remitoNro VARCHAR(20) NULL DEFAULT '',
  porcentajeIVA VARCHAR(10) NULL DEFAULT '',
  contado INT NOT NULL DEFAULT 0,
  ctaCte INT NOT NULL DEFAULT 0,
  responsableInscripto INT NOT NULL DEFAULT 0,
  exento INT NOT NULL DEFAULT 0,
  consumidorFinal INT NOT NULL DEFAULT 0,
  monotributo INT NOT NULL DEFAULT 0,
  noResponsable INT NOT NULL DEFAULT 0,
  detalle1 VARCHAR(100) NULL DEFAULT '', detalle2 VARCHAR(100) NULL DEFAULT '',
  detalle3 VARCHAR(100) NULL DEFAULT '', detalle4 VARCHAR(100) NULL DEFAULT '',
  detalle5 VARCHAR(100) NULL DEFAULT '', detalle6 VARCHAR(100) NULL DEFAULT '',
  detalle7 VARCHAR(100) NULL DEFAULT '', detalle8 VARCHAR(100) NULL DEFAULT '',
  detalle9 VARCHAR(100) NULL DEFAULT '', detalle10 VARCHAR(100) NULL DEFAULT '',
  detalle11 VARCHAR(100) NULL DEFAULT '', detalle12 VARCHAR(100) NULL DEFAULT '',
  detalle13 VARCHAR(100) NULL DEFAULT '',
  importe1 VARCHAR(20) NULL DEFAULT '', importe2 VARCHAR(20) NULL DEFAULT '',
  importe3 VARCHAR(20) NULL DEFAULT '', importe4 VARCHAR(20) NULL DEFAULT '',
  importe5 VARCHAR(20) NULL DEFAULT '', importe6 VARCHAR(20) NULL DEFAULT '',
  importe7 VARCHAR(20) NULL DEFAULT '', importe8 VARCHAR(20) NULL DEFAULT '',
  importe9 VARCHAR(20) NULL DEFAULT '', importe10 VARCHAR(20) NULL DEFAULT '',
  importe11 VARCHAR(20) NULL DEFAULT '', importe12 VARCHAR(20) NULL DEFAULT '',
  importe13 VARCHAR(20) NULL DEFAULT '',
  subtotal VARCHAR(20) NULL DEFAULT '',
  impuestos VARCHAR(20) NULL DEFAULT '',
  total DECIMAL(14,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (tipo, serie, sucursal, numero)
);

CREATE TABLE IF NOT EXISTS plantillascomprobantes (
  codigo INT NOT NULL PRIMARY KEY,
  codObraSocial INT NOT NULL DEFAULT 0,
  descripcion VARCHAR(100) NULL DEFAULT '',
  tipo CHAR(2) NOT NULL DEFAULT 'PL',
  serie CHAR(1) NOT NULL DEFAULT '',
  sucursal INT NOT NULL DEFAULT 0,
  numero INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tabla (
  codigo INT NOT NULL PRIMARY KEY,
  descripcion VARCHAR(100) NOT NULL DEFAULT ''
);

INSERT IGNORE INTO entidades (identi, codigo, descripcion, conMetalica) VALUES
  ('TD', 1, 'DNI', 0), ('TD', 2, 'LE', 0), ('TD', 3, 'LC', 0), ('TD', 4, 'Pasaporte', 0),
  ('PA', 1, 'Hijo/a', 0), ('PA', 2, 'Cónyuge', 0), ('PA', 3, 'Padre/Madre', 0), ('PA', 4, 'Hermano/a', 0),
  ('TA', 1, 'Ataúd común', 0), ('TA', 2, 'Ataúd con caja metálica', 1);

INSERT IGNORE INTO empresas (identi, codigo, razonSocial, domicilio) VALUES
  ('OS', 1, 'Obra Social Provincial', 'Calle Ejemplo 10'),
  ('OS', 2, 'Obra Social Nacional', 'Avenida Modelo 20'),
  ('CE', 1, 'Cementerio Municipal', 'Camino del Cementerio 1'),
  ('FU', 1, 'Sala Velatoria Central', 'Calle Ejemplo 100');

INSERT IGNORE INTO personas (codigo, identi, nombres, apellidos, esAdministrativo, esChoferFurgon, esChoferFunebre, esChoferPorta, esChoferRemis) VALUES
  (1, 'EM', 'Ana', 'Gómez', 1, 0, 0, 0, 0),
  (2, 'EM', 'Juan', 'Pérez', 0, 1, 1, 0, 0),
  (3, 'EM', 'Luis', 'Díaz', 0, 0, 0, 1, 1),
  (4, 'EM', 'Marta', 'Ruiz', 0, 0, 0, 0, 1);

INSERT IGNORE INTO config (categoria, nombre, valor) VALUES
  ('IMPRESION', 'MARGENIMPRESIONX', '0'),
  ('IMPRESION', 'MARGENIMPRESIONY', '0');

INSERT IGNORE INTO tabla (codigo, descripcion) VALUES (1, 'uno'), (2, 'dos'), (3, 'tres');
