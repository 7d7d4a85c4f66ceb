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

-- Catálogos de la ficha urbana (INSERT IGNORE en las tablas que otras áreas también llenan).
INSERT IGNORE INTO TIPO_ORGANIZACION VALUES
    ('01', '', 'Municipio'), ('04', '', 'Ministerios'), ('05', '', 'Empresa Privada'),
    ('0101', '01', 'Gobierno Municipal'), ('0401', '04', 'Ministerio de Educación'), ('0501', '05', 'Compañía Anónima');
INSERT IGNORE INTO CIUDADANO VALUES ('0000000000', 'DESCONOCIDO', '');
INSERT IGNORE INTO INSTITUCION VALUES ('0000000000000', 'NINGUNA', '0101');
INSERT IGNORE INTO TRAS_DOMINIO VALUES
    ('T01', '01', 'Compraventa', 'A', 'T'), ('T02', '02', 'Herencia', 'A', 'T'), ('T03', '03', 'Donación', 'A', 'T'),
    ('E01', '01', 'Posesión', 'A', 'E'), ('E02', '02', 'Escritura en trámite', 'A', 'E');
INSERT IGNORE INTO UBICACION VALUES
    ('0001', '', 'CENTRO', '170150'), ('00010001', '0001', 'AV. BOLÍVAR', '170150'),
    ('00010002', '0001', 'CALLE SUCRE', '170150');

-- Terreno (grupos 01 ocupación, 02 suelo, 03 topografía, 04 localización, 05 forma).
INSERT IGNORE INTO DESC_TERRENO VALUES
    ('01', '', '1', 'OCUPACIÓN', 0, 'A', 'U'), ('02', '', '2', 'CARACTERÍSTICAS DEL SUELO', 0, 'A', 'U'),
    ('03', '', '3', 'TOPOGRAFÍA', 0, 'A', 'U'), ('04', '', '4', 'LOCALIZACIÓN', 0, 'A', 'U'), ('05', '', '5', 'FORMA', 0, 'A', 'U'),
    ('0101', '01', '01', 'Sin edificación', 1.0000, 'A', 'U'), ('0102', '01', '02', 'En construcción', 1.0000, 'A', 'U'),
    ('0103', '01', '03', 'Edificado', 1.0000, 'A', 'U'),
    ('0201', '02', '01', 'Seco', 1.0000, 'A', 'U'), ('0202', '02', '02', 'Húmedo', 0.9500, 'A', 'U'),
    ('0301', '03', '01', 'Plano', 1.0000, 'A', 'U'), ('0302', '03', '02', 'Pendiente', 0.9000, 'A', 'U'),
    ('0401', '04', '01', 'Esquinero', 1.1000, 'A', 'U'), ('0402', '04', '02', 'Intermedio', 1.0000, 'A', 'U'),
    ('0501', '05', '01', 'Regular', 1.0000, 'A', 'U'), ('0502', '05', '02', 'Irregular', 0.9500, 'A', 'U');

-- Infraestructura y servicios (01 vías: 0101 uso, 0102 material; 02 energía, 03 agua,
-- 04 alcantarillado, 05 otros).
INSERT IGNORE INTO INFRA_SERV VALUES
    ('01', '', '1', 'VÍAS', 0, 'A', 'U'), ('0101', '01', '01', 'USO DE LA VÍA', 0, 'A', 'U'),
    ('0102', '01', '02', 'MATERIAL DE LA VÍA', 0, 'A', 'U'), ('02', '', '2', 'ENERGÍA ELÉCTRICA', 0, 'A', 'U'),
    ('03', '', '3', 'ABASTECIMIENTO DE AGUA', 0, 'A', 'U'), ('04', '', '4', 'ALCANTARILLADO', 0, 'A', 'U'),
    ('05', '', '5', 'OTROS', 0, 'A', 'U'),
    ('010101', '0101', '01', 'Vehicular', 1.0000, 'A', 'U'), ('010102', '0101', '02', 'Peatonal', 0.9500, 'A', 'U'),
    ('010201', '0102', '01', 'Asfalto', 1.0000, 'A', 'U'), ('010202', '0102', '02', 'Tierra', 0.9000, 'A', 'U'),
    ('0201', '02', '01', 'Red pública', 1.0000, 'A', 'U'), ('0202', '02', '02', 'No tiene', 0.9000, 'A', 'U'),
    ('0301', '03', '01', 'Red pública', 1.0000, 'A', 'U'), ('0302', '03', '02', 'Pozo', 0.9500, 'A', 'U'),
    ('0401', '04', '01', 'Red pública', 1.0000, 'A', 'U'), ('0402', '04', '02', 'Pozo séptico', 0.9500, 'A', 'U'),
    ('0501', '05', '01', 'Teléfono', 1.0000, 'A', 'U'), ('0502', '05', '02', 'Recolección de basura', 1.0000, 'A', 'U');

INSERT INTO USO_SUELO VALUES
    ('1', '', 'Producción', 1, 'A'), ('2', '', 'Consumo', 1, 'A'), ('3', '', 'Intercambio', 1, 'A'), ('4', '', 'Gestión', 1, 'A'),
    ('101', '1', 'Agrícola', 1, 'A'), ('201', '2', 'Vivienda', 1, 'A'), ('301', '3', 'Comercio', 1, 'A'), ('401', '4', 'Administración', 1, 'A'),
    ('10101', '101', 'Huerto', 1, 'A'), ('20101', '201', 'Unifamiliar', 1, 'A'), ('20102', '201', 'Multifamiliar', 1, 'A'),
    ('30101', '301', 'Tienda', 1, 'A'), ('40101', '401', 'Oficina pública', 1, 'A');

-- Edificación: características generales (0101 a 0105), estructura (0201 a 0206), acabados
-- (0301 a 0310), instalaciones (0401 a 0403); otras inversiones (05).
INSERT IGNORE INTO DESC_EDIFICACION VALUES
    ('01', '', '1', 'CARACTERÍSTICAS GENERALES', 0, 0, '', 'A'), ('0101', '01', '01', 'Estructura', 0, 0, '', 'A'),
    ('0102', '01', '02', 'Edad de construcción', 0, 0, '', 'A'), ('0103', '01', '03', 'Estado de conservación', 0, 0, '', 'A'),
    ('0104', '01', '04', 'Reparación', 0, 0, '', 'A'), ('0105', '01', '05', 'Número de pisos', 0, 0, '', 'A'),
    ('02', '', '2', 'ESTRUCTURA', 0, 0, '', 'A'), ('0201', '02', '01', 'Columnas', 0, 0, '', 'A'),
    ('0202', '02', '02', 'Vigas/Cadenas', 0, 0, '', 'A'), ('0203', '02', '03', 'Entrepisos', 0, 0, '', 'A'),
    ('0204', '02', '04', 'Paredes', 0, 0, '', 'A'), ('0205', '02', '05', 'Escaleras', 0, 0, '', 'A'),
    ('0206', '02', '06', 'Cubierta', 0, 0, '', 'A'),
    ('03', '', '3', 'ACABADOS', 0, 0, '', 'A'), ('0301', '03', '01', 'Rev. de pisos', 0, 0, '', 'A'),
    ('0302', '03', '02', 'Rev. interior', 0, 0, '', 'A'), ('0303', '03', '03', 'Rev. exterior', 0, 0, '', 'A'),
    ('0304', '03', '04', 'Rev. de escaleras', 0, 0, '', 'A'), ('0305', '03', '05', 'Tumbados', 0, 0, '', 'A'),
    ('0306', '03', '06', 'Cubierta', 0, 0, '', 'A'), ('0307', '03', '07', 'Puertas', 0, 0, '', 'A'),
    ('0308', '03', '08', 'Ventanas', 0, 0, '', 'A'), ('0309', '03', '09', 'Cubreventanas', 0, 0, '', 'A'),
    ('0310', '03', '10', 'Closets', 0, 0, '', 'A'),
    ('04', '', '4', 'INSTALACIONES', 0, 0, '', 'A'), ('0401', '04', '01', 'Sanitarias', 0, 0, '', 'A'),
    ('0402', '04', '02', 'Baños', 0, 0, '', 'A'), ('0403', '04', '03', 'Eléctricas', 0, 0, '', 'A'),
    ('05', '', '5', 'OTRAS INVERSIONES', 0, 0, '', 'A'),
    ('010101', '0101', '01', 'Aporticado', 1, 1, '', 'A'), ('010102', '0101', '02', 'Soportante', 1, 1, '', 'A'),
    ('010103', '0101', '03', 'Mixto', 1, 1, '', 'A'),
    ('010201', '0102', '01', '0 a 4 años', 1, 1, '', 'A'), ('010202', '0102', '02', '5 a 19 años', 1, 1, '', 'A'),
    ('010203', '0102', '03', '20 y más años', 1, 1, '', 'A'),
    ('010301', '0103', '01', 'Estable', 1.0000, 1.0000, '', 'A'), ('010302', '0103', '02', 'A Reparar', 0.8000, 0.8000, '', 'A'),
    ('010303', '0103', '03', 'Obsoleto', 0.5000, 0.5000, '', 'A'),
    ('010401', '0104', '01', '0 a 9 años', 1, 1, '', 'A'), ('010402', '0104', '02', '10 y más años', 1, 1, '', 'A'),
    ('010501', '0105', '01', '1 piso', 1, 1, '', 'A'), ('010502', '0105', '02', '2 a 4 pisos', 1, 1, '', 'A'),
    ('010503', '0105', '03', '5 y más pisos', 1, 1, '', 'A'),
    ('020101', '0201', '01', 'Hormigón armado', 0.6000, 0.6000, '010101', 'A'), ('020102', '0201', '02', 'Ladrillo', 0.3000, 0.3000, '010102', 'A'),
    ('020201', '0202', '01', 'Hormigón armado', 0.4000, 0.4000, '', 'A'), ('020202', '0202', '02', 'Madera', 0.2000, 0.2000, '', 'A'),
    ('020301', '0203', '01', 'No tiene', 0, 0, '', 'A'), ('020302', '0203', '02', 'Losa de hormigón', 0.3000, 0.3000, '', 'A'),
    ('020401', '0204', '01', 'Ladrillo', 0.3000, 0.3000, '', 'A'), ('020402', '0204', '02', 'Bloque', 0.2000, 0.2000, '', 'A'),
    ('020501', '0205', '01', 'No tiene', 0, 0, '', 'A'), ('020502', '0205', '02', 'Hormigón', 0.1000, 0.1000, '', 'A'),
    ('020601', '0206', '01', 'Losa de hormigón', 0.4000, 0.4000, '', 'A'), ('020602', '0206', '02', 'Teja', 0.2000, 0.2000, '', 'A'),
    ('030101', '0301', '01', 'Cerámica', 0.2000, 0.2000, '', 'A'), ('030201', '0302', '01', 'Enlucido', 0.1000, 0.1000, '', 'A'),
    ('030301', '0303', '01', 'Enlucido', 0.1000, 0.1000, '', 'A'), ('030401', '0304', '01', 'No tiene', 0, 0, '', 'A'),
    ('030402', '0304', '02', 'Cerámica', 0.1000, 0.1000, '', 'A'), ('030501', '0305', '01', 'Enlucido', 0.1000, 0.1000, '', 'A'),
    ('030601', '0306', '01', 'Teja', 0.1000, 0.1000, '', 'A'), ('030701', '0307', '01', 'Madera', 0.1000, 0.1000, '', 'A'),
    ('030801', '0308', '01', 'Aluminio', 0.1000, 0.1000, '', 'A'), ('030901', '0309', '01', 'No tiene', 0, 0, '', 'A'),
    ('031001', '0310', '01', 'Madera', 0.1000, 0.1000, '', 'A'),
    ('040101', '0401', '01', 'Red pública', 0.1000, 0.1000, '', 'A'), ('040201', '0402', '01', 'Un baño', 0.1000, 0.1000, '', 'A'),
    ('040301', '0403', '01', 'Empotradas', 0.1000, 0.1000, '', 'A'),
    ('0501', '05', '01', 'Piscina', 0, 0, 'm3', 'A'), ('0505', '05', '05', 'Cerramiento', 0, 0, 'ml', 'A'),
    ('050101', '0501', '01', 'Piscina de hormigón', 120.0000, 120.0000, 'm3', 'A'),
    ('050501', '0505', '01', 'Ladrillo', 40.0000, 40.0000, 'ml', 'A'), ('050502', '0505', '02', 'Malla', 15.0000, 15.0000, 'ml', 'A');

-- Valoración urbana de la parroquia 170150.
INSERT INTO PRECIO_BASE VALUES ('170150', '01', '01', '01', 50.0000), ('170150', '01', '01', '02', 40.0000);
INSERT INTO FRENTE_FONDO VALUES (0, 0.5, 0.9000), (0.5, 1, 1.0000), (1, 1000, 1.0500);
INSERT INTO FACTORES_RANGOS VALUES ('U', 0, 2, 150.0000), ('U', 2, 4, 250.0000), ('U', 4, 100, 350.0000);
-- Los de la edificación rural, que lee la valoración de la ficha rural.
INSERT INTO FACTORES_RANGOS VALUES ('R', 0, 2, 100.0000), ('R', 2, 4, 200.0000), ('R', 4, 100, 300.0000);
INSERT INTO DEPRECIACION VALUES (0, 4, 1.0000), (5, 19, 0.9000), (20, 200, 0.7000);

-- Un predio urbano de ejemplo: 170150 01 01 01 001 000, de un ciudadano, con un bloque.
INSERT IGNORE INTO CIUDADANO VALUES ('1700000001', 'PÉREZ LÓPEZ', 'JUAN');
INSERT IGNORE INTO PROPIETARIO VALUES ('0000000000000', '1700000001', 'QUITO', 'AV. BOLÍVAR 1', '022000001', '');
INSERT INTO PREDIO (Pre_CodigoCatastral, Pre_FechaIngreso, DivPo_Codigo, Pre_CodigoAnterior, Ubi_Codigo, Pre_Numero,
    Pro_RucPropietario, Ciu_Cedula, Ciu_RepLegal, Pre_AreaTotalTer, Pre_AreaTotalConst, Pre_FrentePrincipal,
    Pre_FondoRelativo, Pre_FrenteFondo, Pre_Dominio, Pre_Escritura, Pre_Notaria, Pre_FechaInscri, Pre_LugarInscri,
    Pre_RegProp, Pre_FechaReg, Pre_DimTomadoPlanos, Pre_linderosDef, Pre_NumNuevoBloque, Pre_NumAmpliBloque, Pre_Tipo,
    Pre_PropiedadHorizontal, Pre_Estado)
VALUES ('170150010101001000', '2026-01-05', '170150', 'A-1', '00010001', '1', '0000000000000', '1700000001', '0000000000',
    200, 80, 10, 20, 0.5, '2', 'SI', '1', '2020-03-02', 'QUITO', '1', '2020-03-10', 'E', 'SI', 0, 0, 'Urbano', '0', 'A');
INSERT INTO LOCALIZACION_PREDIO VALUES ('170150010101001000', '', '', '', 0, 0, 'CASA 1', 'CALLE SUCRE', 'CASA 3', 'PARQUE');
INSERT INTO TRAS_DOMINIO_PREDIO VALUES ('170150010101001000', 'T01');
INSERT INTO DESC_TERRENO_PREDIO VALUES ('170150010101001000', '0103'), ('170150010101001000', '0201'),
    ('170150010101001000', '0301'), ('170150010101001000', '0402'), ('170150010101001000', '0501');
INSERT INTO INFRA_SERV_PREDIO VALUES ('170150010101001000', '010101', NULL), ('170150010101001000', '010201', NULL),
    ('170150010101001000', '0201', '1234'), ('170150010101001000', '0301', NULL), ('170150010101001000', '0401', NULL);
INSERT INTO USO_SUELO_PREDIO VALUES ('170150010101001000', '20101');
INSERT INTO BLOQUES_PREDIO VALUES ('170150010101001000', 1, 80, 0, 0, 0, 0, 10, 0, 1, '', 0);
INSERT INTO DESC_EDIF_BLOQUE VALUES ('170150010101001000', 1, '010101'), ('170150010101001000', 1, '010202'),
    ('170150010101001000', 1, '010301'), ('170150010101001000', 1, '010501'), ('170150010101001000', 1, '020101'),
    ('170150010101001000', 1, '020201'), ('170150010101001000', 1, '020301'), ('170150010101001000', 1, '020401'),
    ('170150010101001000', 1, '020501'), ('170150010101001000', 1, '020602'), ('170150010101001000', 1, '030101'),
    ('170150010101001000', 1, '030401'), ('170150010101001000', 1, '040101');

-- ==== Datos: Ficha rural ====

-- Zona homogénea del cantón 1701 (la ficha rural lista las zonas del cantón) y sus clases de
-- tierra; los usos, rangos y valores de la hectárea son los de Parámetros de valoración.
INSERT INTO ZONA_HOMOGENEA VALUES ('ZH01', 'ZONA CANTONAL', 0, '1701');
INSERT INTO CLASE_TIERRAS VALUES ('C1', 'CLASE I CANTONAL', 'ZH01'), ('C2', 'CLASE II CANTONAL', 'ZH01');

-- Servicios básicos de la ficha rural (grupo 08 de INFRA_SERV).
INSERT IGNORE INTO INFRA_SERV VALUES
    ('0801', '08', '01', 'AGUA', 1.00, 'A', 'R'), ('0802', '08', '02', 'LUZ ELÉCTRICA', 1.00, 'A', 'R');

-- Estado de conservación de las obras internas.
INSERT INTO CONSERV_OBRAS_INTE VALUES ('01', 'BUENO', 1.0), ('02', 'REGULAR', 0.8), ('03', 'MALO', 0.5);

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

-- Descripción del terreno e infraestructura de los predios rurales (grupos 06 a 12).
INSERT IGNORE INTO DESC_TERRENO VALUES
    ('06', '', '1', 'TOPOGRAFÍA', 0, 'A', 'R'), ('07', '', '2', 'TIPO DE RIESGO', 0, 'A', 'R'), ('08', '', '4', 'FORMA', 0, 'A', 'R'),
    ('11', '', '3', 'EROSIÓN', 0, 'A', 'R'), ('12', '', '5', 'DRENAJE', 0, 'A', 'R'),
    ('0601', '06', '01', 'PLANA', 1.00, 'A', 'R'), ('0602', '06', '02', 'MONTAÑOSA', 0.90, 'A', 'R'),
    ('0701', '07', '01', 'NINGUNO', 1.00, 'A', 'R'), ('0702', '07', '02', 'INUNDACIÓN', 0.90, 'A', 'R'),
    ('0801', '08', '01', 'REGULAR', 1.00, 'A', 'R'), ('0802', '08', '02', 'IRREGULAR', 0.95, 'A', 'R'),
    ('1101', '11', '01', 'LEVE', 1.00, 'A', 'R'), ('1102', '11', '02', 'SEVERA', 0.90, 'A', 'R'),
    ('1201', '12', '01', 'BUENO', 1.00, 'A', 'R'), ('1202', '12', '02', 'MALO', 0.90, 'A', 'R');

INSERT IGNORE INTO INFRA_SERV VALUES
    ('06', '', '3', 'RIEGO', 0, 'A', 'R'), ('07', '', '2', 'VÍAS', 0, 'A', 'R'),
    ('08', '', '4', 'SERVICIOS BÁSICOS', 0, 'A', 'R'), ('11', '', '1', 'POBLACIONES CERCANAS', 0, 'A', 'R'),
    ('0601', '06', '01', 'PERMANENTE', 1.10, 'A', 'R'), ('0602', '06', '02', 'SIN RIEGO', 1.00, 'A', 'R'),
    ('0701', '07', '01', 'CARRETERA', 1.10, 'A', 'R'), ('0702', '07', '02', 'CAMINO DE VERANO', 1.00, 'A', 'R'),
    ('1101', '11', '01', 'HASTA 5 KM', 1.10, 'A', 'R'), ('1102', '11', '02', 'MÁS DE 5 KM', 1.00, 'A', 'R');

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

-- Valor de la hectárea de las clases de la zona cantonal (C1, C2) que ofrece la ficha rural.
INSERT INTO VALOR_APLIC_RURAL VALUES
    ('C1', 1, 2500), ('C1', 2, 2200), ('C1', 3, 2000), ('C1', 4, 1800),
    ('C2', 1, 2000), ('C2', 2, 1800), ('C2', 3, 1600), ('C2', 4, 1400);

INSERT IGNORE INTO TIPO_OBRAS_INTER VALUES
    ('01', '', 'CERCAS', 'ml', 0), ('0101', '01', 'ALAMBRE DE PÚAS', 'ml', 1.50), ('0102', '01', 'MALLA', 'ml', 4.00),
    ('02', '', 'RESERVORIOS', 'm3', 0), ('0201', '02', 'HORMIGÓN', 'm3', 60.00), ('0202', '02', 'TIERRA', 'm3', 8.00);

-- ==== Datos: Procesos y determinación ====

-- Parámetros generales de la determinación (padre '02', leídos en este orden por CatDet_Parametros):
-- tarifas por mil, tasas administrativas, marcas de bomberos y exenciones, RBU, base de préstamos
-- y los nombres de los dos valores adicionales urbanos y rurales.
INSERT IGNORE INTO PARAMETROS_GENERALES VALUES
    ('0201', '02', 'TARIFA MUNICIPAL URBANA (POR MIL)', 'U', 1.5),
    ('0202', '02', 'TARIFA MUNICIPAL RURAL (POR MIL)', 'R', 1.0),
    ('0203', '02', 'TASA ADMINISTRATIVA URBANA', 'U', 3),
    ('0204', '02', 'BOMBEROS URBANO', 'U', 1),
    ('0205', '02', 'REMUNERACIÓN BÁSICA UNIFICADA', 'A', 470),
    ('0206', '02', 'REGULACIÓN URBANA', 'U', 1),
    ('0207', '02', 'BASE PORCENTUAL DE PRÉSTAMOS', 'A', 40),
    ('0208', '02', 'EXENCIONES RURALES', 'R', 1),
    ('0209', '02', 'TASA ADMINISTRATIVA RURAL', 'R', 2),
    ('0210', '02', 'BOMBEROS RURAL', 'R', 1),
    ('0211', '02', 'EXENCIONES PARA BOMBEROS RURAL', 'R', 1),
    ('0212', '02', 'EXENCIONES PARA BOMBEROS URBANO', 'U', 1),
    ('0213', '02', 'RECOLECCIÓN DE BASURA', 'U', 0),
    ('0214', '02', '', 'U', 0),
    ('0215', '02', 'MEJORAS', 'R', 0),
    ('0216', '02', '', 'R', 0),
    ('0302', '03', 'VIGENCIA DEL IMPUESTO (MESES)', 'A', 12);

-- Predios de los procesos, en dos parroquias propias para que liquidar, emitir y cerrar por
-- parroquia no toque los predios de las otras pruebas: urbanos en 170153 (una propiedad horizontal
-- 004 con dos unidades y su matriz 'M', uno de dominio público), rurales en 170154.
INSERT IGNORE INTO DIVISION_POLITICA VALUES
    ('170153', '1701', 'CALDERÓN', 'U'),
    ('170154', '1701', 'CONOCOTO', 'R');

INSERT IGNORE INTO CIUDADANO VALUES
    ('1799110001', 'PÉREZ', 'JUAN'), ('1799110002', 'LÓPEZ', 'MARÍA'), ('1799110003', 'MORA', 'ROSA'),
    ('1799110004', 'VACA', 'LUIS'), ('1799110005', 'RIVAS', 'ANA'), ('1799110006', 'CHILUISA', 'PEDRO');

INSERT IGNORE INTO PROPIETARIO (Ins_Ruc, Ciu_Cedula, Pro_CiudadDomicilio, Pro_DireccionDomicilio) VALUES
    ('0000000000000', '1799110001', 'QUITO', 'AV. AMAZONAS 100'),
    ('0000000000000', '1799110002', 'QUITO', 'CALLE GUAYAQUIL 20'),
    ('0000000000000', '1799110003', 'QUITO', 'BARRIO LA FORESTAL'),
    ('0000000000000', '1799110004', 'QUITO', 'AV. 10 DE AGOSTO 300'),
    ('0000000000000', '1799110005', 'QUITO', 'CALLE SUCRE 5'),
    ('0000000000000', '1799110006', 'ALANGASÍ', 'VÍA AL TINGO');

INSERT INTO PREDIO (Pre_CodigoCatastral, DivPo_Codigo, Pro_RucPropietario, Ciu_Cedula, Pre_AreaTotalTer,
        Pre_Dominio, Pre_Tipo, Pre_PropiedadHorizontal, Pre_UrbMarginal) VALUES
    ('170153111001001000', '170153', '0000000000000', '1799110001', 400, '2', 'Urbano', NULL, '0'),
    ('170153111001002000', '170153', '0000000000000', '1799110002', 300, '2', 'Urbano', NULL, '0'),
    ('170153111001003000', '170153', '0000000000000', '1799110003', 200, '2', 'Urbano', NULL, '0'),
    ('170153111001004000', '170153', '0000000000000', '1799110001', 500, '2', 'Urbano', 'M', '0'),
    ('170153111001004001', '170153', '0000000000000', '1799110002', 0, '2', 'Urbano', '1', '0'),
    ('170153111001004002', '170153', '0000000000000', '1799110003', 0, '2', 'Urbano', '1', '0'),
    ('170153111001005000', '170153', '0000000000000', '1799110001', 1000, '1', 'Urbano', NULL, '0'),
    ('170153111001006000', '170153', '0000000000000', '1799110005', 50, '2', 'Urbano', NULL, '0'),
    ('170153111001007000', '170153', '0000000000000', '1799110004', 400, '2', 'Urbano', NULL, '0'),
    ('170153111001008000', '170153', '0000000000000', '1799110004', 600, '2', 'Urbano', NULL, '0'),
    ('170154111001001000', '170154', '0000000000000', '1799110006', 30000, '2', 'Rural', NULL, NULL),
    ('170154111001002000', '170154', '0000000000000', '1799110006', 5000, '2', 'Rural', NULL, NULL),
    ('170154111001003000', '170154', '0000000000000', '1799110006', 20000, '2', 'Rural', NULL, NULL);

INSERT INTO VALORES_PREDIO (PerCa_Codigo, Pre_CodigoCatastral, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio,
        ValPr_ValCultivos, ValPr_ValForestales, ValPr_ValObrasInter, ValPr_ValOtrasInver, ValPr_ValComerPredio) VALUES
    (2026, '170153111001001000', 60000, 40000, 0, 0, 0, 0, 100000),
    (2026, '170153111001002000', 30000, 20000, 0, 0, 0, 0, 50000),
    (2026, '170153111001003000', 8000, 0, 0, 0, 0, 0, 8000),
    (2026, '170153111001004000', 0, 0, 0, 0, 0, 0, 0),
    (2026, '170153111001004001', 12000, 30000, 0, 0, 0, 0, 42000),
    (2026, '170153111001004002', 8000, 20000, 0, 0, 0, 0, 28000),
    (2026, '170153111001005000', 150000, 50000, 0, 0, 0, 0, 200000),
    (2026, '170153111001006000', 670, 0, 0, 0, 0, 0, 670),
    (2026, '170153111001007000', 70000, 30000, 0, 0, 0, 0, 100000),
    (2026, '170153111001008000', 100000, 50000, 0, 0, 0, 0, 150000),
    (2026, '170154111001001000', 25000, 0, 3000, 2000, 0, 0, 30000),
    (2026, '170154111001002000', 5000, 0, 0, 0, 0, 0, 5000),
    (2026, '170154111001003000', 20000, 0, 0, 0, 0, 0, 20000);

INSERT INTO ALICUOTA_PREDIO VALUES
    ('170153111001004001', 0, 0, 0, 0, 0),
    ('170153111001004002', 0, 0, 0, 0, 0);

-- Un predio urbano para la valoración general, como el ejemplo de la ficha urbana: manzana
-- 170153 11 10 02 a 50 el m2, 200 m2 con frente/fondo 0,5 y un bloque de 80 m2 con los mismos
-- rubros; el bloque tiene 19 años.
INSERT IGNORE INTO PRECIO_BASE VALUES ('170153', '11', '10', '02', 50.0000);
INSERT INTO PREDIO (Pre_CodigoCatastral, DivPo_Codigo, Pro_RucPropietario, Ciu_Cedula, Pre_AreaTotalTer, Pre_AreaTotalConst,
        Pre_FrentePrincipal, Pre_FondoRelativo, Pre_FrenteFondo, Pre_Dominio, Pre_Tipo, Pre_PropiedadHorizontal, Pre_UrbMarginal) VALUES
    ('170153111002001000', '170153', '0000000000000', '1799110001', 200, 80, 10, 20, 0.5, '2', 'Urbano', NULL, '0');
INSERT INTO BLOQUES_PREDIO VALUES ('170153111002001000', 1, 80, 0, 0, 0, 0, 19, 0, 1, '', 0);
INSERT INTO DESC_EDIF_BLOQUE VALUES ('170153111002001000', 1, '010101'), ('170153111002001000', 1, '010202'),
    ('170153111002001000', 1, '010301'), ('170153111002001000', 1, '010501'), ('170153111002001000', 1, '020101'),
    ('170153111002001000', 1, '020201'), ('170153111002001000', 1, '020301'), ('170153111002001000', 1, '020401'),
    ('170153111002001000', 1, '020501'), ('170153111002001000', 1, '020602'), ('170153111002001000', 1, '030101'),
    ('170153111002001000', 1, '030401'), ('170153111002001000', 1, '040101');

-- ==== Datos: Tesorería: cobro de títulos ====

-- Los predios de esos títulos, en el sitio 9901 (calle 990101).
INSERT INTO UBICACION VALUES ('9901', '', 'LA MARISCAL', '170150'), ('990101', '9901', 'AV. AMAZONAS', '170150');
INSERT INTO PREDIO (Pre_CodigoCatastral, DivPo_Codigo, Ubi_Codigo, Pre_Numero, Pro_RucPropietario, Ciu_Cedula, Pre_Tipo, Pre_Estado) VALUES
    ('170150019900100100', '170150', '990101', 'N-100', '0000000000000', '1799999991', 'Urbano', 'A'),
    ('170150019900100200', '170150', '990101', 'N-102', '0000000000000', '1799999991', 'Urbano', 'A'),
    ('170150019900100300', '170150', '990101', 'N-104', '0000000000000', '1799999992', 'Urbano', 'A'),
    ('170150019900100400', '170150', '990101', 'N-106', '0000000000000', '1799999992', 'Urbano', 'A'),
    ('170150019900100500', '170150', '990101', 'N-108', '0000000000000', '1799999992', 'Urbano', 'A'),
    ('170151519900100100', '170151', '990101', 'S/N', '0000000000000', '1799999991', 'Rural', 'A');

-- Títulos emitidos (E), cobrados (C) y dados de baja (B) de los predios 1701500199001... (urbanos)
-- y 1701515199001... (rural) de un contribuyente, y un título de 2025 en la cartera vencida.
INSERT INTO TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_NumTitulo, TitPr_Nombres, TitPr_RUC_CI, TitPr_DireccionCont,
    TitPr_Propietario, TitPr_Tipo, TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, TitPr_ValCultivos, TitPr_ValForestales,
    TitPr_ValObrasInter, TitPr_ValOtrasInver, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU,
    TitPr_SolNoEdif, TitPr_ConstObsoleta, TitPr_SNERecargo, TitPr_TasaAdministrativa, TitPr_Bomberos, TitPr_ValorEmitido,
    TitPr_FechaEmision, TitPr_Estado, TitPr_TituloGral, TitPr_Descuento, TitPr_Recargo, TitPr_Interes, TitPr_ValorTCobrado,
    TitPr_FechaRecaudacion, TitPr_Valor1, TitPr_Valor2) VALUES
    ('170150019900100100', '2026-990001-PU', 'PEREZ LOPEZ - JUAN CARLOS', '1799999991', 'AV. AMAZONAS 100', 'N', 'Urbano',
     30000, 20000, 0, 0, 0, 0, 50000, 0, 50000, 100, 0, 0, 0, 5, 10, 115, '2026-01-02', 'E', '2026-990001-PU', 0, 0, 0, 0, NULL, 0, 0),
    ('170150019900100200', '2026-990002-PU', 'PEREZ LOPEZ - JUAN CARLOS', '1799999991', 'AV. AMAZONAS 100', 'N', 'Urbano',
     20000, 10000, 0, 0, 0, 0, 30000, 0, 30000, 60, 0, 0, 0, 5, 6, 71, '2026-01-02', 'E', '2026-990002-PU', 0, 0, 0, 0, NULL, 0, 0),
    ('170150019900100300', '2026-990003-PU', 'GOMEZ - ANA', '1799999992', 'CALLE GUAYAQUIL 5', 'N', 'Urbano',
     20000, 10000, 0, 0, 0, 0, 30000, 0, 30000, 60, 0, 0, 0, 5, 6, 71, '2026-01-02', 'C', '2026-990003-PU', 6, 0, 0, 65, '2026-02-10', 0, 0),
    ('170150019900100400', '2026-990004-PU', 'GOMEZ - ANA', '1799999992', 'CALLE GUAYAQUIL 5', 'N', 'Urbano',
     20000, 10000, 0, 0, 0, 0, 30000, 0, 30000, 60, 0, 0, 0, 5, 6, 71, '2026-01-02', 'C', '2026-990004-PU', 6, 0, 0, 65, '2026-02-10', 0, 0),
    ('170150019900100500', '2026-990005-PU', 'GOMEZ - ANA', '1799999992', 'CALLE GUAYAQUIL 5', 'N', 'Urbano',
     20000, 10000, 0, 0, 0, 0, 30000, 0, 30000, 60, 0, 0, 0, 5, 6, 71, '2026-01-02', 'B', '2026-990005-PU', 0, 0, 0, 0, '2026-03-01', 0, 0),
    ('170151519900100100', '2026-990006-PR', 'PEREZ LOPEZ - JUAN CARLOS', '1799999991', 'AV. AMAZONAS 100', 'N', 'Rural',
     8000, 2000, 0, 0, 0, 0, 10000, 0, 10000, 40, 0, 0, 0, 3, 4, 47, '2026-01-02', 'E', '2026-990006-PR', 0, 0, 0, 0, NULL, 0, 0);

INSERT INTO CARTERA_VENCIDA (Pre_CodigoCatastral, CarVe_NumTitulo, CarVe_Nombres, CarVe_CI, CarVe_RUC, CarVe_direccPropietario,
    CarVe_ValTotalTerrPredio, CarVe_ValTotalEdifPredio, CarVe_ValCultivos, CarVe_ValForestales, CarVe_ValObrasInter,
    CarVe_ValOtrasInver, CarVe_ValComerPredio, CarVe_RebajaHipotec, CarVe_BaseImponible, CarVe_IPU, CarVe_SolNoEdif,
    CarVe_ConstObsoleta, CarVe_SNERecargo, CarVe_TasaAdministrativa, CarVe_Bomberos, CarVe_Magisterio, CarVe_MedicinaRural,
    CarVe_EducacionElemental, CarVe_EstablecEducativos, CarVe_ViviendaRural, CarVe_OtrosAdicionales, CarVe_RecoleccionBasura,
    CarVe_ValorEmitido, CarVe_FechaEmision, CarVe_Estado, CarVe_TituloGral, CarVe_Interes, CarVe_ValorTCobrado, CarVe_Valor1, CarVe_Valor2) VALUES
    ('170150019900100100', '2025-990001-PU', 'PEREZ LOPEZ - JUAN CARLOS', '1799999991', '0000000000000', 'AV. AMAZONAS 100',
     30000, 20000, 0, 0, 0, 0, 50000, 0, 50000, 100, 0, 0, 0, 5, 10, 0, 0, 0, 0, 0, 0, 0, 115, '2025-01-02', 'E', '2025-990001-PU', 0, 0, 0, 0);

-- Tasa mensual de mora de 2026 (1 %), en el mes '00'.
INSERT INTO INTERES_MORA VALUES ('2026', '00', 1);

-- ==== Datos: Tesorería: reportes y cierres ====

-- Último cierre contable del día (aaaammdd): '0601' urbano, '0602' rural.
INSERT INTO PARAMETROS_GENERALES VALUES
    ('0601', '', 'ULTIMO CIERRE CONTABLE URBANO', 'A', 20000101),
    ('0602', '', 'ULTIMO CIERRE CONTABLE RURAL', 'A', 20000101);

-- Predios con títulos cobrados, dados de baja y desmarcados: del 2 al 10 de marzo de 2026 y
-- de hoy (cobros del recaudador y uno de tesorería, con su pista 'COBRO TITULO').
INSERT INTO PREDIO (Pre_CodigoCatastral, Pre_FechaIngreso, DivPo_Codigo, Pre_Tipo) VALUES
    ('170150913000010000', '2026-03-02 00:00:00', '170150', 'Urbano'),
    ('170150913000020000', '2026-03-09 16:45:00', '170150', 'Urbano'),
    ('170150913000030000', '2026-03-10 08:00:00', '170150', 'Urbano'),
    ('170150913000040000', '2026-03-01 23:59:00', '170150', 'Urbano'),
    ('170151913000050000', '2026-01-05 10:00:00', '170151', 'Rural'),
    ('170150913000060000', '2026-01-05 10:00:00', '170150', 'Urbano'),
    ('170150913000070000', '2026-01-05 10:00:00', '170150', 'Urbano'),
    ('170150913000080000', '2026-01-05 10:00:00', '170150', 'Urbano');

INSERT INTO TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_NumTitulo, TitPr_Nombres, TitPr_RUC_CI, TitPr_Estado,
    TitPr_FechaEmision, TitPr_FechaRecaudacion, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,
    TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,
    TitPr_ValorEmitido, TitPr_ValorTCobrado, TitPr_Valor1, TitPr_Valor2, TitPr_Observaciones) VALUES
    ('170150913000010000', '2026-913001-PU', 'ANDRADE - LUIS', '1700000001', 'C', '2026-01-02 08:00:00', '2026-03-02 00:00:00',
     10, 2, 1.5, 3, 0, 0, 0.5, 0, 0, 16.5, 16, 0, 0, NULL),
    ('170150913000020000', '2026-913002-PU', 'BENITEZ - ANA', '1700000002', 'C', '2026-01-02 08:00:00', '2026-03-09 16:45:00',
     20, 2, 2.5, 0, 0, 1, 0, 1, 0, 25.5, 26.5, 0, 0, NULL),
    ('170150913000030000', '2026-913003-PU', 'CASTRO - JOSE', '1700000003', 'C', '2026-01-02 08:00:00', '2026-03-10 08:00:00',
     30, 2, 3, 0, 0, 0, 1.5, 0, 0, 35, 33.5, 0, 0, NULL),
    ('170150913000040000', '2026-913004-PU', 'DAVILA - ROSA', '1700000004', 'B', '2026-01-02 08:00:00', '2026-03-05 11:00:00',
     15, 2, 1.5, 0, 0, 0, 0, 0, 0, 18.5, 0, 0, 0, 'TITULO EMITIDO POR ERROR'),
    ('170151913000050000', '2026-913005-PR', 'ESPINOZA - JUAN', '1700000005', 'C', '2026-01-02 08:00:00', CURDATE() + INTERVAL 630 MINUTE,
     8, 2, 1, 0, 0, 0, 0, 0, 0, 11, 11, 0, 0, NULL),
    ('170150913000060000', '2026-913006-PU', 'FLORES - MARIA', '1700000006', 'C', '2026-01-02 08:00:00', CURDATE() + INTERVAL 555 MINUTE,
     40, 2, 4, 5, 1, 0, 2, 0, 0, 52, 50, 0, 0, NULL),
    ('170150913000070000', '2026-913007-PU', 'GUERRERO - PEDRO', '1700000007', 'E', '2026-03-09 18:00:00', NULL,
     12, 2, 1, 0, 0, 0, 0, 0, 0, 15, 0, 0, 0, NULL),
    ('170150913000080000', '2026-913008-PU', 'HIDALGO - LUZ', '1700000008', 'C', '2026-01-02 08:00:00', CURDATE() + INTERVAL 720 MINUTE,
     6, 2, 1, 0, 0, 0, 0, 0, 0, 9, 9, 0, 0, NULL);
-- El cobro graba en el título rural su título general (Clas_Titulo.MarcarDesmarcaTitulo).
UPDATE TITULOS_PREDIO SET TitPr_TituloGral = TitPr_NumTitulo WHERE TitPr_NumTitulo = '2026-913005-PR';

INSERT INTO CARTERA_VENCIDA (Pre_CodigoCatastral, CarVe_NumTitulo, CarVe_Nombres, CarVe_CI, CarVe_Estado,
    CarVe_FechaRecaudacion, CarVe_IPU, CarVe_TasaAdministrativa, CarVe_Bomberos, CarVe_SolNoEdif, CarVe_SNERecargo,
    CarVe_ConstObsoleta, CarVe_Magisterio, CarVe_MedicinaRural, CarVe_EducacionElemental, CarVe_EstablecEducativos,
    CarVe_ViviendaRural, CarVe_RecoleccionBasura, CarVe_OtrosAdicionales, CarVe_Interes, CarVe_ValorEmitido,
    CarVe_ValorTCobrado, CarVe_Valor1, CarVe_Valor2) VALUES
    ('170150913000010000', '2025-913010-PU', 'ANDRADE - LUIS', '1700000001', 'C', CURDATE() + INTERVAL 660 MINUTE,
     9, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0.9, 11, 11.9, 0, 0);

INSERT INTO PISTA_AUDITORIA VALUES
    (91301, 5, 'RECAUDADOR', CURDATE() + INTERVAL 555 MINUTE, '127.0.0.1', 'CAJA1', 'COBRO TITULO', '170150913000060000', '2026-913006-PU'),
    (91302, 5, 'RECAUDADOR', CURDATE() + INTERVAL 630 MINUTE, '127.0.0.1', 'CAJA1', 'COBRO TITULO', '170151913000050000', '2026-913005-PR'),
    (91303, 5, 'RECAUDADOR', CURDATE() + INTERVAL 660 MINUTE, '127.0.0.1', 'CAJA1', 'COBRO TITULO', '170150913000010000', '2025-913010-PU'),
    (91304, 6, 'TESORERÍA', '2026-03-04 12:00:00', '127.0.0.1', 'CAJA1', 'Desmarca título', '170150913000070000', '2026-913007-PU'),
    (91305, 6, 'TESORERÍA', '2026-03-12 12:00:00', '127.0.0.1', 'CAJA1', 'Desmarca título', '170150913000030000', '2026-913003-PU'),
    (91306, 6, 'TESORERÍA', CURDATE() + INTERVAL 720 MINUTE, '127.0.0.1', 'CAJA2', 'COBRO TITULO', '170150913000080000', '2026-913008-PU');

-- ==== Datos: Reportes de catastro ====


-- Predios de los reportes: urbanos en la zona 09 de la parroquia 170150, rurales en 170152.
INSERT IGNORE INTO CIUDADANO VALUES ('1700000091', 'ZAMBRANO RUIZ', 'ANA'), ('1700000092', 'ALVAREZ MORA', 'LUIS'),
    ('1700000093', 'CORDERO PAZ', 'ROSA');
INSERT IGNORE INTO PROPIETARIO VALUES ('0000000000000', '1700000091', 'QUITO', 'CALLE 9 N1', '022000091', ''),
    ('0000000000000', '1700000092', 'QUITO', 'CALLE 9 N2', '022000092', ''),
    ('0000000000000', '1700000093', 'SANGOLQUÍ', 'AV. RUMIÑAHUI', '022000093', '');
INSERT INTO PREDIO (Pre_CodigoCatastral, Pre_FechaIngreso, DivPo_Codigo, Ubi_Codigo, Pre_Numero, Pro_RucPropietario, Ciu_Cedula,
    Ciu_RepLegal, Pre_AreaTotalTer, Pre_AreaTotalConst, Pre_FrentePrincipal, Pre_Dominio, Pre_Tipo, Pre_PropiedadHorizontal,
    Pre_Estado, Pre_UrbMarginal) VALUES
    ('170150090101001000', '2026-01-10', '170150', '00010002', '10', '0000000000000', '1700000091', '0000000000', 300, 120, 12, '2', 'Urbano', '0', 'A', '0'),
    ('170150090101002000', '2026-01-11', '170150', '00010002', '12', '0000000000000', '1700000092', '0000000000', 250, 0, 10, '2', 'Urbano', '0', 'A', '0'),
    ('170150090201001000', '2026-01-12', '170150', '00010001', '3', '0000000000000', '1700000093', '0000000000', 0, 45, 0, '2', 'Urbano', '0', 'A', '0'),
    ('170150090301001000', '2026-03-02', '170150', '00010001', '7', '0000000000000', '1700000093', '0000000000', 180, 0, 9, '2', 'Urbano', '0', 'A', '0'),
    ('170152510101001000', '2026-02-01', '170152', NULL, '', '0000000000000', '1700000092', '0000000000', 50000, 0, 0, '2', 'Rural', '0', 'A', '0'),
    ('170152510101002000', '2026-02-02', '170152', NULL, '', '0000000000000', '1700000093', '0000000000', 20000, 60, 0, '2', 'Rural', '0', 'A', '0');
INSERT INTO BLOQUES_PREDIO VALUES ('170150090101001000', 1, 120, 0, 0, 0, 0, 5, 0, 2, '', 0);
-- Lo que imprimen sus fichas: la infraestructura del urbano y el lote, el cultivo y la obra
-- interna del rural.
INSERT INTO INFRA_SERV_PREDIO VALUES ('170150090101001000', '010101', NULL), ('170150090101001000', '0201', '5678');
INSERT INTO TERRENO_RURAL_PREDIO VALUES ('170152510101001000', '0201', '01', 5, 1500, 7500);
INSERT INTO CULTIVOS_INVER_PREDIO VALUES ('170152510101001000', '03FR01', 'Produccion', 2, 100, 5, 0);
INSERT INTO OBRAS_INT_INVER_PREDIO VALUES ('170152510101001000', '01', '0101', 200);
INSERT INTO VALORES_PREDIO (PerCa_Codigo, Pre_CodigoCatastral, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio, ValPr_ValCultivos,
    ValPr_ValForestales, ValPr_ValObrasInter, ValPr_ValOtrasInver, ValPr_ValComerPredio, ValPr_BaseImponible, ValPr_RebajaHipotec,
    ValPr_IPU, ValPr_SolNoEdif, ValPr_SNERecargo, ValPr_ConstObsoleta, ValPr_Bomberos, ValPr_ValorEmitido, ValPr_Valor1, ValPr_Valor2) VALUES
    (2026, '170150090101001000', 15000, 30000, 0, 0, 0, 0, 45000, 45000, 0, 22.50, 0, 0, 0, 4.50, 29.00, 0, 0),
    (2026, '170150090101002000', 12500, 0, 0, 0, 0, 0, 12500, 12500, 0, 6.25, 12.50, 0, 0, 1.25, 22.00, 0, 0),
    (2026, '170150090301001000', 9000, 0, 0, 0, 0, 0, 9000, 9000, 0, 4.50, 9.00, 0, 0, 0.90, 16.40, 0, 0),
    (2026, '170152510101001000', 20000, 0, 5000, 1000, 0, 0, 26000, 26000, 0, 13.00, 0, 0, 0, 2.60, 17.60, 0, 0),
    (2026, '170152510101002000', 8000, 6000, 0, 0, 0, 0, 14000, 14000, 0, 7.00, 0, 0, 0, 1.40, 10.40, 0, 0);
INSERT INTO PARAMETROS_DETERM_PREDIO (Pre_CodigoCatastral, ParDe_Codigo) VALUES
    ('170150090101001000', '01'), ('170150090101002000', '01'), ('170152510101001000', '01');
-- Títulos urbanos de la emisión 2027 (la del año siguiente al de trabajo): cerrada (E, C) y un
-- nuevo ingreso (N); uno de 2025 ya cobrado.
INSERT INTO TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_Nombres, TitPr_RUC_CI, TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio,
    TitPr_ValCultivos, TitPr_ValForestales, TitPr_ValObrasInter, TitPr_ValOtrasInver, TitPr_ValComerPredio, TitPr_RebajaHipotec,
    TitPr_BaseImponible, TitPr_IPU, TitPr_SolNoEdif, TitPr_ConstObsoleta, TitPr_SNERecargo, TitPr_TasaAdministrativa, TitPr_Bomberos,
    TitPr_ValorEmitido, TitPr_NumTitulo, TitPr_Estado, TitPr_Valor1, TitPr_Valor2, TitPr_Propietario, TitPr_Tipo) VALUES
    ('170150090101001000', 'ZAMBRANO RUIZ - ANA', '1700000091', 15000, 30000, 0, 0, 0, 0, 45000, 0, 45000, 22.50, 0, 0, 0, 2.00, 4.50, 29.00, '2027-0000091-U', 'E', 0, 0, 'N', 'Urbano'),
    ('170150090101002000', 'ALVAREZ MORA - LUIS', '1700000092', 12500, 0, 0, 0, 0, 0, 12500, 0, 12500, 6.25, 12.50, 0, 0, 2.00, 1.25, 22.00, '2027-0000092-U', 'C', 0, 0, 'N', 'Urbano'),
    ('170150090301001000', 'CORDERO PAZ - ROSA', '1700000093', 9000, 0, 0, 0, 0, 0, 9000, 0, 9000, 4.50, 9.00, 0, 0, 2.00, 0.90, 16.40, '2027-0000094-U', 'N', 0, 0, 'N', 'Urbano'),
    ('170150090101001000', 'ZAMBRANO RUIZ - ANA', '1700000091', 14000, 30000, 0, 0, 0, 0, 44000, 0, 44000, 22.00, 0, 0, 0, 2.00, 4.40, 28.40, '2025-0000091-U', 'C', 0, 0, 'N', 'Urbano');
