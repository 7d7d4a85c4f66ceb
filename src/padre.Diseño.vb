Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports ManipulaDatos


Partial Public Class padre
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim configurationAppSettings As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(padre))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Mnu_FichaCatastral = New System.Windows.Forms.MenuItem
        Me.mnu_FCU = New System.Windows.Forms.MenuItem
        Me.mnu_ingU = New System.Windows.Forms.MenuItem
        Me.mnu_modU = New System.Windows.Forms.MenuItem
        Me.mnu_modificaionGeneralUrbano = New System.Windows.Forms.MenuItem
        Me.mnu_consU = New System.Windows.Forms.MenuItem
        Me.mnu_FCR = New System.Windows.Forms.MenuItem
        Me.mnu_IngR = New System.Windows.Forms.MenuItem
        Me.mnu_modR = New System.Windows.Forms.MenuItem
        Me.mnu_modificaionGeneralRural = New System.Windows.Forms.MenuItem
        Me.mnu_conR = New System.Windows.Forms.MenuItem
        Me.Mnu_Configuracion = New System.Windows.Forms.MenuItem
        Me.mnu_UsuariosSist = New System.Windows.Forms.MenuItem
        Me.mnu_FichaReg = New System.Windows.Forms.MenuItem
        Me.mnu_admiDivPp = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnu_AuditoriaControl = New System.Windows.Forms.MenuItem
        Me.mnu_respaldos = New System.Windows.Forms.MenuItem
        Me.mnu_recuprarrespaldo = New System.Windows.Forms.MenuItem
        Me.mnu_consTecnicas = New System.Windows.Forms.MenuItem
        Me.mnu_cambioanioemision = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.Mnu_ParamValor = New System.Windows.Forms.MenuItem
        Me.mnu_PVU = New System.Windows.Forms.MenuItem
        Me.Mnu_PrecioBase = New System.Windows.Forms.MenuItem
        Me.mnu_Descteu = New System.Windows.Forms.MenuItem
        Me.Sep_Urbano = New System.Windows.Forms.MenuItem
        Me.mnu_edifU = New System.Windows.Forms.MenuItem
        Me.mnu_PVR = New System.Windows.Forms.MenuItem
        Me.Mnu_DescTerR = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnu_PlantForestal = New System.Windows.Forms.MenuItem
        Me.mnu_PlantaPerennes = New System.Windows.Forms.MenuItem
        Me.mnu_Descterural = New System.Windows.Forms.MenuItem
        Me.sep_Rural = New System.Windows.Forms.MenuItem
        Me.mnu_edifR = New System.Windows.Forms.MenuItem
        Me.mnu_ObInternas = New System.Windows.Forms.MenuItem
        Me.Sep_Parametros = New System.Windows.Forms.MenuItem
        Me.mnu_Edificación = New System.Windows.Forms.MenuItem
        Me.mnu_deprec = New System.Windows.Forms.MenuItem
        Me.Mnu_Procesos = New System.Windows.Forms.MenuItem
        Me.Mnu_PU = New System.Windows.Forms.MenuItem
        Me.Mnu_PUValorGral = New System.Windows.Forms.MenuItem
        Me.mnu_PUPropHorizontal = New System.Windows.Forms.MenuItem
        Me.mnu_ULiquidIPU = New System.Windows.Forms.MenuItem
        Me.mnu_emisionU = New System.Windows.Forms.MenuItem
        Me.mnu_CierreEmisionUrbano = New System.Windows.Forms.MenuItem
        Me.Mnu_PR = New System.Windows.Forms.MenuItem
        Me.Mnu_PRValorGral = New System.Windows.Forms.MenuItem
        Me.mnu_division = New System.Windows.Forms.MenuItem
        Me.mnu_RLiquidIPU = New System.Windows.Forms.MenuItem
        Me.mnu_emisionR = New System.Windows.Forms.MenuItem
        Me.mnu_CierreEmisionRural = New System.Windows.Forms.MenuItem
        Me.mnu_determinacion = New System.Windows.Forms.MenuItem
        Me.mnu_paramGeneral = New System.Windows.Forms.MenuItem
        Me.mnu_ConsultaVal = New System.Windows.Forms.MenuItem
        Me.mnu_UrbMarginal = New System.Windows.Forms.MenuItem
        Me.mnu_valoresadicionales = New System.Windows.Forms.MenuItem
        Me.mnu_Tesorería = New System.Windows.Forms.MenuItem
        Me.mnu_RepTitulo = New System.Windows.Forms.MenuItem
        Me.mnu_UDesmarcar = New System.Windows.Forms.MenuItem
        Me.mnu_BajaTitulo = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnu_CopiaBaja = New System.Windows.Forms.MenuItem
        Me.mnu_UImpresion = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnu_TesoUrbano = New System.Windows.Forms.MenuItem
        Me.mnu_TesoRural = New System.Windows.Forms.MenuItem
        Me.mnu_RTitulo = New System.Windows.Forms.MenuItem
        Me.mnu_RBajaTitulo = New System.Windows.Forms.MenuItem
        Me.mnu_RDesmarcar = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnu_RImpresion = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnu_interesmora = New System.Windows.Forms.MenuItem
        Me.mnu_NombresCartera = New System.Windows.Forms.MenuItem
        Me.Mnu_Reportes = New System.Windows.Forms.MenuItem
        Me.mnu_submenuValidacion = New System.Windows.Forms.MenuItem
        Me.mnu_ReporteGeneral = New System.Windows.Forms.MenuItem
        Me.mnu_Digitacion = New System.Windows.Forms.MenuItem
        Me.mnu_consultas = New System.Windows.Forms.MenuItem
        Me.mnu_RepValidacion = New System.Windows.Forms.MenuItem
        Me.mnu_PruebaTarifas = New System.Windows.Forms.MenuItem
        Me.mnu_RepNotificacion = New System.Windows.Forms.MenuItem
        Me.mnu_submenuEmision = New System.Windows.Forms.MenuItem
        Me.mnu_RegCatastral = New System.Windows.Forms.MenuItem
        Me.mnu_cuadroRes = New System.Windows.Forms.MenuItem
        Me.mnu_valoresRango = New System.Windows.Forms.MenuItem
        Me.mnu_VisualizacionTitulo = New System.Windows.Forms.MenuItem
        Me.mnu_submenuOtros = New System.Windows.Forms.MenuItem
        Me.mnu_prediosIngresados = New System.Windows.Forms.MenuItem
        Me.mnu_prediosEmitidosFcha = New System.Windows.Forms.MenuItem
        Me.mnu_excenciones = New System.Windows.Forms.MenuItem
        Me.mnu_ImpresionFichas = New System.Windows.Forms.MenuItem
        Me.mnu_estadotitulos = New System.Windows.Forms.MenuItem
        Me.mnu_ReportesTesoreria = New System.Windows.Forms.MenuItem
        Me.mnu_cobradosporFechas = New System.Windows.Forms.MenuItem
        Me.mnu_titulosdesmarcados = New System.Windows.Forms.MenuItem
        Me.mnu_bajasporFechas = New System.Windows.Forms.MenuItem
        Me.mnu_TitulosNoCobrados = New System.Windows.Forms.MenuItem
        Me.mnu_estadotitulosTeso = New System.Windows.Forms.MenuItem
        Me.mnu_CierreTeso = New System.Windows.Forms.MenuItem
        Me.mnu_ResumenContable = New System.Windows.Forms.MenuItem
        Me.mnu_DetalleContable = New System.Windows.Forms.MenuItem
        Me.mnu_CierreContable = New System.Windows.Forms.MenuItem
        Me.mnu_CierreRec = New System.Windows.Forms.MenuItem
        Me.mnu_CajaResumenCobro = New System.Windows.Forms.MenuItem
        Me.mnu_CajaDetalleCobro = New System.Windows.Forms.MenuItem
        Me.mnu_AcercaD = New System.Windows.Forms.MenuItem
        Me.Mnu_Salir = New System.Windows.Forms.MenuItem
        Me.mnu_cambiousuario = New System.Windows.Forms.MenuItem
        Me.mnu_salirSistema = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_nombreMunicipio = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Pbx_logoMunic = New System.Windows.Forms.PictureBox
        Me.stb_Usuario = New System.Windows.Forms.StatusBar
        Me.Panel = New System.Windows.Forms.StatusBarPanel
        Me.panel3 = New System.Windows.Forms.StatusBarPanel
        Me.Panel4 = New System.Windows.Forms.StatusBarPanel
        Me.panel2 = New System.Windows.Forms.StatusBarPanel
        Me.tmr_Hora = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4.SuspendLayout()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_FichaCatastral, Me.Mnu_Configuracion, Me.Mnu_ParamValor, Me.Mnu_Procesos, Me.mnu_determinacion, Me.mnu_Tesorería, Me.Mnu_Reportes, Me.mnu_ReportesTesoreria, Me.mnu_CierreTeso, Me.mnu_CierreRec, Me.mnu_AcercaD, Me.Mnu_Salir, Me.MenuItem1})
        '
        'Mnu_FichaCatastral
        '
        Me.Mnu_FichaCatastral.DefaultItem = True
        Me.Mnu_FichaCatastral.Index = 0
        Me.Mnu_FichaCatastral.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_FCU, Me.mnu_FCR})
        Me.Mnu_FichaCatastral.RadioCheck = True
        Me.Mnu_FichaCatastral.Text = "Ficha Catastral"
        '
        'mnu_FCU
        '
        Me.mnu_FCU.Index = 0
        Me.mnu_FCU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_ingU, Me.mnu_modU, Me.mnu_modificaionGeneralUrbano, Me.mnu_consU})
        Me.mnu_FCU.Text = "Urbano"
        '
        'mnu_ingU
        '
        Me.mnu_ingU.Index = 0
        Me.mnu_ingU.Text = "Ingreso"
        '
        'mnu_modU
        '
        Me.mnu_modU.Index = 1
        Me.mnu_modU.Text = "Modificación individual"
        '
        'mnu_modificaionGeneralUrbano
        '
        Me.mnu_modificaionGeneralUrbano.Index = 2
        Me.mnu_modificaionGeneralUrbano.Text = "Modificación General"
        Me.mnu_modificaionGeneralUrbano.Visible = False
        '
        'mnu_consU
        '
        Me.mnu_consU.Index = 3
        Me.mnu_consU.Text = "Consultas"
        '
        'mnu_FCR
        '
        Me.mnu_FCR.Index = 1
        Me.mnu_FCR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_IngR, Me.mnu_modR, Me.mnu_modificaionGeneralRural, Me.mnu_conR})
        Me.mnu_FCR.Text = "Rural"
        '
        'mnu_IngR
        '
        Me.mnu_IngR.Index = 0
        Me.mnu_IngR.Text = "Ingreso"
        '
        'mnu_modR
        '
        Me.mnu_modR.Index = 1
        Me.mnu_modR.Text = "Modificación Individual"
        '
        'mnu_modificaionGeneralRural
        '
        Me.mnu_modificaionGeneralRural.Index = 2
        Me.mnu_modificaionGeneralRural.Text = "Modificación General"
        Me.mnu_modificaionGeneralRural.Visible = False
        '
        'mnu_conR
        '
        Me.mnu_conR.Index = 3
        Me.mnu_conR.Text = "Consultas"
        '
        'Mnu_Configuracion
        '
        Me.Mnu_Configuracion.Index = 1
        Me.Mnu_Configuracion.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_UsuariosSist, Me.mnu_FichaReg, Me.mnu_admiDivPp, Me.MenuItem6, Me.MenuItem3, Me.mnu_cambioanioemision, Me.MenuItem8})
        Me.Mnu_Configuracion.Text = "Configuración"
        '
        'mnu_UsuariosSist
        '
        Me.mnu_UsuariosSist.Index = 0
        Me.mnu_UsuariosSist.Text = "Usuarios Sistema"
        '
        'mnu_FichaReg
        '
        Me.mnu_FichaReg.Index = 1
        Me.mnu_FichaReg.Text = "Datos Municipio"
        '
        'mnu_admiDivPp
        '
        Me.mnu_admiDivPp.Index = 2
        Me.mnu_admiDivPp.Text = "División política"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_AuditoriaControl, Me.mnu_respaldos, Me.mnu_recuprarrespaldo, Me.mnu_consTecnicas})
        Me.MenuItem3.Text = "Utilitarios"
        '
        'mnu_AuditoriaControl
        '
        Me.mnu_AuditoriaControl.Index = 0
        Me.mnu_AuditoriaControl.Text = "Auditoría y Control"
        '
        'mnu_respaldos
        '
        Me.mnu_respaldos.Index = 1
        Me.mnu_respaldos.Text = "Respaldar BDD"
        '
        'mnu_recuprarrespaldo
        '
        Me.mnu_recuprarrespaldo.Index = 2
        Me.mnu_recuprarrespaldo.Text = "Recuperar Respaldos BDD"
        Me.mnu_recuprarrespaldo.Visible = False
        '
        'mnu_consTecnicas
        '
        Me.mnu_consTecnicas.Index = 3
        Me.mnu_consTecnicas.Text = "Consultas Técnicas"
        Me.mnu_consTecnicas.Visible = False
        '
        'mnu_cambioanioemision
        '
        Me.mnu_cambioanioemision.Index = 5
        Me.mnu_cambioanioemision.Text = "Asistente Cambio año Emisión"
        Me.mnu_cambioanioemision.Visible = False
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 6
        Me.MenuItem8.Text = "Seguridad"
        Me.MenuItem8.Visible = False
        '
        'Mnu_ParamValor
        '
        Me.Mnu_ParamValor.Index = 2
        Me.Mnu_ParamValor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_PVU, Me.mnu_PVR, Me.Sep_Parametros, Me.mnu_Edificación, Me.mnu_deprec})
        Me.Mnu_ParamValor.Text = "Parámetros Valoración"
        '
        'mnu_PVU
        '
        Me.mnu_PVU.Index = 0
        Me.mnu_PVU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_PrecioBase, Me.mnu_Descteu, Me.Sep_Urbano, Me.mnu_edifU})
        Me.mnu_PVU.Text = "Urbano"
        '
        'Mnu_PrecioBase
        '
        Me.Mnu_PrecioBase.Index = 0
        Me.Mnu_PrecioBase.Text = "Precio Base"
        '
        'mnu_Descteu
        '
        Me.mnu_Descteu.Index = 1
        Me.mnu_Descteu.Text = "Desc. Terrenos/ Infra. Serv."
        '
        'Sep_Urbano
        '
        Me.Sep_Urbano.Index = 2
        Me.Sep_Urbano.Text = "-"
        '
        'mnu_edifU
        '
        Me.mnu_edifU.Index = 3
        Me.mnu_edifU.Text = "Edificación"
        '
        'mnu_PVR
        '
        Me.mnu_PVR.Index = 1
        Me.mnu_PVR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_DescTerR, Me.MenuItem4, Me.mnu_PlantForestal, Me.mnu_PlantaPerennes, Me.mnu_Descterural, Me.sep_Rural, Me.mnu_edifR, Me.mnu_ObInternas})
        Me.mnu_PVR.Text = "Rural"
        '
        'Mnu_DescTerR
        '
        Me.Mnu_DescTerR.Index = 0
        Me.Mnu_DescTerR.Text = "Sectores Homogéneos"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'mnu_PlantForestal
        '
        Me.mnu_PlantForestal.Index = 2
        Me.mnu_PlantForestal.Text = "Plantaciones Forestales"
        '
        'mnu_PlantaPerennes
        '
        Me.mnu_PlantaPerennes.Index = 3
        Me.mnu_PlantaPerennes.Text = "Plantaciones Perennes"
        '
        'mnu_Descterural
        '
        Me.mnu_Descterural.Index = 4
        Me.mnu_Descterural.Text = "Desc. Terrenos/ Infra. Serv."
        '
        'sep_Rural
        '
        Me.sep_Rural.Enabled = False
        Me.sep_Rural.Index = 5
        Me.sep_Rural.Text = "-"
        '
        'mnu_edifR
        '
        Me.mnu_edifR.Index = 6
        Me.mnu_edifR.Text = "Edificación"
        '
        'mnu_ObInternas
        '
        Me.mnu_ObInternas.Index = 7
        Me.mnu_ObInternas.Text = "Obras Internas"
        '
        'Sep_Parametros
        '
        Me.Sep_Parametros.Index = 2
        Me.Sep_Parametros.Text = "-"
        '
        'mnu_Edificación
        '
        Me.mnu_Edificación.Index = 3
        Me.mnu_Edificación.Text = "Edificación"
        '
        'mnu_deprec
        '
        Me.mnu_deprec.Index = 4
        Me.mnu_deprec.Text = "Tabla de Depreciación"
        '
        'Mnu_Procesos
        '
        Me.Mnu_Procesos.Index = 3
        Me.Mnu_Procesos.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_PU, Me.Mnu_PR})
        Me.Mnu_Procesos.Text = "Procesos"
        '
        'Mnu_PU
        '
        Me.Mnu_PU.Index = 0
        Me.Mnu_PU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_PUValorGral, Me.mnu_PUPropHorizontal, Me.mnu_ULiquidIPU, Me.mnu_emisionU, Me.mnu_CierreEmisionUrbano})
        Me.Mnu_PU.Text = "Urbano"
        '
        'Mnu_PUValorGral
        '
        Me.Mnu_PUValorGral.Index = 0
        Me.Mnu_PUValorGral.Text = "Valoración General"
        '
        'mnu_PUPropHorizontal
        '
        Me.mnu_PUPropHorizontal.Index = 1
        Me.mnu_PUPropHorizontal.Text = "Propiedad Horizontal"
        '
        'mnu_ULiquidIPU
        '
        Me.mnu_ULiquidIPU.Index = 2
        Me.mnu_ULiquidIPU.Text = "Liquidación IPU y Adicionales"
        '
        'mnu_emisionU
        '
        Me.mnu_emisionU.Index = 3
        Me.mnu_emisionU.Text = "Emisión de Títulos"
        '
        'mnu_CierreEmisionUrbano
        '
        Me.mnu_CierreEmisionUrbano.Index = 4
        Me.mnu_CierreEmisionUrbano.Text = "Cierre de Emisión"
        '
        'Mnu_PR
        '
        Me.Mnu_PR.Index = 1
        Me.Mnu_PR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_PRValorGral, Me.mnu_division, Me.mnu_RLiquidIPU, Me.mnu_emisionR, Me.mnu_CierreEmisionRural})
        Me.Mnu_PR.Text = "Rural"
        '
        'Mnu_PRValorGral
        '
        Me.Mnu_PRValorGral.Index = 0
        Me.Mnu_PRValorGral.Text = "Valoración General"
        '
        'mnu_division
        '
        Me.mnu_division.Index = 1
        Me.mnu_division.Text = "División"
        '
        'mnu_RLiquidIPU
        '
        Me.mnu_RLiquidIPU.Index = 2
        Me.mnu_RLiquidIPU.Text = "Liquidación IPR y Adicionales"
        '
        'mnu_emisionR
        '
        Me.mnu_emisionR.Index = 3
        Me.mnu_emisionR.Text = "Emisión de Títulos"
        '
        'mnu_CierreEmisionRural
        '
        Me.mnu_CierreEmisionRural.Index = 4
        Me.mnu_CierreEmisionRural.Text = "Cierre de Emisión"
        '
        'mnu_determinacion
        '
        Me.mnu_determinacion.Index = 4
        Me.mnu_determinacion.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_paramGeneral, Me.mnu_ConsultaVal, Me.mnu_UrbMarginal, Me.mnu_valoresadicionales})
        Me.mnu_determinacion.Text = "Determinación"
        '
        'mnu_paramGeneral
        '
        Me.mnu_paramGeneral.Index = 0
        Me.mnu_paramGeneral.Text = "Parámetros generales"
        '
        'mnu_ConsultaVal
        '
        Me.mnu_ConsultaVal.Index = 1
        Me.mnu_ConsultaVal.Text = "Exensiones, Afectaciones y Recargos"
        '
        'mnu_UrbMarginal
        '
        Me.mnu_UrbMarginal.Index = 2
        Me.mnu_UrbMarginal.Text = "Selección de Predios Urbano Marginales"
        '
        'mnu_valoresadicionales
        '
        Me.mnu_valoresadicionales.Index = 3
        Me.mnu_valoresadicionales.Text = "Ingreso de valores Adicionales"
        '
        'mnu_Tesorería
        '
        Me.mnu_Tesorería.Index = 5
        Me.mnu_Tesorería.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_RepTitulo, Me.mnu_UDesmarcar, Me.mnu_BajaTitulo, Me.MenuItem10, Me.mnu_CopiaBaja, Me.mnu_UImpresion, Me.MenuItem14, Me.mnu_TesoUrbano, Me.mnu_TesoRural, Me.MenuItem9, Me.MenuItem11, Me.mnu_interesmora, Me.mnu_NombresCartera})
        Me.mnu_Tesorería.Text = "Tesorería"
        Me.mnu_Tesorería.Visible = False
        '
        'mnu_RepTitulo
        '
        Me.mnu_RepTitulo.Index = 0
        Me.mnu_RepTitulo.Text = "Cobro de Títulos de Crédito"
        '
        'mnu_UDesmarcar
        '
        Me.mnu_UDesmarcar.Index = 1
        Me.mnu_UDesmarcar.Text = "Desmarcar Título de Crédito"
        '
        'mnu_BajaTitulo
        '
        Me.mnu_BajaTitulo.Index = 2
        Me.mnu_BajaTitulo.Text = "Baja de Título de Crédito"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 3
        Me.MenuItem10.Text = "-"
        '
        'mnu_CopiaBaja
        '
        Me.mnu_CopiaBaja.Index = 4
        Me.mnu_CopiaBaja.Text = "Copia certificada de Bajas"
        '
        'mnu_UImpresion
        '
        Me.mnu_UImpresion.Index = 5
        Me.mnu_UImpresion.Text = "Impresión de Títulos Cobrados"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 6
        Me.MenuItem14.Text = "-"
        '
        'mnu_TesoUrbano
        '
        Me.mnu_TesoUrbano.Index = 7
        Me.mnu_TesoUrbano.Text = "Urbano"
        Me.mnu_TesoUrbano.Visible = False
        '
        'mnu_TesoRural
        '
        Me.mnu_TesoRural.Index = 8
        Me.mnu_TesoRural.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_RTitulo, Me.mnu_RBajaTitulo, Me.mnu_RDesmarcar, Me.MenuItem7, Me.mnu_RImpresion})
        Me.mnu_TesoRural.Text = "Rural"
        Me.mnu_TesoRural.Visible = False
        '
        'mnu_RTitulo
        '
        Me.mnu_RTitulo.Index = 0
        Me.mnu_RTitulo.Text = "Títulos de Crédito"
        '
        'mnu_RBajaTitulo
        '
        Me.mnu_RBajaTitulo.Index = 1
        Me.mnu_RBajaTitulo.Text = "Baja de Títulos de Crédito"
        '
        'mnu_RDesmarcar
        '
        Me.mnu_RDesmarcar.Index = 2
        Me.mnu_RDesmarcar.Text = "Desmarcar Título"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "Títulos enviados a Coactiva"
        Me.MenuItem7.Visible = False
        '
        'mnu_RImpresion
        '
        Me.mnu_RImpresion.Index = 4
        Me.mnu_RImpresion.Text = "Impresión de Títulos Cobrados"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 9
        Me.MenuItem9.Text = "Certificado de Avalúo"
        Me.MenuItem9.Visible = False
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 10
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem12, Me.MenuItem13})
        Me.MenuItem11.Text = "Cartera Vencida Anual"
        Me.MenuItem11.Visible = False
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 0
        Me.MenuItem12.Text = "Títulos de Crédito"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Text = "Listado General de Cartera Vencida"
        '
        'mnu_interesmora
        '
        Me.mnu_interesmora.Index = 11
        Me.mnu_interesmora.Text = "Interés por mora"
        '
        'mnu_NombresCartera
        '
        Me.mnu_NombresCartera.Index = 12
        Me.mnu_NombresCartera.Text = "Corrección de Nombres"
        Me.mnu_NombresCartera.Visible = False
        '
        'Mnu_Reportes
        '
        Me.Mnu_Reportes.Index = 6
        Me.Mnu_Reportes.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_submenuValidacion, Me.mnu_PruebaTarifas, Me.mnu_RepNotificacion, Me.mnu_submenuEmision, Me.mnu_submenuOtros, Me.mnu_ImpresionFichas, Me.mnu_estadotitulos})
        Me.Mnu_Reportes.Text = "Reportes"
        '
        'mnu_submenuValidacion
        '
        Me.mnu_submenuValidacion.Index = 0
        Me.mnu_submenuValidacion.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_ReporteGeneral, Me.mnu_Digitacion, Me.mnu_consultas, Me.mnu_RepValidacion})
        Me.mnu_submenuValidacion.Text = "Validación de Información"
        '
        'mnu_ReporteGeneral
        '
        Me.mnu_ReporteGeneral.Index = 0
        Me.mnu_ReporteGeneral.Text = "General"
        '
        'mnu_Digitacion
        '
        Me.mnu_Digitacion.Index = 1
        Me.mnu_Digitacion.Text = "Resumen Predios Ingresados"
        '
        'mnu_consultas
        '
        Me.mnu_consultas.Index = 2
        Me.mnu_consultas.Text = "Consultas"
        Me.mnu_consultas.Visible = False
        '
        'mnu_RepValidacion
        '
        Me.mnu_RepValidacion.Index = 3
        Me.mnu_RepValidacion.Text = "Validación"
        '
        'mnu_PruebaTarifas
        '
        Me.mnu_PruebaTarifas.Index = 1
        Me.mnu_PruebaTarifas.Text = "Prueba de Tarifas"
        '
        'mnu_RepNotificacion
        '
        Me.mnu_RepNotificacion.Index = 2
        Me.mnu_RepNotificacion.Text = "Notificación"
        '
        'mnu_submenuEmision
        '
        Me.mnu_submenuEmision.Index = 3
        Me.mnu_submenuEmision.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_RegCatastral, Me.mnu_cuadroRes, Me.mnu_valoresRango, Me.mnu_VisualizacionTitulo})
        Me.mnu_submenuEmision.Text = "Reportes de Emisión"
        '
        'mnu_RegCatastral
        '
        Me.mnu_RegCatastral.Index = 0
        Me.mnu_RegCatastral.Text = "Registros Catastrales Generales"
        '
        'mnu_cuadroRes
        '
        Me.mnu_cuadroRes.Index = 1
        Me.mnu_cuadroRes.Text = "Cuadro Resumen Resultados"
        '
        'mnu_valoresRango
        '
        Me.mnu_valoresRango.Index = 2
        Me.mnu_valoresRango.Text = "Valores Prediales por Rango"
        '
        'mnu_VisualizacionTitulo
        '
        Me.mnu_VisualizacionTitulo.Index = 3
        Me.mnu_VisualizacionTitulo.Text = "Visualización Previa de Títulos"
        '
        'mnu_submenuOtros
        '
        Me.mnu_submenuOtros.Index = 4
        Me.mnu_submenuOtros.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_prediosIngresados, Me.mnu_prediosEmitidosFcha, Me.mnu_excenciones})
        Me.mnu_submenuOtros.Text = "Rentas"
        '
        'mnu_prediosIngresados
        '
        Me.mnu_prediosIngresados.Index = 0
        Me.mnu_prediosIngresados.Text = "Predios Ingresados por Fecha"
        '
        'mnu_prediosEmitidosFcha
        '
        Me.mnu_prediosEmitidosFcha.Index = 1
        Me.mnu_prediosEmitidosFcha.Text = "Predios Emitidos por fecha"
        '
        'mnu_excenciones
        '
        Me.mnu_excenciones.Index = 2
        Me.mnu_excenciones.Text = "Exensiones, Afectaciones y Recargos"
        '
        'mnu_ImpresionFichas
        '
        Me.mnu_ImpresionFichas.Index = 5
        Me.mnu_ImpresionFichas.Text = "Impresión de Fichas"
        '
        'mnu_estadotitulos
        '
        Me.mnu_estadotitulos.Index = 6
        Me.mnu_estadotitulos.Text = "Estado Títulos"
        '
        'mnu_ReportesTesoreria
        '
        Me.mnu_ReportesTesoreria.Index = 7
        Me.mnu_ReportesTesoreria.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_cobradosporFechas, Me.mnu_titulosdesmarcados, Me.mnu_bajasporFechas, Me.mnu_TitulosNoCobrados, Me.mnu_estadotitulosTeso})
        Me.mnu_ReportesTesoreria.Text = "Reportes"
        Me.mnu_ReportesTesoreria.Visible = False
        '
        'mnu_cobradosporFechas
        '
        Me.mnu_cobradosporFechas.Index = 0
        Me.mnu_cobradosporFechas.Text = "Valores Cobrados por fecha"
        '
        'mnu_titulosdesmarcados
        '
        Me.mnu_titulosdesmarcados.Index = 1
        Me.mnu_titulosdesmarcados.Text = "Títulos Desmarcados por fecha"
        '
        'mnu_bajasporFechas
        '
        Me.mnu_bajasporFechas.Index = 2
        Me.mnu_bajasporFechas.Text = "Baja de Títulos por fecha"
        '
        'mnu_TitulosNoCobrados
        '
        Me.mnu_TitulosNoCobrados.Index = 3
        Me.mnu_TitulosNoCobrados.Text = "Titulos de Crédito no Cobrados"
        '
        'mnu_estadotitulosTeso
        '
        Me.mnu_estadotitulosTeso.Index = 4
        Me.mnu_estadotitulosTeso.Text = "Estado de Títulos"
        '
        'mnu_CierreTeso
        '
        Me.mnu_CierreTeso.Index = 8
        Me.mnu_CierreTeso.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_ResumenContable, Me.mnu_DetalleContable, Me.mnu_CierreContable})
        Me.mnu_CierreTeso.Text = "Reportes Contables Diarios"
        Me.mnu_CierreTeso.Visible = False
        '
        'mnu_ResumenContable
        '
        Me.mnu_ResumenContable.Index = 0
        Me.mnu_ResumenContable.Text = "Resumen Contable de Recaudación"
        '
        'mnu_DetalleContable
        '
        Me.mnu_DetalleContable.Index = 1
        Me.mnu_DetalleContable.Text = "Detalle de Títulos Cobrados"
        '
        'mnu_CierreContable
        '
        Me.mnu_CierreContable.Index = 2
        Me.mnu_CierreContable.Text = "Cierre Contable Diario"
        '
        'mnu_CierreRec
        '
        Me.mnu_CierreRec.Index = 9
        Me.mnu_CierreRec.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_CajaResumenCobro, Me.mnu_CajaDetalleCobro})
        Me.mnu_CierreRec.Text = "Cierre de Caja"
        Me.mnu_CierreRec.Visible = False
        '
        'mnu_CajaResumenCobro
        '
        Me.mnu_CajaResumenCobro.Index = 0
        Me.mnu_CajaResumenCobro.Text = "Resumen Valores Cobrados"
        '
        'mnu_CajaDetalleCobro
        '
        Me.mnu_CajaDetalleCobro.Index = 1
        Me.mnu_CajaDetalleCobro.Text = "Detalle Valores Cobrados"
        '
        'mnu_AcercaD
        '
        Me.mnu_AcercaD.Index = 10
        Me.mnu_AcercaD.Text = "Acerca de"
        '
        'Mnu_Salir
        '
        Me.Mnu_Salir.Index = 11
        Me.Mnu_Salir.MdiList = CType(configurationAppSettings.GetValue("Mnu_Salir.MdiList", GetType(System.Boolean)), Boolean)
        Me.Mnu_Salir.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_cambiousuario, Me.mnu_salirSistema})
        Me.Mnu_Salir.Text = "Salir"
        '
        'mnu_cambiousuario
        '
        Me.mnu_cambiousuario.Index = 0
        Me.mnu_cambiousuario.Text = "Cambiar de usuario"
        '
        'mnu_salirSistema
        '
        Me.mnu_salirSistema.Index = 1
        Me.mnu_salirSistema.Text = "Salir del Sistema"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 12
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem5})
        Me.MenuItem1.Text = "prueba"
        Me.MenuItem1.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "proto 2"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "pruebaTitulo"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.lbl_nombreMunicipio)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1026, 69)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(112, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "SISTEMA INTEGRAL DE CATASTROS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nombreMunicipio
        '
        Me.lbl_nombreMunicipio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nombreMunicipio.Font = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_nombreMunicipio.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbl_nombreMunicipio.Image = CType(resources.GetObject("lbl_nombreMunicipio.Image"), System.Drawing.Image)
        Me.lbl_nombreMunicipio.Location = New System.Drawing.Point(272, 4)
        Me.lbl_nombreMunicipio.Name = "lbl_nombreMunicipio"
        Me.lbl_nombreMunicipio.Size = New System.Drawing.Size(392, 36)
        Me.lbl_nombreMunicipio.TabIndex = 50
        Me.lbl_nombreMunicipio.Text = "MUNICIPIO"
        Me.lbl_nombreMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-15, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1031, 77)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Pbx_logoMunic
        '
        Me.Pbx_logoMunic.BackColor = System.Drawing.Color.White
        Me.Pbx_logoMunic.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Pbx_logoMunic.Location = New System.Drawing.Point(920, 4)
        Me.Pbx_logoMunic.Name = "Pbx_logoMunic"
        Me.Pbx_logoMunic.Size = New System.Drawing.Size(72, 61)
        Me.Pbx_logoMunic.TabIndex = 29
        Me.Pbx_logoMunic.TabStop = False
        '
        'stb_Usuario
        '
        Me.stb_Usuario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Usuario.Location = New System.Drawing.Point(0, 677)
        Me.stb_Usuario.Name = "stb_Usuario"
        Me.stb_Usuario.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Panel, Me.panel3, Me.Panel4, Me.panel2})
        Me.stb_Usuario.ShowPanels = True
        Me.stb_Usuario.Size = New System.Drawing.Size(1026, 16)
        Me.stb_Usuario.SizingGrip = False
        Me.stb_Usuario.TabIndex = 39
        '
        'Panel
        '
        Me.Panel.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.Panel.Icon = CType(resources.GetObject("Panel.Icon"), System.Drawing.Icon)
        Me.Panel.Width = 226
        '
        'panel3
        '
        Me.panel3.Icon = CType(resources.GetObject("panel3.Icon"), System.Drawing.Icon)
        Me.panel3.Width = 250
        '
        'Panel4
        '
        Me.Panel4.Icon = CType(resources.GetObject("Panel4.Icon"), System.Drawing.Icon)
        Me.Panel4.Width = 200
        '
        'panel2
        '
        Me.panel2.Icon = CType(resources.GetObject("panel2.Icon"), System.Drawing.Icon)
        Me.panel2.Width = 350
        '
        'tmr_Hora
        '
        Me.tmr_Hora.Interval = 1000
        '
        'padre
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1026, 693)
        Me.Controls.Add(Me.stb_Usuario)
        Me.Controls.Add(Me.Pbx_logoMunic)
        Me.Controls.Add(Me.GroupBox4)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "padre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema Integral de Catastros - Contoso     v. 4.0"
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
