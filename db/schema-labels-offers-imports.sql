-- Label print queue of the labels window (etiquetas): one row per label to print.
CREATE TABLE IF NOT EXISTS COLA_IMPRESION (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_articulo VARCHAR(25) DEFAULT '0'
);
