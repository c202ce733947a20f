-- Tables and columns the article windows need beyond schema.sql (part cycle-articles).
-- Suppliers (PROVEEDORES, alta_PROVEEDORES; the code is the id shown with six digits).
CREATE TABLE IF NOT EXISTS PROVEEDORES (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(150) DEFAULT '',
  nif VARCHAR(50) DEFAULT '',
  direccion VARCHAR(150) DEFAULT '',
  poblacion VARCHAR(150) DEFAULT '',
  provincia VARCHAR(150) DEFAULT '',
  cp VARCHAR(25) DEFAULT '',
  telefono VARCHAR(50) DEFAULT '',
  email VARCHAR(150) DEFAULT '',
  observaciones VARCHAR(255) DEFAULT '',
  pais VARCHAR(150) DEFAULT '',
  divisa VARCHAR(150) DEFAULT '',
  forma_de_pago VARCHAR(150) DEFAULT ''
);
-- The article a tag / serial number belongs to.
ALTER TABLE TAGS_NUMEROS ADD COLUMN IF NOT EXISTS id_articulo VARCHAR(25) DEFAULT '0';
-- A lot line: the lot article, the article in it (and cant_articulo_lote, its quantity).
ALTER TABLE LOTES ADD COLUMN IF NOT EXISTS id_articulo_lote VARCHAR(25) DEFAULT '0';
ALTER TABLE LOTES ADD COLUMN IF NOT EXISTS id_articulo VARCHAR(25) DEFAULT '0';
-- Ingredients that are one size and colour of an article.
ALTER TABLE INGREDIENTES ADD COLUMN IF NOT EXISTS id_articulo VARCHAR(25) DEFAULT '0';
ALTER TABLE INGREDIENTES ADD COLUMN IF NOT EXISTS talla VARCHAR(150) DEFAULT '';
ALTER TABLE INGREDIENTES ADD COLUMN IF NOT EXISTS color VARCHAR(150) DEFAULT '';
ALTER TABLE INGREDIENTES ADD COLUMN IF NOT EXISTS codigo_de_barras VARCHAR(50) DEFAULT '';
