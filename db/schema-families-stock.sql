-- families-stock: columns the families and stock windows need beyond db/schema.sql
-- listsubfam reads SUBFAMILIAS.filename and Modificar_sub_familia/Guardar_sub_familia keep the picture's file name.
ALTER TABLE SUBFAMILIAS ADD COLUMN IF NOT EXISTS filename VARCHAR(255);
