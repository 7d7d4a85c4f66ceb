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

-- Insertadas por posición en padre.MantenimientoCultivos.vb: código, padre, descripción, 1/0, '1'/'0'.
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

-- Propietarios: personas naturales (CIUDADANO) y jurídicas (INSTITUCION) de cada predio.
CREATE TABLE CIUDADANO (
    Ciu_Cedula varchar(10) NOT NULL PRIMARY KEY,
    Ciu_Apellidos varchar(100) NULL,
    Ciu_Nombres varchar(100) NULL
);

CREATE TABLE TIPO_ORGANIZACION (
    TipOr_Codigo varchar(10) NOT NULL PRIMARY KEY,
    TipOr_CodigoPadre varchar(10) NULL,
    TipOr_Descripcion varchar(100) NULL
);

CREATE TABLE INSTITUCION (
    Ins_Ruc varchar(13) NOT NULL PRIMARY KEY,
    Ins_Nombre varchar(150) NULL,
    TipOr_Codigo varchar(10) NULL
);

-- Una fila por RUC y cédula del predio (ceros en la clave que no aplica).
CREATE TABLE PROPIETARIO (
    Ins_Ruc varchar(13) NOT NULL,
    Ciu_Cedula varchar(10) NOT NULL,
    Pro_CiudadDomicilio varchar(100) NULL,
    Pro_DireccionDomicilio varchar(150) NULL,
    Pro_Telefono varchar(30) NULL,
    Pro_Email varchar(100) NULL,
    PRIMARY KEY (Ins_Ruc, Ciu_Cedula)
);

CREATE TABLE LOCALIZACION_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL PRIMARY KEY,
    LocPr_CartaTopografica varchar(50) NULL,
    LocPr_FotoAerea varchar(50) NULL,
    LocPr_Otros varchar(100) NULL,
    LocPr_CoordEste numeric(18, 4) NULL,
    LocPr_CoordNorte numeric(18, 4) NULL,
    LocPr_ColindNorte varchar(150) NULL,
    LocPr_ColindSur varchar(150) NULL,
    LocPr_ColindEste varchar(150) NULL,
    LocPr_ColindOeste varchar(150) NULL
);

-- TraDo_Tipo 'T' traslado de dominio, 'E' motivo sin escritura.
CREATE TABLE TRAS_DOMINIO (
    TraDo_Codigo varchar(10) NOT NULL PRIMARY KEY,
    TraDo_CodigoFicha varchar(10) NULL,
    TraDo_Descripcion varchar(100) NULL,
    TraDo_Estado varchar(1) NULL,
    TraDo_Tipo varchar(1) NULL
);

CREATE TABLE TRAS_DOMINIO_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    TraDo_Codigo varchar(10) NOT NULL
);

-- Descripción del terreno por grupos (DesTe_CodigoPadre); DesTe_TipoPredio 'U' o 'R'.
CREATE TABLE DESC_TERRENO (
    DesTe_Codigo varchar(10) NOT NULL PRIMARY KEY,
    DesTe_CodigoPadre varchar(10) NULL,
    DesTe_CodigoFicha varchar(10) NULL,
    DesTe_Descripcion varchar(100) NULL,
    DesTe_Coeficiente numeric(18, 4) NULL,
    DesTe_Estado varchar(1) NULL,
    DesTe_TipoPredio varchar(1) NULL
);

CREATE TABLE DESC_TERRENO_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    DesTe_Codigo varchar(10) NOT NULL
);

-- Infraestructura y servicios por grupos (InfSe_CodigoPadre); InfSe_TipoPredio 'U' o 'R'.
CREATE TABLE INFRA_SERV (
    InfSe_Codigo varchar(10) NOT NULL PRIMARY KEY,
    InfSe_CodigoPadre varchar(10) NULL,
    InfSe_CodigoFicha varchar(10) NULL,
    InfSe_Descripcion varchar(100) NULL,
    InfSe_Coeficiente numeric(18, 4) NULL,
    InfSe_Estado varchar(1) NULL,
    InfSe_TipoPredio varchar(1) NULL
);

CREATE TABLE INFRA_SERV_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    InfSe_Codigo varchar(10) NOT NULL,
    InfSeP_Medidor varchar(30) NULL
);

-- Exenciones, recargos y afectaciones del predio (ParDe_Codigo '01' a '18').
CREATE TABLE PARAMETROS_DETERM_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    ParDe_Codigo varchar(10) NOT NULL,
    ParDeP_Valor numeric(18, 4) NULL,
    ParDeP_Fecha datetime NULL
);

CREATE TABLE PRESTAMOS_HIPOTECARIOS (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    PreHi_Codigo int NOT NULL,
    PreHi_Monto numeric(18, 4) NULL,
    PreHi_Concesion datetime NULL,
    PreHi_Plazo int NULL,
    PreHi_Entidad varchar(100) NULL,
    PreHi_Excencion numeric(18, 4) NULL
);

-- ==== Tablas: Ficha urbana ====

-- Uso del suelo urbano: categorías 1 a 4 (producción, consumo, intercambio, gestión), sus grupos
-- (los combos de la ficha) y los usos de cada grupo (las listas).
CREATE TABLE USO_SUELO (
    UsoSu_Codigo varchar(10) NOT NULL PRIMARY KEY,
    UsoSu_CodigoPadre varchar(10) NULL,
    UsuSu_Descripcion varchar(100) NULL,
    UsoSu_Coeficiente numeric(18, 4) NULL,
    UsoSu_Estado varchar(1) NULL
);

CREATE TABLE USO_SUELO_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    UsoSu_Codigo varchar(10) NOT NULL
);

-- Rubros de edificación por grupos (0101 estructura ... 0403) y otras inversiones (05, sus tipos
-- de 4 dígitos y sus rubros). DesEd_Unidad: la estructura de las columnas 0201 o la unidad de la
-- inversión. DesEd_CodigoFicha son los dos últimos dígitos del código.
CREATE TABLE DESC_EDIFICACION (
    DesEd_Codigo varchar(10) NOT NULL PRIMARY KEY,
    DesEd_CodigoPadre varchar(10) NULL,
    DesEd_CodigoFicha varchar(10) NULL,
    DesEd_Descripcion varchar(100) NULL,
    DesEd_CoefUrb numeric(18, 4) NULL,
    DesEd_CoefRur numeric(18, 4) NULL,
    DesEd_Unidad varchar(10) NULL,
    DesEd_Estado varchar(1) NULL
);

CREATE TABLE DESC_EDIF_BLOQUE (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    BloPr_Numero int NOT NULL,
    DesEd_Codigo varchar(10) NOT NULL
);

CREATE TABLE BLOQUES_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    BloPr_Numero int NOT NULL,
    BloPr_SuperfConstr numeric(18, 4) NULL,
    BloPr_SumatIndic numeric(18, 4) NULL,
    BloPr_ValM2Reps numeric(18, 4) NULL,
    BloPr_ValComerM2 numeric(18, 4) NULL,
    BloPr_ValComerEdifBlo numeric(18, 4) NULL,
    BloPr_EdadConstr int NULL,
    BloPr_EdadReparacion int NULL,
    BloPr_NumPisos int NULL,
    BloPr_RTipoConstr varchar(50) NULL,
    BloPr_PorcentajeReparacion int NULL
);

-- Alícuotas (porcentajes) de cada unidad de una propiedad horizontal o división.
CREATE TABLE ALICUOTA_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    AliPr_TerrCom numeric(18, 4) NULL,
    AliPr_TerrPriv numeric(18, 4) NULL,
    AliPr_EdifCom numeric(18, 4) NULL,
    AliPr_EdifPriv numeric(18, 4) NULL,
    AliPr_General numeric(18, 4) NULL
);

CREATE TABLE DESC_INVERSIONES_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    DesEd_Codigo varchar(10) NOT NULL,
    DesInP_NumeroArea numeric(18, 4) NULL
);

-- Valoración urbana: precio del m2 por manzana, factor frente/fondo, valor del m2 de reposición
-- por rango de la suma de índices (FacRa_Tipo 'U' o 'R') y depreciación por edad.
CREATE TABLE PRECIO_BASE (
    DivPo_Codigo varchar(10) NOT NULL,
    PreBa_Zona varchar(2) NOT NULL,
    PreBa_Sector varchar(2) NOT NULL,
    PreBa_Manzana varchar(2) NOT NULL,
    PreBa_Valor numeric(18, 4) NULL
);

CREATE TABLE FRENTE_FONDO (
    FreFo_Desde numeric(18, 4) NOT NULL,
    FreFo_Hasta numeric(18, 4) NOT NULL,
    FreFo_Factor numeric(18, 4) NULL
);

CREATE TABLE FACTORES_RANGOS (
    FacRa_Tipo varchar(1) NOT NULL,
    FacRa_Desde numeric(18, 4) NOT NULL,
    FacRa_Hasta numeric(18, 4) NOT NULL,
    FacRa_Valor numeric(18, 4) NULL
);

CREATE TABLE DEPRECIACION (
    Dep_EdadDesde int NOT NULL,
    Dep_EdadHasta int NOT NULL,
    Dep_Factor numeric(18, 4) NULL
);

-- ==== Tablas: Ficha rural ====

-- Lotes de terreno rural por clase de tierra y uso, con su valor por hectárea y subtotal.
CREATE TABLE TERRENO_RURAL_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    ClaTi_Codigo varchar(10) NOT NULL,
    UsoSuR_Codigo varchar(10) NOT NULL,
    TerRuP_Superficie numeric(18, 4) NULL,
    TerRuP_ValUniHect numeric(18, 4) NULL,
    TerRuP_ValSubTotal numeric(18, 4) NULL
);

-- Cultivos y forestales del predio; ConCu_Tipo es el estado (Crecimiento, Producción, ...).
CREATE TABLE CULTIVOS_INVER_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    TipCu_Codigo varchar(10) NOT NULL,
    ConCu_Tipo varchar(20) NULL,
    CulInP_Superficie numeric(18, 4) NULL,
    CulInP_PlantasxHa numeric(18, 4) NULL,
    CulInP_Edad numeric(18, 4) NULL,
    CulInP_Valor numeric(18, 4) NULL
);

CREATE TABLE CONSERV_OBRAS_INTE (
    ConObI_Codigo varchar(10) NOT NULL PRIMARY KEY,
    ConObI_Descripcion varchar(100) NULL,
    ConObI_Coeficiente numeric(18, 4) NULL
);

CREATE TABLE OBRAS_INT_INVER_PREDIO (
    Pre_CodigoCatastral varchar(18) NOT NULL,
    ConObI_Codigo varchar(10) NULL,
    TipObI_Codigo varchar(10) NOT NULL,
    ObInIP_Valor numeric(18, 4) NULL
);

-- ==== Tablas: Configuración y utilitarios ====

-- ==== Tablas: Parámetros de valoración ====

-- Zonas homogéneas rurales de cada parroquia, sus clases de tierra y el valor de la hectárea
-- por clase y rango de superficie; usos del suelo rural con su coeficiente (Cat_ParamTerRural).
CREATE TABLE ZONA_HOMOGENEA (
    ZonHo_Codigo varchar(10) NOT NULL PRIMARY KEY,
    ZonHo_Descripcion varchar(100) NULL,
    ZonHo_PrecioBase numeric(18, 4) NULL,
    DivPo_Codigo varchar(10) NULL
);

CREATE TABLE CLASE_TIERRAS (
    ClaTi_Codigo varchar(10) NOT NULL PRIMARY KEY,
    ClaTi_Descripcion varchar(100) NULL,
    ZonHo_Codigo varchar(10) NULL
);

CREATE TABLE USO_SUELO_RURAL (
    UsoSuR_Codigo varchar(10) NOT NULL PRIMARY KEY,
    UsoSuR_Descripcion varchar(100) NULL,
    UsoSuR_Coeficiente numeric(18, 4) NULL
);

-- Rangos de superficie en hectáreas: mayor que ValorIni y hasta ValorFin.
CREATE TABLE SUPERFICIE_RURAL (
    SupRu_Codigo int NOT NULL PRIMARY KEY,
    SupRu_ValorIni numeric(18, 4) NULL,
    SupRu_ValorFin numeric(18, 4) NULL
);

CREATE TABLE VALOR_APLIC_RURAL (
    ClaTi_Codigo varchar(10) NOT NULL,
    SupRu_Codigo int NOT NULL,
    ValApR_ValorTerreno numeric(18, 4) NULL
);

-- Obras internas: los conceptos (TipObI_CodPadre vacío) y los materiales bajo cada concepto,
-- con su valor (Cat_ParamOInt).
CREATE TABLE TIPO_OBRAS_INTER (
    TipObI_Codigo varchar(10) NOT NULL PRIMARY KEY,
    TipObI_CodPadre varchar(10) NULL,
    TipObI_Descripcion varchar(100) NULL,
    TipObI_Unidad varchar(20) NULL,
    TipObI_Valor numeric(18, 4) NULL
);

-- ==== Tablas: Procesos y determinación ====

-- Totales de la emisión cerrada por división política (parroquia o cantón), año y tipo 'U'/'R'.
CREATE TABLE EMISION_DIVISION_PERIODO (
    PerCa_Codigo int NOT NULL,
    DivPo_Codigo varchar(10) NOT NULL,
    EmiDiP_IPUR numeric(18, 4) NULL,
    EmiDiP_Bomberos numeric(18, 4) NULL,
    EmiDiP_TasaAdministrativa numeric(18, 4) NULL,
    EmiDiP_SolNoEdif numeric(18, 4) NULL,
    EmiDiP_SNERecargo numeric(18, 4) NULL,
    EmiDiP_ConstObsoleta numeric(18, 4) NULL,
    EmiDiP_ValorEmitido numeric(18, 4) NULL,
    EmiDiP_Tipo varchar(1) NOT NULL
);

-- ==== Tablas: Tesorería: cobro de títulos ====

-- Tasas mensuales en porcentaje por año y mes; la mora guarda la tasa del año en el mes '00'.
CREATE TABLE INTERES_MORA (
    IntMo_Año varchar(4) NOT NULL,
    IntMo_Mes varchar(2) NOT NULL,
    IntMo_Valor numeric(18, 4) NULL,
    PRIMARY KEY (IntMo_Año, IntMo_Mes)
);

CREATE TABLE INTERES_FINANCIAMIENTO (
    IntFi_Año varchar(4) NOT NULL,
    IntFi_Mes varchar(2) NOT NULL,
    IntFi_Valor numeric(18, 4) NULL,
    PRIMARY KEY (IntFi_Año, IntFi_Mes)
);

-- ==== Tablas: Tesorería: reportes y cierres ====

-- Parte diario contable: una fila por título y rubro contable (12 a 36) en cada cierre del día.
CREATE TABLE PARTE_DIARIO (
    pardi_numtitulo varchar(15) NULL,
    rub_codigo int NULL,
    pardi_valor numeric(18, 2) NULL,
    pardi_fecha datetime NULL,
    pardi_estado varchar(1) NULL,
    pardi_situacion varchar(1) NULL
);

-- ==== Tablas: Reportes de catastro ====

-- Vistas que el código lee por nombre (después de las tablas y de SOLO_TITULOS).

-- Propietario de cada predio: 'N' ciudadano, 'J' institución, 'PD' las dos claves en ceros.
-- El tipo va con CAST: un literal de la vista compararía mal ('Illegal mix of collations') con uno
-- de la conexión, que tiene otra intercalación (Propietario <> 'X' en Bdd_Determinacion).
CREATE VIEW VISTA_PREDIOS_N_J AS
SELECT Pr.Pre_CodigoCatastral, C.Ciu_Cedula AS RUC_CI, CONCAT(C.Ciu_Apellidos, ' - ', C.Ciu_Nombres) AS Nombre,
       Pr.Pre_Tipo AS pre_tipo, Pr.Pre_Dominio AS pre_dominio, P.Pro_DireccionDomicilio, CAST('N' AS CHAR(2)) AS Propietario
FROM CIUDADANO C, PROPIETARIO P, PREDIO Pr
WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula
  AND C.Ciu_Cedula <> '0000000000'
UNION
SELECT Pr.Pre_CodigoCatastral, Pr.Pro_RucPropietario AS RUC_CI, CONCAT(T.TipOr_Descripcion, ' - ', I.Ins_Nombre) AS Nombre,
       Pr.Pre_Tipo, Pr.Pre_Dominio, P.Pro_DireccionDomicilio, CAST('J' AS CHAR(2))
FROM INSTITUCION I, PROPIETARIO P, TIPO_ORGANIZACION T, PREDIO Pr
WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ins_Ruc = I.Ins_Ruc
  AND T.TipOr_Codigo = I.TipOr_Codigo AND Pr.Pro_RucPropietario <> '0000000000000'
UNION
SELECT Pr.Pre_CodigoCatastral, C.Ciu_Cedula, CONCAT(C.Ciu_Apellidos, ' - ', C.Ciu_Nombres),
       Pr.Pre_Tipo, Pr.Pre_Dominio, P.Pro_DireccionDomicilio, CAST('PD' AS CHAR(2))
FROM CIUDADANO C, PROPIETARIO P, PREDIO Pr
WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula
  AND Pr.Pro_RucPropietario = '0000000000000' AND Pr.Ciu_Cedula = '0000000000';

-- Títulos con el contribuyente que graba la emisión y el tipo del predio.
CREATE VIEW VISTA_VALORES AS
SELECT T.TitPr_NumTitulo, T.Pre_CodigoCatastral, T.TitPr_Nombres AS Nombre, T.TitPr_RUC_CI AS RUC_CI, P.Pre_Tipo
FROM TITULOS_PREDIO T LEFT JOIN PREDIO P ON P.Pre_CodigoCatastral = T.Pre_CodigoCatastral;

-- Títulos vigentes y pagados con ubicación, contribuyente, domicilio y dominio.
CREATE VIEW VISTA_TITULOS AS
SELECT T.Pre_CodigoCatastral, U.Sitio, U.Calle, P.Pre_Numero, T.TitPr_Nombres AS Nombre, T.TitPr_RUC_CI AS RUC_CI,
       PR.Pro_CiudadDomicilio, PR.Pro_DireccionDomicilio, P.Pre_Dominio AS Domin, T.TitPr_NumTitulo,
       T.TitPr_ValTotalTerrPredio, T.TitPr_ValTotalEdifPredio,
       (T.TitPr_ValCultivos + T.TitPr_ValForestales + T.TitPr_ValObrasInter + T.TitPr_ValOtrasInver) AS ValOtrasInversiones,
       T.TitPr_ValComerPredio, T.TitPr_RebajaHipotec, T.TitPr_BaseImponible, T.TitPr_IPU, T.TitPr_TasaAdministrativa,
       T.TitPr_Bomberos, T.TitPr_SolNoEdif, T.TitPr_SNERecargo, T.TitPr_ConstObsoleta, T.TitPr_ValorEmitido,
       T.TitPr_FechaEmision, T.TitPr_Descuento, T.TitPr_Recargo, T.TitPr_Interes, T.TitPr_ValorTCobrado,
       T.TitPr_FechaRecaudacion, T.TitPr_Estado, T.TitPr_TituloGral, P.Pre_Tipo AS tipoPredio
FROM SOLO_TITULOS T
LEFT JOIN PREDIO P ON P.Pre_CodigoCatastral = T.Pre_CodigoCatastral
LEFT JOIN PROPIETARIO PR ON PR.Ins_Ruc = P.Pro_RucPropietario AND PR.Ciu_Cedula = P.Ciu_Cedula
LEFT JOIN (SELECT C.Ubi_Codigo, C.Ubi_Descripcion AS Calle, S.Ubi_Descripcion AS Sitio
           FROM UBICACION C LEFT JOIN UBICACION S ON S.Ubi_Codigo = C.Ubi_CodigoPadre) U ON U.Ubi_Codigo = P.Ubi_Codigo;

-- Datos generales de la ficha, comunes a la urbana y la rural: DOM/NESC de TRAS_DOMINIO ('T'/'E').
CREATE VIEW VISTA_PREDIO_GENERAL AS
SELECT P.Pre_CodigoCatastral, P.Pre_CodigoAnterior, U.Sitio, U.Calle, P.Pre_Numero, N.Nombre, N.RUC_CI,
       PR.Pro_CiudadDomicilio, PR.Pro_DireccionDomicilio, PR.Pro_Telefono, P.Pre_PropietarioAnterior,
       L.LocPr_CartaTopografica, L.LocPr_FotoAerea, L.LocPr_Otros, L.LocPr_CoordEste, L.LocPr_CoordNorte,
       L.LocPr_ColindNorte, L.LocPr_ColindSur, L.LocPr_ColindEste, L.LocPr_ColindOeste,
       P.Pre_AreaTotalTer, P.Pre_AreaTotalConst, P.Pre_FrentePrincipal, P.Pre_Dominio AS Domin,
       (SELECT MAX(TD.TraDo_Descripcion) FROM TRAS_DOMINIO_PREDIO TDP JOIN TRAS_DOMINIO TD ON TD.TraDo_Codigo = TDP.TraDo_Codigo
         WHERE TDP.Pre_CodigoCatastral = P.Pre_CodigoCatastral AND TD.TraDo_Tipo = 'T') AS DOM,
       P.Pre_Escritura,
       (SELECT MAX(TD.TraDo_Descripcion) FROM TRAS_DOMINIO_PREDIO TDP JOIN TRAS_DOMINIO TD ON TD.TraDo_Codigo = TDP.TraDo_Codigo
         WHERE TDP.Pre_CodigoCatastral = P.Pre_CodigoCatastral AND TD.TraDo_Tipo = 'E') AS NESC,
       P.Pre_Notaria, P.Pre_FechaInscri, P.Pre_LugarInscri, P.Pre_RegProp, P.Pre_FechaReg
FROM PREDIO P
LEFT JOIN (SELECT Pre_CodigoCatastral, MAX(Nombre) AS Nombre, MAX(RUC_CI) AS RUC_CI
           FROM VISTA_PREDIOS_N_J GROUP BY Pre_CodigoCatastral) N ON N.Pre_CodigoCatastral = P.Pre_CodigoCatastral
LEFT JOIN PROPIETARIO PR ON PR.Ins_Ruc = P.Pro_RucPropietario AND PR.Ciu_Cedula = P.Ciu_Cedula
LEFT JOIN LOCALIZACION_PREDIO L ON L.Pre_CodigoCatastral = P.Pre_CodigoCatastral
LEFT JOIN (SELECT C.Ubi_Codigo, C.Ubi_Descripcion AS Calle, S.Ubi_Descripcion AS Sitio
           FROM UBICACION C LEFT JOIN UBICACION S ON S.Ubi_Codigo = C.Ubi_CodigoPadre) U ON U.Ubi_Codigo = P.Ubi_Codigo;

-- Ficha urbana: datos generales y grupos 01 a 05 de DESC_TERRENO.
CREATE VIEW VISTA_PredioBDD AS
SELECT G.*,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '01') AS OCUP,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '02') AS SUELO,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '03') AS TOPOG,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '04') AS LOC,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '05') AS FORMA
FROM VISTA_PREDIO_GENERAL G;

-- Ficha rural: datos generales, DESC_TERRENO 06, 07, 08, 11, 12; INFRA_SERV 06, 07, 11.
CREATE VIEW VISTA_PREDIO_RURAL AS
SELECT G.*,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '06') AS TOPOG,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '07') AS RIESGO,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '08') AS FORMA,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '11') AS EROS,
       (SELECT MAX(D.DesTe_Descripcion) FROM DESC_TERRENO_PREDIO DP JOIN DESC_TERRENO D ON D.DesTe_Codigo = DP.DesTe_Codigo
         WHERE DP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND D.DesTe_CodigoPadre = '12') AS DREN,
       (SELECT MAX(I.InfSe_Descripcion) FROM INFRA_SERV_PREDIO IP JOIN INFRA_SERV I ON I.InfSe_Codigo = IP.InfSe_Codigo
         WHERE IP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND I.InfSe_CodigoPadre = '07') AS VIAS,
       (SELECT MAX(I.InfSe_Descripcion) FROM INFRA_SERV_PREDIO IP JOIN INFRA_SERV I ON I.InfSe_Codigo = IP.InfSe_Codigo
         WHERE IP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND I.InfSe_CodigoPadre = '06') AS RIEGO,
       (SELECT MAX(I.InfSe_Descripcion) FROM INFRA_SERV_PREDIO IP JOIN INFRA_SERV I ON I.InfSe_Codigo = IP.InfSe_Codigo
         WHERE IP.Pre_CodigoCatastral = G.Pre_CodigoCatastral AND I.InfSe_CodigoPadre = '11') AS POBL
FROM VISTA_PREDIO_GENERAL G;

-- ==== Vistas: Ficha urbana ====

-- ==== Vistas: Ficha rural ====

-- ==== Vistas: Configuración y utilitarios ====

-- ==== Vistas: Parámetros de valoración ====

-- ==== Vistas: Procesos y determinación ====

-- ==== Vistas: Tesorería: cobro de títulos ====

-- ==== Vistas: Tesorería: reportes y cierres ====

-- ==== Vistas: Reportes de catastro ====

