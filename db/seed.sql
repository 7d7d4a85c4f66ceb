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

-- Predios de los procesos: urbanos en 170150 (una propiedad horizontal 004 con dos unidades y su
-- matriz 'M', uno de dominio público), rurales en 170151 y 170152.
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
    ('170150111001001000', '170150', '0000000000000', '1799110001', 400, '2', 'Urbano', NULL, '0'),
    ('170150111001002000', '170150', '0000000000000', '1799110002', 300, '2', 'Urbano', NULL, '0'),
    ('170150111001003000', '170150', '0000000000000', '1799110003', 200, '2', 'Urbano', NULL, '0'),
    ('170150111001004000', '170150', '0000000000000', '1799110001', 500, '2', 'Urbano', 'M', '0'),
    ('170150111001004001', '170150', '0000000000000', '1799110002', 0, '2', 'Urbano', '1', '0'),
    ('170150111001004002', '170150', '0000000000000', '1799110003', 0, '2', 'Urbano', '1', '0'),
    ('170150111001005000', '170150', '0000000000000', '1799110001', 1000, '1', 'Urbano', NULL, '0'),
    ('170150111001006000', '170150', '0000000000000', '1799110005', 50, '2', 'Urbano', NULL, '0'),
    ('170150111001007000', '170150', '0000000000000', '1799110004', 400, '2', 'Urbano', NULL, '0'),
    ('170150111001008000', '170150', '0000000000000', '1799110004', 600, '2', 'Urbano', NULL, '0'),
    ('170151111001001000', '170151', '0000000000000', '1799110006', 30000, '2', 'Rural', NULL, NULL),
    ('170151111001002000', '170151', '0000000000000', '1799110006', 5000, '2', 'Rural', NULL, NULL),
    ('170152111001001000', '170152', '0000000000000', '1799110006', 20000, '2', 'Rural', NULL, NULL);

INSERT INTO VALORES_PREDIO (PerCa_Codigo, Pre_CodigoCatastral, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio,
        ValPr_ValCultivos, ValPr_ValForestales, ValPr_ValObrasInter, ValPr_ValOtrasInver, ValPr_ValComerPredio) VALUES
    (2026, '170150111001001000', 60000, 40000, 0, 0, 0, 0, 100000),
    (2026, '170150111001002000', 30000, 20000, 0, 0, 0, 0, 50000),
    (2026, '170150111001003000', 8000, 0, 0, 0, 0, 0, 8000),
    (2026, '170150111001004000', 0, 0, 0, 0, 0, 0, 0),
    (2026, '170150111001004001', 12000, 30000, 0, 0, 0, 0, 42000),
    (2026, '170150111001004002', 8000, 20000, 0, 0, 0, 0, 28000),
    (2026, '170150111001005000', 150000, 50000, 0, 0, 0, 0, 200000),
    (2026, '170150111001006000', 670, 0, 0, 0, 0, 0, 670),
    (2026, '170150111001007000', 70000, 30000, 0, 0, 0, 0, 100000),
    (2026, '170150111001008000', 100000, 50000, 0, 0, 0, 0, 150000),
    (2026, '170151111001001000', 25000, 0, 3000, 2000, 0, 0, 30000),
    (2026, '170151111001002000', 5000, 0, 0, 0, 0, 0, 5000),
    (2026, '170152111001001000', 20000, 0, 0, 0, 0, 0, 20000);

INSERT INTO ALICUOTA_PREDIO VALUES
    ('170150111001004001', 0, 0, 0, 0, 0),
    ('170150111001004002', 0, 0, 0, 0, 0);

-- ==== Datos: Tesorería: cobro de títulos ====

-- ==== Datos: Tesorería: reportes y cierres ====

-- ==== Datos: Reportes de catastro ====

