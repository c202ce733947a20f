-- Part tables-devices-misc: customers' visits, listed by Listado_asistencia (Form1.showgridass).
CREATE TABLE IF NOT EXISTS `asistencias` (
  `id` int(11) NOT NULL AUTO_INCREMENT,
  `id_cliente` varchar(25) DEFAULT '0',
  `fecha` date DEFAULT NULL,
  `hora` varchar(8) DEFAULT '',
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
