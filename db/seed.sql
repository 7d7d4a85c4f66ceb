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

-- ==== Datos: Reportes de catastro ====

