-- Part orders/delivery notes (cycle-orders-options, after-documents): the supplier list that the
-- supplier order and delivery-note windows pick from (code, name), as PROVEEDORES shows it.
CREATE TABLE IF NOT EXISTS PROVEEDORES (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(150) DEFAULT ''
);
