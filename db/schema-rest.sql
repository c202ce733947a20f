-- Price board (pantalla_bolsa): the group an article is shown in and its price rules. The board
-- moves pb_imp_vari between pbt1min and pbt1max by pbt1imp_vari when fewer than pbt1Umin or
-- more than pbt1Umax units sold in the last pbt1T minutes; pbt1cr is its crash price.
ALTER TABLE ARTICULOS
  ADD COLUMN IF NOT EXISTS pb_grupo VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1min VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1max VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1Umin VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1Umax VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1T VARCHAR(25) DEFAULT '0',
  ADD COLUMN IF NOT EXISTS pbt1imp_vari VARCHAR(25) DEFAULT '0';
