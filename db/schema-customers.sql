-- Part cycle-customers: what the customer windows' new SQL needs beyond schema.sql.
-- Authorised persons keep their relation to the holder (listclie: INSERTAR_/UPDATE_dEPENDIENTE).
ALTER TABLE DEPENDIENTES ADD COLUMN RELACION VARCHAR(25) DEFAULT '0';
-- Scanned documents are listed with a key, description and dates (listclie's document grid).
ALTER TABLE DOCUMENTOS_ESCANEADOS
  ADD COLUMN id INT NOT NULL AUTO_INCREMENT PRIMARY KEY FIRST,
  ADD COLUMN DESCRIPCION VARCHAR(150) DEFAULT '',
  ADD COLUMN F_EXPEDICION DATE,
  ADD COLUMN F_CADUCIDAD DATE,
  ADD COLUMN FECHA_ALTA DATE;
-- Invitation types of guests (listclie / altacliente t_i_combo).
CREATE TABLE IF NOT EXISTS TIPOS_INVITACION (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  descripcion VARCHAR(150) DEFAULT ''
);
-- Countries, provinces and towns by UN/LOCODE, used with setting np = "1".
CREATE TABLE IF NOT EXISTS PAISES_LOCODE (
  LOCODE VARCHAR(10) NOT NULL PRIMARY KEY,
  ISO VARCHAR(10) DEFAULT '',
  descripcion VARCHAR(150) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS PROVINCIAS_LOCODE (
  codigo VARCHAR(10) NOT NULL,
  cod_pais VARCHAR(10) NOT NULL,
  descripcion VARCHAR(150) DEFAULT '',
  PRIMARY KEY (cod_pais, codigo)
);
CREATE TABLE IF NOT EXISTS MUNICIPIOS_LOCODE (
  codigo VARCHAR(10) NOT NULL,
  cod_pais VARCHAR(10) NOT NULL,
  cod_prov VARCHAR(10) NOT NULL,
  descripcion VARCHAR(150) DEFAULT '',
  PRIMARY KEY (cod_pais, cod_prov, codigo)
);
-- Balearic towns by island (1 Formentera, 2 Ibiza, 3 Mallorca, 4 Menorca).
CREATE TABLE IF NOT EXISTS MUNICIPIOS_ISLAS (
  codigo VARCHAR(10) NOT NULL PRIMARY KEY,
  id_isla INT DEFAULT 0,
  descripcion VARCHAR(150) DEFAULT ''
);
