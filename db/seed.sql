-- Datos mínimos para arrancar el sistema.

-- Un usuario por perfil de padre_Load (clave = usuario).
INSERT INTO USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) VALUES
    ('ADMINISTRADOR DEL SISTEMA', 'admin', 'admin', 'Administrador'),
    ('DIGITADOR', 'digitador', 'digitador', 'Digitador'),
    ('TÉCNICO DE CATASTRO', 'catastro', 'catastro', 'Catastro'),
    ('CONSULTAS', 'consultas', 'consultas', 'Consultas'),
    ('RECAUDADOR', 'recaudador', 'recaudador', 'Recaudador'),
    ('TESORERÍA', 'tesoreria', 'tesoreria', 'Tesorería'),
    ('CONTABILIDAD', 'contabilidad', 'contabilidad', 'Contabilidad'),
    ('RENTAS', 'rentas', 'rentas', 'Rentas');

-- Año de trabajo (código '07'): 2026 cifrado con Clas_encriptar.Encriptar("2026", "0"),
-- como lo lee padre_Load.
INSERT INTO PARAMETROS_GENERALES VALUES ('07', '', 'u|sŒ', 'A', 0);

-- Municipio: provincia 17, cantón 1701 (appSettings DP) y sus parroquias.
INSERT INTO DIVISION_POLITICA VALUES
    ('17', '', 'PICHINCHA', NULL),
    ('1701', '17', 'QUITO', NULL),
    ('170150', '1701', 'QUITO', 'U'),
    ('170151', '1701', 'ALANGASÍ', 'R'),
    ('170152', '1701', 'AMAGUAÑA', 'R');

INSERT INTO FICHA_MUNICIPAL VALUES
    ('1760000000001', '1701', 'MUNICIPIO DE QUITO', 'AV. PRINCIPAL S/N', '022000000', '', '', '');

-- ==== Datos: Ficha urbana ====

-- ==== Datos: Ficha rural ====

-- ==== Datos: Configuración y utilitarios ====

-- ==== Datos: Parámetros de valoración ====

-- Catálogos que leen también las fichas: INSERT IGNORE deja las filas que otra sección ya
-- sembró con el mismo código; las tablas sin clave solo se siembran si están vacías.
INSERT IGNORE INTO TIPO_CULTIVO VALUES
    ('03', '', 'CULTIVOS PERENNES', 1, '1'),
    ('03FR', '03', 'FRUTALES', 1, '1'),
    ('03FR01', '03FR', 'AGUACATE', 1, '1'),
    ('03FR02', '03FR', 'NARANJA', 1, '1'),
    ('03FR03', '03FR', 'MANGO', 1, '1'),
    ('07', '', 'PLANTACIONES FORESTALES', 0, '0'),
    ('07BA', '07', 'BOSQUE ARTIFICIAL', 0, '0'),
    ('07BA01', '07BA', 'EUCALIPTO', 0, '0'),
    ('07BA02', '07BA', 'PINO', 0, '0'),
    ('07BA03', '07BA', 'TECA', 0, '0');

INSERT INTO CONSERV_CULTIVOS SELECT * FROM (
    SELECT '03FR01' c, 'Crecimiento' t, 0.12 v UNION ALL SELECT '03FR01', 'Produccion', 0.30
    UNION ALL SELECT '03FR01', 'Decrecimiento', 0.16 UNION ALL SELECT '03FR02', 'Crecimiento', 0.18
    UNION ALL SELECT '03FR02', 'Produccion', 0.40 UNION ALL SELECT '03FR02', 'Decrecimiento', 0.22
) n WHERE NOT EXISTS (SELECT * FROM CONSERV_CULTIVOS);

INSERT INTO FORESTALES SELECT * FROM (
    SELECT '07BA01' c, 0 d, 2 h, 0.2 v UNION ALL SELECT '07BA01', 2, 6, 0.4 UNION ALL SELECT '07BA01', 6, 15, 0.6
    UNION ALL SELECT '07BA01', 15, 20, 0.8 UNION ALL SELECT '07BA01', 20, 100, 1.0
    UNION ALL SELECT '07BA02', 0, 2, 0.3 UNION ALL SELECT '07BA02', 2, 6, 0.5 UNION ALL SELECT '07BA02', 6, 15, 0.7
    UNION ALL SELECT '07BA02', 15, 20, 0.9 UNION ALL SELECT '07BA02', 20, 100, 1.1
) n WHERE NOT EXISTS (SELECT * FROM FORESTALES);

-- Descripción del terreno e infraestructura: grupos urbanos 01 a 05 y rurales 06 a 12.
INSERT IGNORE INTO DESC_TERRENO VALUES
    ('0101', '01', '01', 'EDIFICADO', 1.00, 'A', 'U'), ('0102', '01', '02', 'NO EDIFICADO', 0.90, 'A', 'U'),
    ('0201', '02', '01', 'SECO', 1.00, 'A', 'U'), ('0202', '02', '02', 'HÚMEDO', 0.95, 'A', 'U'),
    ('0301', '03', '01', 'PLANA', 1.00, 'A', 'U'), ('0302', '03', '02', 'PENDIENTE', 0.95, 'A', 'U'),
    ('0401', '04', '01', 'ESQUINERO', 1.10, 'A', 'U'), ('0402', '04', '02', 'INTERMEDIO', 1.00, 'A', 'U'),
    ('0501', '05', '01', 'REGULAR', 1.00, 'A', 'U'), ('0502', '05', '02', 'IRREGULAR', 0.95, 'A', 'U'),
    ('0601', '06', '01', 'PLANA', 1.00, 'A', 'R'), ('0602', '06', '02', 'MONTAÑOSA', 0.90, 'A', 'R'),
    ('0701', '07', '01', 'NINGUNO', 1.00, 'A', 'R'), ('0702', '07', '02', 'INUNDACIÓN', 0.90, 'A', 'R'),
    ('0801', '08', '01', 'REGULAR', 1.00, 'A', 'R'), ('0802', '08', '02', 'IRREGULAR', 0.95, 'A', 'R'),
    ('1101', '11', '01', 'LEVE', 1.00, 'A', 'R'), ('1102', '11', '02', 'SEVERA', 0.90, 'A', 'R'),
    ('1201', '12', '01', 'BUENO', 1.00, 'A', 'R'), ('1202', '12', '02', 'MALO', 0.90, 'A', 'R');

INSERT IGNORE INTO INFRA_SERV VALUES
    ('010101', '0101', '01', 'VEHICULAR', 1.00, 'A', 'U'), ('010201', '0102', '01', 'ASFALTO', 1.10, 'A', 'U'),
    ('010202', '0102', '02', 'TIERRA', 0.95, 'A', 'U'), ('0201', '02', '01', 'RED PÚBLICA', 1.05, 'A', 'U'),
    ('0301', '03', '01', 'RED PÚBLICA', 1.05, 'A', 'U'), ('0401', '04', '01', 'RED PÚBLICA', 1.05, 'A', 'U'),
    ('0501', '05', '01', 'ACERAS', 1.02, 'A', 'U'),
    ('0601', '06', '01', 'PERMANENTE', 1.10, 'A', 'R'), ('0602', '06', '02', 'SIN RIEGO', 1.00, 'A', 'R'),
    ('0701', '07', '01', 'CARRETERA', 1.10, 'A', 'R'), ('0702', '07', '02', 'CAMINO DE VERANO', 1.00, 'A', 'R'),
    ('1101', '11', '01', 'HASTA 5 KM', 1.10, 'A', 'R'), ('1102', '11', '02', 'MÁS DE 5 KM', 1.00, 'A', 'R'),
    ('1201', '12', '01', 'AGUA ENTUBADA', 1.05, 'A', 'R'), ('1202', '12', '02', 'ELECTRICIDAD', 1.05, 'A', 'R');

-- Edificación: los grupos y sus rubros con el coeficiente urbano y el rural.
INSERT IGNORE INTO DESC_EDIFICACION VALUES
    ('0201', '02', '01', 'COLUMNAS', 0, 0, '', 'A'),
    ('020101', '0201', '01', 'HORMIGÓN ARMADO', 2.60, 2.20, '', 'A'),
    ('020102', '0201', '02', 'MADERA', 0.90, 0.80, '', 'A'),
    ('0204', '02', '04', 'PAREDES', 0, 0, '', 'A'),
    ('020401', '0204', '01', 'BLOQUE', 1.20, 1.10, '', 'A'),
    ('020402', '0204', '02', 'LADRILLO', 1.30, 1.20, '', 'A');

INSERT INTO PRECIO_BASE SELECT * FROM (
    SELECT '170150' p, '01' z, '01' s, '001' m, 50.00 v UNION ALL SELECT '170150', '01', '01', '002', 45.00
) n WHERE NOT EXISTS (SELECT * FROM PRECIO_BASE);

-- Rural: zonas por parroquia, clases de tierra, usos, rangos de superficie y valor de la hectárea.
INSERT IGNORE INTO ZONA_HOMOGENEA VALUES
    ('01', 'ZONA 1 VALLE', 2000, '170151'), ('02', 'ZONA 2 LADERA', 1200, '170152');

INSERT IGNORE INTO CLASE_TIERRAS VALUES
    ('0101', 'CLASE I', '01'), ('0102', 'CLASE II', '01'), ('0201', 'CLASE I', '02');

INSERT IGNORE INTO USO_SUELO_RURAL VALUES
    ('01', 'AGRÍCOLA', 1.00), ('02', 'PASTOS', 0.90), ('03', 'BOSQUE', 0.80);

INSERT IGNORE INTO SUPERFICIE_RURAL VALUES (1, 0, 5), (2, 5, 20), (3, 20, 100), (4, 100, 999999);

INSERT INTO VALOR_APLIC_RURAL SELECT * FROM (
    SELECT '0101' c, 1 r, 2500 v UNION ALL SELECT '0101', 2, 2200 UNION ALL SELECT '0101', 3, 2000
    UNION ALL SELECT '0101', 4, 1800 UNION ALL SELECT '0102', 1, 2000 UNION ALL SELECT '0102', 2, 1800
    UNION ALL SELECT '0102', 3, 1600 UNION ALL SELECT '0102', 4, 1400 UNION ALL SELECT '0201', 1, 1500
    UNION ALL SELECT '0201', 2, 1300 UNION ALL SELECT '0201', 3, 1100 UNION ALL SELECT '0201', 4, 900
) n WHERE NOT EXISTS (SELECT * FROM VALOR_APLIC_RURAL);

INSERT IGNORE INTO TIPO_OBRAS_INTER VALUES
    ('01', '', 'CERCAS', '', 0), ('0101', '01', 'ALAMBRE DE PÚAS', 'ml', 1.50), ('0102', '01', 'MALLA', 'ml', 4.00),
    ('02', '', 'RESERVORIOS', '', 0), ('0201', '02', 'HORMIGÓN', 'm3', 60.00), ('0202', '02', 'TIERRA', 'm3', 8.00);

-- ==== Datos: Procesos y determinación ====

-- ==== Datos: Tesorería: cobro de títulos ====

-- ==== Datos: Tesorería: reportes y cierres ====

-- ==== Datos: Reportes de catastro ====

