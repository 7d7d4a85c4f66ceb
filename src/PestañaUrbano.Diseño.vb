Imports ManipulaDatos.Manipula
Imports System.Data.SqlClient
Imports System.data.OleDb

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "
    ' Crea los controles de la ficha; las partes 1, 2 y 7 colocan los que las partes 3 a 6 no
    ' colocan: la cabecera con la clave, Datos I, Datos II, el resto de otras inversiones, las
    ' pestañas y la barra de botones.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Panel_Infraest = New System.Windows.Forms.Panel
        Me.panel_DescTerreno = New System.Windows.Forms.Panel
        Me.frm_Escritura = New System.Windows.Forms.GroupBox
        Me.rbt_EscrNo = New System.Windows.Forms.RadioButton
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.cmb_USgestion = New System.Windows.Forms.ComboBox
        Me.cmb_USintercambio = New System.Windows.Forms.ComboBox
        Me.cmb_USconsumo = New System.Windows.Forms.ComboBox
        Me.txt_Observaciones = New System.Windows.Forms.TextBox
        Me.rbt_EscrSi = New System.Windows.Forms.RadioButton
        Me.cmb_USproduccion = New System.Windows.Forms.ComboBox
        Me.Ckl_USgestion = New System.Windows.Forms.CheckedListBox
        Me.Ckl_USintercambio = New System.Windows.Forms.CheckedListBox
        Me.frm_EnConstruccion = New System.Windows.Forms.GroupBox
        Me.Ckl_USproduccion = New System.Windows.Forms.CheckedListBox
        Me.Ckl_USconsumo = New System.Windows.Forms.CheckedListBox
        Me.frmEscNo = New System.Windows.Forms.GroupBox
        Me.frmEscSi = New System.Windows.Forms.GroupBox
        Me.txt_RPropiedad = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.btn_Mas1 = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.btn_Mas2 = New System.Windows.Forms.Button
        Me.frm_TrasDominio = New System.Windows.Forms.GroupBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.txt_Npisos = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.txt_EAños = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.ckl_EEstructura = New System.Windows.Forms.CheckedListBox
        Me.ckl_EEstConserv = New System.Windows.Forms.CheckedListBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lst_EscrNO = New System.Windows.Forms.ListBox
        Me.txt_EscrituraNo = New System.Windows.Forms.TextBox
        Me.chk_LindNo = New System.Windows.Forms.CheckBox
        Me.chk_LindSi = New System.Windows.Forms.CheckBox
        Me.txt_NuevoBloque = New System.Windows.Forms.TextBox
        Me.cal_Escritura = New System.Windows.Forms.MonthCalendar
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txt_CaracSuelo = New System.Windows.Forms.TextBox
        Me.lst_CaracSuelo = New System.Windows.Forms.ListBox
        Me.txt_topografia = New System.Windows.Forms.TextBox
        Me.lst_topografia = New System.Windows.Forms.ListBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.txt_localizacion = New System.Windows.Forms.TextBox
        Me.lst_localizacion = New System.Windows.Forms.ListBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txt_forma = New System.Windows.Forms.TextBox
        Me.lst_forma = New System.Windows.Forms.ListBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Ckl_Aguas = New System.Windows.Forms.CheckedListBox
        Me.txt_Amedidor = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbl_med2 = New System.Windows.Forms.Label
        Me.Ckl_Otros = New System.Windows.Forms.CheckedListBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.lbl_med1 = New System.Windows.Forms.Label
        Me.txt_EEmedidor = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ckl_EElectrica = New System.Windows.Forms.CheckedListBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.txt_Area_Num = New System.Windows.Forms.TextBox
        Me.lst_ViasMaterial = New System.Windows.Forms.ListBox
        Me.cmb_OtrasInv = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.lst_viasUso = New System.Windows.Forms.ListBox
        Me.dtg_OtrasInver = New System.Windows.Forms.DataGrid
        Me.txt_víasUso = New System.Windows.Forms.TextBox
        Me.lst_OInvRubros = New System.Windows.Forms.ListBox
        Me.txt_Viasmaterial = New System.Windows.Forms.TextBox
        Me.txt_OInvRubros = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.btn_OInvAgregar = New System.Windows.Forms.Button
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.txt_OInvCodPadre = New System.Windows.Forms.TextBox
        Me.txt_alcantarillado = New System.Windows.Forms.TextBox
        Me.chk_Ampliacion = New System.Windows.Forms.CheckBox
        Me.lst_alcantarillado = New System.Windows.Forms.ListBox
        Me.chk_NuevoBloque = New System.Windows.Forms.CheckBox
        Me.txt_CodAnterior = New System.Windows.Forms.TextBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.nup_Ampliacion = New System.Windows.Forms.NumericUpDown
        Me.txt_sitio = New System.Windows.Forms.TextBox
        Me.txt_ocupacion = New System.Windows.Forms.TextBox
        Me.lst_Ocupacion = New System.Windows.Forms.ListBox
        Me.Label31R = New System.Windows.Forms.Label
        Me.Label42R = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label40R = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox14R = New System.Windows.Forms.GroupBox
        Me.cmb_Edbloques = New System.Windows.Forms.ComboBox
        Me.Label35R = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_Notaria = New System.Windows.Forms.TextBox
        Me.Label33R = New System.Windows.Forms.Label
        Me.txt_Lugar = New System.Windows.Forms.TextBox
        Me.lst_Rlapellidos = New System.Windows.Forms.ListBox
        Me.lst_ProNombre = New System.Windows.Forms.ListBox
        Me.lst_ProApellidos = New System.Windows.Forms.ListBox
        Me.lst_calle = New System.Windows.Forms.ListBox
        Me.lst_Sitio = New System.Windows.Forms.ListBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.txt_ProANombres = New System.Windows.Forms.TextBox
        Me.cmb_tipoOrg = New System.Windows.Forms.ComboBox
        Me.rbt_org2 = New System.Windows.Forms.RadioButton
        Me.rbt_org1 = New System.Windows.Forms.RadioButton
        Me.lbl_tipoOrg = New System.Windows.Forms.Label
        Me.txt_ProDireccion = New System.Windows.Forms.TextBox
        Me.txt_ProCiudad = New System.Windows.Forms.TextBox
        Me.txt_ProRuc = New System.Windows.Forms.TextBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.txt_ProTelf = New System.Windows.Forms.TextBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.txt_RlDireccion = New System.Windows.Forms.TextBox
        Me.txt_RlRuc = New System.Windows.Forms.TextBox
        Me.txt_Rlnombres = New System.Windows.Forms.TextBox
        Me.txt_RlApellidos = New System.Windows.Forms.TextBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.txt_auxReL = New System.Windows.Forms.TextBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.txt_ProMail = New System.Windows.Forms.TextBox
        Me.txt_auxPro = New System.Windows.Forms.TextBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.lbl_numerU = New System.Windows.Forms.Label
        Me.lbl_calleU = New System.Windows.Forms.Label
        Me.lbl_SitioUrbano = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.txt_numeroU = New System.Windows.Forms.TextBox
        Me.txt_auxCalle = New System.Windows.Forms.TextBox
        Me.txt_Auxsitio = New System.Windows.Forms.TextBox
        Me.Div_Politica1 = New SisCatastro.Uc_DivPolitica
        Me.frm_ubicacion = New System.Windows.Forms.GroupBox
        Me.frm_OtrasInver = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.frm_Observaciones = New System.Windows.Forms.GroupBox
        Me.Uc_Cabecera1 = New SisCatastro.Uc_botonesU_R
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.btn_valoracion = New System.Windows.Forms.Button
        Me.Pag_edificacion = New System.Windows.Forms.TabPage
        Me.gpb_TipoConst = New System.Windows.Forms.GroupBox
        Me.cmb_RTipoConst = New System.Windows.Forms.ComboBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lbl_PHoriz = New System.Windows.Forms.Label
        Me.txt_sector = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt_manzana = New System.Windows.Forms.TextBox
        Me.txt_PHorz = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txt_predio = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txt_zona = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ErrorVacio = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.msk_FechaNotaria = New AxMSMask.AxMaskEdBox
        Me.msk_FechaProp = New AxMSMask.AxMaskEdBox
        Me.txt_EdReparacion = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.ckl_acab1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab3 = New System.Windows.Forms.CheckedListBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ckl_acab4 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab7 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab8 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab5 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab6 = New System.Windows.Forms.CheckedListBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ckl_inst1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst3 = New System.Windows.Forms.CheckedListBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.ckl_estruc1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc3 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc5 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc6 = New System.Windows.Forms.CheckedListBox
        Me.ckl_estruc4 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.dtg_Bloques = New CustomGrid.CustomGrid
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.ckl_acab9 = New System.Windows.Forms.CheckedListBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ckl_acab10 = New System.Windows.Forms.CheckedListBox
        Me.btn_verGrillaEdif = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.frm_Alicuotas = New System.Windows.Forms.GroupBox
        Me.txt_ALUnidad = New System.Windows.Forms.TextBox
        Me.rbt_ALDecimal = New System.Windows.Forms.RadioButton
        Me.rbt_ALPorcentaje = New System.Windows.Forms.RadioButton
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label5R = New System.Windows.Forms.Label
        Me.cmb_Alicuotas = New System.Windows.Forms.ComboBox
        Me.txt_ALEdifCompar = New System.Windows.Forms.TextBox
        Me.lbl_EC = New System.Windows.Forms.Label
        Me.txt_ALEdifPrivado = New System.Windows.Forms.TextBox
        Me.lbl_EP = New System.Windows.Forms.Label
        Me.lbl_TC = New System.Windows.Forms.Label
        Me.txt_ALTerrPrivado = New System.Windows.Forms.TextBox
        Me.txt_ALTerrCompar = New System.Windows.Forms.TextBox
        Me.lbl_TP = New System.Windows.Forms.Label
        Me.lbl_General = New System.Windows.Forms.Label
        Me.btn_ModiCedula = New System.Windows.Forms.Button
        Me.btn_Mod_CedRL = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.grp_edInstalaciones = New System.Windows.Forms.GroupBox
        Me.grp_representanteL = New System.Windows.Forms.GroupBox
        Me.btn_ModificarClave = New System.Windows.Forms.Button
        Me.lbl_fecha = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lbl_claveCatastralVisible = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lbl_ClaveAnterior = New System.Windows.Forms.Label
        Me.lbl_nombreCA = New System.Windows.Forms.Label
        Me.lbl_ManzPolig = New System.Windows.Forms.Label
        Me.lbl_UnidadOI = New System.Windows.Forms.Label
        Me.txt_AreaTotal = New System.Windows.Forms.TextBox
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
        Me.grp_trasladodominio = New System.Windows.Forms.GroupBox
        Me.rbt_correcion = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.grp_prop = New System.Windows.Forms.GroupBox
        Me.txt_porcAReparar = New System.Windows.Forms.TextBox
        Me.lbl_porc = New System.Windows.Forms.Label
        Me.rbt_SupPropietario = New System.Windows.Forms.RadioButton
        Me.rbt_SupCart = New System.Windows.Forms.RadioButton
        Me.grp_ph = New System.Windows.Forms.GroupBox
        Me.rbt_PH = New System.Windows.Forms.RadioButton
        Me.rbt_Copropietario = New System.Windows.Forms.RadioButton
        Me.rbt_porcEdif = New System.Windows.Forms.RadioButton
        Me.lbl_ph = New System.Windows.Forms.Label
        Me.grp_datoSupTer = New System.Windows.Forms.GroupBox
        Me.rbt_supEscritura = New System.Windows.Forms.RadioButton
        Me.Label39 = New System.Windows.Forms.Label
        Me.txt_ProApellidos = New System.Windows.Forms.TextBox
        Me.txt_proNombres = New System.Windows.Forms.TextBox
        Me.txt_Nombre_Calle = New System.Windows.Forms.TextBox
        Me.lst_TrasDominio = New System.Windows.Forms.ListBox
        Me.txt_TransDominio = New System.Windows.Forms.TextBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.frm_Dominio = New System.Windows.Forms.GroupBox
        Me.txt_Dominio = New System.Windows.Forms.TextBox
        Me.rbt_Privado = New System.Windows.Forms.RadioButton
        Me.rbt_Publico = New System.Windows.Forms.RadioButton
        Me.frm_Linderos = New System.Windows.Forms.GroupBox
        Me.Labelr = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.txt_LNorte = New System.Windows.Forms.TextBox
        Me.txt_LOeste = New System.Windows.Forms.TextBox
        Me.txt_LSur = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.txt_LEste = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.frm_Superficies = New System.Windows.Forms.GroupBox
        Me.txt_FactorFf = New System.Windows.Forms.TextBox
        Me.lbl_FactoFF = New System.Windows.Forms.Label
        Me.txt_FondoRelativo = New System.Windows.Forms.TextBox
        Me.lbl_UFondoR = New System.Windows.Forms.Label
        Me.lbl_FondoRelat = New System.Windows.Forms.Label
        Me.lbl_UFrenteP = New System.Windows.Forms.Label
        Me.txt_FrentePrincipal = New System.Windows.Forms.TextBox
        Me.lbl_FrentePrincipal = New System.Windows.Forms.Label
        Me.txt_NBloques = New System.Windows.Forms.TextBox
        Me.lbl_UTerreno = New System.Windows.Forms.Label
        Me.lbl_UConstruc = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lbl_FrenteConst = New System.Windows.Forms.Label
        Me.lbl_AreaTotal = New System.Windows.Forms.Label
        Me.txt_AreaConst = New System.Windows.Forms.TextBox
        Me.frm_RefCartog = New System.Windows.Forms.GroupBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.txt_FotoAerea = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.txt_CTopografica = New System.Windows.Forms.TextBox
        Me.Label8r = New System.Windows.Forms.Label
        Me.txt_CoordNorte = New System.Windows.Forms.TextBox
        Me.Label9r = New System.Windows.Forms.Label
        Me.txt_CoordEste = New System.Windows.Forms.TextBox
        Me.Label10r = New System.Windows.Forms.Label
        Me.txt_Otros = New System.Windows.Forms.TextBox
        Me.Pag_DatosI = New System.Windows.Forms.TabPage
        Me.Pag_TerrenoInfra = New System.Windows.Forms.TabPage
        Me.Pag_usoSuelos = New System.Windows.Forms.TabPage
        Me.pag_DatosII = New System.Windows.Forms.TabPage
        Me.txt_Escritura = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.pag_OtrasInver = New System.Windows.Forms.TabPage
        Me.pan_Resumen = New System.Windows.Forms.Panel
        Me.GroupBox16R = New System.Windows.Forms.GroupBox
        Me.chk_OtraFuente = New System.Windows.Forms.CheckBox
        Me.chk_Desconoce = New System.Windows.Forms.CheckBox
        Me.GroupBox12R = New System.Windows.Forms.GroupBox
        Me.chk_Dimensiones = New System.Windows.Forms.CheckBox
        Me.GroupBox15R = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        InitializeComponentPart1()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        Me.ResumeLayout(False)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart1()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 128)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FICHA CATASTRAL URBANA"
        Me.Panel1.Controls.Add(Me.Label1)
        '
        'Div_Politica1
        '
        Me.Div_Politica1.Location = New System.Drawing.Point(8, 24)
        Me.Div_Politica1.Name = "Div_Politica1"
        Me.Div_Politica1.Size = New System.Drawing.Size(336, 88)
        Me.Div_Politica1.TabIndex = 1
        Me.Panel1.Controls.Add(Me.Div_Politica1)
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(352, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.Text = "Clave Catastral"
        Me.Panel1.Controls.Add(Me.GroupBox2)
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Zona"
        Me.GroupBox2.Controls.Add(Me.Label2)
        '
        'txt_zona
        '
        Me.txt_zona.MaxLength = 2
        Me.txt_zona.Location = New System.Drawing.Point(8, 34)
        Me.txt_zona.Name = "txt_zona"
        Me.txt_zona.Size = New System.Drawing.Size(32, 22)
        Me.txt_zona.TabIndex = 0
        Me.GroupBox2.Controls.Add(Me.txt_zona)
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(48, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Sector"
        Me.GroupBox2.Controls.Add(Me.Label3)
        '
        'txt_sector
        '
        Me.txt_sector.MaxLength = 2
        Me.txt_sector.Location = New System.Drawing.Point(48, 34)
        Me.txt_sector.Name = "txt_sector"
        Me.txt_sector.Size = New System.Drawing.Size(32, 22)
        Me.txt_sector.TabIndex = 1
        Me.GroupBox2.Controls.Add(Me.txt_sector)
        '
        'lbl_ManzPolig
        '
        Me.lbl_ManzPolig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_ManzPolig.Location = New System.Drawing.Point(100, 16)
        Me.lbl_ManzPolig.Name = "lbl_ManzPolig"
        Me.lbl_ManzPolig.Size = New System.Drawing.Size(52, 16)
        Me.lbl_ManzPolig.TabIndex = 0
        Me.lbl_ManzPolig.Text = "Manzana"
        Me.GroupBox2.Controls.Add(Me.lbl_ManzPolig)
        '
        'txt_manzana
        '
        Me.txt_manzana.MaxLength = 2
        Me.txt_manzana.Location = New System.Drawing.Point(100, 34)
        Me.txt_manzana.Name = "txt_manzana"
        Me.txt_manzana.Size = New System.Drawing.Size(32, 22)
        Me.txt_manzana.TabIndex = 2
        Me.GroupBox2.Controls.Add(Me.txt_manzana)
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(160, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Predio"
        Me.GroupBox2.Controls.Add(Me.Label4)
        '
        'txt_predio
        '
        Me.txt_predio.MaxLength = 3
        Me.txt_predio.Location = New System.Drawing.Point(160, 34)
        Me.txt_predio.Name = "txt_predio"
        Me.txt_predio.Size = New System.Drawing.Size(40, 22)
        Me.txt_predio.TabIndex = 3
        Me.GroupBox2.Controls.Add(Me.txt_predio)
        '
        'lbl_PHoriz
        '
        Me.lbl_PHoriz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_PHoriz.Location = New System.Drawing.Point(210, 16)
        Me.lbl_PHoriz.Name = "lbl_PHoriz"
        Me.lbl_PHoriz.Size = New System.Drawing.Size(52, 16)
        Me.lbl_PHoriz.TabIndex = 0
        Me.lbl_PHoriz.Text = "P. Horz."
        Me.GroupBox2.Controls.Add(Me.lbl_PHoriz)
        '
        'txt_PHorz
        '
        Me.txt_PHorz.MaxLength = 3
        Me.txt_PHorz.Location = New System.Drawing.Point(210, 34)
        Me.txt_PHorz.Name = "txt_PHorz"
        Me.txt_PHorz.Size = New System.Drawing.Size(40, 22)
        Me.txt_PHorz.TabIndex = 4
        Me.GroupBox2.Controls.Add(Me.txt_PHorz)
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(264, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Cód. Anterior"
        Me.GroupBox2.Controls.Add(Me.Label5)
        '
        'txt_CodAnterior
        '
        Me.txt_CodAnterior.MaxLength = 20
        Me.txt_CodAnterior.Location = New System.Drawing.Point(264, 34)
        Me.txt_CodAnterior.Name = "txt_CodAnterior"
        Me.txt_CodAnterior.Size = New System.Drawing.Size(128, 22)
        Me.txt_CodAnterior.TabIndex = 5
        Me.GroupBox2.Controls.Add(Me.txt_CodAnterior)
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(352, 86)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox4.TabIndex = 3
        Me.Panel1.Controls.Add(Me.GroupBox4)
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(6, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Clave:"
        Me.GroupBox4.Controls.Add(Me.Label23)
        '
        'lbl_claveCatastralVisible
        '
        Me.lbl_claveCatastralVisible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_claveCatastralVisible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_claveCatastralVisible.Location = New System.Drawing.Point(52, 15)
        Me.lbl_claveCatastralVisible.Name = "lbl_claveCatastralVisible"
        Me.lbl_claveCatastralVisible.Size = New System.Drawing.Size(140, 16)
        Me.lbl_claveCatastralVisible.TabIndex = 0
        Me.lbl_claveCatastralVisible.Text = ""
        Me.GroupBox4.Controls.Add(Me.lbl_claveCatastralVisible)
        '
        'lbl_nombreCA
        '
        Me.lbl_nombreCA.Visible = False
        Me.lbl_nombreCA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_nombreCA.Location = New System.Drawing.Point(196, 15)
        Me.lbl_nombreCA.Name = "lbl_nombreCA"
        Me.lbl_nombreCA.Size = New System.Drawing.Size(64, 16)
        Me.lbl_nombreCA.TabIndex = 0
        Me.lbl_nombreCA.Text = "Anterior:"
        Me.GroupBox4.Controls.Add(Me.lbl_nombreCA)
        '
        'lbl_ClaveAnterior
        '
        Me.lbl_ClaveAnterior.Visible = False
        Me.lbl_ClaveAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_ClaveAnterior.Location = New System.Drawing.Point(258, 15)
        Me.lbl_ClaveAnterior.Name = "lbl_ClaveAnterior"
        Me.lbl_ClaveAnterior.Size = New System.Drawing.Size(138, 16)
        Me.lbl_ClaveAnterior.TabIndex = 0
        Me.lbl_ClaveAnterior.Text = ""
        Me.GroupBox4.Controls.Add(Me.lbl_ClaveAnterior)
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(760, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Fecha:"
        Me.Panel1.Controls.Add(Me.Label28)
        '
        'lbl_fecha
        '
        Me.lbl_fecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_fecha.Location = New System.Drawing.Point(808, 4)
        Me.lbl_fecha.Name = "lbl_fecha"
        Me.lbl_fecha.Size = New System.Drawing.Size(188, 16)
        Me.lbl_fecha.TabIndex = 0
        Me.lbl_fecha.Text = ""
        Me.Panel1.Controls.Add(Me.lbl_fecha)
        '
        'grp_ph
        '
        Me.grp_ph.BackColor = System.Drawing.Color.Transparent
        Me.grp_ph.ForeColor = System.Drawing.Color.Black
        Me.grp_ph.Visible = False
        Me.grp_ph.Location = New System.Drawing.Point(760, 22)
        Me.grp_ph.Name = "grp_ph"
        Me.grp_ph.Size = New System.Drawing.Size(232, 74)
        Me.grp_ph.TabIndex = 4
        Me.grp_ph.Text = "Propiedad Horizontal"
        Me.Panel1.Controls.Add(Me.grp_ph)
        '
        'rbt_PH
        '
        Me.rbt_PH.Location = New System.Drawing.Point(8, 16)
        Me.rbt_PH.Name = "rbt_PH"
        Me.rbt_PH.Size = New System.Drawing.Size(216, 18)
        Me.rbt_PH.TabIndex = 0
        Me.rbt_PH.Text = "Propiedad horizontal"
        Me.grp_ph.Controls.Add(Me.rbt_PH)
        '
        'rbt_Copropietario
        '
        Me.rbt_Copropietario.Location = New System.Drawing.Point(8, 34)
        Me.rbt_Copropietario.Name = "rbt_Copropietario"
        Me.rbt_Copropietario.Size = New System.Drawing.Size(216, 18)
        Me.rbt_Copropietario.TabIndex = 1
        Me.rbt_Copropietario.Text = "Copropietario"
        Me.grp_ph.Controls.Add(Me.rbt_Copropietario)
        '
        'rbt_porcEdif
        '
        Me.rbt_porcEdif.Location = New System.Drawing.Point(8, 52)
        Me.rbt_porcEdif.Name = "rbt_porcEdif"
        Me.rbt_porcEdif.Size = New System.Drawing.Size(216, 18)
        Me.rbt_porcEdif.TabIndex = 2
        Me.rbt_porcEdif.Text = "Porcentaje de edificación"
        Me.grp_ph.Controls.Add(Me.rbt_porcEdif)
        '
        'lbl_ph
        '
        Me.lbl_ph.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ph.Visible = False
        Me.lbl_ph.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_ph.Location = New System.Drawing.Point(760, 40)
        Me.lbl_ph.Name = "lbl_ph"
        Me.lbl_ph.Size = New System.Drawing.Size(232, 16)
        Me.lbl_ph.TabIndex = 0
        Me.lbl_ph.Text = ""
        Me.Panel1.Controls.Add(Me.lbl_ph)
        '
        'btn_ModificarClave
        '
        Me.btn_ModificarClave.Visible = False
        Me.btn_ModificarClave.Location = New System.Drawing.Point(760, 98)
        Me.btn_ModificarClave.Name = "btn_ModificarClave"
        Me.btn_ModificarClave.Size = New System.Drawing.Size(112, 26)
        Me.btn_ModificarClave.TabIndex = 5
        Me.btn_ModificarClave.Text = "Modificar Clave"
        Me.Panel1.Controls.Add(Me.btn_ModificarClave)
        '
        'btn_valoracion
        '
        Me.btn_valoracion.Location = New System.Drawing.Point(880, 98)
        Me.btn_valoracion.Name = "btn_valoracion"
        Me.btn_valoracion.Size = New System.Drawing.Size(112, 26)
        Me.btn_valoracion.TabIndex = 6
        Me.btn_valoracion.Text = "Valoración"
        Me.Panel1.Controls.Add(Me.btn_valoracion)
        '
        'Pag_DatosI
        '
        Me.Pag_DatosI.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Pag_DatosI.Location = New System.Drawing.Point(4, 4)
        Me.Pag_DatosI.Name = "Pag_DatosI"
        Me.Pag_DatosI.Size = New System.Drawing.Size(972, 528)
        Me.Pag_DatosI.TabIndex = 0
        Me.Pag_DatosI.Text = "Datos I"
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(972, 528)
        Me.GradientPanelXP1.TabIndex = 0
        Me.Pag_DatosI.Controls.Add(Me.GradientPanelXP1)
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(32, 416)
        Me.GroupBox6.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox6)
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 400)
        Me.PictureBox2.TabIndex = 0
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        '
        'lst_Sitio
        '
        Me.lst_Sitio.Visible = False
        Me.lst_Sitio.Location = New System.Drawing.Point(128, 52)
        Me.lst_Sitio.Name = "lst_Sitio"
        Me.lst_Sitio.Size = New System.Drawing.Size(300, 96)
        Me.lst_Sitio.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.lst_Sitio)
        '
        'lst_calle
        '
        Me.lst_calle.Visible = False
        Me.lst_calle.Location = New System.Drawing.Point(496, 52)
        Me.lst_calle.Name = "lst_calle"
        Me.lst_calle.Size = New System.Drawing.Size(280, 96)
        Me.lst_calle.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.lst_calle)
        '
        'lst_ProApellidos
        '
        Me.lst_ProApellidos.Visible = False
        Me.lst_ProApellidos.Location = New System.Drawing.Point(200, 160)
        Me.lst_ProApellidos.Name = "lst_ProApellidos"
        Me.lst_ProApellidos.Size = New System.Drawing.Size(300, 96)
        Me.lst_ProApellidos.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.lst_ProApellidos)
        '
        'lst_ProNombre
        '
        Me.lst_ProNombre.Visible = False
        Me.lst_ProNombre.Location = New System.Drawing.Point(616, 160)
        Me.lst_ProNombre.Name = "lst_ProNombre"
        Me.lst_ProNombre.Size = New System.Drawing.Size(320, 96)
        Me.lst_ProNombre.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.lst_ProNombre)
        '
        'lst_Rlapellidos
        '
        Me.lst_Rlapellidos.Visible = False
        Me.lst_Rlapellidos.Location = New System.Drawing.Point(200, 340)
        Me.lst_Rlapellidos.Name = "lst_Rlapellidos"
        Me.lst_Rlapellidos.Size = New System.Drawing.Size(300, 96)
        Me.lst_Rlapellidos.TabIndex = 0
        Me.GradientPanelXP1.Controls.Add(Me.lst_Rlapellidos)
        '
        'frm_ubicacion
        '
        Me.frm_ubicacion.BackColor = System.Drawing.Color.Transparent
        Me.frm_ubicacion.ForeColor = System.Drawing.Color.Black
        Me.frm_ubicacion.Location = New System.Drawing.Point(56, 8)
        Me.frm_ubicacion.Name = "frm_ubicacion"
        Me.frm_ubicacion.Size = New System.Drawing.Size(896, 64)
        Me.frm_ubicacion.TabIndex = 1
        Me.frm_ubicacion.Text = "1. Ubicación del Predio"
        Me.GradientPanelXP1.Controls.Add(Me.frm_ubicacion)
        '
        'lbl_SitioUrbano
        '
        Me.lbl_SitioUrbano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_SitioUrbano.Location = New System.Drawing.Point(16, 26)
        Me.lbl_SitioUrbano.Name = "lbl_SitioUrbano"
        Me.lbl_SitioUrbano.Size = New System.Drawing.Size(48, 16)
        Me.lbl_SitioUrbano.TabIndex = 0
        Me.lbl_SitioUrbano.Text = "Sitio:"
        Me.frm_ubicacion.Controls.Add(Me.lbl_SitioUrbano)
        '
        'txt_sitio
        '
        Me.txt_sitio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_sitio.MaxLength = 100
        Me.txt_sitio.Location = New System.Drawing.Point(72, 22)
        Me.txt_sitio.Name = "txt_sitio"
        Me.txt_sitio.Size = New System.Drawing.Size(300, 22)
        Me.txt_sitio.TabIndex = 0
        Me.frm_ubicacion.Controls.Add(Me.txt_sitio)
        '
        'txt_Auxsitio
        '
        Me.txt_Auxsitio.Visible = False
        Me.txt_Auxsitio.Location = New System.Drawing.Point(0, 0)
        Me.txt_Auxsitio.Name = "txt_Auxsitio"
        Me.txt_Auxsitio.Size = New System.Drawing.Size(10, 22)
        Me.txt_Auxsitio.TabIndex = 9
        Me.frm_ubicacion.Controls.Add(Me.txt_Auxsitio)
        '
        'lbl_calleU
        '
        Me.lbl_calleU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_calleU.Location = New System.Drawing.Point(392, 26)
        Me.lbl_calleU.Name = "lbl_calleU"
        Me.lbl_calleU.Size = New System.Drawing.Size(48, 16)
        Me.lbl_calleU.TabIndex = 0
        Me.lbl_calleU.Text = "Calle:"
        Me.frm_ubicacion.Controls.Add(Me.lbl_calleU)
        '
        'txt_Nombre_Calle
        '
        Me.txt_Nombre_Calle.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Nombre_Calle.MaxLength = 100
        Me.txt_Nombre_Calle.Location = New System.Drawing.Point(440, 22)
        Me.txt_Nombre_Calle.Name = "txt_Nombre_Calle"
        Me.txt_Nombre_Calle.Size = New System.Drawing.Size(280, 22)
        Me.txt_Nombre_Calle.TabIndex = 1
        Me.frm_ubicacion.Controls.Add(Me.txt_Nombre_Calle)
        '
        'txt_auxCalle
        '
        Me.txt_auxCalle.Visible = False
        Me.txt_auxCalle.Location = New System.Drawing.Point(0, 0)
        Me.txt_auxCalle.Name = "txt_auxCalle"
        Me.txt_auxCalle.Size = New System.Drawing.Size(10, 22)
        Me.txt_auxCalle.TabIndex = 9
        Me.frm_ubicacion.Controls.Add(Me.txt_auxCalle)
        '
        'lbl_numerU
        '
        Me.lbl_numerU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_numerU.Location = New System.Drawing.Point(736, 26)
        Me.lbl_numerU.Name = "lbl_numerU"
        Me.lbl_numerU.Size = New System.Drawing.Size(60, 16)
        Me.lbl_numerU.TabIndex = 0
        Me.lbl_numerU.Text = "Número:"
        Me.frm_ubicacion.Controls.Add(Me.lbl_numerU)
        '
        'txt_numeroU
        '
        Me.txt_numeroU.MaxLength = 20
        Me.txt_numeroU.Location = New System.Drawing.Point(800, 22)
        Me.txt_numeroU.Name = "txt_numeroU"
        Me.txt_numeroU.Size = New System.Drawing.Size(80, 22)
        Me.txt_numeroU.TabIndex = 2
        Me.frm_ubicacion.Controls.Add(Me.txt_numeroU)
        '
        'grp_prop
        '
        Me.grp_prop.BackColor = System.Drawing.Color.Transparent
        Me.grp_prop.ForeColor = System.Drawing.Color.Black
        Me.grp_prop.Location = New System.Drawing.Point(56, 80)
        Me.grp_prop.Name = "grp_prop"
        Me.grp_prop.Size = New System.Drawing.Size(896, 204)
        Me.grp_prop.TabIndex = 2
        Me.grp_prop.Text = "2. Propietario"
        Me.GradientPanelXP1.Controls.Add(Me.grp_prop)
        '
        'rbt_org2
        '
        Me.rbt_org2.Checked = True
        Me.rbt_org2.Location = New System.Drawing.Point(16, 20)
        Me.rbt_org2.Name = "rbt_org2"
        Me.rbt_org2.Size = New System.Drawing.Size(136, 18)
        Me.rbt_org2.TabIndex = 0
        Me.rbt_org2.Text = "Persona natural"
        Me.grp_prop.Controls.Add(Me.rbt_org2)
        '
        'rbt_org1
        '
        Me.rbt_org1.Location = New System.Drawing.Point(160, 20)
        Me.rbt_org1.Name = "rbt_org1"
        Me.rbt_org1.Size = New System.Drawing.Size(136, 18)
        Me.rbt_org1.TabIndex = 1
        Me.rbt_org1.Text = "Persona jurídica"
        Me.grp_prop.Controls.Add(Me.rbt_org1)
        '
        'lbl_tipoOrg
        '
        Me.lbl_tipoOrg.Visible = False
        Me.lbl_tipoOrg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_tipoOrg.Location = New System.Drawing.Point(320, 22)
        Me.lbl_tipoOrg.Name = "lbl_tipoOrg"
        Me.lbl_tipoOrg.Size = New System.Drawing.Size(40, 16)
        Me.lbl_tipoOrg.TabIndex = 0
        Me.lbl_tipoOrg.Text = "Tipo:"
        Me.grp_prop.Controls.Add(Me.lbl_tipoOrg)
        '
        'cmb_tipoOrg
        '
        Me.cmb_tipoOrg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipoOrg.Visible = False
        Me.cmb_tipoOrg.Location = New System.Drawing.Point(368, 18)
        Me.cmb_tipoOrg.Name = "cmb_tipoOrg"
        Me.cmb_tipoOrg.Size = New System.Drawing.Size(240, 22)
        Me.cmb_tipoOrg.TabIndex = 2
        Me.grp_prop.Controls.Add(Me.cmb_tipoOrg)
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(16, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Apellidos:"
        Me.grp_prop.Controls.Add(Me.Label6)
        '
        'txt_ProApellidos
        '
        Me.txt_ProApellidos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_ProApellidos.MaxLength = 100
        Me.txt_ProApellidos.Location = New System.Drawing.Point(144, 48)
        Me.txt_ProApellidos.Name = "txt_ProApellidos"
        Me.txt_ProApellidos.Size = New System.Drawing.Size(300, 22)
        Me.txt_ProApellidos.TabIndex = 3
        Me.grp_prop.Controls.Add(Me.txt_ProApellidos)
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(464, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Nombres:"
        Me.grp_prop.Controls.Add(Me.Label7)
        '
        'txt_proNombres
        '
        Me.txt_proNombres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_proNombres.MaxLength = 150
        Me.txt_proNombres.Location = New System.Drawing.Point(560, 48)
        Me.txt_proNombres.Name = "txt_proNombres"
        Me.txt_proNombres.Size = New System.Drawing.Size(320, 22)
        Me.txt_proNombres.TabIndex = 4
        Me.grp_prop.Controls.Add(Me.txt_proNombres)
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Cédula / RUC:"
        Me.grp_prop.Controls.Add(Me.Label8)
        '
        'txt_ProRuc
        '
        Me.txt_ProRuc.MaxLength = 10
        Me.txt_ProRuc.Location = New System.Drawing.Point(144, 80)
        Me.txt_ProRuc.Name = "txt_ProRuc"
        Me.txt_ProRuc.Size = New System.Drawing.Size(140, 22)
        Me.txt_ProRuc.TabIndex = 5
        Me.grp_prop.Controls.Add(Me.txt_ProRuc)
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(600, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Teléfono:"
        Me.grp_prop.Controls.Add(Me.Label9)
        '
        'txt_ProTelf
        '
        Me.txt_ProTelf.MaxLength = 30
        Me.txt_ProTelf.Location = New System.Drawing.Point(696, 80)
        Me.txt_ProTelf.Name = "txt_ProTelf"
        Me.txt_ProTelf.Size = New System.Drawing.Size(200, 22)
        Me.txt_ProTelf.TabIndex = 7
        Me.grp_prop.Controls.Add(Me.txt_ProTelf)
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(16, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Correo:"
        Me.grp_prop.Controls.Add(Me.Label10)
        '
        'txt_ProMail
        '
        Me.txt_ProMail.MaxLength = 100
        Me.txt_ProMail.Location = New System.Drawing.Point(144, 112)
        Me.txt_ProMail.Name = "txt_ProMail"
        Me.txt_ProMail.Size = New System.Drawing.Size(300, 22)
        Me.txt_ProMail.TabIndex = 8
        Me.grp_prop.Controls.Add(Me.txt_ProMail)
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(464, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Ciudad:"
        Me.grp_prop.Controls.Add(Me.Label11)
        '
        'txt_ProCiudad
        '
        Me.txt_ProCiudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_ProCiudad.MaxLength = 100
        Me.txt_ProCiudad.Location = New System.Drawing.Point(560, 112)
        Me.txt_ProCiudad.Name = "txt_ProCiudad"
        Me.txt_ProCiudad.Size = New System.Drawing.Size(320, 22)
        Me.txt_ProCiudad.TabIndex = 9
        Me.grp_prop.Controls.Add(Me.txt_ProCiudad)
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(16, 148)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Dirección:"
        Me.grp_prop.Controls.Add(Me.Label14)
        '
        'txt_ProDireccion
        '
        Me.txt_ProDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_ProDireccion.MaxLength = 150
        Me.txt_ProDireccion.Location = New System.Drawing.Point(144, 144)
        Me.txt_ProDireccion.Name = "txt_ProDireccion"
        Me.txt_ProDireccion.Size = New System.Drawing.Size(736, 22)
        Me.txt_ProDireccion.TabIndex = 10
        Me.grp_prop.Controls.Add(Me.txt_ProDireccion)
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(16, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Prop. anterior:"
        Me.grp_prop.Controls.Add(Me.Label15)
        '
        'txt_ProANombres
        '
        Me.txt_ProANombres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_ProANombres.MaxLength = 150
        Me.txt_ProANombres.Location = New System.Drawing.Point(144, 176)
        Me.txt_ProANombres.Name = "txt_ProANombres"
        Me.txt_ProANombres.Size = New System.Drawing.Size(736, 22)
        Me.txt_ProANombres.TabIndex = 11
        Me.grp_prop.Controls.Add(Me.txt_ProANombres)
        '
        'btn_ModiCedula
        '
        Me.btn_ModiCedula.Location = New System.Drawing.Point(292, 79)
        Me.btn_ModiCedula.Name = "btn_ModiCedula"
        Me.btn_ModiCedula.Size = New System.Drawing.Size(80, 24)
        Me.btn_ModiCedula.TabIndex = 6
        Me.btn_ModiCedula.Text = "Modificar"
        Me.grp_prop.Controls.Add(Me.btn_ModiCedula)
        '
        'lbl_alertaCiudadano
        '
        Me.lbl_alertaCiudadano.ForeColor = System.Drawing.Color.Red
        Me.lbl_alertaCiudadano.Visible = False
        Me.lbl_alertaCiudadano.Location = New System.Drawing.Point(380, 84)
        Me.lbl_alertaCiudadano.Name = "lbl_alertaCiudadano"
        Me.lbl_alertaCiudadano.Size = New System.Drawing.Size(210, 16)
        Me.lbl_alertaCiudadano.TabIndex = 0
        Me.lbl_alertaCiudadano.Text = ""
        Me.grp_prop.Controls.Add(Me.lbl_alertaCiudadano)
        '
        'txt_auxPro
        '
        Me.txt_auxPro.Visible = False
        Me.txt_auxPro.Location = New System.Drawing.Point(0, 0)
        Me.txt_auxPro.Name = "txt_auxPro"
        Me.txt_auxPro.Size = New System.Drawing.Size(10, 22)
        Me.txt_auxPro.TabIndex = 12
        Me.grp_prop.Controls.Add(Me.txt_auxPro)
        '
        'grp_representanteL
        '
        Me.grp_representanteL.BackColor = System.Drawing.Color.Transparent
        Me.grp_representanteL.ForeColor = System.Drawing.Color.Black
        Me.grp_representanteL.Location = New System.Drawing.Point(56, 292)
        Me.grp_representanteL.Name = "grp_representanteL"
        Me.grp_representanteL.Size = New System.Drawing.Size(896, 84)
        Me.grp_representanteL.TabIndex = 3
        Me.grp_representanteL.Text = "3. Representante Legal"
        Me.GradientPanelXP1.Controls.Add(Me.grp_representanteL)
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(16, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Apellidos:"
        Me.grp_representanteL.Controls.Add(Me.Label18)
        '
        'txt_RlApellidos
        '
        Me.txt_RlApellidos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_RlApellidos.MaxLength = 100
        Me.txt_RlApellidos.Location = New System.Drawing.Point(144, 20)
        Me.txt_RlApellidos.Name = "txt_RlApellidos"
        Me.txt_RlApellidos.Size = New System.Drawing.Size(300, 22)
        Me.txt_RlApellidos.TabIndex = 0
        Me.grp_representanteL.Controls.Add(Me.txt_RlApellidos)
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(464, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Nombres:"
        Me.grp_representanteL.Controls.Add(Me.Label19)
        '
        'txt_Rlnombres
        '
        Me.txt_Rlnombres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Rlnombres.MaxLength = 100
        Me.txt_Rlnombres.Location = New System.Drawing.Point(560, 20)
        Me.txt_Rlnombres.Name = "txt_Rlnombres"
        Me.txt_Rlnombres.Size = New System.Drawing.Size(320, 22)
        Me.txt_Rlnombres.TabIndex = 1
        Me.grp_representanteL.Controls.Add(Me.txt_Rlnombres)
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(16, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Cédula:"
        Me.grp_representanteL.Controls.Add(Me.Label20)
        '
        'txt_RlRuc
        '
        Me.txt_RlRuc.MaxLength = 10
        Me.txt_RlRuc.Location = New System.Drawing.Point(144, 52)
        Me.txt_RlRuc.Name = "txt_RlRuc"
        Me.txt_RlRuc.Size = New System.Drawing.Size(140, 22)
        Me.txt_RlRuc.TabIndex = 2
        Me.grp_representanteL.Controls.Add(Me.txt_RlRuc)
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(384, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Dirección:"
        Me.grp_representanteL.Controls.Add(Me.Label21)
        '
        'txt_RlDireccion
        '
        Me.txt_RlDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_RlDireccion.MaxLength = 150
        Me.txt_RlDireccion.Location = New System.Drawing.Point(480, 52)
        Me.txt_RlDireccion.Name = "txt_RlDireccion"
        Me.txt_RlDireccion.Size = New System.Drawing.Size(416, 22)
        Me.txt_RlDireccion.TabIndex = 4
        Me.grp_representanteL.Controls.Add(Me.txt_RlDireccion)
        '
        'btn_Mod_CedRL
        '
        Me.btn_Mod_CedRL.Location = New System.Drawing.Point(292, 51)
        Me.btn_Mod_CedRL.Name = "btn_Mod_CedRL"
        Me.btn_Mod_CedRL.Size = New System.Drawing.Size(80, 24)
        Me.btn_Mod_CedRL.TabIndex = 3
        Me.btn_Mod_CedRL.Text = "Modificar"
        Me.grp_representanteL.Controls.Add(Me.btn_Mod_CedRL)
        '
        'txt_auxReL
        '
        Me.txt_auxReL.Visible = False
        Me.txt_auxReL.Location = New System.Drawing.Point(0, 0)
        Me.txt_auxReL.Name = "txt_auxReL"
        Me.txt_auxReL.Size = New System.Drawing.Size(10, 22)
        Me.txt_auxReL.TabIndex = 5
        Me.grp_representanteL.Controls.Add(Me.txt_auxReL)
        '
        'grp_trasladodominio
        '
        Me.grp_trasladodominio.BackColor = System.Drawing.Color.Transparent
        Me.grp_trasladodominio.ForeColor = System.Drawing.Color.Black
        Me.grp_trasladodominio.Visible = False
        Me.grp_trasladodominio.Location = New System.Drawing.Point(56, 384)
        Me.grp_trasladodominio.Name = "grp_trasladodominio"
        Me.grp_trasladodominio.Size = New System.Drawing.Size(896, 48)
        Me.grp_trasladodominio.TabIndex = 4
        Me.grp_trasladodominio.Text = "4. Motivo de la Modificación"
        Me.GradientPanelXP1.Controls.Add(Me.grp_trasladodominio)
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(16, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 16)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Modificación por:"
        Me.grp_trasladodominio.Controls.Add(Me.Label33)
        '
        'rbt_correcion
        '
        Me.rbt_correcion.Checked = True
        Me.rbt_correcion.Location = New System.Drawing.Point(176, 20)
        Me.rbt_correcion.Name = "rbt_correcion"
        Me.rbt_correcion.Size = New System.Drawing.Size(180, 18)
        Me.rbt_correcion.TabIndex = 0
        Me.rbt_correcion.Text = "Corrección de datos"
        Me.grp_trasladodominio.Controls.Add(Me.rbt_correcion)
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(360, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(180, 18)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "Traslado de dominio"
        Me.grp_trasladodominio.Controls.Add(Me.RadioButton1)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'pag_DatosII
        '
        Me.pag_DatosII.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pag_DatosII.Location = New System.Drawing.Point(4, 4)
        Me.pag_DatosII.Name = "pag_DatosII"
        Me.pag_DatosII.Size = New System.Drawing.Size(972, 528)
        Me.pag_DatosII.TabIndex = 1
        Me.pag_DatosII.Text = "Datos II"
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelXP2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(972, 528)
        Me.GradientPanelXP2.TabIndex = 0
        Me.pag_DatosII.Controls.Add(Me.GradientPanelXP2)
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(32, 416)
        Me.GroupBox7.TabIndex = 0
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox7)
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(8, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 400)
        Me.PictureBox3.TabIndex = 0
        Me.GroupBox7.Controls.Add(Me.PictureBox3)
        Me.GradientPanelXP2.Controls.Add(Me.frm_RefCartog)
        Me.GradientPanelXP2.Controls.Add(Me.frm_Superficies)
        Me.GradientPanelXP2.Controls.Add(Me.frm_Linderos)
        Me.GradientPanelXP2.Controls.Add(Me.frm_Escritura)
        '
        'frm_Dominio
        '
        Me.frm_Dominio.BackColor = System.Drawing.Color.Transparent
        Me.frm_Dominio.ForeColor = System.Drawing.Color.Black
        Me.frm_Dominio.Location = New System.Drawing.Point(56, 344)
        Me.frm_Dominio.Name = "frm_Dominio"
        Me.frm_Dominio.Size = New System.Drawing.Size(392, 52)
        Me.frm_Dominio.TabIndex = 5
        Me.frm_Dominio.Text = "6. Dominio"
        Me.GradientPanelXP2.Controls.Add(Me.frm_Dominio)
        '
        'rbt_Publico
        '
        Me.rbt_Publico.Location = New System.Drawing.Point(16, 22)
        Me.rbt_Publico.Name = "rbt_Publico"
        Me.rbt_Publico.Size = New System.Drawing.Size(100, 18)
        Me.rbt_Publico.TabIndex = 0
        Me.rbt_Publico.Text = "Público"
        Me.frm_Dominio.Controls.Add(Me.rbt_Publico)
        '
        'rbt_Privado
        '
        Me.rbt_Privado.Location = New System.Drawing.Point(128, 22)
        Me.rbt_Privado.Name = "rbt_Privado"
        Me.rbt_Privado.Size = New System.Drawing.Size(100, 18)
        Me.rbt_Privado.TabIndex = 1
        Me.rbt_Privado.Text = "Privado"
        Me.frm_Dominio.Controls.Add(Me.rbt_Privado)
        '
        'txt_Dominio
        '
        Me.txt_Dominio.ReadOnly = True
        Me.txt_Dominio.Location = New System.Drawing.Point(248, 20)
        Me.txt_Dominio.Name = "txt_Dominio"
        Me.txt_Dominio.Size = New System.Drawing.Size(32, 22)
        Me.txt_Dominio.TabIndex = 2
        Me.frm_Dominio.Controls.Add(Me.txt_Dominio)
        '
        'frm_TrasDominio
        '
        Me.frm_TrasDominio.BackColor = System.Drawing.Color.Transparent
        Me.frm_TrasDominio.ForeColor = System.Drawing.Color.Black
        Me.frm_TrasDominio.Location = New System.Drawing.Point(56, 400)
        Me.frm_TrasDominio.Name = "frm_TrasDominio"
        Me.frm_TrasDominio.Size = New System.Drawing.Size(392, 120)
        Me.frm_TrasDominio.TabIndex = 6
        Me.frm_TrasDominio.Text = "7. Traslado de Dominio"
        Me.GradientPanelXP2.Controls.Add(Me.frm_TrasDominio)
        '
        'lst_TrasDominio
        '
        Me.lst_TrasDominio.Location = New System.Drawing.Point(16, 20)
        Me.lst_TrasDominio.Name = "lst_TrasDominio"
        Me.lst_TrasDominio.Size = New System.Drawing.Size(280, 88)
        Me.lst_TrasDominio.TabIndex = 0
        Me.frm_TrasDominio.Controls.Add(Me.lst_TrasDominio)
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(304, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Código:"
        Me.frm_TrasDominio.Controls.Add(Me.Label24)
        '
        'txt_TransDominio
        '
        Me.txt_TransDominio.ReadOnly = True
        Me.txt_TransDominio.Location = New System.Drawing.Point(304, 40)
        Me.txt_TransDominio.Name = "txt_TransDominio"
        Me.txt_TransDominio.Size = New System.Drawing.Size(72, 22)
        Me.txt_TransDominio.TabIndex = 1
        Me.frm_TrasDominio.Controls.Add(Me.txt_TransDominio)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        CType(Me.dtg_OtrasInver, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Label40R
        '
        Me.Label40R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label40R.Location = New System.Drawing.Point(16, 20)
        Me.Label40R.Name = "Label40R"
        Me.Label40R.Size = New System.Drawing.Size(60, 16)
        Me.Label40R.TabIndex = 0
        Me.Label40R.Text = "Tipo:"
        '
        'cmb_OtrasInv
        '
        Me.cmb_OtrasInv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_OtrasInv.Location = New System.Drawing.Point(80, 16)
        Me.cmb_OtrasInv.Name = "cmb_OtrasInv"
        Me.cmb_OtrasInv.Size = New System.Drawing.Size(136, 22)
        Me.cmb_OtrasInv.TabIndex = 1
        '
        'Label31R
        '
        Me.Label31R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label31R.Location = New System.Drawing.Point(16, 88)
        Me.Label31R.Name = "Label31R"
        Me.Label31R.Size = New System.Drawing.Size(72, 16)
        Me.Label31R.TabIndex = 0
        Me.Label31R.Text = "Cantidad:"
        '
        'txt_Area_Num
        '
        Me.txt_Area_Num.Location = New System.Drawing.Point(88, 84)
        Me.txt_Area_Num.Name = "txt_Area_Num"
        Me.txt_Area_Num.Size = New System.Drawing.Size(72, 22)
        Me.txt_Area_Num.TabIndex = 2
        '
        'Label42R
        '
        Me.Label42R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label42R.Location = New System.Drawing.Point(264, 20)
        Me.Label42R.Name = "Label42R"
        Me.Label42R.Size = New System.Drawing.Size(200, 16)
        Me.Label42R.TabIndex = 0
        Me.Label42R.Text = "Código / Capacidad:"
        '
        'lst_OInvRubros
        '
        Me.lst_OInvRubros.Location = New System.Drawing.Point(264, 40)
        Me.lst_OInvRubros.Name = "lst_OInvRubros"
        Me.lst_OInvRubros.Size = New System.Drawing.Size(200, 84)
        Me.lst_OInvRubros.TabIndex = 3
        '
        'txt_OInvRubros
        '
        Me.txt_OInvRubros.ReadOnly = True
        Me.txt_OInvRubros.Location = New System.Drawing.Point(472, 40)
        Me.txt_OInvRubros.Name = "txt_OInvRubros"
        Me.txt_OInvRubros.Size = New System.Drawing.Size(72, 22)
        Me.txt_OInvRubros.TabIndex = 4
        '
        'btn_OInvAgregar
        '
        Me.btn_OInvAgregar.Location = New System.Drawing.Point(552, 39)
        Me.btn_OInvAgregar.Name = "btn_OInvAgregar"
        Me.btn_OInvAgregar.Size = New System.Drawing.Size(88, 26)
        Me.btn_OInvAgregar.TabIndex = 5
        Me.btn_OInvAgregar.Text = "Agregar"
        '
        'dtg_OtrasInver
        '
        Me.dtg_OtrasInver.CaptionVisible = False
        Me.dtg_OtrasInver.DataMember = ""
        Me.dtg_OtrasInver.Location = New System.Drawing.Point(16, 128)
        Me.dtg_OtrasInver.Name = "dtg_OtrasInver"
        Me.dtg_OtrasInver.Size = New System.Drawing.Size(624, 112)
        Me.dtg_OtrasInver.TabIndex = 6
        CType(Me.dtg_OtrasInver, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'frm_Observaciones
        '
        Me.frm_Observaciones.BackColor = System.Drawing.Color.Transparent
        Me.frm_Observaciones.ForeColor = System.Drawing.Color.Black
        Me.frm_Observaciones.Location = New System.Drawing.Point(48, 284)
        Me.frm_Observaciones.Name = "frm_Observaciones"
        Me.frm_Observaciones.Size = New System.Drawing.Size(656, 88)
        Me.frm_Observaciones.TabIndex = 2
        Me.frm_Observaciones.Text = "Observaciones"
        '
        'txt_Observaciones
        '
        Me.txt_Observaciones.Multiline = True
        Me.txt_Observaciones.MaxLength = 250
        Me.txt_Observaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Observaciones.Location = New System.Drawing.Point(16, 20)
        Me.txt_Observaciones.Name = "txt_Observaciones"
        Me.txt_Observaciones.Size = New System.Drawing.Size(624, 60)
        Me.txt_Observaciones.TabIndex = 0
        Me.frm_Observaciones.Controls.Add(Me.txt_Observaciones)
        '
        'GroupBox14R
        '
        Me.GroupBox14R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox14R.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14R.Location = New System.Drawing.Point(712, 284)
        Me.GroupBox14R.Name = "GroupBox14R"
        Me.GroupBox14R.Size = New System.Drawing.Size(248, 88)
        Me.GroupBox14R.TabIndex = 3
        '
        'GroupBox40
        '
        Me.GroupBox40.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox40.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(32, 416)
        Me.GroupBox40.TabIndex = 0
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(8, 6)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 400)
        Me.PictureBox8.TabIndex = 0
        Me.GroupBox40.Controls.Add(Me.PictureBox8)
        '
        'TabControl1
        '
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(8, 128)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(984, 556)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Pag_DatosI, Me.pag_DatosII, Me.Pag_TerrenoInfra, Me.Pag_usoSuelos, Me.Pag_edificacion, Me.pag_OtrasInver})
        '
        'Uc_Cabecera1
        '
        Me.Uc_Cabecera1.Location = New System.Drawing.Point(50, 688)
        Me.Uc_Cabecera1.Name = "Uc_Cabecera1"
        Me.Uc_Cabecera1.Size = New System.Drawing.Size(900, 48)
        Me.Uc_Cabecera1.TabIndex = 2
        Me.Uc_Cabecera1.btn_eliminar.Visible = False
        Me.ErrorVacio.ContainerControl = Me
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 740)
        Me.Controls.Add(Me.Uc_Cabecera1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "PestañaUrbano"
        Me.Text = "Ficha de Relevamiento Predial Urbano"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub
#End Region

#Region "Declaraciones"

#End Region

End Class
