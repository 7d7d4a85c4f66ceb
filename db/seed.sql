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

-- ==== Datos: Tesorería: reportes y cierres ====

-- ==== Datos: Reportes de catastro ====

