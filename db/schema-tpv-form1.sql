-- Sales screen (TPV) Form1 members: sessions of the tills, the TicketBAI record of each ticket,
-- the way of payment of an invoice made from a ticket. (The article of a serial tag,
-- TAGS_NUMEROS.id_articulo, and the sizes/colours of an article, INGREDIENTES.id_articulo/talla/
-- color, come with schema-articles.sql.)
CREATE TABLE IF NOT EXISTS SESIONES (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  TPV VARCHAR(25) DEFAULT '0',
  local VARCHAR(25) DEFAULT '0',
  fecha_apertura DATETIME
);
CREATE TABLE IF NOT EXISTS TICKETS_BAI (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  serie VARCHAR(50) DEFAULT '',
  n_ticket VARCHAR(25) DEFAULT '0',
  fichero VARCHAR(255) DEFAULT '',
  fecha DATETIME,
  enviado VARCHAR(25) DEFAULT '0',
  respuesta TEXT
);
ALTER TABLE FACTURAS ADD COLUMN IF NOT EXISTS f_pago VARCHAR(150) DEFAULT '';
