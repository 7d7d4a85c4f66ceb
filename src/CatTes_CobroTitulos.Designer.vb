Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatTes_CobroTitulos))
		Me.mnu_VerTitulo = New System.Windows.Forms.MenuItem
		Me.ctm_Otros = New System.Windows.Forms.ContextMenu
		Me.grp_Total = New System.Windows.Forms.GroupBox
		Me.lbl_TotalCuenta = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.lbl_Contribuyente = New System.Windows.Forms.Label
		Me.lbl_TotalPagar = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.lbl_NumeroTitulos = New System.Windows.Forms.Label
		Me.lbl_TotalDeuda = New System.Windows.Forms.Label
		Me.grp_FormaCobroRural = New System.Windows.Forms.GroupBox
		Me.grp_RCartera = New System.Windows.Forms.GroupBox
		Me.rtb_R = New System.Windows.Forms.RadioButton
		Me.rbt_RCartIndiv = New System.Windows.Forms.RadioButton
		Me.grp_RTitulos = New System.Windows.Forms.GroupBox
		Me.pan_RDividendos = New System.Windows.Forms.Panel
		Me.rbt_RDosUnificado = New System.Windows.Forms.RadioButton
		Me.rbt_RDosIndividual = New System.Windows.Forms.RadioButton
		Me.rbt_RUnDividendo = New System.Windows.Forms.RadioButton
		Me.pan_RAnual = New System.Windows.Forms.Panel
		Me.rbt_RTitUnif = New System.Windows.Forms.RadioButton
		Me.rbt_RTitIndiv = New System.Windows.Forms.RadioButton
		Me.rbt_Dividendos = New System.Windows.Forms.RadioButton
		Me.rbt_Anual = New System.Windows.Forms.RadioButton
		Me.grp_FormaCobroUrbano = New System.Windows.Forms.GroupBox
		Me.grp_UCartera = New System.Windows.Forms.GroupBox
		Me.rtb_U = New System.Windows.Forms.RadioButton
		Me.rbt_UCartIndiv = New System.Windows.Forms.RadioButton
		Me.grp_UTitulos = New System.Windows.Forms.GroupBox
		Me.rbt_UTitUnif = New System.Windows.Forms.RadioButton
		Me.rbt_UTitIndiv = New System.Windows.Forms.RadioButton
		Me.grp_TitulosActuales = New System.Windows.Forms.GroupBox
		Me.lnk_Deselec = New System.Windows.Forms.LinkLabel
		Me.lnk_Selec = New System.Windows.Forms.LinkLabel
		Me.Label5 = New System.Windows.Forms.Label
		Me.lbl_SubtotalTitulos = New System.Windows.Forms.Label
		Me.dtg_OtrasProp = New CustomGrid.CustomGrid
		Me.lbl_Municipio = New System.Windows.Forms.Label
		Me.grp_Cartera = New System.Windows.Forms.GroupBox
		Me.lnk_DeselecCV = New System.Windows.Forms.LinkLabel
		Me.lnk_SelecCV = New System.Windows.Forms.LinkLabel
		Me.dtg_Cartera = New CustomGrid.CustomGrid
		Me.lbl_SubtotalCartera = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.lbl_ProDir = New System.Windows.Forms.Label
		Me.lbl_Proruc_ci = New System.Windows.Forms.Label
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me.btn_salir = New System.Windows.Forms.Button
		Me.btn_imprimir = New System.Windows.Forms.Button
		Me.btn_Crear = New System.Windows.Forms.Button
		Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
		Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
		Me.Label4 = New System.Windows.Forms.Label
		Me.btn_Contribuyente = New System.Windows.Forms.Button
		Me.pan_Resultados = New System.Windows.Forms.Panel
		Me.Pan_APagar = New System.Windows.Forms.Panel
		Me.lbl_SelecTotal = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.pan_ResCartera = New System.Windows.Forms.Panel
		Me.lbl_CartNumSelec = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.lbl_CartValSelect = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.pan_ResTitulos = New System.Windows.Forms.Panel
		Me.lbl_TitNumSelec = New System.Windows.Forms.Label
		Me.lbl_TitValSelec = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
		Me.lbl_TipoImp = New System.Windows.Forms.Label
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.ftTab_Titulos = New FlatTabControl.FlatTabControl
		Me.Pag_Titulo = New System.Windows.Forms.TabPage
		Me.UC_Titulos = New UC_VisorReporte
		Me.Pag_Cartera = New System.Windows.Forms.TabPage
		Me.UC_Cartera = New UC_VisorReporte
		Me.Pag_CarteraAnt = New System.Windows.Forms.TabPage
		Me.UC_CarteraAnt = New UC_VisorReporte
		Me.grp_Total.SuspendLayout()
		Me.grp_FormaCobroRural.SuspendLayout()
		Me.grp_RCartera.SuspendLayout()
		Me.grp_RTitulos.SuspendLayout()
		Me.pan_RDividendos.SuspendLayout()
		Me.pan_RAnual.SuspendLayout()
		Me.grp_FormaCobroUrbano.SuspendLayout()
		Me.grp_UCartera.SuspendLayout()
		Me.grp_UTitulos.SuspendLayout()
		Me.grp_TitulosActuales.SuspendLayout()
		CType(Me.dtg_OtrasProp, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grp_Cartera.SuspendLayout()
		CType(Me.dtg_Cartera, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox6.SuspendLayout()
		Me.GradientPanelXP1.SuspendLayout()
		Me.pan_Resultados.SuspendLayout()
		Me.Pan_APagar.SuspendLayout()
		Me.pan_ResCartera.SuspendLayout()
		Me.pan_ResTitulos.SuspendLayout()
		Me.ftTab_Titulos.SuspendLayout()
		Me.Pag_Titulo.SuspendLayout()
		Me.Pag_Cartera.SuspendLayout()
		Me.Pag_CarteraAnt.SuspendLayout()
		Me.SuspendLayout()
		'
		'mnu_VerTitulo
		'
		Me.mnu_VerTitulo.Index = 0
		Me.mnu_VerTitulo.Text = "Ver Título"
		'
		'ctm_Otros
		'
		Me.ctm_Otros.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_VerTitulo})
		'
		'grp_Total
		'
		Me.grp_Total.BackColor = System.Drawing.Color.Transparent
		Me.grp_Total.Controls.Add(Me.lbl_TotalCuenta)
		Me.grp_Total.Controls.Add(Me.Label12)
		Me.grp_Total.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_Total.ForeColor = System.Drawing.Color.Black
		Me.grp_Total.Location = New System.Drawing.Point(8, 416)
		Me.grp_Total.Name = "grp_Total"
		Me.grp_Total.Size = New System.Drawing.Size(456, 24)
		Me.grp_Total.TabIndex = 66
		Me.grp_Total.TabStop = False
		Me.grp_Total.Text = "TOTAL"
		'
		'lbl_TotalCuenta
		'
		Me.lbl_TotalCuenta.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TotalCuenta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TotalCuenta.ForeColor = System.Drawing.Color.Black
		Me.lbl_TotalCuenta.Location = New System.Drawing.Point(312, 8)
		Me.lbl_TotalCuenta.Name = "lbl_TotalCuenta"
		Me.lbl_TotalCuenta.Size = New System.Drawing.Size(104, 16)
		Me.lbl_TotalCuenta.TabIndex = 65
		Me.lbl_TotalCuenta.Tag = "Valor de toda la deuda del Contribuyente"
		Me.lbl_TotalCuenta.Text = "0000.00"
		Me.lbl_TotalCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Black
		Me.Label12.Location = New System.Drawing.Point(192, 8)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(112, 16)
		Me.Label12.TabIndex = 64
		Me.Label12.Text = "Total Deuda  $:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbl_Contribuyente
		'
		Me.lbl_Contribuyente.BackColor = System.Drawing.Color.Transparent
		Me.lbl_Contribuyente.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Contribuyente.ForeColor = System.Drawing.Color.Black
		Me.lbl_Contribuyente.Location = New System.Drawing.Point(176, 8)
		Me.lbl_Contribuyente.Name = "lbl_Contribuyente"
		Me.lbl_Contribuyente.Size = New System.Drawing.Size(512, 24)
		Me.lbl_Contribuyente.TabIndex = 45
		Me.lbl_Contribuyente.Text = "0000-0"
		'
		'lbl_TotalPagar
		'
		Me.lbl_TotalPagar.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TotalPagar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbl_TotalPagar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TotalPagar.ForeColor = System.Drawing.Color.MidnightBlue
		Me.lbl_TotalPagar.Location = New System.Drawing.Point(416, 448)
		Me.lbl_TotalPagar.Name = "lbl_TotalPagar"
		Me.lbl_TotalPagar.Size = New System.Drawing.Size(112, 24)
		Me.lbl_TotalPagar.TabIndex = 55
		Me.lbl_TotalPagar.Tag = "Valor total que se va a cancelar"
		Me.lbl_TotalPagar.Text = "0000.00"
		Me.lbl_TotalPagar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Black
		Me.Label9.Location = New System.Drawing.Point(248, 456)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(160, 16)
		Me.Label9.TabIndex = 54
		Me.Label9.Text = "Total a Pagar  $:"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Black
		Me.Label7.Location = New System.Drawing.Point(-8, 432)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(168, 16)
		Me.Label7.TabIndex = 57
		Me.Label7.Text = "Total títulos a Pagar:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbl_NumeroTitulos
		'
		Me.lbl_NumeroTitulos.BackColor = System.Drawing.Color.Transparent
		Me.lbl_NumeroTitulos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NumeroTitulos.ForeColor = System.Drawing.Color.Black
		Me.lbl_NumeroTitulos.Location = New System.Drawing.Point(24, 448)
		Me.lbl_NumeroTitulos.Name = "lbl_NumeroTitulos"
		Me.lbl_NumeroTitulos.Size = New System.Drawing.Size(112, 24)
		Me.lbl_NumeroTitulos.TabIndex = 58
		Me.lbl_NumeroTitulos.Tag = "Valor total que se va a cancelar"
		Me.lbl_NumeroTitulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbl_TotalDeuda
		'
		Me.lbl_TotalDeuda.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TotalDeuda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TotalDeuda.ForeColor = System.Drawing.Color.Black
		Me.lbl_TotalDeuda.Location = New System.Drawing.Point(128, 448)
		Me.lbl_TotalDeuda.Name = "lbl_TotalDeuda"
		Me.lbl_TotalDeuda.Size = New System.Drawing.Size(104, 24)
		Me.lbl_TotalDeuda.TabIndex = 40
		Me.lbl_TotalDeuda.Tag = "Valor de todos los títulos del Contribuyente"
		Me.lbl_TotalDeuda.Text = "0000.00"
		Me.lbl_TotalDeuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'grp_FormaCobroRural
		'
		Me.grp_FormaCobroRural.BackColor = System.Drawing.Color.Transparent
		Me.grp_FormaCobroRural.Controls.Add(Me.grp_RCartera)
		Me.grp_FormaCobroRural.Controls.Add(Me.grp_RTitulos)
		Me.grp_FormaCobroRural.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_FormaCobroRural.ForeColor = System.Drawing.Color.Black
		Me.grp_FormaCobroRural.Location = New System.Drawing.Point(8, 440)
		Me.grp_FormaCobroRural.Name = "grp_FormaCobroRural"
		Me.grp_FormaCobroRural.Size = New System.Drawing.Size(456, 104)
		Me.grp_FormaCobroRural.TabIndex = 60
		Me.grp_FormaCobroRural.TabStop = False
		Me.grp_FormaCobroRural.Text = "FORMA DE COBRO"
		'
		'grp_RCartera
		'
		Me.grp_RCartera.BackColor = System.Drawing.Color.Transparent
		Me.grp_RCartera.Controls.Add(Me.rtb_R)
		Me.grp_RCartera.Controls.Add(Me.rbt_RCartIndiv)
		Me.grp_RCartera.Enabled = False
		Me.grp_RCartera.Font = New System.Drawing.Font("Verdana", 7.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
		Me.grp_RCartera.ForeColor = System.Drawing.Color.Black
		Me.grp_RCartera.Location = New System.Drawing.Point(328, 16)
		Me.grp_RCartera.Name = "grp_RCartera"
		Me.grp_RCartera.Size = New System.Drawing.Size(120, 80)
		Me.grp_RCartera.TabIndex = 55
		Me.grp_RCartera.TabStop = False
		Me.grp_RCartera.Text = "Cartera Vencida"
		'
		'rtb_R
		'
		Me.rtb_R.BackColor = System.Drawing.Color.Transparent
		Me.rtb_R.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.rtb_R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rtb_R.Location = New System.Drawing.Point(8, 48)
		Me.rtb_R.Name = "rtb_R"
		Me.rtb_R.Size = New System.Drawing.Size(112, 16)
		Me.rtb_R.TabIndex = 12
		Me.rtb_R.Tag = "Se imprimirá un título único por todos los predios"
		Me.rtb_R.Text = "Título Unificado"
		Me.rtb_R.Visible = False
		'
		'rbt_RCartIndiv
		'
		Me.rbt_RCartIndiv.BackColor = System.Drawing.Color.Transparent
		Me.rbt_RCartIndiv.Checked = True
		Me.rbt_RCartIndiv.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.rbt_RCartIndiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RCartIndiv.Location = New System.Drawing.Point(8, 24)
		Me.rbt_RCartIndiv.Name = "rbt_RCartIndiv"
		Me.rbt_RCartIndiv.Size = New System.Drawing.Size(120, 16)
		Me.rbt_RCartIndiv.TabIndex = 13
		Me.rbt_RCartIndiv.TabStop = True
		Me.rbt_RCartIndiv.Tag = "Se imprimirá un título por cada Predio"
		Me.rbt_RCartIndiv.Text = "Título Individual"
		'
		'grp_RTitulos
		'
		Me.grp_RTitulos.BackColor = System.Drawing.Color.Transparent
		Me.grp_RTitulos.Controls.Add(Me.pan_RDividendos)
		Me.grp_RTitulos.Controls.Add(Me.pan_RAnual)
		Me.grp_RTitulos.Controls.Add(Me.rbt_Dividendos)
		Me.grp_RTitulos.Controls.Add(Me.rbt_Anual)
		Me.grp_RTitulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.grp_RTitulos.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_RTitulos.ForeColor = System.Drawing.Color.Black
		Me.grp_RTitulos.Location = New System.Drawing.Point(0, 16)
		Me.grp_RTitulos.Name = "grp_RTitulos"
		Me.grp_RTitulos.Size = New System.Drawing.Size(320, 80)
		Me.grp_RTitulos.TabIndex = 54
		Me.grp_RTitulos.TabStop = False
		Me.grp_RTitulos.Text = "Titulos Presentes"
		'
		'pan_RDividendos
		'
		Me.pan_RDividendos.Controls.Add(Me.rbt_RDosUnificado)
		Me.pan_RDividendos.Controls.Add(Me.rbt_RDosIndividual)
		Me.pan_RDividendos.Controls.Add(Me.rbt_RUnDividendo)
		Me.pan_RDividendos.Enabled = False
		Me.pan_RDividendos.Location = New System.Drawing.Point(152, 32)
		Me.pan_RDividendos.Name = "pan_RDividendos"
		Me.pan_RDividendos.Size = New System.Drawing.Size(168, 48)
		Me.pan_RDividendos.TabIndex = 36
		'
		'rbt_RDosUnificado
		'
		Me.rbt_RDosUnificado.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.rbt_RDosUnificado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RDosUnificado.Location = New System.Drawing.Point(8, 32)
		Me.rbt_RDosUnificado.Name = "rbt_RDosUnificado"
		Me.rbt_RDosUnificado.Size = New System.Drawing.Size(160, 16)
		Me.rbt_RDosUnificado.TabIndex = 15
		Me.rbt_RDosUnificado.Tag = ""
		Me.rbt_RDosUnificado.Text = "Dos Dividendos Unificado"
		'
		'rbt_RDosIndividual
		'
		Me.rbt_RDosIndividual.CheckAlign = System.Drawing.ContentAlignment.BottomLeft
		Me.rbt_RDosIndividual.Checked = True
		Me.rbt_RDosIndividual.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.rbt_RDosIndividual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RDosIndividual.Location = New System.Drawing.Point(8, 16)
		Me.rbt_RDosIndividual.Name = "rbt_RDosIndividual"
		Me.rbt_RDosIndividual.Size = New System.Drawing.Size(168, 16)
		Me.rbt_RDosIndividual.TabIndex = 14
		Me.rbt_RDosIndividual.TabStop = True
		Me.rbt_RDosIndividual.Tag = ""
		Me.rbt_RDosIndividual.Text = "Dos Dividendos Individual"
		'
		'rbt_RUnDividendo
		'
		Me.rbt_RUnDividendo.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.rbt_RUnDividendo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RUnDividendo.Location = New System.Drawing.Point(8, 0)
		Me.rbt_RUnDividendo.Name = "rbt_RUnDividendo"
		Me.rbt_RUnDividendo.Size = New System.Drawing.Size(120, 16)
		Me.rbt_RUnDividendo.TabIndex = 13
		Me.rbt_RUnDividendo.Tag = ""
		Me.rbt_RUnDividendo.Text = "Primer Dividendo"
		'
		'pan_RAnual
		'
		Me.pan_RAnual.Controls.Add(Me.rbt_RTitUnif)
		Me.pan_RAnual.Controls.Add(Me.rbt_RTitIndiv)
		Me.pan_RAnual.Enabled = False
		Me.pan_RAnual.Location = New System.Drawing.Point(16, 32)
		Me.pan_RAnual.Name = "pan_RAnual"
		Me.pan_RAnual.Size = New System.Drawing.Size(136, 48)
		Me.pan_RAnual.TabIndex = 14
		'
		'rbt_RTitUnif
		'
		Me.rbt_RTitUnif.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_RTitUnif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RTitUnif.Location = New System.Drawing.Point(8, 24)
		Me.rbt_RTitUnif.Name = "rbt_RTitUnif"
		Me.rbt_RTitUnif.Size = New System.Drawing.Size(128, 16)
		Me.rbt_RTitUnif.TabIndex = 12
		Me.rbt_RTitUnif.Tag = "Se imprimirá un título único por todos los predios"
		Me.rbt_RTitUnif.Text = "Título Unificado"
		'
		'rbt_RTitIndiv
		'
		Me.rbt_RTitIndiv.Checked = True
		Me.rbt_RTitIndiv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_RTitIndiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_RTitIndiv.Location = New System.Drawing.Point(8, 8)
		Me.rbt_RTitIndiv.Name = "rbt_RTitIndiv"
		Me.rbt_RTitIndiv.Size = New System.Drawing.Size(128, 16)
		Me.rbt_RTitIndiv.TabIndex = 13
		Me.rbt_RTitIndiv.TabStop = True
		Me.rbt_RTitIndiv.Tag = "Se imprimirá un título por cada Predio"
		Me.rbt_RTitIndiv.Text = "Título Individual"
		'
		'rbt_Dividendos
		'
		Me.rbt_Dividendos.BackColor = System.Drawing.Color.Transparent
		Me.rbt_Dividendos.Checked = True
		Me.rbt_Dividendos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
		Me.rbt_Dividendos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_Dividendos.Location = New System.Drawing.Point(128, 16)
		Me.rbt_Dividendos.Name = "rbt_Dividendos"
		Me.rbt_Dividendos.Size = New System.Drawing.Size(96, 16)
		Me.rbt_Dividendos.TabIndex = 35
		Me.rbt_Dividendos.TabStop = True
		Me.rbt_Dividendos.Text = "Dividendos"
		'
		'rbt_Anual
		'
		Me.rbt_Anual.BackColor = System.Drawing.Color.Transparent
		Me.rbt_Anual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
		Me.rbt_Anual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_Anual.Location = New System.Drawing.Point(8, 16)
		Me.rbt_Anual.Name = "rbt_Anual"
		Me.rbt_Anual.Size = New System.Drawing.Size(104, 16)
		Me.rbt_Anual.TabIndex = 34
		Me.rbt_Anual.Text = "Forma Anual"
		'
		'grp_FormaCobroUrbano
		'
		Me.grp_FormaCobroUrbano.BackColor = System.Drawing.Color.Transparent
		Me.grp_FormaCobroUrbano.Controls.Add(Me.grp_UCartera)
		Me.grp_FormaCobroUrbano.Controls.Add(Me.grp_UTitulos)
		Me.grp_FormaCobroUrbano.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_FormaCobroUrbano.ForeColor = System.Drawing.Color.Black
		Me.grp_FormaCobroUrbano.Location = New System.Drawing.Point(8, 440)
		Me.grp_FormaCobroUrbano.Name = "grp_FormaCobroUrbano"
		Me.grp_FormaCobroUrbano.Size = New System.Drawing.Size(456, 88)
		Me.grp_FormaCobroUrbano.TabIndex = 53
		Me.grp_FormaCobroUrbano.TabStop = False
		Me.grp_FormaCobroUrbano.Text = "FORMA DE COBRO"
		'
		'grp_UCartera
		'
		Me.grp_UCartera.BackColor = System.Drawing.Color.Transparent
		Me.grp_UCartera.Controls.Add(Me.rtb_U)
		Me.grp_UCartera.Controls.Add(Me.rbt_UCartIndiv)
		Me.grp_UCartera.Enabled = False
		Me.grp_UCartera.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_UCartera.ForeColor = System.Drawing.Color.Black
		Me.grp_UCartera.Location = New System.Drawing.Point(248, 16)
		Me.grp_UCartera.Name = "grp_UCartera"
		Me.grp_UCartera.Size = New System.Drawing.Size(144, 56)
		Me.grp_UCartera.TabIndex = 39
		Me.grp_UCartera.TabStop = False
		Me.grp_UCartera.Text = "Cartera Vencida"
		'
		'rtb_U
		'
		Me.rtb_U.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rtb_U.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rtb_U.Location = New System.Drawing.Point(8, 32)
		Me.rtb_U.Name = "rtb_U"
		Me.rtb_U.Size = New System.Drawing.Size(128, 16)
		Me.rtb_U.TabIndex = 12
		Me.rtb_U.Tag = "Se imprimirá un título único por todos los predios"
		Me.rtb_U.Text = "Título Unificado"
		Me.rtb_U.Visible = False
		'
		'rbt_UCartIndiv
		'
		Me.rbt_UCartIndiv.Checked = True
		Me.rbt_UCartIndiv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_UCartIndiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_UCartIndiv.Location = New System.Drawing.Point(8, 16)
		Me.rbt_UCartIndiv.Name = "rbt_UCartIndiv"
		Me.rbt_UCartIndiv.Size = New System.Drawing.Size(136, 16)
		Me.rbt_UCartIndiv.TabIndex = 13
		Me.rbt_UCartIndiv.TabStop = True
		Me.rbt_UCartIndiv.Tag = "Se imprimirá un título por cada Predio"
		Me.rbt_UCartIndiv.Text = "Título Individual"
		'
		'grp_UTitulos
		'
		Me.grp_UTitulos.BackColor = System.Drawing.Color.Transparent
		Me.grp_UTitulos.Controls.Add(Me.rbt_UTitUnif)
		Me.grp_UTitulos.Controls.Add(Me.rbt_UTitIndiv)
		Me.grp_UTitulos.Enabled = False
		Me.grp_UTitulos.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_UTitulos.ForeColor = System.Drawing.Color.Black
		Me.grp_UTitulos.Location = New System.Drawing.Point(72, 16)
		Me.grp_UTitulos.Name = "grp_UTitulos"
		Me.grp_UTitulos.Size = New System.Drawing.Size(144, 56)
		Me.grp_UTitulos.TabIndex = 37
		Me.grp_UTitulos.TabStop = False
		Me.grp_UTitulos.Text = "Títulos presentes"
		'
		'rbt_UTitUnif
		'
		Me.rbt_UTitUnif.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_UTitUnif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_UTitUnif.Location = New System.Drawing.Point(8, 32)
		Me.rbt_UTitUnif.Name = "rbt_UTitUnif"
		Me.rbt_UTitUnif.Size = New System.Drawing.Size(128, 16)
		Me.rbt_UTitUnif.TabIndex = 12
		Me.rbt_UTitUnif.Tag = "Se imprimirá un título único por todos los predios"
		Me.rbt_UTitUnif.Text = "Título Unificado"
		'
		'rbt_UTitIndiv
		'
		Me.rbt_UTitIndiv.Checked = True
		Me.rbt_UTitIndiv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_UTitIndiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_UTitIndiv.Location = New System.Drawing.Point(8, 16)
		Me.rbt_UTitIndiv.Name = "rbt_UTitIndiv"
		Me.rbt_UTitIndiv.Size = New System.Drawing.Size(136, 16)
		Me.rbt_UTitIndiv.TabIndex = 13
		Me.rbt_UTitIndiv.TabStop = True
		Me.rbt_UTitIndiv.Tag = "Se imprimirá un título por cada Predio"
		Me.rbt_UTitIndiv.Text = "Título Individual"
		'
		'grp_TitulosActuales
		'
		Me.grp_TitulosActuales.BackColor = System.Drawing.Color.Transparent
		Me.grp_TitulosActuales.Controls.Add(Me.lnk_Deselec)
		Me.grp_TitulosActuales.Controls.Add(Me.lnk_Selec)
		Me.grp_TitulosActuales.Controls.Add(Me.Label5)
		Me.grp_TitulosActuales.Controls.Add(Me.lbl_SubtotalTitulos)
		Me.grp_TitulosActuales.Controls.Add(Me.dtg_OtrasProp)
		Me.grp_TitulosActuales.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.grp_TitulosActuales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_TitulosActuales.ForeColor = System.Drawing.Color.Black
		Me.grp_TitulosActuales.Location = New System.Drawing.Point(8, 72)
		Me.grp_TitulosActuales.Name = "grp_TitulosActuales"
		Me.grp_TitulosActuales.Size = New System.Drawing.Size(456, 168)
		Me.grp_TitulosActuales.TabIndex = 51
		Me.grp_TitulosActuales.TabStop = False
		'
		'lnk_Deselec
		'
		Me.lnk_Deselec.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.lnk_Deselec.Image = CType(resources.GetObject("lnk_Deselec.Image"), System.Drawing.Image)
		Me.lnk_Deselec.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lnk_Deselec.LinkColor = System.Drawing.Color.Blue
		Me.lnk_Deselec.Location = New System.Drawing.Point(96, 144)
		Me.lnk_Deselec.Name = "lnk_Deselec"
		Me.lnk_Deselec.Size = New System.Drawing.Size(104, 23)
		Me.lnk_Deselec.TabIndex = 41
		Me.lnk_Deselec.TabStop = True
		Me.lnk_Deselec.Text = "Deselecciona Todos"
		Me.lnk_Deselec.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lnk_Selec
		'
		Me.lnk_Selec.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.lnk_Selec.Image = CType(resources.GetObject("lnk_Selec.Image"), System.Drawing.Image)
		Me.lnk_Selec.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lnk_Selec.LinkColor = System.Drawing.Color.Blue
		Me.lnk_Selec.Location = New System.Drawing.Point(8, 144)
		Me.lnk_Selec.Name = "lnk_Selec"
		Me.lnk_Selec.Size = New System.Drawing.Size(88, 23)
		Me.lnk_Selec.TabIndex = 40
		Me.lnk_Selec.TabStop = True
		Me.lnk_Selec.Text = "Selecciona Todos"
		Me.lnk_Selec.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(192, 144)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(136, 16)
		Me.Label5.TabIndex = 38
		Me.Label5.Text = "Subtotal Títulos  $:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbl_SubtotalTitulos
		'
		Me.lbl_SubtotalTitulos.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SubtotalTitulos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SubtotalTitulos.ForeColor = System.Drawing.Color.Black
		Me.lbl_SubtotalTitulos.Location = New System.Drawing.Point(336, 144)
		Me.lbl_SubtotalTitulos.Name = "lbl_SubtotalTitulos"
		Me.lbl_SubtotalTitulos.Size = New System.Drawing.Size(88, 16)
		Me.lbl_SubtotalTitulos.TabIndex = 39
		Me.lbl_SubtotalTitulos.Tag = "Valor de todos los títulos del Contribuyente"
		Me.lbl_SubtotalTitulos.Text = "0000.00"
		Me.lbl_SubtotalTitulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'dtg_OtrasProp
		'
		Me.dtg_OtrasProp.AllowSorting = False
		Me.dtg_OtrasProp.BackgroundColor = System.Drawing.Color.AliceBlue
		Me.dtg_OtrasProp.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dtg_OtrasProp.CaptionBackColor = System.Drawing.Color.LightSteelBlue
		Me.dtg_OtrasProp.CaptionFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_OtrasProp.DataMember = ""
		Me.dtg_OtrasProp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_OtrasProp.HeaderBackColor = System.Drawing.Color.DimGray
		Me.dtg_OtrasProp.HeaderForeColor = System.Drawing.Color.White
		Me.dtg_OtrasProp.Location = New System.Drawing.Point(8, 16)
		Me.dtg_OtrasProp.Name = "dtg_OtrasProp"
		Me.dtg_OtrasProp.ParentRowsBackColor = System.Drawing.Color.RosyBrown
		Me.dtg_OtrasProp.ParentRowsForeColor = System.Drawing.Color.LightSeaGreen
		Me.dtg_OtrasProp.ParentRowsVisible = False
		Me.dtg_OtrasProp.RowHeadersVisible = False
		Me.dtg_OtrasProp.SelectionBackColor = System.Drawing.Color.LightPink
		Me.dtg_OtrasProp.SelectionForeColor = System.Drawing.SystemColors.ControlLight
		Me.dtg_OtrasProp.Size = New System.Drawing.Size(440, 120)
		Me.dtg_OtrasProp.TabIndex = 10
		'
		'lbl_Municipio
		'
		Me.lbl_Municipio.BackColor = System.Drawing.Color.Transparent
		Me.lbl_Municipio.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Municipio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.lbl_Municipio.Location = New System.Drawing.Point(8, 32)
		Me.lbl_Municipio.Name = "lbl_Municipio"
		Me.lbl_Municipio.Size = New System.Drawing.Size(264, 16)
		Me.lbl_Municipio.TabIndex = 47
		Me.lbl_Municipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lbl_Municipio.Visible = False
		'
		'grp_Cartera
		'
		Me.grp_Cartera.BackColor = System.Drawing.Color.Transparent
		Me.grp_Cartera.Controls.Add(Me.lnk_DeselecCV)
		Me.grp_Cartera.Controls.Add(Me.lnk_SelecCV)
		Me.grp_Cartera.Controls.Add(Me.dtg_Cartera)
		Me.grp_Cartera.Controls.Add(Me.lbl_SubtotalCartera)
		Me.grp_Cartera.Controls.Add(Me.Label13)
		Me.grp_Cartera.Cursor = System.Windows.Forms.Cursors.Default
		Me.grp_Cartera.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_Cartera.ForeColor = System.Drawing.Color.Black
		Me.grp_Cartera.Location = New System.Drawing.Point(8, 248)
		Me.grp_Cartera.Name = "grp_Cartera"
		Me.grp_Cartera.Size = New System.Drawing.Size(456, 168)
		Me.grp_Cartera.TabIndex = 59
		Me.grp_Cartera.TabStop = False
		Me.grp_Cartera.Text = "CARTERA VENCIDA"
		'
		'lnk_DeselecCV
		'
		Me.lnk_DeselecCV.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.lnk_DeselecCV.Image = CType(resources.GetObject("lnk_DeselecCV.Image"), System.Drawing.Image)
		Me.lnk_DeselecCV.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lnk_DeselecCV.LinkColor = System.Drawing.Color.Blue
		Me.lnk_DeselecCV.Location = New System.Drawing.Point(88, 136)
		Me.lnk_DeselecCV.Name = "lnk_DeselecCV"
		Me.lnk_DeselecCV.Size = New System.Drawing.Size(104, 23)
		Me.lnk_DeselecCV.TabIndex = 43
		Me.lnk_DeselecCV.TabStop = True
		Me.lnk_DeselecCV.Text = "Deselecciona Todos"
		Me.lnk_DeselecCV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lnk_SelecCV
		'
		Me.lnk_SelecCV.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
		Me.lnk_SelecCV.Image = CType(resources.GetObject("lnk_SelecCV.Image"), System.Drawing.Image)
		Me.lnk_SelecCV.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lnk_SelecCV.LinkColor = System.Drawing.Color.Blue
		Me.lnk_SelecCV.Location = New System.Drawing.Point(8, 136)
		Me.lnk_SelecCV.Name = "lnk_SelecCV"
		Me.lnk_SelecCV.Size = New System.Drawing.Size(88, 23)
		Me.lnk_SelecCV.TabIndex = 42
		Me.lnk_SelecCV.TabStop = True
		Me.lnk_SelecCV.Text = "Selecciona Todos"
		Me.lnk_SelecCV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'dtg_Cartera
		'
		Me.dtg_Cartera.AllowSorting = False
		Me.dtg_Cartera.BackgroundColor = System.Drawing.Color.AliceBlue
		Me.dtg_Cartera.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dtg_Cartera.CaptionBackColor = System.Drawing.Color.LightSteelBlue
		Me.dtg_Cartera.CaptionFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_Cartera.DataMember = ""
		Me.dtg_Cartera.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_Cartera.HeaderBackColor = System.Drawing.Color.DimGray
		Me.dtg_Cartera.HeaderForeColor = System.Drawing.Color.White
		Me.dtg_Cartera.Location = New System.Drawing.Point(8, 16)
		Me.dtg_Cartera.Name = "dtg_Cartera"
		Me.dtg_Cartera.ParentRowsBackColor = System.Drawing.Color.RosyBrown
		Me.dtg_Cartera.ParentRowsForeColor = System.Drawing.Color.LightSeaGreen
		Me.dtg_Cartera.ParentRowsVisible = False
		Me.dtg_Cartera.Size = New System.Drawing.Size(440, 120)
		Me.dtg_Cartera.TabIndex = 10
		'
		'lbl_SubtotalCartera
		'
		Me.lbl_SubtotalCartera.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SubtotalCartera.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SubtotalCartera.ForeColor = System.Drawing.Color.Black
		Me.lbl_SubtotalCartera.Location = New System.Drawing.Point(328, 144)
		Me.lbl_SubtotalCartera.Name = "lbl_SubtotalCartera"
		Me.lbl_SubtotalCartera.Size = New System.Drawing.Size(96, 16)
		Me.lbl_SubtotalCartera.TabIndex = 39
		Me.lbl_SubtotalCartera.Tag = "Valor de la cartera vencida del Contribuyente"
		Me.lbl_SubtotalCartera.Text = "0000.00"
		Me.lbl_SubtotalCartera.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Label13.ForeColor = System.Drawing.Color.Black
		Me.Label13.Location = New System.Drawing.Point(192, 144)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(128, 16)
		Me.Label13.TabIndex = 38
		Me.Label13.Text = "Subtotal Cartera  $:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbl_ProDir
		'
		Me.lbl_ProDir.BackColor = System.Drawing.Color.Transparent
		Me.lbl_ProDir.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_ProDir.ForeColor = System.Drawing.Color.Black
		Me.lbl_ProDir.Location = New System.Drawing.Point(360, 32)
		Me.lbl_ProDir.Name = "lbl_ProDir"
		Me.lbl_ProDir.Size = New System.Drawing.Size(112, 16)
		Me.lbl_ProDir.TabIndex = 9
		Me.lbl_ProDir.Text = "0000-0"
		Me.lbl_ProDir.Visible = False
		'
		'lbl_Proruc_ci
		'
		Me.lbl_Proruc_ci.BackColor = System.Drawing.Color.Transparent
		Me.lbl_Proruc_ci.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Proruc_ci.ForeColor = System.Drawing.Color.Black
		Me.lbl_Proruc_ci.Location = New System.Drawing.Point(848, 8)
		Me.lbl_Proruc_ci.Name = "lbl_Proruc_ci"
		Me.lbl_Proruc_ci.Size = New System.Drawing.Size(168, 16)
		Me.lbl_Proruc_ci.TabIndex = 9
		Me.lbl_Proruc_ci.Text = "0000-0"
		Me.lbl_Proruc_ci.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox6
		'
		Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GroupBox6.Controls.Add(Me.btn_salir)
		Me.GroupBox6.Controls.Add(Me.btn_imprimir)
		Me.GroupBox6.Controls.Add(Me.btn_Crear)
		Me.GroupBox6.Controls.Add(Me.GradientPanelXP2)
		Me.GroupBox6.Location = New System.Drawing.Point(8, 544)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(1016, 64)
		Me.GroupBox6.TabIndex = 48
		Me.GroupBox6.TabStop = False
		'
		'btn_salir
		'
		Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
		Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_salir.Location = New System.Drawing.Point(696, 16)
		Me.btn_salir.Name = "btn_salir"
		Me.btn_salir.Size = New System.Drawing.Size(112, 40)
		Me.btn_salir.TabIndex = 49
		Me.btn_salir.Text = "&Cerrar"
		Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'btn_imprimir
		'
		Me.btn_imprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_imprimir.Enabled = False
		Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
		Me.btn_imprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_imprimir.Location = New System.Drawing.Point(504, 16)
		Me.btn_imprimir.Name = "btn_imprimir"
		Me.btn_imprimir.Size = New System.Drawing.Size(112, 40)
		Me.btn_imprimir.TabIndex = 51
		Me.btn_imprimir.Text = "Imprimir &Título(s)"
		Me.btn_imprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'btn_Crear
		'
		Me.btn_Crear.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_Crear.Enabled = False
		Me.btn_Crear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Crear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_Crear.Image = CType(resources.GetObject("btn_Crear.Image"), System.Drawing.Image)
		Me.btn_Crear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Crear.Location = New System.Drawing.Point(328, 16)
		Me.btn_Crear.Name = "btn_Crear"
		Me.btn_Crear.Size = New System.Drawing.Size(112, 40)
		Me.btn_Crear.TabIndex = 52
		Me.btn_Crear.Text = "&Crear Título(s)"
		Me.btn_Crear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'GradientPanelXP2
		'
		Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 16)
		Me.GradientPanelXP2.Name = "GradientPanelXP2"
		Me.GradientPanelXP2.Size = New System.Drawing.Size(1010, 45)
		Me.GradientPanelXP2.TabIndex = 52
		'
		'GradientPanelXP1
		'
		Me.GradientPanelXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		Me.GradientPanelXP1.Controls.Add(Me.ftTab_Titulos)
		Me.GradientPanelXP1.Controls.Add(Me.grp_FormaCobroUrbano)
		Me.GradientPanelXP1.Controls.Add(Me.Label4)
		Me.GradientPanelXP1.Controls.Add(Me.btn_Contribuyente)
		Me.GradientPanelXP1.Controls.Add(Me.pan_Resultados)
		Me.GradientPanelXP1.Controls.Add(Me.grp_FormaCobroRural)
		Me.GradientPanelXP1.Controls.Add(Me.cmb_TipoPredio)
		Me.GradientPanelXP1.Controls.Add(Me.lbl_TipoImp)
		Me.GradientPanelXP1.Controls.Add(Me.grp_Total)
		Me.GradientPanelXP1.Controls.Add(Me.lbl_Contribuyente)
		Me.GradientPanelXP1.Controls.Add(Me.grp_TitulosActuales)
		Me.GradientPanelXP1.Controls.Add(Me.lbl_Municipio)
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox6)
		Me.GradientPanelXP1.Controls.Add(Me.grp_Cartera)
		Me.GradientPanelXP1.Controls.Add(Me.lbl_Proruc_ci)
		Me.GradientPanelXP1.Controls.Add(Me.lbl_ProDir)
		Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
		Me.GradientPanelXP1.Name = "GradientPanelXP1"
		Me.GradientPanelXP1.Size = New System.Drawing.Size(1024, 622)
		Me.GradientPanelXP1.TabIndex = 59
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(688, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(144, 16)
		Me.Label4.TabIndex = 75
		Me.Label4.Text = "Cedula/RUC:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btn_Contribuyente
		'
		Me.btn_Contribuyente.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_Contribuyente.Enabled = False
		Me.btn_Contribuyente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Contribuyente.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Contribuyente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_Contribuyente.Image = CType(resources.GetObject("btn_Contribuyente.Image"), System.Drawing.Image)
		Me.btn_Contribuyente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Contribuyente.Location = New System.Drawing.Point(64, 8)
		Me.btn_Contribuyente.Name = "btn_Contribuyente"
		Me.btn_Contribuyente.Size = New System.Drawing.Size(104, 24)
		Me.btn_Contribuyente.TabIndex = 74
		Me.btn_Contribuyente.Text = "Contribuyente:"
		Me.btn_Contribuyente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'pan_Resultados
		'
		Me.pan_Resultados.BackColor = System.Drawing.Color.Transparent
		Me.pan_Resultados.Controls.Add(Me.Pan_APagar)
		Me.pan_Resultados.Controls.Add(Me.pan_ResCartera)
		Me.pan_Resultados.Controls.Add(Me.pan_ResTitulos)
		Me.pan_Resultados.Cursor = System.Windows.Forms.Cursors.Default
		Me.pan_Resultados.Location = New System.Drawing.Point(480, 496)
		Me.pan_Resultados.Name = "pan_Resultados"
		Me.pan_Resultados.Size = New System.Drawing.Size(544, 42)
		Me.pan_Resultados.TabIndex = 71
		'
		'Pan_APagar
		'
		Me.Pan_APagar.BackColor = System.Drawing.Color.Transparent
		Me.Pan_APagar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Pan_APagar.Controls.Add(Me.lbl_SelecTotal)
		Me.Pan_APagar.Controls.Add(Me.Label30)
		Me.Pan_APagar.Cursor = System.Windows.Forms.Cursors.Default
		Me.Pan_APagar.Location = New System.Drawing.Point(360, 0)
		Me.Pan_APagar.Name = "Pan_APagar"
		Me.Pan_APagar.Size = New System.Drawing.Size(184, 42)
		Me.Pan_APagar.TabIndex = 78
		'
		'lbl_SelecTotal
		'
		Me.lbl_SelecTotal.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SelecTotal.Font = New System.Drawing.Font("Arial Black", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SelecTotal.ForeColor = System.Drawing.Color.MidnightBlue
		Me.lbl_SelecTotal.Location = New System.Drawing.Point(0, 16)
		Me.lbl_SelecTotal.Name = "lbl_SelecTotal"
		Me.lbl_SelecTotal.Size = New System.Drawing.Size(176, 24)
		Me.lbl_SelecTotal.TabIndex = 44
		Me.lbl_SelecTotal.Text = "0,00"
		Me.lbl_SelecTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.Color.Transparent
		Me.Label30.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Label30.ForeColor = System.Drawing.Color.Navy
		Me.Label30.Location = New System.Drawing.Point(8, 0)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(168, 16)
		Me.Label30.TabIndex = 43
		Me.Label30.Text = "Valor a pagar $:"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'pan_ResCartera
		'
		Me.pan_ResCartera.BackColor = System.Drawing.Color.Transparent
		Me.pan_ResCartera.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pan_ResCartera.Controls.Add(Me.lbl_CartNumSelec)
		Me.pan_ResCartera.Controls.Add(Me.Label27)
		Me.pan_ResCartera.Controls.Add(Me.lbl_CartValSelect)
		Me.pan_ResCartera.Controls.Add(Me.Label22)
		Me.pan_ResCartera.Cursor = System.Windows.Forms.Cursors.Default
		Me.pan_ResCartera.Location = New System.Drawing.Point(184, 0)
		Me.pan_ResCartera.Name = "pan_ResCartera"
		Me.pan_ResCartera.Size = New System.Drawing.Size(176, 42)
		Me.pan_ResCartera.TabIndex = 77
		'
		'lbl_CartNumSelec
		'
		Me.lbl_CartNumSelec.BackColor = System.Drawing.Color.Transparent
		Me.lbl_CartNumSelec.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_CartNumSelec.ForeColor = System.Drawing.Color.Black
		Me.lbl_CartNumSelec.Location = New System.Drawing.Point(134, 0)
		Me.lbl_CartNumSelec.Name = "lbl_CartNumSelec"
		Me.lbl_CartNumSelec.Size = New System.Drawing.Size(40, 16)
		Me.lbl_CartNumSelec.TabIndex = 46
		Me.lbl_CartNumSelec.Text = "0"
		Me.lbl_CartNumSelec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold)
		Me.Label27.ForeColor = System.Drawing.Color.Black
		Me.Label27.Location = New System.Drawing.Point(-2, 0)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(136, 16)
		Me.Label27.TabIndex = 45
		Me.Label27.Text = "Cartera Seleccionados:"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_CartValSelect
		'
		Me.lbl_CartValSelect.BackColor = System.Drawing.Color.Transparent
		Me.lbl_CartValSelect.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_CartValSelect.ForeColor = System.Drawing.Color.Black
		Me.lbl_CartValSelect.Location = New System.Drawing.Point(90, 16)
		Me.lbl_CartValSelect.Name = "lbl_CartValSelect"
		Me.lbl_CartValSelect.Size = New System.Drawing.Size(80, 16)
		Me.lbl_CartValSelect.TabIndex = 44
		Me.lbl_CartValSelect.Text = "0,00"
		Me.lbl_CartValSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Label22.ForeColor = System.Drawing.Color.Black
		Me.Label22.Location = New System.Drawing.Point(2, 16)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(80, 16)
		Me.Label22.TabIndex = 43
		Me.Label22.Text = "Subtotal $:"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'pan_ResTitulos
		'
		Me.pan_ResTitulos.BackColor = System.Drawing.Color.Transparent
		Me.pan_ResTitulos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pan_ResTitulos.Controls.Add(Me.lbl_TitNumSelec)
		Me.pan_ResTitulos.Controls.Add(Me.lbl_TitValSelec)
		Me.pan_ResTitulos.Controls.Add(Me.Label16)
		Me.pan_ResTitulos.Controls.Add(Me.Label14)
		Me.pan_ResTitulos.Cursor = System.Windows.Forms.Cursors.Default
		Me.pan_ResTitulos.Location = New System.Drawing.Point(0, 0)
		Me.pan_ResTitulos.Name = "pan_ResTitulos"
		Me.pan_ResTitulos.Size = New System.Drawing.Size(184, 42)
		Me.pan_ResTitulos.TabIndex = 76
		'
		'lbl_TitNumSelec
		'
		Me.lbl_TitNumSelec.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TitNumSelec.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_TitNumSelec.ForeColor = System.Drawing.Color.Black
		Me.lbl_TitNumSelec.Location = New System.Drawing.Point(136, 0)
		Me.lbl_TitNumSelec.Name = "lbl_TitNumSelec"
		Me.lbl_TitNumSelec.Size = New System.Drawing.Size(40, 16)
		Me.lbl_TitNumSelec.TabIndex = 42
		Me.lbl_TitNumSelec.Text = "0"
		Me.lbl_TitNumSelec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lbl_TitValSelec
		'
		Me.lbl_TitValSelec.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TitValSelec.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lbl_TitValSelec.ForeColor = System.Drawing.Color.Black
		Me.lbl_TitValSelec.Location = New System.Drawing.Point(88, 16)
		Me.lbl_TitValSelec.Name = "lbl_TitValSelec"
		Me.lbl_TitValSelec.Size = New System.Drawing.Size(80, 16)
		Me.lbl_TitValSelec.TabIndex = 41
		Me.lbl_TitValSelec.Text = "0,00"
		Me.lbl_TitValSelec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Label16.ForeColor = System.Drawing.Color.Black
		Me.Label16.Location = New System.Drawing.Point(0, 16)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(80, 16)
		Me.Label16.TabIndex = 40
		Me.Label16.Text = "Subtotal $:"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold)
		Me.Label14.ForeColor = System.Drawing.Color.Black
		Me.Label14.Location = New System.Drawing.Point(0, 0)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(136, 16)
		Me.Label14.TabIndex = 39
		Me.Label14.Text = "Titulos Seleccionados:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmb_TipoPredio
		'
		Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_TipoPredio.Items.AddRange(New Object() {"Urbano", "Rural", "Todos"})
		Me.cmb_TipoPredio.Location = New System.Drawing.Point(200, 48)
		Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
		Me.cmb_TipoPredio.Size = New System.Drawing.Size(144, 22)
		Me.cmb_TipoPredio.TabIndex = 70
		'
		'lbl_TipoImp
		'
		Me.lbl_TipoImp.BackColor = System.Drawing.Color.Transparent
		Me.lbl_TipoImp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_TipoImp.ForeColor = System.Drawing.Color.Black
		Me.lbl_TipoImp.Location = New System.Drawing.Point(8, 48)
		Me.lbl_TipoImp.Name = "lbl_TipoImp"
		Me.lbl_TipoImp.Size = New System.Drawing.Size(184, 16)
		Me.lbl_TipoImp.TabIndex = 69
		Me.lbl_TipoImp.Text = "Seleccione el Impuesto:"
		Me.lbl_TipoImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ImageList1
		'
		Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		'
		'ftTab_Titulos
		'
		Me.ftTab_Titulos.Appearance = System.Windows.Forms.TabAppearance.Buttons
		Me.ftTab_Titulos.Controls.Add(Me.Pag_Titulo)
		Me.ftTab_Titulos.Controls.Add(Me.Pag_Cartera)
		Me.ftTab_Titulos.Controls.Add(Me.Pag_CarteraAnt)
		Me.ftTab_Titulos.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ftTab_Titulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ftTab_Titulos.ImageList = Me.ImageList1
		Me.ftTab_Titulos.ItemSize = New System.Drawing.Size(178, 18)
		Me.ftTab_Titulos.Location = New System.Drawing.Point(480, 32)
		Me.ftTab_Titulos.Name = "ftTab_Titulos"
		Me.ftTab_Titulos.SelectedIndex = 0
		Me.ftTab_Titulos.Size = New System.Drawing.Size(544, 464)
		Me.ftTab_Titulos.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.ftTab_Titulos.TabIndex = 77
		'
		'Pag_Titulo
		'
		Me.Pag_Titulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.Pag_Titulo.Controls.Add(Me.UC_Titulos)
		Me.Pag_Titulo.ForeColor = System.Drawing.Color.Black
		Me.Pag_Titulo.Location = New System.Drawing.Point(4, 22)
		Me.Pag_Titulo.Name = "Pag_Titulo"
		Me.Pag_Titulo.Size = New System.Drawing.Size(536, 438)
		Me.Pag_Titulo.TabIndex = 0
		Me.Pag_Titulo.Text = "Títulos"
		'
		'UC_Titulos
		'
		Me.UC_Titulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.UC_Titulos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UC_Titulos.Location = New System.Drawing.Point(0, 0)
		Me.UC_Titulos.Name = "UC_Titulos"
		Me.UC_Titulos.Size = New System.Drawing.Size(536, 438)
		Me.UC_Titulos.TabIndex = 0
		'
		'Pag_Cartera
		'
		Me.Pag_Cartera.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.Pag_Cartera.Controls.Add(Me.UC_Cartera)
		Me.Pag_Cartera.ForeColor = System.Drawing.SystemColors.Desktop
		Me.Pag_Cartera.Location = New System.Drawing.Point(4, 22)
		Me.Pag_Cartera.Name = "Pag_Cartera"
		Me.Pag_Cartera.Size = New System.Drawing.Size(536, 438)
		Me.Pag_Cartera.TabIndex = 1
		Me.Pag_Cartera.Text = "Cartera"
		Me.Pag_Cartera.Visible = False
		'
		'UC_Cartera
		'
		Me.UC_Cartera.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.UC_Cartera.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UC_Cartera.Location = New System.Drawing.Point(0, 0)
		Me.UC_Cartera.Name = "UC_Cartera"
		Me.UC_Cartera.Size = New System.Drawing.Size(536, 438)
		Me.UC_Cartera.TabIndex = 0
		'
		'Pag_CarteraAnt
		'
		Me.Pag_CarteraAnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.Pag_CarteraAnt.Controls.Add(Me.UC_CarteraAnt)
		Me.Pag_CarteraAnt.ForeColor = System.Drawing.Color.Black
		Me.Pag_CarteraAnt.Location = New System.Drawing.Point(4, 22)
		Me.Pag_CarteraAnt.Name = "Pag_CarteraAnt"
		Me.Pag_CarteraAnt.Size = New System.Drawing.Size(536, 438)
		Me.Pag_CarteraAnt.TabIndex = 2
		Me.Pag_CarteraAnt.Text = "Cartera"
		Me.Pag_CarteraAnt.Visible = False
		'
		'UC_CarteraAnt
		'
		Me.UC_CarteraAnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.UC_CarteraAnt.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UC_CarteraAnt.Location = New System.Drawing.Point(0, 0)
		Me.UC_CarteraAnt.Name = "UC_CarteraAnt"
		Me.UC_CarteraAnt.Size = New System.Drawing.Size(536, 438)
		Me.UC_CarteraAnt.TabIndex = 0
		'
		'CatTes_CobroTitulos
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1024, 622)
		Me.Controls.Add(Me.GradientPanelXP1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "CatTes_CobroTitulos"
		Me.Text = "Títulos Prediales"
		Me.grp_Total.ResumeLayout(False)
		Me.grp_FormaCobroRural.ResumeLayout(False)
		Me.grp_RCartera.ResumeLayout(False)
		Me.grp_RTitulos.ResumeLayout(False)
		Me.pan_RDividendos.ResumeLayout(False)
		Me.pan_RAnual.ResumeLayout(False)
		Me.grp_FormaCobroUrbano.ResumeLayout(False)
		Me.grp_UCartera.ResumeLayout(False)
		Me.grp_UTitulos.ResumeLayout(False)
		Me.grp_TitulosActuales.ResumeLayout(False)
		CType(Me.dtg_OtrasProp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grp_Cartera.ResumeLayout(False)
		CType(Me.dtg_Cartera, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox6.ResumeLayout(False)
		Me.GradientPanelXP1.ResumeLayout(False)
		Me.pan_Resultados.ResumeLayout(False)
		Me.Pan_APagar.ResumeLayout(False)
		Me.pan_ResCartera.ResumeLayout(False)
		Me.pan_ResTitulos.ResumeLayout(False)
		Me.ftTab_Titulos.ResumeLayout(False)
		Me.Pag_Titulo.ResumeLayout(False)
		Me.Pag_Cartera.ResumeLayout(False)
		Me.Pag_CarteraAnt.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
