-- Esquema de la base del sistema (MariaDB, sql_mode MSSQL, lower_case_table_names=1).
-- Columnas tomadas del SQL del programa. Las tablas que reciben INSERT sin lista de columnas
-- guardan el orden de esos INSERT (PARAMETROS_GENERALES, TIPO_CULTIVO, CONSERV_CULTIVOS,
-- FORESTALES, PISTA_AUDITORIA). TITULOS_PREDIO y TITULOS_PAGADOS tienen las mismas columnas en
-- el mismo orden, porque SOLO_TITULOS las une con select *.

-- len() de T-SQL: largo sin los espacios finales; len(NULL) es NULL.
CREATE FUNCTION len(s LONGTEXT) RETURNS INT DETERMINISTIC RETURN CHAR_LENGTH(RTRIM(s));

CREATE TABLE PARAMETROS_GENERALES (
    CoeDeE_Codigo varchar(10) NOT NULL PRIMARY KEY,
    CoeDeE_CodigoPadre varchar(10) NULL,
    CoeDeE_Descripcion varchar(250) NULL,
    CoeDeE_Estado varchar(1) NULL,
    CoeDeE_Valor numeric(18, 4) NULL
);

CREATE TABLE USUARIO (
    Usu_Codigo int NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Usu_Nombre varchar(100) NULL,
    Usu_Usuario varchar(50) NOT NULL,
    Usu_Clave varchar(50) NULL,
    Usu_Perfil varchar(30) NULL
);

CREATE TABLE PISTA_AUDITORIA (
    PisAu_id int NOT NULL,
    Usu_Codigo int NULL,
    Usu_Nombre varchar(50) NULL,
    PisAu_Fecha datetime NULL,
    PisAu_Ip varchar(16) NULL,
    PisAu_Maquina varchar(50) NULL,
    PisAu_Acciones varchar(255) NULL,
    PisAu_Desc varchar(255) NULL,
    PisAu_Desc2 varchar(255) NULL
);

-- Provincia (2 dígitos), cantón (4) y parroquia (6); DivPo_Ubicacion 'U' urbana, 'R' rural.
CREATE TABLE DIVISION_POLITICA (
    DivPo_Codigo varchar(10) NOT NULL PRIMARY KEY,
    DivPo_CodigoPadre varchar(10) NULL,
    DivPo_Nombre varchar(100) NULL,
    DivPo_Ubicacion varchar(1) NULL
);

-- Por posición: 0 RUC, 2 a 6 nombre, dirección, teléfono, fax y correo, 7 logo.
CREATE TABLE FICHA_MUNICIPAL (
    FicMu_Ruc varchar(13) NULL,
    DivPo_Codigo varchar(10) NULL,
    FicMu_Nombre varchar(150) NULL,
    FicMu_Direccion varchar(150) NULL,
    FicMu_Telefono varchar(30) NULL,
    FicMu_Fax varchar(30) NULL,
    FicMu_Email varchar(100) NULL,
    FicMu_Path varchar(250) NULL
);

CREATE TABLE UBICACION (
    Ubi_Codigo varchar(20) NOT NULL,
    Ubi_CodigoPadre varchar(20) NULL,
    Ubi_Descripcion varchar(100) NULL,
    DivPo_Codigo varchar(10) NULL
);

CREATE TABLE PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL PRIMARY KEY,
    Pre_FechaIngreso datetime NULL,
    DivPo_Codigo varchar(10) NULL,
    Pre_CodigoAnterior varchar(30) NULL,
    Ubi_Codigo varchar(20) NULL,
    Pre_Numero varchar(20) NULL,
    Pre_NombrePredio varchar(100) NULL,
    Pro_RucPropietario varchar(13) NULL,
    Ciu_Cedula varchar(10) NULL,
    Ciu_RepLegal varchar(10) NULL,
    Pre_PropietarioAnterior varchar(150) NULL,
    Pre_AreaTotalTer numeric(18, 4) NULL,
    Pre_AreaTotalConst numeric(18, 4) NULL,
    Pre_FrentePrincipal numeric(18, 4) NULL,
    Pre_FondoRelativo numeric(18, 4) NULL,
    Pre_FrenteFondo numeric(18, 4) NULL,
    Pre_Dominio varchar(10) NULL,
    Pre_Escritura varchar(50) NULL,
    Pre_Notaria varchar(100) NULL,
    Pre_FechaInscri datetime NULL,
    Pre_LugarInscri varchar(100) NULL,
    Pre_RegProp varchar(50) NULL,
    Pre_FechaReg datetime NULL,
    Pre_Observaciones varchar(250) NULL,
    Pre_DimTomadoPlanos varchar(10) NULL,
    Pre_OtraFuenteInf varchar(100) NULL,
    Pre_DescnPropietario varchar(100) NULL,
    Pre_LinderosDef varchar(10) NULL,
    Pre_NumNuevoBloque int NULL,
    Pre_NumAmpliBloque int NULL,
    Pre_Tipo varchar(10) NULL,
    Pre_PropiedadHorizontal varchar(1) NULL,
    Pre_Estado varchar(1) NULL,
    Pre_UrbMarginal varchar(1) NULL
);

CREATE TABLE VALORES_PREDIO (
    PerCa_Codigo int NULL,
    Pre_CodigoCatastral varchar(18) NULL,
    ValPr_CoefAfecTerr numeric(18, 4) NULL,
    ValPr_ValM2TerrAfec numeric(18, 4) NULL,
    ValPr_ValTotalTerrPredio numeric(18, 4) NULL,
    ValPr_ValTotalEdifPredio numeric(18, 4) NULL,
    ValPr_ValCultivos numeric(18, 4) NULL,
    ValPr_ValForestales numeric(18, 4) NULL,
    ValPr_ValObrasInter numeric(18, 4) NULL,
    ValPr_ValOtrasInver numeric(18, 4) NULL,
    ValPr_ValComerPredio numeric(18, 4) NULL,
    ValPr_AlicuotaTerr numeric(18, 4) NULL,
    ValPr_AlicuotaEdif numeric(18, 4) NULL,
    ValPr_BaseImponible numeric(18, 4) NULL,
    ValPr_RebajaHipotec numeric(18, 4) NULL,
    ValPr_IPU numeric(18, 4) NULL,
    ValPr_SolNoEdif numeric(18, 4) NULL,
    ValPr_SNERecargo numeric(18, 4) NULL,
    ValPr_ConstObsoleta numeric(18, 4) NULL,
    ValPr_Bomberos numeric(18, 4) NULL,
    ValPr_ValorEmitido numeric(18, 4) NULL,
    ValPr_Valor1 numeric(18, 4) NULL,
    ValPr_Valor2 numeric(18, 4) NULL
);

-- Las 39 primeras columnas siguen la DDL del asistente de cambio de año.
CREATE TABLE TITULOS_PREDIO (
    Pre_CodigoCatastral varchar(18) NULL,
    TitPr_RUC varchar(13) NULL,
    TitPr_CI varchar(10) NULL,
    TitPr_Nombres varchar(138) NULL,
    TitPr_Calle varchar(100) NULL,
    TitPr_numero varchar(20) NULL,
    TitPr_direccPropietario varchar(150) NULL,
    TitPr_ValTotalTerrPredio numeric(18, 0) NULL,
    TitPr_ValTotalEdifPredio numeric(18, 4) NULL,
    TitPr_ValCultivos numeric(18, 4) NULL,
    TitPr_ValForestales numeric(18, 4) NULL,
    TitPr_ValObrasInter numeric(18, 4) NULL,
    TitPr_ValOtrasInver numeric(18, 4) NULL,
    TitPr_ValComerPredio numeric(18, 4) NULL,
    TitPr_RebajaHipotec numeric(18, 4) NULL,
    TitPr_BaseImponible numeric(18, 4) NULL,
    TitPr_RebajaGeneral numeric(18, 4) NULL,
    TitPr_IPU numeric(18, 4) NULL,
    TitPr_Magisterio numeric(18, 4) NULL,
    TitPr_EducacionElemental numeric(18, 4) NULL,
    TitPr_MedicinaRural numeric(18, 4) NULL,
    TitPr_EstablecEducativos numeric(18, 2) NULL,
    TitPr_SolNoEdif numeric(18, 4) NULL,
    TitPr_ConstObsoleta numeric(18, 4) NULL,
    TitPr_SNERecargo numeric(18, 4) NULL,
    TitPr_ViviendaRural numeric(18, 4) NULL,
    TitPr_FechaEmision datetime NULL,
    TitPr_TituloGral varchar(18) NULL,
    TitPr_TasaAdministrativa numeric(18, 4) NULL,
    TitPr_OtrosAdicionales numeric(18, 4) NULL,
    TitPr_RecoleccionBasura numeric(18, 4) NULL,
    TitPr_Bomberos numeric(18, 4) NOT NULL,
    TitPr_ValorEmitido numeric(18, 4) NULL,
    TitPr_ValorTCobrado numeric(18, 4) NULL,
    TitPr_NumTitulo varchar(15) NOT NULL PRIMARY KEY,
    TitPr_Interes numeric(18, 4) NULL,
    TitPr_FechaRecaudacion datetime NULL,
    TitPr_Estado varchar(1) NULL,
    TitPr_Observaciones varchar(250) NULL,
    TitPr_Descuento numeric(18, 4) NULL,
    TitPr_Recargo numeric(18, 4) NULL,
    TitPr_Valor1 numeric(18, 4) NULL,
    TitPr_Valor2 numeric(18, 4) NULL,
    TitPr_RUC_CI varchar(13) NULL,
    TitPr_DireccionCont varchar(100) NULL,
    TitPr_Propietario varchar(2) NULL,
    TitPr_Tipo varchar(6) NULL
);

CREATE TABLE TITULOS_PAGADOS (
    Pre_CodigoCatastral varchar(18) NULL,
    TitPa_RUC varchar(13) NULL,
    TitPa_CI varchar(10) NULL,
    TitPa_Nombres varchar(138) NULL,
    TitPa_Calle varchar(100) NULL,
    TitPa_numero varchar(20) NULL,
    TitPa_direccPropietario varchar(150) NULL,
    TitPa_ValTotalTerrPredio numeric(18, 0) NULL,
    TitPa_ValTotalEdifPredio numeric(18, 4) NULL,
    TitPa_ValCultivos numeric(18, 4) NULL,
    TitPa_ValForestales numeric(18, 4) NULL,
    TitPa_ValObrasInter numeric(18, 4) NULL,
    TitPa_ValOtrasInver numeric(18, 4) NULL,
    TitPa_ValComerPredio numeric(18, 4) NULL,
    TitPa_RebajaHipotec numeric(18, 4) NULL,
    TitPa_BaseImponible numeric(18, 4) NULL,
    TitPa_RebajaGeneral numeric(18, 4) NULL,
    TitPa_IPU numeric(18, 4) NULL,
    TitPa_Magisterio numeric(18, 4) NULL,
    TitPa_EducacionElemental numeric(18, 4) NULL,
    TitPa_MedicinaRural numeric(18, 4) NULL,
    TitPa_EstablecEducativos numeric(18, 2) NULL,
    TitPa_SolNoEdif numeric(18, 4) NULL,
    TitPa_ConstObsoleta numeric(18, 4) NULL,
    TitPa_SNERecargo numeric(18, 4) NULL,
    TitPa_ViviendaRural numeric(18, 4) NULL,
    TitPa_FechaEmision datetime NULL,
    TitPa_TituloGral varchar(18) NULL,
    TitPa_TasaAdministrativa numeric(18, 4) NULL,
    TitPa_OtrosAdicionales numeric(18, 4) NULL,
    TitPa_RecoleccionBasura numeric(18, 4) NULL,
    TitPa_Bomberos numeric(18, 4) NOT NULL,
    TitPa_ValorEmitido numeric(18, 4) NULL,
    TitPa_ValorTCobrado numeric(18, 4) NULL,
    TitPa_NumTitulo varchar(15) NULL,
    TitPa_Interes numeric(18, 4) NULL,
    TitPa_FechaRecaudacion datetime NULL,
    TitPa_Estado varchar(1) NULL,
    TitPa_Observaciones varchar(250) NULL,
    TitPa_Descuento numeric(18, 4) NULL,
    TitPa_Recargo numeric(18, 4) NULL,
    TitPa_Valor1 numeric(18, 4) NULL,
    TitPa_Valor2 numeric(18, 4) NULL,
    TitPa_RUC_CI varchar(13) NULL,
    TitPa_DireccionCont varchar(100) NULL,
    TitPa_Propietario varchar(2) NULL,
    TitPa_Tipo varchar(6) NULL
);

-- Títulos emitidos y pagados juntos; padre_Load la vuelve a crear con ALTER VIEW.
CREATE VIEW SOLO_TITULOS AS select * from titulos_predio union select * from titulos_pagados;

-- Cartera vencida: las columnas de TITULOS_PREDIO con prefijo CarVe_.
CREATE TABLE CARTERA_VENCIDA (
    Pre_CodigoCatastral varchar(18) NULL,
    CarVe_RUC varchar(13) NULL,
    CarVe_CI varchar(10) NULL,
    CarVe_Nombres varchar(138) NULL,
    CarVe_Calle varchar(100) NULL,
    CarVe_numero varchar(20) NULL,
    CarVe_direccPropietario varchar(150) NULL,
    CarVe_ValTotalTerrPredio numeric(18, 0) NULL,
    CarVe_ValTotalEdifPredio numeric(18, 4) NULL,
    CarVe_ValCultivos numeric(18, 4) NULL,
    CarVe_ValForestales numeric(18, 4) NULL,
    CarVe_ValObrasInter numeric(18, 4) NULL,
    CarVe_ValOtrasInver numeric(18, 4) NULL,
    CarVe_ValComerPredio numeric(18, 4) NULL,
    CarVe_RebajaHipotec numeric(18, 4) NULL,
    CarVe_BaseImponible numeric(18, 4) NULL,
    CarVe_RebajaGeneral numeric(18, 4) NULL,
    CarVe_IPU numeric(18, 4) NULL,
    CarVe_Magisterio numeric(18, 4) NULL,
    CarVe_EducacionElemental numeric(18, 4) NULL,
    CarVe_MedicinaRural numeric(18, 4) NULL,
    CarVe_EstablecEducativos numeric(18, 2) NULL,
    CarVe_SolNoEdif numeric(18, 4) NULL,
    CarVe_ConstObsoleta numeric(18, 4) NULL,
    CarVe_SNERecargo numeric(18, 4) NULL,
    CarVe_ViviendaRural numeric(18, 4) NULL,
    CarVe_FechaEmision datetime NULL,
    CarVe_TituloGral varchar(18) NULL,
    CarVe_TasaAdministrativa numeric(18, 4) NULL,
    CarVe_OtrosAdicionales numeric(18, 4) NULL,
    CarVe_RecoleccionBasura numeric(18, 4) NULL,
    CarVe_Bomberos numeric(18, 4) NULL,
    CarVe_ValorEmitido numeric(18, 4) NULL,
    CarVe_ValorTCobrado numeric(18, 4) NULL,
    CarVe_NumTitulo varchar(15) NULL,
    CarVe_Interes numeric(18, 4) NULL,
    CarVe_FechaRecaudacion datetime NULL,
    CarVe_Estado varchar(1) NULL,
    CarVe_Observaciones varchar(250) NULL,
    CarVe_Valor1 numeric(18, 4) NULL,
    CarVe_Valor2 numeric(18, 4) NULL
);

-- Insertadas por posición en padre.7.vb: código, padre, descripción, 1/0, '1'/'0'.
CREATE TABLE TIPO_CULTIVO (
    TipCu_Codigo varchar(10) NOT NULL PRIMARY KEY,
    TipCu_CodPadre varchar(10) NULL,
    TipCu_Descripcion varchar(100) NULL,
    TipCu_Porcentaje int NULL,
    TipCu_Indicador varchar(1) NULL
);

CREATE TABLE CONSERV_CULTIVOS (
    TipCu_Codigo varchar(10) NOT NULL,
    ConCu_Tipo varchar(20) NOT NULL,
    ConCu_Valor numeric(18, 4) NULL
);

CREATE TABLE FORESTALES (
    TipCu_Codigo varchar(10) NOT NULL,
    For_EdadDesde int NULL,
    For_EdadHasta int NULL,
    For_Valor numeric(18, 4) NULL
);
