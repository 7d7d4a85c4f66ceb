Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Crea los controles que declaran las piezas del diseñador y los coloca en sus páginas; el
    ''' resto de las propiedades lo ponen InitializeComponentPart6 y InitializeComponentPart8.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.ErrorVacio = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.dtg_RTerreno = New System.Windows.Forms.DataGrid
        Me.msk_FechaNotaria = New AxMSMask.AxMaskEdBox
        Me.msk_FechaProp = New AxMSMask.AxMaskEdBox
        Me.btn_OInvAgregar = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.txt_OInvRubros = New System.Windows.Forms.TextBox
        Me.txt_Observaciones = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lst_OInvRubros = New System.Windows.Forms.ListBox
        Me.txt_CTopografica = New System.Windows.Forms.TextBox
        Me.dtg_OtrasInver = New System.Windows.Forms.DataGrid
        Me.txt_CoordNorte = New System.Windows.Forms.TextBox
        Me.txt_CoordEste = New System.Windows.Forms.TextBox
        Me.cmb_OtrasInv = New System.Windows.Forms.ComboBox
        Me.lbl_UConstruc = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbl_UTerreno = New System.Windows.Forms.Label
        Me.txt_LNorte = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txt_LOeste = New System.Windows.Forms.TextBox
        Me.txt_Area_Num = New System.Windows.Forms.TextBox
        Me.txt_LSur = New System.Windows.Forms.TextBox
        Me.txt_LEste = New System.Windows.Forms.TextBox
        Me.txt_FactorFf = New System.Windows.Forms.TextBox
        Me.txt_FotoAerea = New System.Windows.Forms.TextBox
        Me.txt_AreaTotal = New System.Windows.Forms.TextBox
        Me.txt_Otros = New System.Windows.Forms.TextBox
        Me.lbl_FactoFF = New System.Windows.Forms.Label
        Me.frm_Escritura = New System.Windows.Forms.GroupBox
        Me.frm_Dominio = New System.Windows.Forms.GroupBox
        Me.frm_Linderos = New System.Windows.Forms.GroupBox
        Me.lbl_FondoRelat = New System.Windows.Forms.Label
        Me.frm_Superficies = New System.Windows.Forms.GroupBox
        Me.frm_RefCartog = New System.Windows.Forms.GroupBox
        Me.txt_AreaConst = New System.Windows.Forms.TextBox
        Me.dtg_Cultivos = New System.Windows.Forms.DataGrid
        Me.lbl_UFondoR = New System.Windows.Forms.Label
        Me.txt_TransDominio = New System.Windows.Forms.TextBox
        Me.lbl_AreaTotal = New System.Windows.Forms.Label
        Me.lbl_FrenteConst = New System.Windows.Forms.Label
        Me.txt_FondoRelativo = New System.Windows.Forms.TextBox
        Me.rbt_EscrNo = New System.Windows.Forms.RadioButton
        Me.rbt_EscrSi = New System.Windows.Forms.RadioButton
        Me.txt_OICantidad = New System.Windows.Forms.TextBox
        Me.txt_Dominio = New System.Windows.Forms.TextBox
        Me.lbl_FrentePrincipal = New System.Windows.Forms.Label
        Me.txt_FrentePrincipal = New System.Windows.Forms.TextBox
        Me.lbl_OIUnidad = New System.Windows.Forms.Label
        Me.txt_Notaria = New System.Windows.Forms.TextBox
        Me.lbl_UFrenteP = New System.Windows.Forms.Label
        Me.dtg_ObrasInternas = New System.Windows.Forms.DataGrid
        Me.lst_TrasDominio = New System.Windows.Forms.ListBox
        Me.txt_Lugar = New System.Windows.Forms.TextBox
        Me.frmEscNo = New System.Windows.Forms.GroupBox
        Me.frmEscSi = New System.Windows.Forms.GroupBox
        Me.txt_RPropiedad = New System.Windows.Forms.TextBox
        Me.rbt_Privado = New System.Windows.Forms.RadioButton
        Me.lbl_MCEdad = New System.Windows.Forms.Label
        Me.rbt_Publico = New System.Windows.Forms.RadioButton
        Me.ckl_ServBasicos = New System.Windows.Forms.CheckedListBox
        Me.btn_Mas1 = New System.Windows.Forms.Button
        Me.txt_MCTotalSup = New System.Windows.Forms.TextBox
        Me.btn_Mas2 = New System.Windows.Forms.Button
        Me.lst_RVias = New System.Windows.Forms.ListBox
        Me.txt_RTotalSup = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmb_RUsoSuelo = New System.Windows.Forms.ComboBox
        Me.txt_MCConservacion = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.txt_OIConservacion = New System.Windows.Forms.TextBox
        Me.cmb_OIConcepto = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cmb_OIMateriales = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txt_OIMateriales = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txt_OIConcepto = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt_MCDenominacion = New System.Windows.Forms.TextBox
        Me.btn_OIAgregar = New System.Windows.Forms.Button
        Me.txt_MCEdad = New System.Windows.Forms.TextBox
        Me.txt_MCSuperficie = New System.Windows.Forms.TextBox
        Me.txt_MCPlantasHa = New System.Windows.Forms.TextBox
        Me.lst_OIConservacion = New System.Windows.Forms.ListBox
        Me.cmb_MCDenominacion = New System.Windows.Forms.ComboBox
        Me.lst_MCConservacion = New System.Windows.Forms.ListBox
        Me.btn_MCAgregar = New System.Windows.Forms.Button
        Me.lst_RRiego = New System.Windows.Forms.ListBox
        Me.lst_RTopografía = New System.Windows.Forms.ListBox
        Me.lst_RTipoRiesgos = New System.Windows.Forms.ListBox
        Me.lst_RFormaPredio = New System.Windows.Forms.ListBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.txt_RTopografia = New System.Windows.Forms.TextBox
        Me.txt_RTipoRiesgos = New System.Windows.Forms.TextBox
        Me.cal_Escritura = New System.Windows.Forms.MonthCalendar
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txt_NuevoBloque = New System.Windows.Forms.TextBox
        Me.txt_RFormaPredio = New System.Windows.Forms.TextBox
        Me.cmb_ZonaHomo = New System.Windows.Forms.ComboBox
        Me.chk_LindSi = New System.Windows.Forms.CheckBox
        Me.chk_LindNo = New System.Windows.Forms.CheckBox
        Me.cmb_CSuelo = New System.Windows.Forms.ComboBox
        Me.chk_Dimensiones = New System.Windows.Forms.CheckBox
        Me.chk_OtraFuente = New System.Windows.Forms.CheckBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.chk_Desconoce = New System.Windows.Forms.CheckBox
        Me.frm_TerrenoRural = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.btn_AgrTerreno = New System.Windows.Forms.Button
        Me.frmErosión = New System.Windows.Forms.GroupBox
        Me.pag_OtrasInver = New System.Windows.Forms.TabPage
        Me.txt_RSuperficie = New System.Windows.Forms.TextBox
        Me.txt_EscrituraNo = New System.Windows.Forms.TextBox
        Me.lst_EscrNO = New System.Windows.Forms.ListBox
        Me.txt_RPoblaciones = New System.Windows.Forms.TextBox
        Me.lst_RPoblaciones = New System.Windows.Forms.ListBox
        Me.txt_RDrenaje = New System.Windows.Forms.TextBox
        Me.lst_RDrenaje = New System.Windows.Forms.ListBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.txt_RErosion = New System.Windows.Forms.TextBox
        Me.frmDrenaje = New System.Windows.Forms.GroupBox
        Me.lst_RErosion = New System.Windows.Forms.ListBox
        Me.txt_RRiego = New System.Windows.Forms.TextBox
        Me.txt_RVias = New System.Windows.Forms.TextBox
        Me.frm_Poblaciones = New System.Windows.Forms.GroupBox
        Me.txt_OInvCodPadre = New System.Windows.Forms.TextBox
        Me.chk_Ampliacion = New System.Windows.Forms.CheckBox
        Me.chk_NuevoBloque = New System.Windows.Forms.CheckBox
        Me.nup_Ampliacion = New System.Windows.Forms.NumericUpDown
        Me.txt_ALTerrPrivado = New System.Windows.Forms.TextBox
        Me.txt_ALTerrCompar = New System.Windows.Forms.TextBox
        Me.txt_ALEdifPrivado = New System.Windows.Forms.TextBox
        Me.txt_ALEdifCompar = New System.Windows.Forms.TextBox
        Me.frm_Alicuotas = New System.Windows.Forms.GroupBox
        Me.Labelr = New System.Windows.Forms.Label
        Me.Label8r = New System.Windows.Forms.Label
        Me.Label9r = New System.Windows.Forms.Label
        Me.Label10r = New System.Windows.Forms.Label
        Me.lbl_EC = New System.Windows.Forms.Label
        Me.lbl_EP = New System.Windows.Forms.Label
        Me.lbl_TC = New System.Windows.Forms.Label
        Me.lbl_TP = New System.Windows.Forms.Label
        Me.lbl_General = New System.Windows.Forms.Label
        Me.cmb_Alicuotas = New System.Windows.Forms.ComboBox
        Me.Label5R = New System.Windows.Forms.Label
        Me.Label31R = New System.Windows.Forms.Label
        Me.Label42R = New System.Windows.Forms.Label
        Me.Label40R = New System.Windows.Forms.Label
        Me.GroupBox14R = New System.Windows.Forms.GroupBox
        Me.GroupBox18R = New System.Windows.Forms.GroupBox
        Me.Label35R = New System.Windows.Forms.Label
        Me.GroupBox15R = New System.Windows.Forms.GroupBox
        Me.Label33R = New System.Windows.Forms.Label
        Me.GroupBox12R = New System.Windows.Forms.GroupBox
        Me.GroupBox16R = New System.Windows.Forms.GroupBox
        Me.lst_Rlapellidos = New System.Windows.Forms.ListBox
        Me.lst_ProNombre = New System.Windows.Forms.ListBox
        Me.lst_ProApellidos = New System.Windows.Forms.ListBox
        Me.lst_calle = New System.Windows.Forms.ListBox
        Me.lst_Sitio = New System.Windows.Forms.ListBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_ProANombres = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmb_tipoOrg = New System.Windows.Forms.ComboBox
        Me.rbt_org2 = New System.Windows.Forms.RadioButton
        Me.rbt_org1 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_tipoOrg = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txt_ProDireccion = New System.Windows.Forms.TextBox
        Me.txt_ProCiudad = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txt_ProRuc = New System.Windows.Forms.TextBox
        Me.txt_ProApellidos = New System.Windows.Forms.TextBox
        Me.txt_proNombres = New System.Windows.Forms.TextBox
        Me.txt_ProTelf = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txt_RlDireccion = New System.Windows.Forms.TextBox
        Me.txt_RlRuc = New System.Windows.Forms.TextBox
        Me.txt_Rlnombres = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txt_RlApellidos = New System.Windows.Forms.TextBox
        Me.txt_auxReL = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txt_ProMail = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txt_auxPro = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.lbl_numerU = New System.Windows.Forms.Label
        Me.lbl_nombreR = New System.Windows.Forms.Label
        Me.lbl_SitioRural = New System.Windows.Forms.Label
        Me.lbl_calleU = New System.Windows.Forms.Label
        Me.lbl_SitioUrbano = New System.Windows.Forms.Label
        Me.txt_numeroU = New System.Windows.Forms.TextBox
        Me.txt_sitio = New System.Windows.Forms.TextBox
        Me.txt_Nombre_Calle = New System.Windows.Forms.TextBox
        Me.txt_auxCalle = New System.Windows.Forms.TextBox
        Me.txt_Auxsitio = New System.Windows.Forms.TextBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Div_Politica1 = New SisCatastro.Uc_DivPolitica
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.lbl_ManzPolig = New System.Windows.Forms.Label
        Me.lbl_PHoriz = New System.Windows.Forms.Label
        Me.txt_sector = New System.Windows.Forms.TextBox
        Me.txt_manzana = New System.Windows.Forms.TextBox
        Me.txt_PHorz = New System.Windows.Forms.TextBox
        Me.txt_predio = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txt_zona = New System.Windows.Forms.TextBox
        Me.txt_CodAnterior = New System.Windows.Forms.TextBox
        Me.pag_Inversiones = New System.Windows.Forms.TabPage
        Me.pag_DatosI = New System.Windows.Forms.TabPage
        Me.lbl_MCConservacion = New System.Windows.Forms.Label
        Me.lbl_MCPlantasHA = New System.Windows.Forms.Label
        Me.pag_TerrenoInfra = New System.Windows.Forms.TabPage
        Me.pan_Resumen = New System.Windows.Forms.Panel
        Me.txt_Escritura = New System.Windows.Forms.TextBox
        Me.frm_Ubicacion = New System.Windows.Forms.GroupBox
        Me.pag_DatosII = New System.Windows.Forms.TabPage
        Me.frm_OtrasInver = New System.Windows.Forms.GroupBox
        Me.frm_Observaciones = New System.Windows.Forms.GroupBox
        Me.txt_NBloques = New System.Windows.Forms.TextBox
        Me.dtg_Bloques = New CustomGrid.CustomGrid
        Me.Uc_Cabecera1 = New SisCatastro.Uc_botonesU_R
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.btn_Valoracion = New System.Windows.Forms.Button
        Me.Pag_edificacion = New System.Windows.Forms.TabPage
        Me.gpb_TipoConst = New System.Windows.Forms.GroupBox
        Me.cmb_RTipoConst = New System.Windows.Forms.ComboBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.ckl_estruc1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc2 = New System.Windows.Forms.CheckedListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.ckl_estruc3 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc5 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc6 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc4 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.txt_Npisos = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_EAños = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.ckl_EEstructura = New System.Windows.Forms.CheckedListBox
        Me.ckl_EEstConserv = New System.Windows.Forms.CheckedListBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txt_EdReparacion = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.ckl_acab10 = New System.Windows.Forms.CheckedListBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.ckl_acab9 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.ckl_acab1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab3 = New System.Windows.Forms.CheckedListBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ckl_acab4 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab7 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab8 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab5 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab6 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.ckl_inst1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst3 = New System.Windows.Forms.CheckedListBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label75 = New System.Windows.Forms.Label
        Me.cmb_Edbloques = New System.Windows.Forms.ComboBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.rbt_ALDecimal = New System.Windows.Forms.RadioButton
        Me.rbt_ALPorcentaje = New System.Windows.Forms.RadioButton
        Me.txt_ALUnidad = New System.Windows.Forms.TextBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.btn_verGrillaEdif = New System.Windows.Forms.Button
        Me.txt_OcupacionPB = New System.Windows.Forms.TextBox
        Me.lbl_OcupacionPB = New System.Windows.Forms.Label
        Me.lbl_UnidadPB = New System.Windows.Forms.Label
        Me.txt_MCGrupo = New System.Windows.Forms.TextBox
        Me.txt_MCClasificacion = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.btn_ModiCedula = New System.Windows.Forms.Button
        Me.btn_Mod_CedRL = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.grp_Instalaciones = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.grp_RepLegal = New System.Windows.Forms.GroupBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.lbl_claveCatastralVisible = New System.Windows.Forms.Label
        Me.lbl_fecha = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_ClaveAnterior = New System.Windows.Forms.Label
        Me.btn_ModificarClave = New System.Windows.Forms.Button
        Me.lbl_nombreCA = New System.Windows.Forms.Label
        Me.lbl_UnidadOI = New System.Windows.Forms.Label
        Me.lbl_alertaCiudadano = New System.Windows.Forms.Label
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP3 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP4 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP5 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP6 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP7 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP8 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP9 = New Lybra.Forms.Controls.GradientPanelXP
        Me.grp_prop = New System.Windows.Forms.GroupBox
        Me.grp_trasladodominio = New System.Windows.Forms.GroupBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.rbt_correcion = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.txt_porcAReparar = New System.Windows.Forms.TextBox
        Me.lbl_porc = New System.Windows.Forms.Label
        Me.grp_ph = New System.Windows.Forms.GroupBox
        Me.rbt_PH = New System.Windows.Forms.RadioButton
        Me.rbt_Copropietario = New System.Windows.Forms.RadioButton
        Me.rbt_porcEdif = New System.Windows.Forms.RadioButton
        Me.lbl_ph = New System.Windows.Forms.Label
        Me.grp_datoSupTer = New System.Windows.Forms.GroupBox
        Me.rbt_supEscritura = New System.Windows.Forms.RadioButton
        Me.rbt_SupPropietario = New System.Windows.Forms.RadioButton
        Me.rbt_SupCart = New System.Windows.Forms.RadioButton
        Me.frm_TrasDominio = New System.Windows.Forms.GroupBox
        Me.TabControl1.SuspendLayout()
        Me.pag_DatosI.SuspendLayout()
        Me.GradientPanelXP2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.grp_ph.SuspendLayout()
        Me.frm_Ubicacion.SuspendLayout()
        Me.grp_prop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.grp_RepLegal.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.grp_trasladodominio.SuspendLayout()
        Me.pag_DatosII.SuspendLayout()
        Me.GradientPanelXP3.SuspendLayout()
        Me.frm_RefCartog.SuspendLayout()
        Me.frm_Linderos.SuspendLayout()
        Me.frm_Superficies.SuspendLayout()
        Me.grp_datoSupTer.SuspendLayout()
        Me.frm_Dominio.SuspendLayout()
        Me.frm_TrasDominio.SuspendLayout()
        Me.frm_Escritura.SuspendLayout()
        Me.frmEscSi.SuspendLayout()
        Me.frmEscNo.SuspendLayout()
        Me.pag_TerrenoInfra.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.frm_TerrenoRural.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.frmErosión.SuspendLayout()
        Me.frmDrenaje.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.frm_Poblaciones.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pag_Inversiones.SuspendLayout()
        Me.GradientPanelXP8.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Pag_edificacion.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gpb_TipoConst.SuspendLayout()
        Me.GradientPanelXP4.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GradientPanelXP5.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GradientPanelXP9.SuspendLayout()
        Me.pan_Resumen.SuspendLayout()
        Me.GroupBox12R.SuspendLayout()
        Me.GroupBox16R.SuspendLayout()
        Me.GroupBox15R.SuspendLayout()
        Me.GroupBox18R.SuspendLayout()
        Me.frm_OtrasInver.SuspendLayout()
        Me.frm_Alicuotas.SuspendLayout()
        Me.frm_Observaciones.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.dtg_RTerreno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msk_FechaNotaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.msk_FechaProp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtg_OtrasInver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtg_Cultivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtg_ObrasInternas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nup_Ampliacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtg_Bloques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pag_DatosI
        '
        Me.pag_DatosI.Controls.Add(Me.GradientPanelXP2)
        Me.pag_DatosI.Location = New System.Drawing.Point(4, 22)
        Me.pag_DatosI.Size = New System.Drawing.Size(984, 484)
        Me.pag_DatosI.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_DatosI.Name = "pag_DatosI"
        Me.pag_DatosI.TabIndex = 0
        Me.pag_DatosI.Text = "Datos I"
        '
        'pag_DatosII
        '
        Me.pag_DatosII.Controls.Add(Me.GradientPanelXP3)
        Me.pag_DatosII.Location = New System.Drawing.Point(4, 22)
        Me.pag_DatosII.Size = New System.Drawing.Size(984, 484)
        Me.pag_DatosII.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_DatosII.Name = "pag_DatosII"
        Me.pag_DatosII.TabIndex = 1
        Me.pag_DatosII.Text = "Datos II"
        '
        'pag_TerrenoInfra
        '
        Me.pag_TerrenoInfra.Controls.Add(Me.GradientPanelXP1)
        Me.pag_TerrenoInfra.Location = New System.Drawing.Point(4, 22)
        Me.pag_TerrenoInfra.Size = New System.Drawing.Size(984, 484)
        Me.pag_TerrenoInfra.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_TerrenoInfra.Name = "pag_TerrenoInfra"
        Me.pag_TerrenoInfra.TabIndex = 2
        Me.pag_TerrenoInfra.Text = "Terreno e Infraestructura"
        '
        'pag_Inversiones
        '
        Me.pag_Inversiones.Controls.Add(Me.GradientPanelXP8)
        Me.pag_Inversiones.Location = New System.Drawing.Point(4, 22)
        Me.pag_Inversiones.Size = New System.Drawing.Size(984, 484)
        Me.pag_Inversiones.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_Inversiones.Name = "pag_Inversiones"
        Me.pag_Inversiones.TabIndex = 3
        Me.pag_Inversiones.Text = "Inversiones"
        '
        'Pag_edificacion
        '
        Me.Pag_edificacion.Controls.Add(Me.Panel2)
        Me.Pag_edificacion.Controls.Add(Me.GradientPanelXP4)
        Me.Pag_edificacion.Location = New System.Drawing.Point(4, 22)
        Me.Pag_edificacion.Size = New System.Drawing.Size(984, 484)
        Me.Pag_edificacion.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.Pag_edificacion.Name = "Pag_edificacion"
        Me.Pag_edificacion.TabIndex = 4
        Me.Pag_edificacion.Text = "Edificación"
        '
        'pag_OtrasInver
        '
        Me.pag_OtrasInver.Location = New System.Drawing.Point(4, 22)
        Me.pag_OtrasInver.Size = New System.Drawing.Size(984, 484)
        Me.pag_OtrasInver.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_OtrasInver.Name = "pag_OtrasInver"
        Me.pag_OtrasInver.TabIndex = 5
        Me.pag_OtrasInver.Text = "Otras Inver."
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox11)
        Me.GradientPanelXP2.Controls.Add(Me.frm_Ubicacion)
        Me.GradientPanelXP2.Controls.Add(Me.grp_prop)
        Me.GradientPanelXP2.Controls.Add(Me.grp_RepLegal)
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox12)
        Me.GradientPanelXP2.Controls.Add(Me.grp_trasladodominio)
        Me.GradientPanelXP2.Controls.Add(Me.PictureBox1)
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Div_Politica1)
        Me.GroupBox11.Controls.Add(Me.GroupBox19)
        Me.GroupBox11.Controls.Add(Me.grp_ph)
        Me.GroupBox11.Location = New System.Drawing.Point(40, 4)
        Me.GroupBox11.Size = New System.Drawing.Size(936, 112)
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.Text = "1. IDENTIFICACIÓN PREDIAL"
        Me.GroupBox11.TabStop = False
        '
        'Div_Politica1
        '
        Me.Div_Politica1.Location = New System.Drawing.Point(8, 16)
        Me.Div_Politica1.Size = New System.Drawing.Size(336, 88)
        Me.Div_Politica1.Name = "Div_Politica1"
        Me.Div_Politica1.TabIndex = 0
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.txt_zona)
        Me.GroupBox19.Controls.Add(Me.Label56)
        Me.GroupBox19.Controls.Add(Me.txt_sector)
        Me.GroupBox19.Controls.Add(Me.lbl_ManzPolig)
        Me.GroupBox19.Controls.Add(Me.txt_manzana)
        Me.GroupBox19.Controls.Add(Me.Label57)
        Me.GroupBox19.Controls.Add(Me.txt_predio)
        Me.GroupBox19.Controls.Add(Me.lbl_PHoriz)
        Me.GroupBox19.Controls.Add(Me.txt_PHorz)
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.txt_CodAnterior)
        Me.GroupBox19.Controls.Add(Me.btn_ModificarClave)
        Me.GroupBox19.Controls.Add(Me.lbl_ClaveAnterior)
        Me.GroupBox19.Controls.Add(Me.lbl_nombreCA)
        Me.GroupBox19.Location = New System.Drawing.Point(352, 12)
        Me.GroupBox19.Size = New System.Drawing.Size(440, 92)
        Me.GroupBox19.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox19.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 12)
        Me.Label60.Size = New System.Drawing.Size(48, 16)
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Zona"
        '
        'txt_zona
        '
        Me.txt_zona.Location = New System.Drawing.Point(8, 30)
        Me.txt_zona.Size = New System.Drawing.Size(40, 22)
        Me.txt_zona.Name = "txt_zona"
        Me.txt_zona.TabIndex = 0
        Me.txt_zona.MaxLength = 2
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(60, 12)
        Me.Label56.Size = New System.Drawing.Size(56, 16)
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Sector"
        '
        'txt_sector
        '
        Me.txt_sector.Location = New System.Drawing.Point(60, 30)
        Me.txt_sector.Size = New System.Drawing.Size(40, 22)
        Me.txt_sector.Name = "txt_sector"
        Me.txt_sector.TabIndex = 1
        Me.txt_sector.MaxLength = 2
        '
        'lbl_ManzPolig
        '
        Me.lbl_ManzPolig.Location = New System.Drawing.Point(112, 12)
        Me.lbl_ManzPolig.Size = New System.Drawing.Size(72, 16)
        Me.lbl_ManzPolig.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ManzPolig.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ManzPolig.Name = "lbl_ManzPolig"
        Me.lbl_ManzPolig.Text = "Manzana"
        '
        'txt_manzana
        '
        Me.txt_manzana.Location = New System.Drawing.Point(112, 30)
        Me.txt_manzana.Size = New System.Drawing.Size(40, 22)
        Me.txt_manzana.Name = "txt_manzana"
        Me.txt_manzana.TabIndex = 2
        Me.txt_manzana.MaxLength = 2
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(188, 12)
        Me.Label57.Size = New System.Drawing.Size(48, 16)
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "Predio"
        '
        'txt_predio
        '
        Me.txt_predio.Location = New System.Drawing.Point(188, 30)
        Me.txt_predio.Size = New System.Drawing.Size(48, 22)
        Me.txt_predio.Name = "txt_predio"
        Me.txt_predio.TabIndex = 3
        Me.txt_predio.MaxLength = 3
        '
        'lbl_PHoriz
        '
        Me.lbl_PHoriz.Location = New System.Drawing.Point(248, 12)
        Me.lbl_PHoriz.Size = New System.Drawing.Size(80, 16)
        Me.lbl_PHoriz.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_PHoriz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PHoriz.Name = "lbl_PHoriz"
        Me.lbl_PHoriz.Text = "P. Horizontal"
        '
        'txt_PHorz
        '
        Me.txt_PHorz.Location = New System.Drawing.Point(248, 30)
        Me.txt_PHorz.Size = New System.Drawing.Size(48, 22)
        Me.txt_PHorz.Name = "txt_PHorz"
        Me.txt_PHorz.TabIndex = 4
        Me.txt_PHorz.MaxLength = 3
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(8, 60)
        Me.Label58.Size = New System.Drawing.Size(112, 16)
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "Código Anterior"
        '
        'txt_CodAnterior
        '
        Me.txt_CodAnterior.Location = New System.Drawing.Point(120, 58)
        Me.txt_CodAnterior.Size = New System.Drawing.Size(120, 22)
        Me.txt_CodAnterior.Name = "txt_CodAnterior"
        Me.txt_CodAnterior.TabIndex = 5
        '
        'btn_ModificarClave
        '
        Me.btn_ModificarClave.Location = New System.Drawing.Point(308, 28)
        Me.btn_ModificarClave.Size = New System.Drawing.Size(124, 24)
        Me.btn_ModificarClave.Name = "btn_ModificarClave"
        Me.btn_ModificarClave.TabIndex = 6
        Me.btn_ModificarClave.Text = "Modificar Clave"
        Me.btn_ModificarClave.Visible = False
        '
        'lbl_ClaveAnterior
        '
        Me.lbl_ClaveAnterior.Location = New System.Drawing.Point(248, 60)
        Me.lbl_ClaveAnterior.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ClaveAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ClaveAnterior.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ClaveAnterior.Name = "lbl_ClaveAnterior"
        '
        'lbl_nombreCA
        '
        Me.lbl_nombreCA.Location = New System.Drawing.Point(344, 60)
        Me.lbl_nombreCA.Size = New System.Drawing.Size(92, 16)
        Me.lbl_nombreCA.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_nombreCA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nombreCA.Name = "lbl_nombreCA"
        '
        'grp_ph
        '
        Me.grp_ph.Controls.Add(Me.rbt_PH)
        Me.grp_ph.Controls.Add(Me.rbt_Copropietario)
        Me.grp_ph.Controls.Add(Me.rbt_porcEdif)
        Me.grp_ph.Location = New System.Drawing.Point(800, 8)
        Me.grp_ph.Size = New System.Drawing.Size(128, 96)
        Me.grp_ph.BackColor = System.Drawing.Color.Transparent
        Me.grp_ph.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.grp_ph.Name = "grp_ph"
        Me.grp_ph.TabIndex = 2
        Me.grp_ph.Text = "Propiedad Horizontal"
        Me.grp_ph.TabStop = False
        Me.grp_ph.Visible = False
        '
        'rbt_PH
        '
        Me.rbt_PH.Location = New System.Drawing.Point(8, 16)
        Me.rbt_PH.Size = New System.Drawing.Size(112, 24)
        Me.rbt_PH.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_PH.BackColor = System.Drawing.Color.Transparent
        Me.rbt_PH.Name = "rbt_PH"
        Me.rbt_PH.TabIndex = 0
        Me.rbt_PH.Text = "Prop. Horizontal"
        '
        'rbt_Copropietario
        '
        Me.rbt_Copropietario.Location = New System.Drawing.Point(8, 40)
        Me.rbt_Copropietario.Size = New System.Drawing.Size(112, 24)
        Me.rbt_Copropietario.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_Copropietario.BackColor = System.Drawing.Color.Transparent
        Me.rbt_Copropietario.Name = "rbt_Copropietario"
        Me.rbt_Copropietario.TabIndex = 1
        Me.rbt_Copropietario.Text = "Copropietario"
        '
        'rbt_porcEdif
        '
        Me.rbt_porcEdif.Location = New System.Drawing.Point(8, 64)
        Me.rbt_porcEdif.Size = New System.Drawing.Size(112, 24)
        Me.rbt_porcEdif.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_porcEdif.BackColor = System.Drawing.Color.Transparent
        Me.rbt_porcEdif.Name = "rbt_porcEdif"
        Me.rbt_porcEdif.TabIndex = 2
        Me.rbt_porcEdif.Text = "% Edificación"
        '
        'frm_Ubicacion
        '
        Me.frm_Ubicacion.Controls.Add(Me.lbl_SitioUrbano)
        Me.frm_Ubicacion.Controls.Add(Me.lbl_SitioRural)
        Me.frm_Ubicacion.Controls.Add(Me.txt_sitio)
        Me.frm_Ubicacion.Controls.Add(Me.lst_Sitio)
        Me.frm_Ubicacion.Controls.Add(Me.lbl_calleU)
        Me.frm_Ubicacion.Controls.Add(Me.lbl_nombreR)
        Me.frm_Ubicacion.Controls.Add(Me.txt_Nombre_Calle)
        Me.frm_Ubicacion.Controls.Add(Me.lst_calle)
        Me.frm_Ubicacion.Controls.Add(Me.lbl_numerU)
        Me.frm_Ubicacion.Controls.Add(Me.txt_numeroU)
        Me.frm_Ubicacion.Controls.Add(Me.txt_Auxsitio)
        Me.frm_Ubicacion.Controls.Add(Me.txt_auxCalle)
        Me.frm_Ubicacion.Location = New System.Drawing.Point(40, 120)
        Me.frm_Ubicacion.Size = New System.Drawing.Size(936, 72)
        Me.frm_Ubicacion.BackColor = System.Drawing.Color.Transparent
        Me.frm_Ubicacion.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Ubicacion.Name = "frm_Ubicacion"
        Me.frm_Ubicacion.TabIndex = 1
        Me.frm_Ubicacion.Text = "2. UBICACIÓN"
        Me.frm_Ubicacion.TabStop = False
        '
        'lbl_SitioUrbano
        '
        Me.lbl_SitioUrbano.Location = New System.Drawing.Point(8, 16)
        Me.lbl_SitioUrbano.Size = New System.Drawing.Size(96, 16)
        Me.lbl_SitioUrbano.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_SitioUrbano.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SitioUrbano.Name = "lbl_SitioUrbano"
        Me.lbl_SitioUrbano.Text = "Barrio/Sitio"
        Me.lbl_SitioUrbano.Visible = False
        '
        'lbl_SitioRural
        '
        Me.lbl_SitioRural.Location = New System.Drawing.Point(8, 16)
        Me.lbl_SitioRural.Size = New System.Drawing.Size(96, 16)
        Me.lbl_SitioRural.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_SitioRural.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SitioRural.Name = "lbl_SitioRural"
        Me.lbl_SitioRural.Text = "Sitio/Recinto"
        Me.lbl_SitioRural.Visible = False
        '
        'txt_sitio
        '
        Me.txt_sitio.Location = New System.Drawing.Point(8, 34)
        Me.txt_sitio.Size = New System.Drawing.Size(220, 22)
        Me.txt_sitio.Name = "txt_sitio"
        Me.txt_sitio.TabIndex = 0
        '
        'lst_Sitio
        '
        Me.lst_Sitio.Location = New System.Drawing.Point(8, 56)
        Me.lst_Sitio.Size = New System.Drawing.Size(220, 80)
        Me.lst_Sitio.Name = "lst_Sitio"
        Me.lst_Sitio.TabIndex = 1
        Me.lst_Sitio.Visible = False
        '
        'lbl_calleU
        '
        Me.lbl_calleU.Location = New System.Drawing.Point(240, 16)
        Me.lbl_calleU.Size = New System.Drawing.Size(96, 16)
        Me.lbl_calleU.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_calleU.BackColor = System.Drawing.Color.Transparent
        Me.lbl_calleU.Name = "lbl_calleU"
        Me.lbl_calleU.Text = "Calle"
        Me.lbl_calleU.Visible = False
        '
        'lbl_nombreR
        '
        Me.lbl_nombreR.Location = New System.Drawing.Point(240, 16)
        Me.lbl_nombreR.Size = New System.Drawing.Size(160, 16)
        Me.lbl_nombreR.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_nombreR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nombreR.Name = "lbl_nombreR"
        Me.lbl_nombreR.Text = "Nombre del Predio"
        Me.lbl_nombreR.Visible = False
        '
        'txt_Nombre_Calle
        '
        Me.txt_Nombre_Calle.Location = New System.Drawing.Point(240, 34)
        Me.txt_Nombre_Calle.Size = New System.Drawing.Size(300, 22)
        Me.txt_Nombre_Calle.Name = "txt_Nombre_Calle"
        Me.txt_Nombre_Calle.TabIndex = 2
        '
        'lst_calle
        '
        Me.lst_calle.Location = New System.Drawing.Point(240, 56)
        Me.lst_calle.Size = New System.Drawing.Size(300, 80)
        Me.lst_calle.Name = "lst_calle"
        Me.lst_calle.TabIndex = 3
        Me.lst_calle.Visible = False
        '
        'lbl_numerU
        '
        Me.lbl_numerU.Location = New System.Drawing.Point(552, 16)
        Me.lbl_numerU.Size = New System.Drawing.Size(56, 16)
        Me.lbl_numerU.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_numerU.BackColor = System.Drawing.Color.Transparent
        Me.lbl_numerU.Name = "lbl_numerU"
        Me.lbl_numerU.Text = "Número"
        Me.lbl_numerU.Visible = False
        '
        'txt_numeroU
        '
        Me.txt_numeroU.Location = New System.Drawing.Point(552, 34)
        Me.txt_numeroU.Size = New System.Drawing.Size(72, 22)
        Me.txt_numeroU.Name = "txt_numeroU"
        Me.txt_numeroU.TabIndex = 4
        Me.txt_numeroU.Visible = False
        '
        'txt_Auxsitio
        '
        Me.txt_Auxsitio.Location = New System.Drawing.Point(640, 34)
        Me.txt_Auxsitio.Size = New System.Drawing.Size(40, 22)
        Me.txt_Auxsitio.Name = "txt_Auxsitio"
        Me.txt_Auxsitio.TabIndex = 5
        Me.txt_Auxsitio.Visible = False
        '
        'txt_auxCalle
        '
        Me.txt_auxCalle.Location = New System.Drawing.Point(688, 34)
        Me.txt_auxCalle.Size = New System.Drawing.Size(40, 22)
        Me.txt_auxCalle.Name = "txt_auxCalle"
        Me.txt_auxCalle.TabIndex = 6
        Me.txt_auxCalle.Visible = False
        '
        'grp_prop
        '
        Me.grp_prop.Controls.Add(Me.Panel1)
        Me.grp_prop.Controls.Add(Me.lbl_tipoOrg)
        Me.grp_prop.Controls.Add(Me.cmb_tipoOrg)
        Me.grp_prop.Controls.Add(Me.Label9)
        Me.grp_prop.Controls.Add(Me.txt_ProApellidos)
        Me.grp_prop.Controls.Add(Me.lst_ProApellidos)
        Me.grp_prop.Controls.Add(Me.Label8)
        Me.grp_prop.Controls.Add(Me.txt_proNombres)
        Me.grp_prop.Controls.Add(Me.lst_ProNombre)
        Me.grp_prop.Controls.Add(Me.Label10)
        Me.grp_prop.Controls.Add(Me.txt_ProRuc)
        Me.grp_prop.Controls.Add(Me.btn_ModiCedula)
        Me.grp_prop.Controls.Add(Me.lbl_alertaCiudadano)
        Me.grp_prop.Controls.Add(Me.txt_auxPro)
        Me.grp_prop.Controls.Add(Me.GroupBox15)
        Me.grp_prop.Location = New System.Drawing.Point(40, 196)
        Me.grp_prop.Size = New System.Drawing.Size(936, 176)
        Me.grp_prop.BackColor = System.Drawing.Color.Transparent
        Me.grp_prop.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.grp_prop.Name = "grp_prop"
        Me.grp_prop.TabIndex = 2
        Me.grp_prop.Text = "3. PROPIETARIO"
        Me.grp_prop.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbt_org2)
        Me.Panel1.Controls.Add(Me.rbt_org1)
        Me.Panel1.Location = New System.Drawing.Point(8, 16)
        Me.Panel1.Size = New System.Drawing.Size(360, 28)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 0
        '
        'rbt_org2
        '
        Me.rbt_org2.Location = New System.Drawing.Point(4, 2)
        Me.rbt_org2.Size = New System.Drawing.Size(160, 22)
        Me.rbt_org2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_org2.BackColor = System.Drawing.Color.Transparent
        Me.rbt_org2.Name = "rbt_org2"
        Me.rbt_org2.TabIndex = 0
        Me.rbt_org2.Text = "Persona Natural"
        '
        'rbt_org1
        '
        Me.rbt_org1.Location = New System.Drawing.Point(168, 2)
        Me.rbt_org1.Size = New System.Drawing.Size(180, 22)
        Me.rbt_org1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_org1.BackColor = System.Drawing.Color.Transparent
        Me.rbt_org1.Name = "rbt_org1"
        Me.rbt_org1.TabIndex = 1
        Me.rbt_org1.Text = "Persona Jurídica"
        '
        'lbl_tipoOrg
        '
        Me.lbl_tipoOrg.Location = New System.Drawing.Point(376, 20)
        Me.lbl_tipoOrg.Size = New System.Drawing.Size(120, 16)
        Me.lbl_tipoOrg.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_tipoOrg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_tipoOrg.Name = "lbl_tipoOrg"
        Me.lbl_tipoOrg.Text = "Tipo Organización"
        '
        'cmb_tipoOrg
        '
        Me.cmb_tipoOrg.Location = New System.Drawing.Point(496, 18)
        Me.cmb_tipoOrg.Size = New System.Drawing.Size(250, 21)
        Me.cmb_tipoOrg.Name = "cmb_tipoOrg"
        Me.cmb_tipoOrg.TabIndex = 1
        Me.cmb_tipoOrg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 52)
        Me.Label9.Size = New System.Drawing.Size(160, 16)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Apellidos / Razón Social"
        '
        'txt_ProApellidos
        '
        Me.txt_ProApellidos.Location = New System.Drawing.Point(8, 70)
        Me.txt_ProApellidos.Size = New System.Drawing.Size(250, 22)
        Me.txt_ProApellidos.Name = "txt_ProApellidos"
        Me.txt_ProApellidos.TabIndex = 2
        '
        'lst_ProApellidos
        '
        Me.lst_ProApellidos.Location = New System.Drawing.Point(8, 92)
        Me.lst_ProApellidos.Size = New System.Drawing.Size(250, 80)
        Me.lst_ProApellidos.Name = "lst_ProApellidos"
        Me.lst_ProApellidos.TabIndex = 3
        Me.lst_ProApellidos.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(268, 52)
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Nombres"
        '
        'txt_proNombres
        '
        Me.txt_proNombres.Location = New System.Drawing.Point(268, 70)
        Me.txt_proNombres.Size = New System.Drawing.Size(250, 22)
        Me.txt_proNombres.Name = "txt_proNombres"
        Me.txt_proNombres.TabIndex = 4
        '
        'lst_ProNombre
        '
        Me.lst_ProNombre.Location = New System.Drawing.Point(268, 92)
        Me.lst_ProNombre.Size = New System.Drawing.Size(250, 80)
        Me.lst_ProNombre.Name = "lst_ProNombre"
        Me.lst_ProNombre.TabIndex = 5
        Me.lst_ProNombre.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(528, 52)
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "RUC / C.I."
        '
        'txt_ProRuc
        '
        Me.txt_ProRuc.Location = New System.Drawing.Point(528, 70)
        Me.txt_ProRuc.Size = New System.Drawing.Size(120, 22)
        Me.txt_ProRuc.Name = "txt_ProRuc"
        Me.txt_ProRuc.TabIndex = 6
        '
        'btn_ModiCedula
        '
        Me.btn_ModiCedula.Location = New System.Drawing.Point(652, 70)
        Me.btn_ModiCedula.Size = New System.Drawing.Size(40, 22)
        Me.btn_ModiCedula.Name = "btn_ModiCedula"
        Me.btn_ModiCedula.TabIndex = 7
        Me.btn_ModiCedula.Text = "..."
        '
        'lbl_alertaCiudadano
        '
        Me.lbl_alertaCiudadano.Location = New System.Drawing.Point(528, 96)
        Me.lbl_alertaCiudadano.Size = New System.Drawing.Size(200, 16)
        Me.lbl_alertaCiudadano.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_alertaCiudadano.BackColor = System.Drawing.Color.Transparent
        Me.lbl_alertaCiudadano.Name = "lbl_alertaCiudadano"
        Me.lbl_alertaCiudadano.Visible = False
        '
        'txt_auxPro
        '
        Me.txt_auxPro.Location = New System.Drawing.Point(700, 70)
        Me.txt_auxPro.Size = New System.Drawing.Size(30, 22)
        Me.txt_auxPro.Name = "txt_auxPro"
        Me.txt_auxPro.TabIndex = 8
        Me.txt_auxPro.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label31)
        Me.GroupBox15.Controls.Add(Me.txt_ProDireccion)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.txt_ProCiudad)
        Me.GroupBox15.Controls.Add(Me.Label35)
        Me.GroupBox15.Controls.Add(Me.txt_ProTelf)
        Me.GroupBox15.Controls.Add(Me.Label52)
        Me.GroupBox15.Controls.Add(Me.txt_ProMail)
        Me.GroupBox15.Location = New System.Drawing.Point(736, 44)
        Me.GroupBox15.Size = New System.Drawing.Size(192, 128)
        Me.GroupBox15.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabIndex = 9
        Me.GroupBox15.Text = "Domicilio"
        Me.GroupBox15.TabStop = False
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(4, 16)
        Me.Label31.Size = New System.Drawing.Size(60, 16)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Dirección"
        '
        'txt_ProDireccion
        '
        Me.txt_ProDireccion.Location = New System.Drawing.Point(64, 14)
        Me.txt_ProDireccion.Size = New System.Drawing.Size(124, 22)
        Me.txt_ProDireccion.Name = "txt_ProDireccion"
        Me.txt_ProDireccion.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 42)
        Me.Label33.Size = New System.Drawing.Size(60, 16)
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Ciudad"
        '
        'txt_ProCiudad
        '
        Me.txt_ProCiudad.Location = New System.Drawing.Point(64, 40)
        Me.txt_ProCiudad.Size = New System.Drawing.Size(124, 22)
        Me.txt_ProCiudad.Name = "txt_ProCiudad"
        Me.txt_ProCiudad.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(4, 68)
        Me.Label35.Size = New System.Drawing.Size(60, 16)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Teléfono"
        '
        'txt_ProTelf
        '
        Me.txt_ProTelf.Location = New System.Drawing.Point(64, 66)
        Me.txt_ProTelf.Size = New System.Drawing.Size(124, 22)
        Me.txt_ProTelf.Name = "txt_ProTelf"
        Me.txt_ProTelf.TabIndex = 2
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(4, 94)
        Me.Label52.Size = New System.Drawing.Size(60, 16)
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "E-mail"
        '
        'txt_ProMail
        '
        Me.txt_ProMail.Location = New System.Drawing.Point(64, 92)
        Me.txt_ProMail.Size = New System.Drawing.Size(124, 22)
        Me.txt_ProMail.Name = "txt_ProMail"
        Me.txt_ProMail.TabIndex = 3
        '
        'grp_RepLegal
        '
        Me.grp_RepLegal.Controls.Add(Me.Label40)
        Me.grp_RepLegal.Controls.Add(Me.txt_RlApellidos)
        Me.grp_RepLegal.Controls.Add(Me.lst_Rlapellidos)
        Me.grp_RepLegal.Controls.Add(Me.Label42)
        Me.grp_RepLegal.Controls.Add(Me.txt_Rlnombres)
        Me.grp_RepLegal.Controls.Add(Me.Label46)
        Me.grp_RepLegal.Controls.Add(Me.txt_RlRuc)
        Me.grp_RepLegal.Controls.Add(Me.btn_Mod_CedRL)
        Me.grp_RepLegal.Controls.Add(Me.Label98)
        Me.grp_RepLegal.Controls.Add(Me.txt_RlDireccion)
        Me.grp_RepLegal.Controls.Add(Me.txt_auxReL)
        Me.grp_RepLegal.Location = New System.Drawing.Point(40, 376)
        Me.grp_RepLegal.Size = New System.Drawing.Size(600, 100)
        Me.grp_RepLegal.BackColor = System.Drawing.Color.Transparent
        Me.grp_RepLegal.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.grp_RepLegal.Name = "grp_RepLegal"
        Me.grp_RepLegal.TabIndex = 3
        Me.grp_RepLegal.Text = "4. REPRESENTANTE LEGAL"
        Me.grp_RepLegal.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 16)
        Me.Label40.Size = New System.Drawing.Size(96, 16)
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Apellidos"
        '
        'txt_RlApellidos
        '
        Me.txt_RlApellidos.Location = New System.Drawing.Point(8, 34)
        Me.txt_RlApellidos.Size = New System.Drawing.Size(180, 22)
        Me.txt_RlApellidos.Name = "txt_RlApellidos"
        Me.txt_RlApellidos.TabIndex = 0
        '
        'lst_Rlapellidos
        '
        Me.lst_Rlapellidos.Location = New System.Drawing.Point(8, 56)
        Me.lst_Rlapellidos.Size = New System.Drawing.Size(180, 40)
        Me.lst_Rlapellidos.Name = "lst_Rlapellidos"
        Me.lst_Rlapellidos.TabIndex = 1
        Me.lst_Rlapellidos.Visible = False
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(196, 16)
        Me.Label42.Size = New System.Drawing.Size(96, 16)
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Nombres"
        '
        'txt_Rlnombres
        '
        Me.txt_Rlnombres.Location = New System.Drawing.Point(196, 34)
        Me.txt_Rlnombres.Size = New System.Drawing.Size(180, 22)
        Me.txt_Rlnombres.Name = "txt_Rlnombres"
        Me.txt_Rlnombres.TabIndex = 2
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(384, 16)
        Me.Label46.Size = New System.Drawing.Size(96, 16)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "C.I."
        '
        'txt_RlRuc
        '
        Me.txt_RlRuc.Location = New System.Drawing.Point(384, 34)
        Me.txt_RlRuc.Size = New System.Drawing.Size(100, 22)
        Me.txt_RlRuc.Name = "txt_RlRuc"
        Me.txt_RlRuc.TabIndex = 3
        '
        'btn_Mod_CedRL
        '
        Me.btn_Mod_CedRL.Location = New System.Drawing.Point(488, 34)
        Me.btn_Mod_CedRL.Size = New System.Drawing.Size(40, 22)
        Me.btn_Mod_CedRL.Name = "btn_Mod_CedRL"
        Me.btn_Mod_CedRL.TabIndex = 4
        Me.btn_Mod_CedRL.Text = "..."
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(196, 62)
        Me.Label98.Size = New System.Drawing.Size(80, 16)
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Name = "Label98"
        Me.Label98.Text = "Dirección"
        '
        'txt_RlDireccion
        '
        Me.txt_RlDireccion.Location = New System.Drawing.Point(280, 60)
        Me.txt_RlDireccion.Size = New System.Drawing.Size(248, 22)
        Me.txt_RlDireccion.Name = "txt_RlDireccion"
        Me.txt_RlDireccion.TabIndex = 5
        '
        'txt_auxReL
        '
        Me.txt_auxReL.Location = New System.Drawing.Point(536, 34)
        Me.txt_auxReL.Size = New System.Drawing.Size(30, 22)
        Me.txt_auxReL.Name = "txt_auxReL"
        Me.txt_auxReL.TabIndex = 6
        Me.txt_auxReL.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txt_ProANombres)
        Me.GroupBox12.Location = New System.Drawing.Point(648, 376)
        Me.GroupBox12.Size = New System.Drawing.Size(328, 48)
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.Text = "Propietario Anterior"
        Me.GroupBox12.TabStop = False
        '
        'txt_ProANombres
        '
        Me.txt_ProANombres.Location = New System.Drawing.Point(8, 18)
        Me.txt_ProANombres.Size = New System.Drawing.Size(312, 22)
        Me.txt_ProANombres.Name = "txt_ProANombres"
        Me.txt_ProANombres.TabIndex = 0
        '
        'grp_trasladodominio
        '
        Me.grp_trasladodominio.Controls.Add(Me.rbt_correcion)
        Me.grp_trasladodominio.Controls.Add(Me.RadioButton1)
        Me.grp_trasladodominio.Location = New System.Drawing.Point(648, 428)
        Me.grp_trasladodominio.Size = New System.Drawing.Size(328, 48)
        Me.grp_trasladodominio.BackColor = System.Drawing.Color.Transparent
        Me.grp_trasladodominio.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.grp_trasladodominio.Name = "grp_trasladodominio"
        Me.grp_trasladodominio.TabIndex = 5
        Me.grp_trasladodominio.Text = "Traslado de Dominio"
        Me.grp_trasladodominio.TabStop = False
        Me.grp_trasladodominio.Visible = False
        '
        'rbt_correcion
        '
        Me.rbt_correcion.Location = New System.Drawing.Point(8, 18)
        Me.rbt_correcion.Size = New System.Drawing.Size(150, 22)
        Me.rbt_correcion.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_correcion.BackColor = System.Drawing.Color.Transparent
        Me.rbt_correcion.Name = "rbt_correcion"
        Me.rbt_correcion.TabIndex = 0
        Me.rbt_correcion.Text = "Corrección"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(168, 18)
        Me.RadioButton1.Size = New System.Drawing.Size(150, 22)
        Me.RadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "Traslado"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(24, 464)
        Me.PictureBox1.Name = "PictureBox1"
        '
        'GradientPanelXP3
        '
        Me.GradientPanelXP3.Controls.Add(Me.PictureBox2)
        Me.GradientPanelXP3.Controls.Add(Me.frm_RefCartog)
        Me.GradientPanelXP3.Controls.Add(Me.frm_Linderos)
        Me.GradientPanelXP3.Controls.Add(Me.frm_Superficies)
        Me.GradientPanelXP3.Controls.Add(Me.frm_Dominio)
        Me.GradientPanelXP3.Controls.Add(Me.frm_TrasDominio)
        Me.GradientPanelXP3.Controls.Add(Me.frm_Escritura)
        Me.GradientPanelXP3.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP3.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP3.Controls.Add(Me.cal_Escritura)
        Me.GradientPanelXP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP3.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP3.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP3.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP3.Name = "GradientPanelXP3"
        Me.GradientPanelXP3.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox2.Size = New System.Drawing.Size(24, 464)
        Me.PictureBox2.Name = "PictureBox2"
        '
        'frm_RefCartog
        '
        Me.frm_RefCartog.Controls.Add(Me.Label2)
        Me.frm_RefCartog.Controls.Add(Me.txt_CTopografica)
        Me.frm_RefCartog.Controls.Add(Me.Label3)
        Me.frm_RefCartog.Controls.Add(Me.txt_FotoAerea)
        Me.frm_RefCartog.Controls.Add(Me.Label6)
        Me.frm_RefCartog.Controls.Add(Me.txt_Otros)
        Me.frm_RefCartog.Controls.Add(Me.Label7)
        Me.frm_RefCartog.Controls.Add(Me.txt_CoordEste)
        Me.frm_RefCartog.Controls.Add(Me.Label13)
        Me.frm_RefCartog.Controls.Add(Me.txt_CoordNorte)
        Me.frm_RefCartog.Location = New System.Drawing.Point(40, 4)
        Me.frm_RefCartog.Size = New System.Drawing.Size(460, 104)
        Me.frm_RefCartog.BackColor = System.Drawing.Color.Transparent
        Me.frm_RefCartog.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_RefCartog.Name = "frm_RefCartog"
        Me.frm_RefCartog.TabIndex = 0
        Me.frm_RefCartog.Text = "5. REFERENCIAS CARTOGRÁFICAS"
        Me.frm_RefCartog.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Carta Topográfica"
        '
        'txt_CTopografica
        '
        Me.txt_CTopografica.Location = New System.Drawing.Point(130, 16)
        Me.txt_CTopografica.Size = New System.Drawing.Size(100, 22)
        Me.txt_CTopografica.Name = "txt_CTopografica"
        Me.txt_CTopografica.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(240, 18)
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Foto Aérea"
        '
        'txt_FotoAerea
        '
        Me.txt_FotoAerea.Location = New System.Drawing.Point(336, 16)
        Me.txt_FotoAerea.Size = New System.Drawing.Size(112, 22)
        Me.txt_FotoAerea.Name = "txt_FotoAerea"
        Me.txt_FotoAerea.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 46)
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Otras"
        '
        'txt_Otros
        '
        Me.txt_Otros.Location = New System.Drawing.Point(130, 44)
        Me.txt_Otros.Size = New System.Drawing.Size(318, 22)
        Me.txt_Otros.Name = "txt_Otros"
        Me.txt_Otros.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 74)
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Coord. Este"
        '
        'txt_CoordEste
        '
        Me.txt_CoordEste.Location = New System.Drawing.Point(108, 72)
        Me.txt_CoordEste.Size = New System.Drawing.Size(110, 22)
        Me.txt_CoordEste.Name = "txt_CoordEste"
        Me.txt_CoordEste.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(228, 74)
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Coord. Norte"
        '
        'txt_CoordNorte
        '
        Me.txt_CoordNorte.Location = New System.Drawing.Point(336, 72)
        Me.txt_CoordNorte.Size = New System.Drawing.Size(112, 22)
        Me.txt_CoordNorte.Name = "txt_CoordNorte"
        Me.txt_CoordNorte.TabIndex = 4
        '
        'frm_Linderos
        '
        Me.frm_Linderos.Controls.Add(Me.Label48)
        Me.frm_Linderos.Controls.Add(Me.txt_LNorte)
        Me.frm_Linderos.Controls.Add(Me.Label78)
        Me.frm_Linderos.Controls.Add(Me.txt_LSur)
        Me.frm_Linderos.Controls.Add(Me.Label79)
        Me.frm_Linderos.Controls.Add(Me.txt_LEste)
        Me.frm_Linderos.Controls.Add(Me.Label14)
        Me.frm_Linderos.Controls.Add(Me.txt_LOeste)
        Me.frm_Linderos.Location = New System.Drawing.Point(508, 4)
        Me.frm_Linderos.Size = New System.Drawing.Size(468, 104)
        Me.frm_Linderos.BackColor = System.Drawing.Color.Transparent
        Me.frm_Linderos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Linderos.Name = "frm_Linderos"
        Me.frm_Linderos.TabIndex = 1
        Me.frm_Linderos.Text = "6. LINDEROS"
        Me.frm_Linderos.TabStop = False
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 18)
        Me.Label48.Size = New System.Drawing.Size(50, 16)
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Norte"
        '
        'txt_LNorte
        '
        Me.txt_LNorte.Location = New System.Drawing.Point(60, 16)
        Me.txt_LNorte.Size = New System.Drawing.Size(170, 22)
        Me.txt_LNorte.Name = "txt_LNorte"
        Me.txt_LNorte.TabIndex = 0
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(238, 18)
        Me.Label78.Size = New System.Drawing.Size(50, 16)
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Sur"
        '
        'txt_LSur
        '
        Me.txt_LSur.Location = New System.Drawing.Point(290, 16)
        Me.txt_LSur.Size = New System.Drawing.Size(170, 22)
        Me.txt_LSur.Name = "txt_LSur"
        Me.txt_LSur.TabIndex = 1
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 48)
        Me.Label79.Size = New System.Drawing.Size(50, 16)
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Este"
        '
        'txt_LEste
        '
        Me.txt_LEste.Location = New System.Drawing.Point(60, 46)
        Me.txt_LEste.Size = New System.Drawing.Size(170, 22)
        Me.txt_LEste.Name = "txt_LEste"
        Me.txt_LEste.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(238, 48)
        Me.Label14.Size = New System.Drawing.Size(50, 16)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Oeste"
        '
        'txt_LOeste
        '
        Me.txt_LOeste.Location = New System.Drawing.Point(290, 46)
        Me.txt_LOeste.Size = New System.Drawing.Size(170, 22)
        Me.txt_LOeste.Name = "txt_LOeste"
        Me.txt_LOeste.TabIndex = 3
        '
        'frm_Superficies
        '
        Me.frm_Superficies.Controls.Add(Me.lbl_AreaTotal)
        Me.frm_Superficies.Controls.Add(Me.txt_AreaTotal)
        Me.frm_Superficies.Controls.Add(Me.lbl_UTerreno)
        Me.frm_Superficies.Controls.Add(Me.lbl_FrenteConst)
        Me.frm_Superficies.Controls.Add(Me.txt_AreaConst)
        Me.frm_Superficies.Controls.Add(Me.lbl_UConstruc)
        Me.frm_Superficies.Controls.Add(Me.lbl_FrentePrincipal)
        Me.frm_Superficies.Controls.Add(Me.txt_FrentePrincipal)
        Me.frm_Superficies.Controls.Add(Me.lbl_UFrenteP)
        Me.frm_Superficies.Controls.Add(Me.lbl_OcupacionPB)
        Me.frm_Superficies.Controls.Add(Me.txt_OcupacionPB)
        Me.frm_Superficies.Controls.Add(Me.lbl_UnidadPB)
        Me.frm_Superficies.Controls.Add(Me.lbl_FondoRelat)
        Me.frm_Superficies.Controls.Add(Me.txt_FondoRelativo)
        Me.frm_Superficies.Controls.Add(Me.lbl_UFondoR)
        Me.frm_Superficies.Controls.Add(Me.lbl_FactoFF)
        Me.frm_Superficies.Controls.Add(Me.txt_FactorFf)
        Me.frm_Superficies.Controls.Add(Me.grp_datoSupTer)
        Me.frm_Superficies.Controls.Add(Me.Label16)
        Me.frm_Superficies.Controls.Add(Me.txt_NBloques)
        Me.frm_Superficies.Controls.Add(Me.dtg_Bloques)
        Me.frm_Superficies.Location = New System.Drawing.Point(40, 112)
        Me.frm_Superficies.Size = New System.Drawing.Size(460, 364)
        Me.frm_Superficies.BackColor = System.Drawing.Color.Transparent
        Me.frm_Superficies.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Superficies.Name = "frm_Superficies"
        Me.frm_Superficies.TabIndex = 2
        Me.frm_Superficies.Text = "7. SUPERFICIES"
        Me.frm_Superficies.TabStop = False
        '
        'lbl_AreaTotal
        '
        Me.lbl_AreaTotal.Location = New System.Drawing.Point(8, 20)
        Me.lbl_AreaTotal.Size = New System.Drawing.Size(150, 16)
        Me.lbl_AreaTotal.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_AreaTotal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AreaTotal.Name = "lbl_AreaTotal"
        Me.lbl_AreaTotal.Text = "Área de Terreno"
        '
        'txt_AreaTotal
        '
        Me.txt_AreaTotal.Location = New System.Drawing.Point(160, 18)
        Me.txt_AreaTotal.Size = New System.Drawing.Size(100, 22)
        Me.txt_AreaTotal.Name = "txt_AreaTotal"
        Me.txt_AreaTotal.TabIndex = 0
        '
        'lbl_UTerreno
        '
        Me.lbl_UTerreno.Location = New System.Drawing.Point(264, 20)
        Me.lbl_UTerreno.Size = New System.Drawing.Size(30, 16)
        Me.lbl_UTerreno.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UTerreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UTerreno.Name = "lbl_UTerreno"
        Me.lbl_UTerreno.Text = "Ha"
        '
        'lbl_FrenteConst
        '
        Me.lbl_FrenteConst.Location = New System.Drawing.Point(8, 46)
        Me.lbl_FrenteConst.Size = New System.Drawing.Size(150, 16)
        Me.lbl_FrenteConst.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_FrenteConst.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FrenteConst.Name = "lbl_FrenteConst"
        Me.lbl_FrenteConst.Text = "Área de Construcción"
        '
        'txt_AreaConst
        '
        Me.txt_AreaConst.Location = New System.Drawing.Point(160, 44)
        Me.txt_AreaConst.Size = New System.Drawing.Size(100, 22)
        Me.txt_AreaConst.Name = "txt_AreaConst"
        Me.txt_AreaConst.TabIndex = 1
        '
        'lbl_UConstruc
        '
        Me.lbl_UConstruc.Location = New System.Drawing.Point(264, 46)
        Me.lbl_UConstruc.Size = New System.Drawing.Size(30, 16)
        Me.lbl_UConstruc.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UConstruc.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UConstruc.Name = "lbl_UConstruc"
        Me.lbl_UConstruc.Text = "m2"
        '
        'lbl_FrentePrincipal
        '
        Me.lbl_FrentePrincipal.Location = New System.Drawing.Point(8, 72)
        Me.lbl_FrentePrincipal.Size = New System.Drawing.Size(150, 16)
        Me.lbl_FrentePrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_FrentePrincipal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FrentePrincipal.Name = "lbl_FrentePrincipal"
        Me.lbl_FrentePrincipal.Text = "Frente Principal"
        '
        'txt_FrentePrincipal
        '
        Me.txt_FrentePrincipal.Location = New System.Drawing.Point(160, 70)
        Me.txt_FrentePrincipal.Size = New System.Drawing.Size(100, 22)
        Me.txt_FrentePrincipal.Name = "txt_FrentePrincipal"
        Me.txt_FrentePrincipal.TabIndex = 2
        '
        'lbl_UFrenteP
        '
        Me.lbl_UFrenteP.Location = New System.Drawing.Point(264, 72)
        Me.lbl_UFrenteP.Size = New System.Drawing.Size(30, 16)
        Me.lbl_UFrenteP.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UFrenteP.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UFrenteP.Name = "lbl_UFrenteP"
        Me.lbl_UFrenteP.Text = "m"
        '
        'lbl_OcupacionPB
        '
        Me.lbl_OcupacionPB.Location = New System.Drawing.Point(8, 72)
        Me.lbl_OcupacionPB.Size = New System.Drawing.Size(150, 16)
        Me.lbl_OcupacionPB.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_OcupacionPB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OcupacionPB.Name = "lbl_OcupacionPB"
        Me.lbl_OcupacionPB.Text = "Ocupación Planta Baja"
        Me.lbl_OcupacionPB.Visible = False
        '
        'txt_OcupacionPB
        '
        Me.txt_OcupacionPB.Location = New System.Drawing.Point(160, 70)
        Me.txt_OcupacionPB.Size = New System.Drawing.Size(100, 22)
        Me.txt_OcupacionPB.Name = "txt_OcupacionPB"
        Me.txt_OcupacionPB.TabIndex = 3
        Me.txt_OcupacionPB.Visible = False
        '
        'lbl_UnidadPB
        '
        Me.lbl_UnidadPB.Location = New System.Drawing.Point(264, 72)
        Me.lbl_UnidadPB.Size = New System.Drawing.Size(30, 16)
        Me.lbl_UnidadPB.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UnidadPB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UnidadPB.Name = "lbl_UnidadPB"
        Me.lbl_UnidadPB.Text = "m2"
        Me.lbl_UnidadPB.Visible = False
        '
        'lbl_FondoRelat
        '
        Me.lbl_FondoRelat.Location = New System.Drawing.Point(8, 98)
        Me.lbl_FondoRelat.Size = New System.Drawing.Size(150, 16)
        Me.lbl_FondoRelat.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_FondoRelat.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FondoRelat.Name = "lbl_FondoRelat"
        Me.lbl_FondoRelat.Text = "Fondo Relativo"
        '
        'txt_FondoRelativo
        '
        Me.txt_FondoRelativo.Location = New System.Drawing.Point(160, 96)
        Me.txt_FondoRelativo.Size = New System.Drawing.Size(100, 22)
        Me.txt_FondoRelativo.Name = "txt_FondoRelativo"
        Me.txt_FondoRelativo.TabIndex = 4
        Me.txt_FondoRelativo.ReadOnly = True
        '
        'lbl_UFondoR
        '
        Me.lbl_UFondoR.Location = New System.Drawing.Point(264, 98)
        Me.lbl_UFondoR.Size = New System.Drawing.Size(30, 16)
        Me.lbl_UFondoR.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UFondoR.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UFondoR.Name = "lbl_UFondoR"
        Me.lbl_UFondoR.Text = "m"
        '
        'lbl_FactoFF
        '
        Me.lbl_FactoFF.Location = New System.Drawing.Point(8, 124)
        Me.lbl_FactoFF.Size = New System.Drawing.Size(150, 16)
        Me.lbl_FactoFF.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_FactoFF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FactoFF.Name = "lbl_FactoFF"
        Me.lbl_FactoFF.Text = "Factor Frente/Fondo"
        '
        'txt_FactorFf
        '
        Me.txt_FactorFf.Location = New System.Drawing.Point(160, 122)
        Me.txt_FactorFf.Size = New System.Drawing.Size(100, 22)
        Me.txt_FactorFf.Name = "txt_FactorFf"
        Me.txt_FactorFf.TabIndex = 5
        Me.txt_FactorFf.ReadOnly = True
        '
        'grp_datoSupTer
        '
        Me.grp_datoSupTer.Controls.Add(Me.rbt_supEscritura)
        Me.grp_datoSupTer.Controls.Add(Me.rbt_SupPropietario)
        Me.grp_datoSupTer.Controls.Add(Me.rbt_SupCart)
        Me.grp_datoSupTer.Location = New System.Drawing.Point(300, 12)
        Me.grp_datoSupTer.Size = New System.Drawing.Size(152, 100)
        Me.grp_datoSupTer.BackColor = System.Drawing.Color.Transparent
        Me.grp_datoSupTer.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.grp_datoSupTer.Name = "grp_datoSupTer"
        Me.grp_datoSupTer.TabIndex = 6
        Me.grp_datoSupTer.Text = "Superficie según"
        Me.grp_datoSupTer.TabStop = False
        '
        'rbt_supEscritura
        '
        Me.rbt_supEscritura.Location = New System.Drawing.Point(8, 18)
        Me.rbt_supEscritura.Size = New System.Drawing.Size(136, 22)
        Me.rbt_supEscritura.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_supEscritura.BackColor = System.Drawing.Color.Transparent
        Me.rbt_supEscritura.Name = "rbt_supEscritura"
        Me.rbt_supEscritura.TabIndex = 0
        Me.rbt_supEscritura.Text = "Escritura"
        '
        'rbt_SupPropietario
        '
        Me.rbt_SupPropietario.Location = New System.Drawing.Point(8, 42)
        Me.rbt_SupPropietario.Size = New System.Drawing.Size(136, 22)
        Me.rbt_SupPropietario.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_SupPropietario.BackColor = System.Drawing.Color.Transparent
        Me.rbt_SupPropietario.Name = "rbt_SupPropietario"
        Me.rbt_SupPropietario.TabIndex = 1
        Me.rbt_SupPropietario.Text = "Propietario"
        '
        'rbt_SupCart
        '
        Me.rbt_SupCart.Location = New System.Drawing.Point(8, 66)
        Me.rbt_SupCart.Size = New System.Drawing.Size(136, 22)
        Me.rbt_SupCart.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_SupCart.BackColor = System.Drawing.Color.Transparent
        Me.rbt_SupCart.Name = "rbt_SupCart"
        Me.rbt_SupCart.TabIndex = 2
        Me.rbt_SupCart.Text = "Cartografía"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 158)
        Me.Label16.Size = New System.Drawing.Size(150, 16)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Número de Bloques"
        '
        'txt_NBloques
        '
        Me.txt_NBloques.Location = New System.Drawing.Point(160, 156)
        Me.txt_NBloques.Size = New System.Drawing.Size(60, 22)
        Me.txt_NBloques.Name = "txt_NBloques"
        Me.txt_NBloques.TabIndex = 7
        '
        'dtg_Bloques
        '
        Me.dtg_Bloques.Location = New System.Drawing.Point(8, 186)
        Me.dtg_Bloques.Size = New System.Drawing.Size(444, 170)
        Me.dtg_Bloques.Name = "dtg_Bloques"
        Me.dtg_Bloques.TabIndex = 8
        '
        'frm_Dominio
        '
        Me.frm_Dominio.Controls.Add(Me.rbt_Publico)
        Me.frm_Dominio.Controls.Add(Me.rbt_Privado)
        Me.frm_Dominio.Controls.Add(Me.txt_Dominio)
        Me.frm_Dominio.Location = New System.Drawing.Point(508, 112)
        Me.frm_Dominio.Size = New System.Drawing.Size(468, 52)
        Me.frm_Dominio.BackColor = System.Drawing.Color.Transparent
        Me.frm_Dominio.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Dominio.Name = "frm_Dominio"
        Me.frm_Dominio.TabIndex = 3
        Me.frm_Dominio.Text = "8. DOMINIO"
        Me.frm_Dominio.TabStop = False
        '
        'rbt_Publico
        '
        Me.rbt_Publico.Location = New System.Drawing.Point(8, 20)
        Me.rbt_Publico.Size = New System.Drawing.Size(120, 22)
        Me.rbt_Publico.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_Publico.BackColor = System.Drawing.Color.Transparent
        Me.rbt_Publico.Name = "rbt_Publico"
        Me.rbt_Publico.TabIndex = 0
        Me.rbt_Publico.Text = "Público"
        '
        'rbt_Privado
        '
        Me.rbt_Privado.Location = New System.Drawing.Point(136, 20)
        Me.rbt_Privado.Size = New System.Drawing.Size(120, 22)
        Me.rbt_Privado.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_Privado.BackColor = System.Drawing.Color.Transparent
        Me.rbt_Privado.Name = "rbt_Privado"
        Me.rbt_Privado.TabIndex = 1
        Me.rbt_Privado.Text = "Privado"
        '
        'txt_Dominio
        '
        Me.txt_Dominio.Location = New System.Drawing.Point(400, 20)
        Me.txt_Dominio.Size = New System.Drawing.Size(40, 22)
        Me.txt_Dominio.Name = "txt_Dominio"
        Me.txt_Dominio.TabIndex = 2
        Me.txt_Dominio.ReadOnly = True
        '
        'frm_TrasDominio
        '
        Me.frm_TrasDominio.Controls.Add(Me.lst_TrasDominio)
        Me.frm_TrasDominio.Controls.Add(Me.txt_TransDominio)
        Me.frm_TrasDominio.Location = New System.Drawing.Point(508, 168)
        Me.frm_TrasDominio.Size = New System.Drawing.Size(468, 96)
        Me.frm_TrasDominio.BackColor = System.Drawing.Color.Transparent
        Me.frm_TrasDominio.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_TrasDominio.Name = "frm_TrasDominio"
        Me.frm_TrasDominio.TabIndex = 4
        Me.frm_TrasDominio.Text = "9. TRASLADO DE DOMINIO"
        Me.frm_TrasDominio.TabStop = False
        '
        'lst_TrasDominio
        '
        Me.lst_TrasDominio.Location = New System.Drawing.Point(8, 18)
        Me.lst_TrasDominio.Size = New System.Drawing.Size(400, 72)
        Me.lst_TrasDominio.Name = "lst_TrasDominio"
        Me.lst_TrasDominio.TabIndex = 0
        '
        'txt_TransDominio
        '
        Me.txt_TransDominio.Location = New System.Drawing.Point(416, 18)
        Me.txt_TransDominio.Size = New System.Drawing.Size(44, 22)
        Me.txt_TransDominio.Name = "txt_TransDominio"
        Me.txt_TransDominio.TabIndex = 1
        Me.txt_TransDominio.ReadOnly = True
        '
        'frm_Escritura
        '
        Me.frm_Escritura.Controls.Add(Me.rbt_EscrSi)
        Me.frm_Escritura.Controls.Add(Me.rbt_EscrNo)
        Me.frm_Escritura.Controls.Add(Me.txt_Escritura)
        Me.frm_Escritura.Controls.Add(Me.frmEscSi)
        Me.frm_Escritura.Controls.Add(Me.frmEscNo)
        Me.frm_Escritura.Location = New System.Drawing.Point(508, 268)
        Me.frm_Escritura.Size = New System.Drawing.Size(468, 208)
        Me.frm_Escritura.BackColor = System.Drawing.Color.Transparent
        Me.frm_Escritura.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Escritura.Name = "frm_Escritura"
        Me.frm_Escritura.TabIndex = 5
        Me.frm_Escritura.Text = "10. ESCRITURA"
        Me.frm_Escritura.TabStop = False
        '
        'rbt_EscrSi
        '
        Me.rbt_EscrSi.Location = New System.Drawing.Point(8, 18)
        Me.rbt_EscrSi.Size = New System.Drawing.Size(80, 22)
        Me.rbt_EscrSi.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_EscrSi.BackColor = System.Drawing.Color.Transparent
        Me.rbt_EscrSi.Name = "rbt_EscrSi"
        Me.rbt_EscrSi.TabIndex = 0
        Me.rbt_EscrSi.Text = "SI"
        '
        'rbt_EscrNo
        '
        Me.rbt_EscrNo.Location = New System.Drawing.Point(96, 18)
        Me.rbt_EscrNo.Size = New System.Drawing.Size(80, 22)
        Me.rbt_EscrNo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_EscrNo.BackColor = System.Drawing.Color.Transparent
        Me.rbt_EscrNo.Name = "rbt_EscrNo"
        Me.rbt_EscrNo.TabIndex = 1
        Me.rbt_EscrNo.Text = "NO"
        '
        'txt_Escritura
        '
        Me.txt_Escritura.Location = New System.Drawing.Point(400, 18)
        Me.txt_Escritura.Size = New System.Drawing.Size(44, 22)
        Me.txt_Escritura.Name = "txt_Escritura"
        Me.txt_Escritura.TabIndex = 2
        Me.txt_Escritura.ReadOnly = True
        '
        'frmEscSi
        '
        Me.frmEscSi.Controls.Add(Me.Label17)
        Me.frmEscSi.Controls.Add(Me.txt_Notaria)
        Me.frmEscSi.Controls.Add(Me.Label19)
        Me.frmEscSi.Controls.Add(Me.msk_FechaNotaria)
        Me.frmEscSi.Controls.Add(Me.btn_Mas1)
        Me.frmEscSi.Controls.Add(Me.Label20)
        Me.frmEscSi.Controls.Add(Me.txt_Lugar)
        Me.frmEscSi.Controls.Add(Me.Label22)
        Me.frmEscSi.Controls.Add(Me.txt_RPropiedad)
        Me.frmEscSi.Controls.Add(Me.Label23)
        Me.frmEscSi.Controls.Add(Me.msk_FechaProp)
        Me.frmEscSi.Controls.Add(Me.btn_Mas2)
        Me.frmEscSi.Location = New System.Drawing.Point(8, 44)
        Me.frmEscSi.Size = New System.Drawing.Size(452, 156)
        Me.frmEscSi.BackColor = System.Drawing.Color.Transparent
        Me.frmEscSi.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frmEscSi.Name = "frmEscSi"
        Me.frmEscSi.TabIndex = 3
        Me.frmEscSi.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 16)
        Me.Label17.Size = New System.Drawing.Size(100, 16)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Notaría"
        '
        'txt_Notaria
        '
        Me.txt_Notaria.Location = New System.Drawing.Point(110, 14)
        Me.txt_Notaria.Size = New System.Drawing.Size(120, 22)
        Me.txt_Notaria.Name = "txt_Notaria"
        Me.txt_Notaria.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(240, 16)
        Me.Label19.Size = New System.Drawing.Size(100, 16)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Fecha Inscrip."
        '
        'msk_FechaNotaria
        '
        Me.msk_FechaNotaria.Location = New System.Drawing.Point(340, 14)
        Me.msk_FechaNotaria.Size = New System.Drawing.Size(80, 22)
        Me.msk_FechaNotaria.Name = "msk_FechaNotaria"
        Me.msk_FechaNotaria.TabIndex = 1
        Me.msk_FechaNotaria.ContainingControl = Me
        '
        'btn_Mas1
        '
        Me.btn_Mas1.Location = New System.Drawing.Point(422, 14)
        Me.btn_Mas1.Size = New System.Drawing.Size(24, 22)
        Me.btn_Mas1.Name = "btn_Mas1"
        Me.btn_Mas1.TabIndex = 2
        Me.btn_Mas1.Text = "+"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 46)
        Me.Label20.Size = New System.Drawing.Size(100, 16)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Lugar"
        '
        'txt_Lugar
        '
        Me.txt_Lugar.Location = New System.Drawing.Point(110, 44)
        Me.txt_Lugar.Size = New System.Drawing.Size(336, 22)
        Me.txt_Lugar.Name = "txt_Lugar"
        Me.txt_Lugar.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 76)
        Me.Label22.Size = New System.Drawing.Size(100, 16)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Reg. Propiedad"
        '
        'txt_RPropiedad
        '
        Me.txt_RPropiedad.Location = New System.Drawing.Point(110, 74)
        Me.txt_RPropiedad.Size = New System.Drawing.Size(120, 22)
        Me.txt_RPropiedad.Name = "txt_RPropiedad"
        Me.txt_RPropiedad.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(240, 76)
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Fecha Registro"
        '
        'msk_FechaProp
        '
        Me.msk_FechaProp.Location = New System.Drawing.Point(340, 74)
        Me.msk_FechaProp.Size = New System.Drawing.Size(80, 22)
        Me.msk_FechaProp.Name = "msk_FechaProp"
        Me.msk_FechaProp.TabIndex = 5
        Me.msk_FechaProp.ContainingControl = Me
        '
        'btn_Mas2
        '
        Me.btn_Mas2.Location = New System.Drawing.Point(422, 74)
        Me.btn_Mas2.Size = New System.Drawing.Size(24, 22)
        Me.btn_Mas2.Name = "btn_Mas2"
        Me.btn_Mas2.TabIndex = 6
        Me.btn_Mas2.Text = "+"
        '
        'frmEscNo
        '
        Me.frmEscNo.Controls.Add(Me.lst_EscrNO)
        Me.frmEscNo.Controls.Add(Me.txt_EscrituraNo)
        Me.frmEscNo.Location = New System.Drawing.Point(8, 44)
        Me.frmEscNo.Size = New System.Drawing.Size(452, 156)
        Me.frmEscNo.BackColor = System.Drawing.Color.Transparent
        Me.frmEscNo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frmEscNo.Name = "frmEscNo"
        Me.frmEscNo.TabIndex = 4
        Me.frmEscNo.TabStop = False
        '
        'lst_EscrNO
        '
        Me.lst_EscrNO.Location = New System.Drawing.Point(8, 16)
        Me.lst_EscrNO.Size = New System.Drawing.Size(380, 132)
        Me.lst_EscrNO.Name = "lst_EscrNO"
        Me.lst_EscrNO.TabIndex = 0
        '
        'txt_EscrituraNo
        '
        Me.txt_EscrituraNo.Location = New System.Drawing.Point(396, 16)
        Me.txt_EscrituraNo.Size = New System.Drawing.Size(48, 22)
        Me.txt_EscrituraNo.Name = "txt_EscrituraNo"
        Me.txt_EscrituraNo.TabIndex = 1
        Me.txt_EscrituraNo.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(508, 476)
        Me.GroupBox1.Size = New System.Drawing.Size(468, 4)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(40, 476)
        Me.GroupBox2.Size = New System.Drawing.Size(460, 4)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'cal_Escritura
        '
        Me.cal_Escritura.Location = New System.Drawing.Point(700, 200)
        Me.cal_Escritura.Size = New System.Drawing.Size(180, 160)
        Me.cal_Escritura.Name = "cal_Escritura"
        Me.cal_Escritura.TabIndex = 8
        Me.cal_Escritura.Visible = False
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox9)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox10)
        Me.GradientPanelXP1.Controls.Add(Me.frm_TerrenoRural)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox6)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox13)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PictureBox4)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Size = New System.Drawing.Size(32, 232)
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox4.Size = New System.Drawing.Size(20, 210)
        Me.PictureBox4.Name = "PictureBox4"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.PictureBox5)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 244)
        Me.GroupBox10.Size = New System.Drawing.Size(32, 232)
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox5.Size = New System.Drawing.Size(20, 210)
        Me.PictureBox5.Name = "PictureBox5"
        '
        'frm_TerrenoRural
        '
        Me.frm_TerrenoRural.Controls.Add(Me.GroupBox24)
        Me.frm_TerrenoRural.Controls.Add(Me.dtg_RTerreno)
        Me.frm_TerrenoRural.Controls.Add(Me.Label41)
        Me.frm_TerrenoRural.Controls.Add(Me.txt_RTotalSup)
        Me.frm_TerrenoRural.Location = New System.Drawing.Point(44, 4)
        Me.frm_TerrenoRural.Size = New System.Drawing.Size(500, 232)
        Me.frm_TerrenoRural.BackColor = System.Drawing.Color.Transparent
        Me.frm_TerrenoRural.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_TerrenoRural.Name = "frm_TerrenoRural"
        Me.frm_TerrenoRural.TabIndex = 2
        Me.frm_TerrenoRural.Text = "11. TERRENO RURAL"
        Me.frm_TerrenoRural.TabStop = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label24)
        Me.GroupBox24.Controls.Add(Me.cmb_ZonaHomo)
        Me.GroupBox24.Controls.Add(Me.Label25)
        Me.GroupBox24.Controls.Add(Me.cmb_CSuelo)
        Me.GroupBox24.Controls.Add(Me.Label26)
        Me.GroupBox24.Controls.Add(Me.txt_RSuperficie)
        Me.GroupBox24.Controls.Add(Me.Label29)
        Me.GroupBox24.Controls.Add(Me.cmb_RUsoSuelo)
        Me.GroupBox24.Controls.Add(Me.btn_AgrTerreno)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox24.Size = New System.Drawing.Size(484, 76)
        Me.GroupBox24.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox24.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(4, 8)
        Me.Label24.Size = New System.Drawing.Size(110, 16)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Sector Homogéneo"
        '
        'cmb_ZonaHomo
        '
        Me.cmb_ZonaHomo.Location = New System.Drawing.Point(4, 26)
        Me.cmb_ZonaHomo.Size = New System.Drawing.Size(110, 21)
        Me.cmb_ZonaHomo.Name = "cmb_ZonaHomo"
        Me.cmb_ZonaHomo.TabIndex = 0
        Me.cmb_ZonaHomo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(120, 8)
        Me.Label25.Size = New System.Drawing.Size(110, 16)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Clase de Tierra"
        '
        'cmb_CSuelo
        '
        Me.cmb_CSuelo.Location = New System.Drawing.Point(120, 26)
        Me.cmb_CSuelo.Size = New System.Drawing.Size(110, 21)
        Me.cmb_CSuelo.Name = "cmb_CSuelo"
        Me.cmb_CSuelo.TabIndex = 1
        Me.cmb_CSuelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(236, 8)
        Me.Label26.Size = New System.Drawing.Size(70, 16)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Sup. (Ha)"
        '
        'txt_RSuperficie
        '
        Me.txt_RSuperficie.Location = New System.Drawing.Point(236, 26)
        Me.txt_RSuperficie.Size = New System.Drawing.Size(70, 22)
        Me.txt_RSuperficie.Name = "txt_RSuperficie"
        Me.txt_RSuperficie.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(312, 8)
        Me.Label29.Size = New System.Drawing.Size(110, 16)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Uso del Suelo"
        '
        'cmb_RUsoSuelo
        '
        Me.cmb_RUsoSuelo.Location = New System.Drawing.Point(312, 26)
        Me.cmb_RUsoSuelo.Size = New System.Drawing.Size(120, 21)
        Me.cmb_RUsoSuelo.Name = "cmb_RUsoSuelo"
        Me.cmb_RUsoSuelo.TabIndex = 3
        Me.cmb_RUsoSuelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn_AgrTerreno
        '
        Me.btn_AgrTerreno.Location = New System.Drawing.Point(436, 24)
        Me.btn_AgrTerreno.Size = New System.Drawing.Size(44, 24)
        Me.btn_AgrTerreno.Name = "btn_AgrTerreno"
        Me.btn_AgrTerreno.TabIndex = 4
        Me.btn_AgrTerreno.Text = "+"
        '
        'dtg_RTerreno
        '
        Me.dtg_RTerreno.Location = New System.Drawing.Point(8, 94)
        Me.dtg_RTerreno.Size = New System.Drawing.Size(484, 110)
        Me.dtg_RTerreno.Name = "dtg_RTerreno"
        Me.dtg_RTerreno.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(260, 208)
        Me.Label41.Size = New System.Drawing.Size(120, 16)
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Superficie Total"
        '
        'txt_RTotalSup
        '
        Me.txt_RTotalSup.Location = New System.Drawing.Point(384, 206)
        Me.txt_RTotalSup.Size = New System.Drawing.Size(100, 22)
        Me.txt_RTotalSup.Name = "txt_RTotalSup"
        Me.txt_RTotalSup.TabIndex = 2
        Me.txt_RTotalSup.ReadOnly = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.GroupBox4)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.frmErosión)
        Me.GroupBox6.Controls.Add(Me.frmDrenaje)
        Me.GroupBox6.Location = New System.Drawing.Point(548, 4)
        Me.GroupBox6.Size = New System.Drawing.Size(428, 232)
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.Text = "12. DESCRIPCIÓN DEL TERRENO"
        Me.GroupBox6.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_RTopografia)
        Me.GroupBox3.Controls.Add(Me.lst_RTopografía)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 14)
        Me.GroupBox3.Size = New System.Drawing.Size(140, 104)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "Topografía"
        Me.GroupBox3.TabStop = False
        '
        'txt_RTopografia
        '
        Me.txt_RTopografia.Location = New System.Drawing.Point(4, 14)
        Me.txt_RTopografia.Size = New System.Drawing.Size(132, 22)
        Me.txt_RTopografia.Name = "txt_RTopografia"
        Me.txt_RTopografia.TabIndex = 0
        Me.txt_RTopografia.ReadOnly = True
        '
        'lst_RTopografía
        '
        Me.lst_RTopografía.Location = New System.Drawing.Point(4, 36)
        Me.lst_RTopografía.Size = New System.Drawing.Size(132, 64)
        Me.lst_RTopografía.Name = "lst_RTopografía"
        Me.lst_RTopografía.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_RTipoRiesgos)
        Me.GroupBox4.Controls.Add(Me.lst_RTipoRiesgos)
        Me.GroupBox4.Location = New System.Drawing.Point(146, 14)
        Me.GroupBox4.Size = New System.Drawing.Size(140, 104)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.Text = "Tipo de Riesgos"
        Me.GroupBox4.TabStop = False
        '
        'txt_RTipoRiesgos
        '
        Me.txt_RTipoRiesgos.Location = New System.Drawing.Point(4, 14)
        Me.txt_RTipoRiesgos.Size = New System.Drawing.Size(132, 22)
        Me.txt_RTipoRiesgos.Name = "txt_RTipoRiesgos"
        Me.txt_RTipoRiesgos.TabIndex = 0
        Me.txt_RTipoRiesgos.ReadOnly = True
        '
        'lst_RTipoRiesgos
        '
        Me.lst_RTipoRiesgos.Location = New System.Drawing.Point(4, 36)
        Me.lst_RTipoRiesgos.Size = New System.Drawing.Size(132, 64)
        Me.lst_RTipoRiesgos.Name = "lst_RTipoRiesgos"
        Me.lst_RTipoRiesgos.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt_RFormaPredio)
        Me.GroupBox5.Controls.Add(Me.lst_RFormaPredio)
        Me.GroupBox5.Location = New System.Drawing.Point(288, 14)
        Me.GroupBox5.Size = New System.Drawing.Size(136, 104)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.Text = "Forma"
        Me.GroupBox5.TabStop = False
        '
        'txt_RFormaPredio
        '
        Me.txt_RFormaPredio.Location = New System.Drawing.Point(4, 14)
        Me.txt_RFormaPredio.Size = New System.Drawing.Size(128, 22)
        Me.txt_RFormaPredio.Name = "txt_RFormaPredio"
        Me.txt_RFormaPredio.TabIndex = 0
        Me.txt_RFormaPredio.ReadOnly = True
        '
        'lst_RFormaPredio
        '
        Me.lst_RFormaPredio.Location = New System.Drawing.Point(4, 36)
        Me.lst_RFormaPredio.Size = New System.Drawing.Size(128, 64)
        Me.lst_RFormaPredio.Name = "lst_RFormaPredio"
        Me.lst_RFormaPredio.TabIndex = 1
        '
        'frmErosión
        '
        Me.frmErosión.Controls.Add(Me.txt_RErosion)
        Me.frmErosión.Controls.Add(Me.lst_RErosion)
        Me.frmErosión.Location = New System.Drawing.Point(4, 120)
        Me.frmErosión.Size = New System.Drawing.Size(140, 104)
        Me.frmErosión.BackColor = System.Drawing.Color.Transparent
        Me.frmErosión.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frmErosión.Name = "frmErosión"
        Me.frmErosión.TabIndex = 3
        Me.frmErosión.Text = "Erosión"
        Me.frmErosión.TabStop = False
        '
        'txt_RErosion
        '
        Me.txt_RErosion.Location = New System.Drawing.Point(4, 14)
        Me.txt_RErosion.Size = New System.Drawing.Size(132, 22)
        Me.txt_RErosion.Name = "txt_RErosion"
        Me.txt_RErosion.TabIndex = 0
        Me.txt_RErosion.ReadOnly = True
        '
        'lst_RErosion
        '
        Me.lst_RErosion.Location = New System.Drawing.Point(4, 36)
        Me.lst_RErosion.Size = New System.Drawing.Size(132, 64)
        Me.lst_RErosion.Name = "lst_RErosion"
        Me.lst_RErosion.TabIndex = 1
        '
        'frmDrenaje
        '
        Me.frmDrenaje.Controls.Add(Me.txt_RDrenaje)
        Me.frmDrenaje.Controls.Add(Me.lst_RDrenaje)
        Me.frmDrenaje.Location = New System.Drawing.Point(146, 120)
        Me.frmDrenaje.Size = New System.Drawing.Size(140, 104)
        Me.frmDrenaje.BackColor = System.Drawing.Color.Transparent
        Me.frmDrenaje.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frmDrenaje.Name = "frmDrenaje"
        Me.frmDrenaje.TabIndex = 4
        Me.frmDrenaje.Text = "Drenaje"
        Me.frmDrenaje.TabStop = False
        '
        'txt_RDrenaje
        '
        Me.txt_RDrenaje.Location = New System.Drawing.Point(4, 14)
        Me.txt_RDrenaje.Size = New System.Drawing.Size(132, 22)
        Me.txt_RDrenaje.Name = "txt_RDrenaje"
        Me.txt_RDrenaje.TabIndex = 0
        Me.txt_RDrenaje.ReadOnly = True
        '
        'lst_RDrenaje
        '
        Me.lst_RDrenaje.Location = New System.Drawing.Point(4, 36)
        Me.lst_RDrenaje.Size = New System.Drawing.Size(132, 64)
        Me.lst_RDrenaje.Name = "lst_RDrenaje"
        Me.lst_RDrenaje.TabIndex = 1
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.frm_Poblaciones)
        Me.GroupBox13.Controls.Add(Me.GroupBox7)
        Me.GroupBox13.Controls.Add(Me.GroupBox8)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.ckl_ServBasicos)
        Me.GroupBox13.Location = New System.Drawing.Point(44, 240)
        Me.GroupBox13.Size = New System.Drawing.Size(932, 236)
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.Text = "13. INFRAESTRUCTURA Y SERVICIOS"
        Me.GroupBox13.TabStop = False
        '
        'frm_Poblaciones
        '
        Me.frm_Poblaciones.Controls.Add(Me.txt_RPoblaciones)
        Me.frm_Poblaciones.Controls.Add(Me.lst_RPoblaciones)
        Me.frm_Poblaciones.Location = New System.Drawing.Point(8, 16)
        Me.frm_Poblaciones.Size = New System.Drawing.Size(220, 150)
        Me.frm_Poblaciones.BackColor = System.Drawing.Color.Transparent
        Me.frm_Poblaciones.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Poblaciones.Name = "frm_Poblaciones"
        Me.frm_Poblaciones.TabIndex = 0
        Me.frm_Poblaciones.Text = "Poblaciones Cercanas"
        Me.frm_Poblaciones.TabStop = False
        '
        'txt_RPoblaciones
        '
        Me.txt_RPoblaciones.Location = New System.Drawing.Point(4, 14)
        Me.txt_RPoblaciones.Size = New System.Drawing.Size(212, 22)
        Me.txt_RPoblaciones.Name = "txt_RPoblaciones"
        Me.txt_RPoblaciones.TabIndex = 0
        Me.txt_RPoblaciones.ReadOnly = True
        '
        'lst_RPoblaciones
        '
        Me.lst_RPoblaciones.Location = New System.Drawing.Point(4, 36)
        Me.lst_RPoblaciones.Size = New System.Drawing.Size(212, 108)
        Me.lst_RPoblaciones.Name = "lst_RPoblaciones"
        Me.lst_RPoblaciones.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txt_RVias)
        Me.GroupBox7.Controls.Add(Me.lst_RVias)
        Me.GroupBox7.Location = New System.Drawing.Point(236, 16)
        Me.GroupBox7.Size = New System.Drawing.Size(220, 150)
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.Text = "Vías de Comunicación"
        Me.GroupBox7.TabStop = False
        '
        'txt_RVias
        '
        Me.txt_RVias.Location = New System.Drawing.Point(4, 14)
        Me.txt_RVias.Size = New System.Drawing.Size(212, 22)
        Me.txt_RVias.Name = "txt_RVias"
        Me.txt_RVias.TabIndex = 0
        Me.txt_RVias.ReadOnly = True
        '
        'lst_RVias
        '
        Me.lst_RVias.Location = New System.Drawing.Point(4, 36)
        Me.lst_RVias.Size = New System.Drawing.Size(212, 108)
        Me.lst_RVias.Name = "lst_RVias"
        Me.lst_RVias.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txt_RRiego)
        Me.GroupBox8.Controls.Add(Me.lst_RRiego)
        Me.GroupBox8.Location = New System.Drawing.Point(464, 16)
        Me.GroupBox8.Size = New System.Drawing.Size(220, 150)
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Riego"
        Me.GroupBox8.TabStop = False
        '
        'txt_RRiego
        '
        Me.txt_RRiego.Location = New System.Drawing.Point(4, 14)
        Me.txt_RRiego.Size = New System.Drawing.Size(212, 22)
        Me.txt_RRiego.Name = "txt_RRiego"
        Me.txt_RRiego.TabIndex = 0
        Me.txt_RRiego.ReadOnly = True
        '
        'lst_RRiego
        '
        Me.lst_RRiego.Location = New System.Drawing.Point(4, 36)
        Me.lst_RRiego.Size = New System.Drawing.Size(212, 108)
        Me.lst_RRiego.Name = "lst_RRiego"
        Me.lst_RRiego.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(692, 16)
        Me.Label43.Size = New System.Drawing.Size(200, 16)
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Servicios Básicos"
        '
        'ckl_ServBasicos
        '
        Me.ckl_ServBasicos.Location = New System.Drawing.Point(692, 36)
        Me.ckl_ServBasicos.Size = New System.Drawing.Size(232, 130)
        Me.ckl_ServBasicos.Name = "ckl_ServBasicos"
        Me.ckl_ServBasicos.TabIndex = 3
        '
        'GradientPanelXP8
        '
        Me.GradientPanelXP8.Controls.Add(Me.GroupBox17)
        Me.GradientPanelXP8.Controls.Add(Me.GroupBox21)
        Me.GradientPanelXP8.Controls.Add(Me.GroupBox22)
        Me.GradientPanelXP8.Controls.Add(Me.GroupBox20)
        Me.GradientPanelXP8.Controls.Add(Me.GroupBox23)
        Me.GradientPanelXP8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP8.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP8.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP8.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP8.Name = "GradientPanelXP8"
        Me.GradientPanelXP8.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.PictureBox6)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox17.Size = New System.Drawing.Size(32, 464)
        Me.GroupBox17.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox17.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox6.Size = New System.Drawing.Size(20, 440)
        Me.PictureBox6.Name = "PictureBox6"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label51)
        Me.GroupBox21.Controls.Add(Me.txt_MCGrupo)
        Me.GroupBox21.Controls.Add(Me.Label28)
        Me.GroupBox21.Controls.Add(Me.txt_MCClasificacion)
        Me.GroupBox21.Controls.Add(Me.Label47)
        Me.GroupBox21.Controls.Add(Me.txt_MCDenominacion)
        Me.GroupBox21.Controls.Add(Me.cmb_MCDenominacion)
        Me.GroupBox21.Controls.Add(Me.Label49)
        Me.GroupBox21.Controls.Add(Me.txt_MCSuperficie)
        Me.GroupBox21.Controls.Add(Me.lbl_MCPlantasHA)
        Me.GroupBox21.Controls.Add(Me.txt_MCPlantasHa)
        Me.GroupBox21.Controls.Add(Me.lbl_MCEdad)
        Me.GroupBox21.Controls.Add(Me.txt_MCEdad)
        Me.GroupBox21.Controls.Add(Me.lbl_MCConservacion)
        Me.GroupBox21.Controls.Add(Me.txt_MCConservacion)
        Me.GroupBox21.Controls.Add(Me.lst_MCConservacion)
        Me.GroupBox21.Controls.Add(Me.btn_MCAgregar)
        Me.GroupBox21.Location = New System.Drawing.Point(44, 4)
        Me.GroupBox21.Size = New System.Drawing.Size(932, 92)
        Me.GroupBox21.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox21.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabIndex = 1
        Me.GroupBox21.Text = "14. CULTIVOS PERMANENTES Y FORESTALES"
        Me.GroupBox21.TabStop = False
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(4, 14)
        Me.Label51.Size = New System.Drawing.Size(90, 16)
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Grupo"
        '
        'txt_MCGrupo
        '
        Me.txt_MCGrupo.Location = New System.Drawing.Point(4, 32)
        Me.txt_MCGrupo.Size = New System.Drawing.Size(90, 22)
        Me.txt_MCGrupo.Name = "txt_MCGrupo"
        Me.txt_MCGrupo.TabIndex = 0
        Me.txt_MCGrupo.ReadOnly = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(98, 14)
        Me.Label28.Size = New System.Drawing.Size(110, 16)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Clasificación"
        '
        'txt_MCClasificacion
        '
        Me.txt_MCClasificacion.Location = New System.Drawing.Point(98, 32)
        Me.txt_MCClasificacion.Size = New System.Drawing.Size(110, 22)
        Me.txt_MCClasificacion.Name = "txt_MCClasificacion"
        Me.txt_MCClasificacion.TabIndex = 1
        Me.txt_MCClasificacion.ReadOnly = True
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(212, 14)
        Me.Label47.Size = New System.Drawing.Size(170, 16)
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Denominación"
        '
        'txt_MCDenominacion
        '
        Me.txt_MCDenominacion.Location = New System.Drawing.Point(212, 32)
        Me.txt_MCDenominacion.Size = New System.Drawing.Size(170, 22)
        Me.txt_MCDenominacion.Name = "txt_MCDenominacion"
        Me.txt_MCDenominacion.TabIndex = 2
        '
        'cmb_MCDenominacion
        '
        Me.cmb_MCDenominacion.Location = New System.Drawing.Point(212, 56)
        Me.cmb_MCDenominacion.Size = New System.Drawing.Size(170, 21)
        Me.cmb_MCDenominacion.Name = "cmb_MCDenominacion"
        Me.cmb_MCDenominacion.TabIndex = 3
        Me.cmb_MCDenominacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(386, 14)
        Me.Label49.Size = New System.Drawing.Size(70, 16)
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Sup. (Ha)"
        '
        'txt_MCSuperficie
        '
        Me.txt_MCSuperficie.Location = New System.Drawing.Point(386, 32)
        Me.txt_MCSuperficie.Size = New System.Drawing.Size(70, 22)
        Me.txt_MCSuperficie.Name = "txt_MCSuperficie"
        Me.txt_MCSuperficie.TabIndex = 4
        '
        'lbl_MCPlantasHA
        '
        Me.lbl_MCPlantasHA.Location = New System.Drawing.Point(460, 14)
        Me.lbl_MCPlantasHA.Size = New System.Drawing.Size(80, 16)
        Me.lbl_MCPlantasHA.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_MCPlantasHA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MCPlantasHA.Name = "lbl_MCPlantasHA"
        Me.lbl_MCPlantasHA.Text = "Plantas/Ha"
        '
        'txt_MCPlantasHa
        '
        Me.txt_MCPlantasHa.Location = New System.Drawing.Point(460, 32)
        Me.txt_MCPlantasHa.Size = New System.Drawing.Size(80, 22)
        Me.txt_MCPlantasHa.Name = "txt_MCPlantasHa"
        Me.txt_MCPlantasHa.TabIndex = 5
        '
        'lbl_MCEdad
        '
        Me.lbl_MCEdad.Location = New System.Drawing.Point(544, 14)
        Me.lbl_MCEdad.Size = New System.Drawing.Size(50, 16)
        Me.lbl_MCEdad.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_MCEdad.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MCEdad.Name = "lbl_MCEdad"
        Me.lbl_MCEdad.Text = "Edad"
        '
        'txt_MCEdad
        '
        Me.txt_MCEdad.Location = New System.Drawing.Point(544, 32)
        Me.txt_MCEdad.Size = New System.Drawing.Size(50, 22)
        Me.txt_MCEdad.Name = "txt_MCEdad"
        Me.txt_MCEdad.TabIndex = 6
        '
        'lbl_MCConservacion
        '
        Me.lbl_MCConservacion.Location = New System.Drawing.Point(598, 14)
        Me.lbl_MCConservacion.Size = New System.Drawing.Size(120, 16)
        Me.lbl_MCConservacion.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_MCConservacion.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MCConservacion.Name = "lbl_MCConservacion"
        Me.lbl_MCConservacion.Text = "Conservación"
        '
        'txt_MCConservacion
        '
        Me.txt_MCConservacion.Location = New System.Drawing.Point(598, 32)
        Me.txt_MCConservacion.Size = New System.Drawing.Size(120, 22)
        Me.txt_MCConservacion.Name = "txt_MCConservacion"
        Me.txt_MCConservacion.TabIndex = 7
        Me.txt_MCConservacion.ReadOnly = True
        '
        'lst_MCConservacion
        '
        Me.lst_MCConservacion.Location = New System.Drawing.Point(722, 14)
        Me.lst_MCConservacion.Size = New System.Drawing.Size(150, 64)
        Me.lst_MCConservacion.Name = "lst_MCConservacion"
        Me.lst_MCConservacion.TabIndex = 8
        Me.lst_MCConservacion.Items.AddRange(New Object() {"Crecimiento", "Decrecimiento", "Produccion"})
        '
        'btn_MCAgregar
        '
        Me.btn_MCAgregar.Location = New System.Drawing.Point(878, 30)
        Me.btn_MCAgregar.Size = New System.Drawing.Size(48, 24)
        Me.btn_MCAgregar.Name = "btn_MCAgregar"
        Me.btn_MCAgregar.TabIndex = 9
        Me.btn_MCAgregar.Text = "+"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.dtg_Cultivos)
        Me.GroupBox22.Controls.Add(Me.Label53)
        Me.GroupBox22.Controls.Add(Me.txt_MCTotalSup)
        Me.GroupBox22.Location = New System.Drawing.Point(44, 98)
        Me.GroupBox22.Size = New System.Drawing.Size(932, 140)
        Me.GroupBox22.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox22.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        '
        'dtg_Cultivos
        '
        Me.dtg_Cultivos.Location = New System.Drawing.Point(8, 10)
        Me.dtg_Cultivos.Size = New System.Drawing.Size(916, 100)
        Me.dtg_Cultivos.Name = "dtg_Cultivos"
        Me.dtg_Cultivos.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(660, 114)
        Me.Label53.Size = New System.Drawing.Size(140, 16)
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Superficie Total"
        '
        'txt_MCTotalSup
        '
        Me.txt_MCTotalSup.Location = New System.Drawing.Point(804, 112)
        Me.txt_MCTotalSup.Size = New System.Drawing.Size(120, 22)
        Me.txt_MCTotalSup.Name = "txt_MCTotalSup"
        Me.txt_MCTotalSup.TabIndex = 1
        Me.txt_MCTotalSup.ReadOnly = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label55)
        Me.GroupBox20.Controls.Add(Me.txt_OIConcepto)
        Me.GroupBox20.Controls.Add(Me.cmb_OIConcepto)
        Me.GroupBox20.Controls.Add(Me.Label50)
        Me.GroupBox20.Controls.Add(Me.txt_OIMateriales)
        Me.GroupBox20.Controls.Add(Me.cmb_OIMateriales)
        Me.GroupBox20.Controls.Add(Me.Label54)
        Me.GroupBox20.Controls.Add(Me.txt_OICantidad)
        Me.GroupBox20.Controls.Add(Me.lbl_OIUnidad)
        Me.GroupBox20.Controls.Add(Me.Label1)
        Me.GroupBox20.Controls.Add(Me.txt_OIConservacion)
        Me.GroupBox20.Controls.Add(Me.lst_OIConservacion)
        Me.GroupBox20.Controls.Add(Me.btn_OIAgregar)
        Me.GroupBox20.Location = New System.Drawing.Point(44, 240)
        Me.GroupBox20.Size = New System.Drawing.Size(932, 92)
        Me.GroupBox20.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox20.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.Text = "15. OBRAS INTERNAS"
        Me.GroupBox20.TabStop = False
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(4, 14)
        Me.Label55.Size = New System.Drawing.Size(150, 16)
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Concepto"
        '
        'txt_OIConcepto
        '
        Me.txt_OIConcepto.Location = New System.Drawing.Point(4, 32)
        Me.txt_OIConcepto.Size = New System.Drawing.Size(150, 22)
        Me.txt_OIConcepto.Name = "txt_OIConcepto"
        Me.txt_OIConcepto.TabIndex = 0
        Me.txt_OIConcepto.ReadOnly = True
        '
        'cmb_OIConcepto
        '
        Me.cmb_OIConcepto.Location = New System.Drawing.Point(4, 56)
        Me.cmb_OIConcepto.Size = New System.Drawing.Size(150, 21)
        Me.cmb_OIConcepto.Name = "cmb_OIConcepto"
        Me.cmb_OIConcepto.TabIndex = 1
        Me.cmb_OIConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(160, 14)
        Me.Label50.Size = New System.Drawing.Size(150, 16)
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Materiales"
        '
        'txt_OIMateriales
        '
        Me.txt_OIMateriales.Location = New System.Drawing.Point(160, 32)
        Me.txt_OIMateriales.Size = New System.Drawing.Size(150, 22)
        Me.txt_OIMateriales.Name = "txt_OIMateriales"
        Me.txt_OIMateriales.TabIndex = 2
        Me.txt_OIMateriales.ReadOnly = True
        '
        'cmb_OIMateriales
        '
        Me.cmb_OIMateriales.Location = New System.Drawing.Point(160, 56)
        Me.cmb_OIMateriales.Size = New System.Drawing.Size(150, 21)
        Me.cmb_OIMateriales.Name = "cmb_OIMateriales"
        Me.cmb_OIMateriales.TabIndex = 3
        Me.cmb_OIMateriales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(316, 14)
        Me.Label54.Size = New System.Drawing.Size(70, 16)
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Cantidad"
        '
        'txt_OICantidad
        '
        Me.txt_OICantidad.Location = New System.Drawing.Point(316, 32)
        Me.txt_OICantidad.Size = New System.Drawing.Size(70, 22)
        Me.txt_OICantidad.Name = "txt_OICantidad"
        Me.txt_OICantidad.TabIndex = 4
        '
        'lbl_OIUnidad
        '
        Me.lbl_OIUnidad.Location = New System.Drawing.Point(390, 34)
        Me.lbl_OIUnidad.Size = New System.Drawing.Size(50, 16)
        Me.lbl_OIUnidad.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_OIUnidad.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OIUnidad.Name = "lbl_OIUnidad"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(444, 14)
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Conservación"
        '
        'txt_OIConservacion
        '
        Me.txt_OIConservacion.Location = New System.Drawing.Point(444, 32)
        Me.txt_OIConservacion.Size = New System.Drawing.Size(120, 22)
        Me.txt_OIConservacion.Name = "txt_OIConservacion"
        Me.txt_OIConservacion.TabIndex = 5
        Me.txt_OIConservacion.ReadOnly = True
        '
        'lst_OIConservacion
        '
        Me.lst_OIConservacion.Location = New System.Drawing.Point(568, 14)
        Me.lst_OIConservacion.Size = New System.Drawing.Size(150, 64)
        Me.lst_OIConservacion.Name = "lst_OIConservacion"
        Me.lst_OIConservacion.TabIndex = 6
        '
        'btn_OIAgregar
        '
        Me.btn_OIAgregar.Location = New System.Drawing.Point(878, 30)
        Me.btn_OIAgregar.Size = New System.Drawing.Size(48, 24)
        Me.btn_OIAgregar.Name = "btn_OIAgregar"
        Me.btn_OIAgregar.TabIndex = 7
        Me.btn_OIAgregar.Text = "+"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.dtg_ObrasInternas)
        Me.GroupBox23.Location = New System.Drawing.Point(44, 334)
        Me.GroupBox23.Size = New System.Drawing.Size(932, 140)
        Me.GroupBox23.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox23.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabIndex = 4
        Me.GroupBox23.TabStop = False
        '
        'dtg_ObrasInternas
        '
        Me.dtg_ObrasInternas.Location = New System.Drawing.Point(8, 10)
        Me.dtg_ObrasInternas.Size = New System.Drawing.Size(916, 124)
        Me.dtg_ObrasInternas.Name = "dtg_ObrasInternas"
        Me.dtg_ObrasInternas.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label75)
        Me.Panel2.Controls.Add(Me.cmb_Edbloques)
        Me.Panel2.Controls.Add(Me.gpb_TipoConst)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Size = New System.Drawing.Size(984, 40)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 0
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 10)
        Me.Label75.Size = New System.Drawing.Size(60, 16)
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Bloque"
        '
        'cmb_Edbloques
        '
        Me.cmb_Edbloques.Location = New System.Drawing.Point(72, 8)
        Me.cmb_Edbloques.Size = New System.Drawing.Size(80, 21)
        Me.cmb_Edbloques.Name = "cmb_Edbloques"
        Me.cmb_Edbloques.TabIndex = 0
        Me.cmb_Edbloques.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'gpb_TipoConst
        '
        Me.gpb_TipoConst.Controls.Add(Me.cmb_RTipoConst)
        Me.gpb_TipoConst.Location = New System.Drawing.Point(168, 0)
        Me.gpb_TipoConst.Size = New System.Drawing.Size(300, 40)
        Me.gpb_TipoConst.BackColor = System.Drawing.Color.Transparent
        Me.gpb_TipoConst.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.gpb_TipoConst.Name = "gpb_TipoConst"
        Me.gpb_TipoConst.TabIndex = 1
        Me.gpb_TipoConst.Text = "Tipo de Construcción"
        Me.gpb_TipoConst.TabStop = False
        '
        'cmb_RTipoConst
        '
        Me.cmb_RTipoConst.Location = New System.Drawing.Point(8, 14)
        Me.cmb_RTipoConst.Size = New System.Drawing.Size(280, 21)
        Me.cmb_RTipoConst.Name = "cmb_RTipoConst"
        Me.cmb_RTipoConst.TabIndex = 0
        Me.cmb_RTipoConst.Items.AddRange(New Object() {"VIVIENDA", "BODEGA", "GALPÓN", "ESTABLO", "OTROS"})
        '
        'GradientPanelXP4
        '
        Me.GradientPanelXP4.Controls.Add(Me.GroupBox25)
        Me.GradientPanelXP4.Controls.Add(Me.TabControl2)
        Me.GradientPanelXP4.Location = New System.Drawing.Point(0, 40)
        Me.GradientPanelXP4.Size = New System.Drawing.Size(984, 444)
        Me.GradientPanelXP4.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP4.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP4.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP4.Name = "GradientPanelXP4"
        Me.GradientPanelXP4.TabIndex = 1
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.PictureBox7)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox25.Size = New System.Drawing.Size(32, 430)
        Me.GroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox25.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox7.Size = New System.Drawing.Size(20, 410)
        Me.PictureBox7.Name = "PictureBox7"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(48, 0)
        Me.TabControl2.Size = New System.Drawing.Size(896, 472)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GradientPanelXP5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Size = New System.Drawing.Size(888, 446)
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Estructura"
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Size = New System.Drawing.Size(888, 446)
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Acabados"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Size = New System.Drawing.Size(888, 446)
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Instalaciones"
        '
        'GradientPanelXP5
        '
        Me.GradientPanelXP5.Controls.Add(Me.GroupBox29)
        Me.GradientPanelXP5.Controls.Add(Me.GroupBox28)
        Me.GradientPanelXP5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP5.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP5.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP5.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP5.Name = "GradientPanelXP5"
        Me.GradientPanelXP5.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label15)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstructura)
        Me.GroupBox29.Controls.Add(Me.Label27)
        Me.GroupBox29.Controls.Add(Me.txt_EAños)
        Me.GroupBox29.Controls.Add(Me.Label37)
        Me.GroupBox29.Controls.Add(Me.Label21)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstConserv)
        Me.GroupBox29.Controls.Add(Me.Label32)
        Me.GroupBox29.Controls.Add(Me.txt_EdReparacion)
        Me.GroupBox29.Controls.Add(Me.Label97)
        Me.GroupBox29.Controls.Add(Me.Label34)
        Me.GroupBox29.Controls.Add(Me.txt_Npisos)
        Me.GroupBox29.Controls.Add(Me.lbl_porc)
        Me.GroupBox29.Controls.Add(Me.txt_porcAReparar)
        Me.GroupBox29.Controls.Add(Me.Label30)
        Me.GroupBox29.Location = New System.Drawing.Point(16, 4)
        Me.GroupBox29.Size = New System.Drawing.Size(856, 84)
        Me.GroupBox29.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox29.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.Text = "1. CONSTRUCCIÓN"
        Me.GroupBox29.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 14)
        Me.Label15.Size = New System.Drawing.Size(124, 16)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Estructura"
        '
        'ckl_EEstructura
        '
        Me.ckl_EEstructura.Location = New System.Drawing.Point(8, 32)
        Me.ckl_EEstructura.Size = New System.Drawing.Size(124, 45)
        Me.ckl_EEstructura.Name = "ckl_EEstructura"
        Me.ckl_EEstructura.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(150, 14)
        Me.Label27.Size = New System.Drawing.Size(90, 16)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Edad"
        '
        'txt_EAños
        '
        Me.txt_EAños.Location = New System.Drawing.Point(210, 40)
        Me.txt_EAños.Size = New System.Drawing.Size(40, 22)
        Me.txt_EAños.Name = "txt_EAños"
        Me.txt_EAños.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(256, 40)
        Me.Label37.Size = New System.Drawing.Size(48, 16)
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Años"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(376, 14)
        Me.Label21.Size = New System.Drawing.Size(140, 16)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Estado Conservación"
        '
        'ckl_EEstConserv
        '
        Me.ckl_EEstConserv.Location = New System.Drawing.Point(376, 32)
        Me.ckl_EEstConserv.Size = New System.Drawing.Size(134, 45)
        Me.ckl_EEstConserv.Name = "ckl_EEstConserv"
        Me.ckl_EEstConserv.TabIndex = 2
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(593, 20)
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Reparación"
        '
        'txt_EdReparacion
        '
        Me.txt_EdReparacion.Location = New System.Drawing.Point(593, 41)
        Me.txt_EdReparacion.Size = New System.Drawing.Size(40, 22)
        Me.txt_EdReparacion.Name = "txt_EdReparacion"
        Me.txt_EdReparacion.TabIndex = 3
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(649, 41)
        Me.Label97.Size = New System.Drawing.Size(48, 16)
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Name = "Label97"
        Me.Label97.Text = "Años"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(700, 14)
        Me.Label34.Size = New System.Drawing.Size(50, 16)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Pisos"
        '
        'txt_Npisos
        '
        Me.txt_Npisos.Location = New System.Drawing.Point(700, 40)
        Me.txt_Npisos.Size = New System.Drawing.Size(40, 22)
        Me.txt_Npisos.Name = "txt_Npisos"
        Me.txt_Npisos.TabIndex = 4
        '
        'lbl_porc
        '
        Me.lbl_porc.Location = New System.Drawing.Point(760, 14)
        Me.lbl_porc.Size = New System.Drawing.Size(80, 16)
        Me.lbl_porc.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_porc.BackColor = System.Drawing.Color.Transparent
        Me.lbl_porc.Name = "lbl_porc"
        Me.lbl_porc.Text = "% Reparar"
        '
        'txt_porcAReparar
        '
        Me.txt_porcAReparar.Location = New System.Drawing.Point(760, 40)
        Me.txt_porcAReparar.Size = New System.Drawing.Size(40, 22)
        Me.txt_porcAReparar.Name = "txt_porcAReparar"
        Me.txt_porcAReparar.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(150, 60)
        Me.Label30.Size = New System.Drawing.Size(200, 16)
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Años de construcción"
        '
        'GroupBox28
        '
        Me.GroupBox28.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox28.Size = New System.Drawing.Size(856, 352)
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabIndex = 1
        Me.GroupBox28.TabStop = False
        '
        'pan_Resumen
        '
        Me.pan_Resumen.Controls.Add(Me.GroupBox12R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox16R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox15R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox18R)
        Me.pan_Resumen.Location = New System.Drawing.Point(0, 416)
        Me.pan_Resumen.Size = New System.Drawing.Size(968, 104)
        Me.pan_Resumen.BackColor = System.Drawing.Color.Transparent
        Me.pan_Resumen.Name = "pan_Resumen"
        Me.pan_Resumen.TabIndex = 0
        '
        'GroupBox12R
        '
        Me.GroupBox12R.Controls.Add(Me.chk_Dimensiones)
        Me.GroupBox12R.Controls.Add(Me.Label39)
        Me.GroupBox12R.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox12R.Size = New System.Drawing.Size(176, 88)
        Me.GroupBox12R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox12R.Name = "GroupBox12R"
        Me.GroupBox12R.TabIndex = 0
        Me.GroupBox12R.TabStop = False
        '
        'chk_Dimensiones
        '
        Me.chk_Dimensiones.Location = New System.Drawing.Point(16, 8)
        Me.chk_Dimensiones.Size = New System.Drawing.Size(136, 52)
        Me.chk_Dimensiones.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_Dimensiones.BackColor = System.Drawing.Color.Transparent
        Me.chk_Dimensiones.Name = "chk_Dimensiones"
        Me.chk_Dimensiones.TabIndex = 0
        Me.chk_Dimensiones.Text = "Dimensiones del terreno tomadas de planos"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 64)
        Me.Label39.Size = New System.Drawing.Size(160, 24)
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Este dato es relacionado con el dato de superficie"
        '
        'GroupBox16R
        '
        Me.GroupBox16R.Controls.Add(Me.chk_Desconoce)
        Me.GroupBox16R.Controls.Add(Me.chk_OtraFuente)
        Me.GroupBox16R.Location = New System.Drawing.Point(200, 8)
        Me.GroupBox16R.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox16R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox16R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox16R.Name = "GroupBox16R"
        Me.GroupBox16R.TabIndex = 1
        Me.GroupBox16R.TabStop = False
        '
        'chk_Desconoce
        '
        Me.chk_Desconoce.Location = New System.Drawing.Point(16, 16)
        Me.chk_Desconoce.Size = New System.Drawing.Size(144, 32)
        Me.chk_Desconoce.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_Desconoce.BackColor = System.Drawing.Color.Transparent
        Me.chk_Desconoce.Name = "chk_Desconoce"
        Me.chk_Desconoce.TabIndex = 0
        Me.chk_Desconoce.Text = "Se desconoce el propietario"
        '
        'chk_OtraFuente
        '
        Me.chk_OtraFuente.Location = New System.Drawing.Point(16, 48)
        Me.chk_OtraFuente.Size = New System.Drawing.Size(144, 32)
        Me.chk_OtraFuente.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_OtraFuente.BackColor = System.Drawing.Color.Transparent
        Me.chk_OtraFuente.Name = "chk_OtraFuente"
        Me.chk_OtraFuente.TabIndex = 1
        Me.chk_OtraFuente.Text = "Otra fuente de Información"
        '
        'GroupBox15R
        '
        Me.GroupBox15R.Controls.Add(Me.Label33R)
        Me.GroupBox15R.Controls.Add(Me.chk_LindSi)
        Me.GroupBox15R.Controls.Add(Me.chk_LindNo)
        Me.GroupBox15R.Location = New System.Drawing.Point(408, 8)
        Me.GroupBox15R.Size = New System.Drawing.Size(192, 88)
        Me.GroupBox15R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox15R.Name = "GroupBox15R"
        Me.GroupBox15R.TabIndex = 2
        Me.GroupBox15R.TabStop = False
        '
        'Label33R
        '
        Me.Label33R.Location = New System.Drawing.Point(16, 16)
        Me.Label33R.Size = New System.Drawing.Size(120, 16)
        Me.Label33R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label33R.BackColor = System.Drawing.Color.Transparent
        Me.Label33R.Name = "Label33R"
        Me.Label33R.Text = "Linderos Definidos"
        '
        'chk_LindSi
        '
        Me.chk_LindSi.Location = New System.Drawing.Point(16, 48)
        Me.chk_LindSi.Size = New System.Drawing.Size(56, 32)
        Me.chk_LindSi.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_LindSi.BackColor = System.Drawing.Color.Transparent
        Me.chk_LindSi.Name = "chk_LindSi"
        Me.chk_LindSi.TabIndex = 0
        Me.chk_LindSi.Text = "SI"
        '
        'chk_LindNo
        '
        Me.chk_LindNo.Location = New System.Drawing.Point(96, 48)
        Me.chk_LindNo.Size = New System.Drawing.Size(56, 32)
        Me.chk_LindNo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_LindNo.BackColor = System.Drawing.Color.Transparent
        Me.chk_LindNo.Name = "chk_LindNo"
        Me.chk_LindNo.TabIndex = 1
        Me.chk_LindNo.Text = "NO"
        '
        'GroupBox18R
        '
        Me.GroupBox18R.Controls.Add(Me.Label35R)
        Me.GroupBox18R.Controls.Add(Me.chk_NuevoBloque)
        Me.GroupBox18R.Controls.Add(Me.txt_NuevoBloque)
        Me.GroupBox18R.Controls.Add(Me.chk_Ampliacion)
        Me.GroupBox18R.Controls.Add(Me.nup_Ampliacion)
        Me.GroupBox18R.Location = New System.Drawing.Point(616, 8)
        Me.GroupBox18R.Size = New System.Drawing.Size(344, 88)
        Me.GroupBox18R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox18R.Name = "GroupBox18R"
        Me.GroupBox18R.TabIndex = 3
        Me.GroupBox18R.TabStop = False
        '
        'Label35R
        '
        Me.Label35R.Location = New System.Drawing.Point(7, 12)
        Me.Label35R.Size = New System.Drawing.Size(120, 16)
        Me.Label35R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label35R.BackColor = System.Drawing.Color.Transparent
        Me.Label35R.Name = "Label35R"
        Me.Label35R.Text = "En Construcción"
        '
        'chk_NuevoBloque
        '
        Me.chk_NuevoBloque.Location = New System.Drawing.Point(55, 24)
        Me.chk_NuevoBloque.Size = New System.Drawing.Size(144, 24)
        Me.chk_NuevoBloque.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_NuevoBloque.BackColor = System.Drawing.Color.Transparent
        Me.chk_NuevoBloque.Name = "chk_NuevoBloque"
        Me.chk_NuevoBloque.TabIndex = 0
        Me.chk_NuevoBloque.Text = "Nuevo Bloque No"
        '
        'txt_NuevoBloque
        '
        Me.txt_NuevoBloque.Location = New System.Drawing.Point(240, 24)
        Me.txt_NuevoBloque.Size = New System.Drawing.Size(56, 22)
        Me.txt_NuevoBloque.Name = "txt_NuevoBloque"
        Me.txt_NuevoBloque.TabIndex = 1
        '
        'chk_Ampliacion
        '
        Me.chk_Ampliacion.Location = New System.Drawing.Point(56, 56)
        Me.chk_Ampliacion.Size = New System.Drawing.Size(160, 24)
        Me.chk_Ampliacion.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.chk_Ampliacion.BackColor = System.Drawing.Color.Transparent
        Me.chk_Ampliacion.Name = "chk_Ampliacion"
        Me.chk_Ampliacion.TabIndex = 2
        Me.chk_Ampliacion.Text = "Ampliación Bloque No"
        '
        'nup_Ampliacion
        '
        Me.nup_Ampliacion.Location = New System.Drawing.Point(240, 56)
        Me.nup_Ampliacion.Size = New System.Drawing.Size(64, 21)
        Me.nup_Ampliacion.Name = "nup_Ampliacion"
        Me.nup_Ampliacion.TabIndex = 3
        '
        'frm_OtrasInver
        '
        Me.frm_OtrasInver.Controls.Add(Me.Label40R)
        Me.frm_OtrasInver.Controls.Add(Me.cmb_OtrasInv)
        Me.frm_OtrasInver.Controls.Add(Me.txt_OInvCodPadre)
        Me.frm_OtrasInver.Controls.Add(Me.Label31R)
        Me.frm_OtrasInver.Controls.Add(Me.txt_Area_Num)
        Me.frm_OtrasInver.Controls.Add(Me.lbl_UnidadOI)
        Me.frm_OtrasInver.Controls.Add(Me.Label42R)
        Me.frm_OtrasInver.Controls.Add(Me.lst_OInvRubros)
        Me.frm_OtrasInver.Controls.Add(Me.txt_OInvRubros)
        Me.frm_OtrasInver.Controls.Add(Me.btn_OInvAgregar)
        Me.frm_OtrasInver.Controls.Add(Me.dtg_OtrasInver)
        Me.frm_OtrasInver.Location = New System.Drawing.Point(48, 32)
        Me.frm_OtrasInver.Size = New System.Drawing.Size(656, 248)
        Me.frm_OtrasInver.BackColor = System.Drawing.Color.Transparent
        Me.frm_OtrasInver.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_OtrasInver.Name = "frm_OtrasInver"
        Me.frm_OtrasInver.TabIndex = 1
        Me.frm_OtrasInver.Text = "16. OTRAS INVERSIONES"
        Me.frm_OtrasInver.TabStop = False
        '
        'Label40R
        '
        Me.Label40R.Location = New System.Drawing.Point(8, 18)
        Me.Label40R.Size = New System.Drawing.Size(100, 16)
        Me.Label40R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label40R.BackColor = System.Drawing.Color.Transparent
        Me.Label40R.Name = "Label40R"
        Me.Label40R.Text = "Inversión"
        '
        'cmb_OtrasInv
        '
        Me.cmb_OtrasInv.Location = New System.Drawing.Point(8, 36)
        Me.cmb_OtrasInv.Size = New System.Drawing.Size(208, 21)
        Me.cmb_OtrasInv.Name = "cmb_OtrasInv"
        Me.cmb_OtrasInv.TabIndex = 0
        Me.cmb_OtrasInv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txt_OInvCodPadre
        '
        Me.txt_OInvCodPadre.Location = New System.Drawing.Point(224, 16)
        Me.txt_OInvCodPadre.Size = New System.Drawing.Size(32, 22)
        Me.txt_OInvCodPadre.Name = "txt_OInvCodPadre"
        Me.txt_OInvCodPadre.TabIndex = 1
        Me.txt_OInvCodPadre.Visible = False
        '
        'Label31R
        '
        Me.Label31R.Location = New System.Drawing.Point(8, 64)
        Me.Label31R.Size = New System.Drawing.Size(100, 16)
        Me.Label31R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label31R.BackColor = System.Drawing.Color.Transparent
        Me.Label31R.Name = "Label31R"
        Me.Label31R.Text = "Número/Área"
        '
        'txt_Area_Num
        '
        Me.txt_Area_Num.Location = New System.Drawing.Point(8, 84)
        Me.txt_Area_Num.Size = New System.Drawing.Size(150, 22)
        Me.txt_Area_Num.Name = "txt_Area_Num"
        Me.txt_Area_Num.TabIndex = 2
        '
        'lbl_UnidadOI
        '
        Me.lbl_UnidadOI.Location = New System.Drawing.Point(168, 88)
        Me.lbl_UnidadOI.Size = New System.Drawing.Size(72, 16)
        Me.lbl_UnidadOI.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_UnidadOI.BackColor = System.Drawing.Color.Transparent
        Me.lbl_UnidadOI.Name = "lbl_UnidadOI"
        '
        'Label42R
        '
        Me.Label42R.Location = New System.Drawing.Point(264, 18)
        Me.Label42R.Size = New System.Drawing.Size(160, 16)
        Me.Label42R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label42R.BackColor = System.Drawing.Color.Transparent
        Me.Label42R.Name = "Label42R"
        Me.Label42R.Text = "Código/Capacidad"
        '
        'lst_OInvRubros
        '
        Me.lst_OInvRubros.Location = New System.Drawing.Point(264, 36)
        Me.lst_OInvRubros.Size = New System.Drawing.Size(260, 72)
        Me.lst_OInvRubros.Name = "lst_OInvRubros"
        Me.lst_OInvRubros.TabIndex = 3
        '
        'txt_OInvRubros
        '
        Me.txt_OInvRubros.Location = New System.Drawing.Point(532, 36)
        Me.txt_OInvRubros.Size = New System.Drawing.Size(56, 22)
        Me.txt_OInvRubros.Name = "txt_OInvRubros"
        Me.txt_OInvRubros.TabIndex = 4
        Me.txt_OInvRubros.Visible = False
        '
        'btn_OInvAgregar
        '
        Me.btn_OInvAgregar.Location = New System.Drawing.Point(596, 34)
        Me.btn_OInvAgregar.Size = New System.Drawing.Size(48, 24)
        Me.btn_OInvAgregar.Name = "btn_OInvAgregar"
        Me.btn_OInvAgregar.TabIndex = 5
        Me.btn_OInvAgregar.Text = "+"
        '
        'dtg_OtrasInver
        '
        Me.dtg_OtrasInver.Location = New System.Drawing.Point(8, 114)
        Me.dtg_OtrasInver.Size = New System.Drawing.Size(640, 126)
        Me.dtg_OtrasInver.Name = "dtg_OtrasInver"
        Me.dtg_OtrasInver.TabIndex = 6
        '
        'frm_Alicuotas
        '
        Me.frm_Alicuotas.Controls.Add(Me.Label5R)
        Me.frm_Alicuotas.Controls.Add(Me.cmb_Alicuotas)
        Me.frm_Alicuotas.Controls.Add(Me.Label76)
        Me.frm_Alicuotas.Controls.Add(Me.rbt_ALPorcentaje)
        Me.frm_Alicuotas.Controls.Add(Me.rbt_ALDecimal)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALUnidad)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_TP)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_General)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALTerrPrivado)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_EP)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALEdifPrivado)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_TC)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALTerrCompar)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_EC)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALEdifCompar)
        Me.frm_Alicuotas.Location = New System.Drawing.Point(712, 32)
        Me.frm_Alicuotas.Size = New System.Drawing.Size(248, 248)
        Me.frm_Alicuotas.BackColor = System.Drawing.Color.Transparent
        Me.frm_Alicuotas.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Alicuotas.Name = "frm_Alicuotas"
        Me.frm_Alicuotas.TabIndex = 2
        Me.frm_Alicuotas.Text = "Alícuotas"
        Me.frm_Alicuotas.TabStop = False
        '
        'Label5R
        '
        Me.Label5R.Location = New System.Drawing.Point(8, 16)
        Me.Label5R.Size = New System.Drawing.Size(112, 18)
        Me.Label5R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label5R.BackColor = System.Drawing.Color.Transparent
        Me.Label5R.Name = "Label5R"
        Me.Label5R.Text = "Tipo de Alícuota:"
        '
        'cmb_Alicuotas
        '
        Me.cmb_Alicuotas.Location = New System.Drawing.Point(56, 32)
        Me.cmb_Alicuotas.Size = New System.Drawing.Size(160, 21)
        Me.cmb_Alicuotas.Name = "cmb_Alicuotas"
        Me.cmb_Alicuotas.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 82)
        Me.Label76.Size = New System.Drawing.Size(48, 18)
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Unidad:"
        '
        'rbt_ALPorcentaje
        '
        Me.rbt_ALPorcentaje.Location = New System.Drawing.Point(64, 80)
        Me.rbt_ALPorcentaje.Size = New System.Drawing.Size(48, 24)
        Me.rbt_ALPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_ALPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.rbt_ALPorcentaje.Name = "rbt_ALPorcentaje"
        Me.rbt_ALPorcentaje.TabIndex = 1
        Me.rbt_ALPorcentaje.Text = "%"
        '
        'rbt_ALDecimal
        '
        Me.rbt_ALDecimal.Location = New System.Drawing.Point(120, 80)
        Me.rbt_ALDecimal.Size = New System.Drawing.Size(78, 24)
        Me.rbt_ALDecimal.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_ALDecimal.BackColor = System.Drawing.Color.Transparent
        Me.rbt_ALDecimal.Name = "rbt_ALDecimal"
        Me.rbt_ALDecimal.TabIndex = 2
        Me.rbt_ALDecimal.Text = "Decimal"
        '
        'txt_ALUnidad
        '
        Me.txt_ALUnidad.Location = New System.Drawing.Point(200, 80)
        Me.txt_ALUnidad.Size = New System.Drawing.Size(32, 22)
        Me.txt_ALUnidad.Name = "txt_ALUnidad"
        Me.txt_ALUnidad.TabIndex = 3
        '
        'lbl_TP
        '
        Me.lbl_TP.Location = New System.Drawing.Point(16, 112)
        Me.lbl_TP.Size = New System.Drawing.Size(112, 18)
        Me.lbl_TP.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_TP.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TP.Name = "lbl_TP"
        Me.lbl_TP.Text = "Terreno Privado"
        '
        'lbl_General
        '
        Me.lbl_General.Location = New System.Drawing.Point(0, 112)
        Me.lbl_General.Size = New System.Drawing.Size(128, 16)
        Me.lbl_General.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_General.BackColor = System.Drawing.Color.Transparent
        Me.lbl_General.Name = "lbl_General"
        Me.lbl_General.Text = "Alícuota General"
        Me.lbl_General.Visible = False
        '
        'txt_ALTerrPrivado
        '
        Me.txt_ALTerrPrivado.Location = New System.Drawing.Point(136, 112)
        Me.txt_ALTerrPrivado.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALTerrPrivado.Name = "txt_ALTerrPrivado"
        Me.txt_ALTerrPrivado.TabIndex = 4
        '
        'lbl_EP
        '
        Me.lbl_EP.Location = New System.Drawing.Point(0, 144)
        Me.lbl_EP.Size = New System.Drawing.Size(128, 18)
        Me.lbl_EP.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_EP.BackColor = System.Drawing.Color.Transparent
        Me.lbl_EP.Name = "lbl_EP"
        Me.lbl_EP.Text = "Edificación Privado"
        '
        'txt_ALEdifPrivado
        '
        Me.txt_ALEdifPrivado.Location = New System.Drawing.Point(136, 144)
        Me.txt_ALEdifPrivado.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALEdifPrivado.Name = "txt_ALEdifPrivado"
        Me.txt_ALEdifPrivado.TabIndex = 5
        '
        'lbl_TC
        '
        Me.lbl_TC.Location = New System.Drawing.Point(8, 184)
        Me.lbl_TC.Size = New System.Drawing.Size(120, 16)
        Me.lbl_TC.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_TC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TC.Name = "lbl_TC"
        Me.lbl_TC.Text = "Terreno Público"
        '
        'txt_ALTerrCompar
        '
        Me.txt_ALTerrCompar.Location = New System.Drawing.Point(136, 176)
        Me.txt_ALTerrCompar.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALTerrCompar.Name = "txt_ALTerrCompar"
        Me.txt_ALTerrCompar.TabIndex = 6
        '
        'lbl_EC
        '
        Me.lbl_EC.Location = New System.Drawing.Point(0, 216)
        Me.lbl_EC.Size = New System.Drawing.Size(131, 16)
        Me.lbl_EC.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_EC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_EC.Name = "lbl_EC"
        Me.lbl_EC.Text = "Edificación Público"
        '
        'txt_ALEdifCompar
        '
        Me.txt_ALEdifCompar.Location = New System.Drawing.Point(136, 208)
        Me.txt_ALEdifCompar.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALEdifCompar.Name = "txt_ALEdifCompar"
        Me.txt_ALEdifCompar.TabIndex = 7
        '
        'frm_Observaciones
        '
        Me.frm_Observaciones.Controls.Add(Me.txt_Observaciones)
        Me.frm_Observaciones.Location = New System.Drawing.Point(48, 284)
        Me.frm_Observaciones.Size = New System.Drawing.Size(656, 128)
        Me.frm_Observaciones.BackColor = System.Drawing.Color.Transparent
        Me.frm_Observaciones.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.frm_Observaciones.Name = "frm_Observaciones"
        Me.frm_Observaciones.TabIndex = 3
        Me.frm_Observaciones.Text = "17. OBSERVACIONES"
        Me.frm_Observaciones.TabStop = False
        '
        'txt_Observaciones
        '
        Me.txt_Observaciones.Location = New System.Drawing.Point(8, 18)
        Me.txt_Observaciones.Size = New System.Drawing.Size(640, 102)
        Me.txt_Observaciones.Name = "txt_Observaciones"
        Me.txt_Observaciones.TabIndex = 0
        Me.txt_Observaciones.Multiline = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.btn_Valoracion)
        Me.GroupBox26.Location = New System.Drawing.Point(712, 284)
        Me.GroupBox26.Size = New System.Drawing.Size(248, 128)
        Me.GroupBox26.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox26.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabIndex = 4
        Me.GroupBox26.Text = "Valoración"
        Me.GroupBox26.TabStop = False
        '
        'btn_Valoracion
        '
        Me.btn_Valoracion.Location = New System.Drawing.Point(64, 48)
        Me.btn_Valoracion.Size = New System.Drawing.Size(120, 32)
        Me.btn_Valoracion.Name = "btn_Valoracion"
        Me.btn_Valoracion.TabIndex = 0
        Me.btn_Valoracion.Text = "Valorar"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.pag_DatosI)
        Me.TabControl1.Controls.Add(Me.pag_DatosII)
        Me.TabControl1.Controls.Add(Me.pag_TerrenoInfra)
        Me.TabControl1.Controls.Add(Me.pag_Inversiones)
        Me.TabControl1.Controls.Add(Me.Pag_edificacion)
        Me.TabControl1.Controls.Add(Me.pag_OtrasInver)
        Me.TabControl1.Location = New System.Drawing.Point(8, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 510)
        Me.TabControl1.TabIndex = 1
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart8()
    End Sub

End Class
