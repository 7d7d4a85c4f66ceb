Partial Public Class CatTes_TituloUrbano
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatTes_TituloUrbano))
        Me.lbl_NumeroTitulos = New System.Windows.Forms.Label
        Me.tmr_Hora = New System.Windows.Forms.Timer(Me.components)
        Me.mnu_VerTitulo = New System.Windows.Forms.MenuItem
        Me.ctm_Otros = New System.Windows.Forms.ContextMenu
        Me.lbl_Procontribuyente = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.dtg_OtrasProp = New CustomGrid.CustomGrid
        Me.lbl_TotalDeuda = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_Municipio = New System.Windows.Forms.Label
        Me.lbl_Hora = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_TotalPagar = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.grp_FormaCobro = New System.Windows.Forms.GroupBox
        Me.rbt_Todos = New System.Windows.Forms.RadioButton
        Me.rbt_Individual = New System.Windows.Forms.RadioButton
        Me.grp_FormaEmision = New System.Windows.Forms.GroupBox
        Me.rbt_TitUnico = New System.Windows.Forms.RadioButton
        Me.rbt_TitIndiv = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_Proruc_ci = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_ProDir = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_Presitio = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lbl_Numero = New System.Windows.Forms.Label
        Me.lbl_Precalle_Nombre = New System.Windows.Forms.Label
        Me.lbl_Calle = New System.Windows.Forms.Label
        Me.lbl_preNumero = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lbl_ValRecargoSNE = New System.Windows.Forms.Label
        Me.lbl_RecargoSNE = New System.Windows.Forms.Label
        Me.lbl_ValConstObsoleta = New System.Windows.Forms.Label
        Me.lbl_ConstObsol = New System.Windows.Forms.Label
        Me.lbl_IPU = New System.Windows.Forms.Label
        Me.lbl_TipoImpuesto = New System.Windows.Forms.Label
        Me.lbl_ServAdministrativos = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl_SNEdificado = New System.Windows.Forms.Label
        Me.lbl_SNE = New System.Windows.Forms.Label
        Me.lbl_Bomberos = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl_ValorEmitido = New System.Windows.Forms.Label
        Me.lbl_descuentos = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lbl_Recargos = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbl_Interes = New System.Windows.Forms.Label
        Me.lbl_TotalCobrado = New System.Windows.Forms.Label
        Me.lbl_Total = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl_ValorTerreno = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_ValorConstrucción = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_ValorOInversiones = New System.Windows.Forms.Label
        Me.lbl_OtrasInversiones = New System.Windows.Forms.Label
        Me.lbl_ValorPropiedad = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.lbl_fechaEmision = New System.Windows.Forms.Label
        Me.lbl_FechaRecaudacion = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lbl_RebajaHip = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_BaseImponible = New System.Windows.Forms.Label
        Me.lbl_Cultivos = New System.Windows.Forms.Label
        Me.lbl_ClaveCatastral = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_NumeroTitulo = New System.Windows.Forms.Label
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox10.SuspendLayout()
        CType(Me.dtg_OtrasProp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.grp_FormaCobro.SuspendLayout()
        Me.grp_FormaEmision.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_NumeroTitulos
        '
        Me.lbl_NumeroTitulos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NumeroTitulos.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NumeroTitulos.ForeColor = System.Drawing.Color.Black
        Me.lbl_NumeroTitulos.Location = New System.Drawing.Point(592, 496)
        Me.lbl_NumeroTitulos.Name = "lbl_NumeroTitulos"
        Me.lbl_NumeroTitulos.Size = New System.Drawing.Size(112, 24)
        Me.lbl_NumeroTitulos.TabIndex = 58
        Me.lbl_NumeroTitulos.Tag = "Valor total que se va a cancelar"
        Me.lbl_NumeroTitulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'lbl_Procontribuyente
        '
        Me.lbl_Procontribuyente.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Procontribuyente.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Procontribuyente.ForeColor = System.Drawing.Color.Black
        Me.lbl_Procontribuyente.Location = New System.Drawing.Point(192, 16)
        Me.lbl_Procontribuyente.Name = "lbl_Procontribuyente"
        Me.lbl_Procontribuyente.Size = New System.Drawing.Size(650, 24)
        Me.lbl_Procontribuyente.TabIndex = 45
        Me.lbl_Procontribuyente.Text = "0000-0"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.dtg_OtrasProp)
        Me.GroupBox10.Controls.Add(Me.lbl_TotalDeuda)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(376, 200)
        Me.GroupBox10.TabIndex = 51
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Otras Propiedades"
        '
        'dtg_OtrasProp
        '
        Me.dtg_OtrasProp.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.dtg_OtrasProp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtg_OtrasProp.CaptionFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtg_OtrasProp.CaptionText = "Dar clic sobre la fila para visualizar TITULO"
        Me.dtg_OtrasProp.DataMember = ""
        Me.dtg_OtrasProp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtg_OtrasProp.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dtg_OtrasProp.Location = New System.Drawing.Point(16, 16)
        Me.dtg_OtrasProp.Name = "dtg_OtrasProp"
        Me.dtg_OtrasProp.Size = New System.Drawing.Size(352, 152)
        Me.dtg_OtrasProp.TabIndex = 10
        '
        'lbl_TotalDeuda
        '
        Me.lbl_TotalDeuda.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TotalDeuda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalDeuda.ForeColor = System.Drawing.Color.Black
        Me.lbl_TotalDeuda.Location = New System.Drawing.Point(264, 174)
        Me.lbl_TotalDeuda.Name = "lbl_TotalDeuda"
        Me.lbl_TotalDeuda.Size = New System.Drawing.Size(104, 24)
        Me.lbl_TotalDeuda.TabIndex = 39
        Me.lbl_TotalDeuda.Tag = "Valor de todos los títulos del Contribuyente"
        Me.lbl_TotalDeuda.Text = "0000.00"
        Me.lbl_TotalDeuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(72, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(184, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Total Todos los Predios  $:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Contribuyente :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'lbl_Hora
        '
        Me.lbl_Hora.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Hora.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Hora.ForeColor = System.Drawing.Color.Black
        Me.lbl_Hora.Location = New System.Drawing.Point(912, 8)
        Me.lbl_Hora.Name = "lbl_Hora"
        Me.lbl_Hora.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Hora.TabIndex = 49
        Me.lbl_Hora.Text = "02-02-2005"
        Me.lbl_Hora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(408, 496)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 16)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Total títulos a Pagar:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.btn_imprimir)
        Me.GroupBox6.Controls.Add(Me.btn_salir)
        Me.GroupBox6.Controls.Add(Me.GradientPanelXP2)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 536)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1002, 64)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        '
        'btn_imprimir
        '
        Me.btn_imprimir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_imprimir.Location = New System.Drawing.Point(352, 16)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(96, 40)
        Me.btn_imprimir.TabIndex = 51
        Me.btn_imprimir.Text = "&Ver Título"
        Me.btn_imprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(584, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 40)
        Me.btn_salir.TabIndex = 49
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 16)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(996, 45)
        Me.GradientPanelXP2.TabIndex = 52
        '
        'lbl_TotalPagar
        '
        Me.lbl_TotalPagar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TotalPagar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TotalPagar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalPagar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_TotalPagar.Location = New System.Drawing.Point(904, 496)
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
        Me.Label9.Location = New System.Drawing.Point(728, 504)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 16)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "Total a Pagar  $:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_FormaCobro
        '
        Me.grp_FormaCobro.BackColor = System.Drawing.Color.Transparent
        Me.grp_FormaCobro.Controls.Add(Me.rbt_Todos)
        Me.grp_FormaCobro.Controls.Add(Me.rbt_Individual)
        Me.grp_FormaCobro.Controls.Add(Me.grp_FormaEmision)
        Me.grp_FormaCobro.Enabled = False
        Me.grp_FormaCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_FormaCobro.ForeColor = System.Drawing.Color.Black
        Me.grp_FormaCobro.Location = New System.Drawing.Point(16, 280)
        Me.grp_FormaCobro.Name = "grp_FormaCobro"
        Me.grp_FormaCobro.Size = New System.Drawing.Size(370, 149)
        Me.grp_FormaCobro.TabIndex = 53
        Me.grp_FormaCobro.TabStop = False
        Me.grp_FormaCobro.Text = "Forma de Cobro"
        '
        'rbt_Todos
        '
        Me.rbt_Todos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Todos.Location = New System.Drawing.Point(8, 48)
        Me.rbt_Todos.Name = "rbt_Todos"
        Me.rbt_Todos.Size = New System.Drawing.Size(184, 24)
        Me.rbt_Todos.TabIndex = 12
        Me.rbt_Todos.Text = "Cobrar todos los títulos"
        '
        'rbt_Individual
        '
        Me.rbt_Individual.Checked = True
        Me.rbt_Individual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Individual.Location = New System.Drawing.Point(8, 24)
        Me.rbt_Individual.Name = "rbt_Individual"
        Me.rbt_Individual.Size = New System.Drawing.Size(184, 24)
        Me.rbt_Individual.TabIndex = 13
        Me.rbt_Individual.TabStop = True
        Me.rbt_Individual.Text = "Cobrar título en pantalla"
        '
        'grp_FormaEmision
        '
        Me.grp_FormaEmision.BackColor = System.Drawing.Color.Transparent
        Me.grp_FormaEmision.Controls.Add(Me.rbt_TitUnico)
        Me.grp_FormaEmision.Controls.Add(Me.rbt_TitIndiv)
        Me.grp_FormaEmision.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_FormaEmision.ForeColor = System.Drawing.Color.Black
        Me.grp_FormaEmision.Location = New System.Drawing.Point(144, 72)
        Me.grp_FormaEmision.Name = "grp_FormaEmision"
        Me.grp_FormaEmision.Size = New System.Drawing.Size(152, 64)
        Me.grp_FormaEmision.TabIndex = 37
        Me.grp_FormaEmision.TabStop = False
        '
        'rbt_TitUnico
        '
        Me.rbt_TitUnico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_TitUnico.Location = New System.Drawing.Point(8, 32)
        Me.rbt_TitUnico.Name = "rbt_TitUnico"
        Me.rbt_TitUnico.Size = New System.Drawing.Size(128, 24)
        Me.rbt_TitUnico.TabIndex = 12
        Me.rbt_TitUnico.Tag = "Se imprimirá un título único por todos los predios"
        Me.rbt_TitUnico.Text = "Título Unificado"
        '
        'rbt_TitIndiv
        '
        Me.rbt_TitIndiv.Checked = True
        Me.rbt_TitIndiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_TitIndiv.Location = New System.Drawing.Point(8, 8)
        Me.rbt_TitIndiv.Name = "rbt_TitIndiv"
        Me.rbt_TitIndiv.Size = New System.Drawing.Size(136, 24)
        Me.rbt_TitIndiv.TabIndex = 13
        Me.rbt_TitIndiv.TabStop = True
        Me.rbt_TitIndiv.Tag = "Se imprimirá un título por cada Predio"
        Me.rbt_TitIndiv.Text = "Título Individual"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lbl_ClaveCatastral)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.lbl_NumeroTitulo)
        Me.Panel1.Location = New System.Drawing.Point(392, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 408)
        Me.Panel1.TabIndex = 50
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.GroupBox9)
        Me.Panel3.Location = New System.Drawing.Point(8, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(616, 344)
        Me.Panel3.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_Proruc_ci)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.lbl_ProDir)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 96)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Propiedad del Predio"
        '
        'lbl_Proruc_ci
        '
        Me.lbl_Proruc_ci.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Proruc_ci.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Proruc_ci.ForeColor = System.Drawing.Color.Black
        Me.lbl_Proruc_ci.Location = New System.Drawing.Point(96, 32)
        Me.lbl_Proruc_ci.Name = "lbl_Proruc_ci"
        Me.lbl_Proruc_ci.Size = New System.Drawing.Size(192, 16)
        Me.lbl_Proruc_ci.TabIndex = 9
        Me.lbl_Proruc_ci.Text = "0000-0"
        Me.lbl_Proruc_ci.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "RUC / CC :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ProDir
        '
        Me.lbl_ProDir.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProDir.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProDir.ForeColor = System.Drawing.Color.Black
        Me.lbl_ProDir.Location = New System.Drawing.Point(96, 56)
        Me.lbl_ProDir.Name = "lbl_ProDir"
        Me.lbl_ProDir.Size = New System.Drawing.Size(192, 32)
        Me.lbl_ProDir.TabIndex = 9
        Me.lbl_ProDir.Text = "0000-0"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(24, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Dirección :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lbl_Presitio)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.lbl_Numero)
        Me.GroupBox4.Controls.Add(Me.lbl_Precalle_Nombre)
        Me.GroupBox4.Controls.Add(Me.lbl_Calle)
        Me.GroupBox4.Controls.Add(Me.lbl_preNumero)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(312, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(296, 96)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Localizacióndel Predio"
        '
        'lbl_Presitio
        '
        Me.lbl_Presitio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Presitio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Presitio.ForeColor = System.Drawing.Color.Black
        Me.lbl_Presitio.Location = New System.Drawing.Point(88, 24)
        Me.lbl_Presitio.Name = "lbl_Presitio"
        Me.lbl_Presitio.Size = New System.Drawing.Size(176, 16)
        Me.lbl_Presitio.TabIndex = 9
        Me.lbl_Presitio.Text = "0000-0"
        Me.lbl_Presitio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Sitio / Barrio :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Numero
        '
        Me.lbl_Numero.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Numero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Numero.ForeColor = System.Drawing.Color.Black
        Me.lbl_Numero.Location = New System.Drawing.Point(8, 73)
        Me.lbl_Numero.Name = "lbl_Numero"
        Me.lbl_Numero.Size = New System.Drawing.Size(80, 16)
        Me.lbl_Numero.TabIndex = 9
        Me.lbl_Numero.Text = "Número :"
        Me.lbl_Numero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Precalle_Nombre
        '
        Me.lbl_Precalle_Nombre.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Precalle_Nombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Precalle_Nombre.ForeColor = System.Drawing.Color.Black
        Me.lbl_Precalle_Nombre.Location = New System.Drawing.Point(88, 40)
        Me.lbl_Precalle_Nombre.Name = "lbl_Precalle_Nombre"
        Me.lbl_Precalle_Nombre.Size = New System.Drawing.Size(176, 32)
        Me.lbl_Precalle_Nombre.TabIndex = 9
        Me.lbl_Precalle_Nombre.Text = "0000-0"
        '
        'lbl_Calle
        '
        Me.lbl_Calle.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Calle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Calle.ForeColor = System.Drawing.Color.Black
        Me.lbl_Calle.Location = New System.Drawing.Point(0, 40)
        Me.lbl_Calle.Name = "lbl_Calle"
        Me.lbl_Calle.Size = New System.Drawing.Size(88, 16)
        Me.lbl_Calle.TabIndex = 9
        Me.lbl_Calle.Text = "Calle :"
        Me.lbl_Calle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_preNumero
        '
        Me.lbl_preNumero.BackColor = System.Drawing.Color.Transparent
        Me.lbl_preNumero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_preNumero.ForeColor = System.Drawing.Color.Black
        Me.lbl_preNumero.Location = New System.Drawing.Point(88, 73)
        Me.lbl_preNumero.Name = "lbl_preNumero"
        Me.lbl_preNumero.Size = New System.Drawing.Size(112, 16)
        Me.lbl_preNumero.TabIndex = 9
        Me.lbl_preNumero.Text = "0000-0"
        Me.lbl_preNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.lbl_ValRecargoSNE)
        Me.GroupBox5.Controls.Add(Me.lbl_RecargoSNE)
        Me.GroupBox5.Controls.Add(Me.lbl_ValConstObsoleta)
        Me.GroupBox5.Controls.Add(Me.lbl_ConstObsol)
        Me.GroupBox5.Controls.Add(Me.lbl_IPU)
        Me.GroupBox5.Controls.Add(Me.lbl_TipoImpuesto)
        Me.GroupBox5.Controls.Add(Me.lbl_ServAdministrativos)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.lbl_SNEdificado)
        Me.GroupBox5.Controls.Add(Me.lbl_SNE)
        Me.GroupBox5.Controls.Add(Me.lbl_Bomberos)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.lbl_ValorEmitido)
        Me.GroupBox5.Controls.Add(Me.lbl_descuentos)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.lbl_Recargos)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.lbl_Interes)
        Me.GroupBox5.Controls.Add(Me.lbl_TotalCobrado)
        Me.GroupBox5.Controls.Add(Me.lbl_Total)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(312, 104)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(296, 232)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Valores"
        '
        'lbl_ValRecargoSNE
        '
        Me.lbl_ValRecargoSNE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValRecargoSNE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValRecargoSNE.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValRecargoSNE.Location = New System.Drawing.Point(176, 40)
        Me.lbl_ValRecargoSNE.Name = "lbl_ValRecargoSNE"
        Me.lbl_ValRecargoSNE.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ValRecargoSNE.TabIndex = 18
        Me.lbl_ValRecargoSNE.Text = "0000.00"
        Me.lbl_ValRecargoSNE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_RecargoSNE
        '
        Me.lbl_RecargoSNE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_RecargoSNE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RecargoSNE.ForeColor = System.Drawing.Color.Black
        Me.lbl_RecargoSNE.Location = New System.Drawing.Point(8, 40)
        Me.lbl_RecargoSNE.Name = "lbl_RecargoSNE"
        Me.lbl_RecargoSNE.Size = New System.Drawing.Size(168, 16)
        Me.lbl_RecargoSNE.TabIndex = 17
        Me.lbl_RecargoSNE.Text = "Recargo Solar No Edif :  $"
        Me.lbl_RecargoSNE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValConstObsoleta
        '
        Me.lbl_ValConstObsoleta.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValConstObsoleta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValConstObsoleta.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValConstObsoleta.Location = New System.Drawing.Point(176, 88)
        Me.lbl_ValConstObsoleta.Name = "lbl_ValConstObsoleta"
        Me.lbl_ValConstObsoleta.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ValConstObsoleta.TabIndex = 14
        Me.lbl_ValConstObsoleta.Text = "0000.00"
        Me.lbl_ValConstObsoleta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ConstObsol
        '
        Me.lbl_ConstObsol.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ConstObsol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ConstObsol.ForeColor = System.Drawing.Color.Black
        Me.lbl_ConstObsol.Location = New System.Drawing.Point(16, 88)
        Me.lbl_ConstObsol.Name = "lbl_ConstObsol"
        Me.lbl_ConstObsol.Size = New System.Drawing.Size(160, 16)
        Me.lbl_ConstObsol.TabIndex = 13
        Me.lbl_ConstObsol.Text = "Construcción Obsoleta:  $"
        Me.lbl_ConstObsol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_IPU
        '
        Me.lbl_IPU.BackColor = System.Drawing.Color.Transparent
        Me.lbl_IPU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IPU.ForeColor = System.Drawing.Color.Black
        Me.lbl_IPU.Location = New System.Drawing.Point(176, 24)
        Me.lbl_IPU.Name = "lbl_IPU"
        Me.lbl_IPU.Size = New System.Drawing.Size(104, 16)
        Me.lbl_IPU.TabIndex = 9
        Me.lbl_IPU.Text = "0000.00"
        Me.lbl_IPU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TipoImpuesto
        '
        Me.lbl_TipoImpuesto.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TipoImpuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoImpuesto.ForeColor = System.Drawing.Color.Black
        Me.lbl_TipoImpuesto.Location = New System.Drawing.Point(0, 24)
        Me.lbl_TipoImpuesto.Name = "lbl_TipoImpuesto"
        Me.lbl_TipoImpuesto.Size = New System.Drawing.Size(176, 16)
        Me.lbl_TipoImpuesto.TabIndex = 9
        Me.lbl_TipoImpuesto.Text = "Impuesto Predial Urbano:  $"
        Me.lbl_TipoImpuesto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ServAdministrativos
        '
        Me.lbl_ServAdministrativos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ServAdministrativos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ServAdministrativos.ForeColor = System.Drawing.Color.Black
        Me.lbl_ServAdministrativos.Location = New System.Drawing.Point(176, 104)
        Me.lbl_ServAdministrativos.Name = "lbl_ServAdministrativos"
        Me.lbl_ServAdministrativos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ServAdministrativos.TabIndex = 9
        Me.lbl_ServAdministrativos.Text = "0000.00"
        Me.lbl_ServAdministrativos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(0, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(176, 16)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Servicios Administrativos :  $"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_SNEdificado
        '
        Me.lbl_SNEdificado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SNEdificado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SNEdificado.ForeColor = System.Drawing.Color.Black
        Me.lbl_SNEdificado.Location = New System.Drawing.Point(176, 56)
        Me.lbl_SNEdificado.Name = "lbl_SNEdificado"
        Me.lbl_SNEdificado.Size = New System.Drawing.Size(104, 16)
        Me.lbl_SNEdificado.TabIndex = 9
        Me.lbl_SNEdificado.Text = "0000.00"
        Me.lbl_SNEdificado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_SNE
        '
        Me.lbl_SNE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SNE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SNE.ForeColor = System.Drawing.Color.Black
        Me.lbl_SNE.Location = New System.Drawing.Point(16, 56)
        Me.lbl_SNE.Name = "lbl_SNE"
        Me.lbl_SNE.Size = New System.Drawing.Size(160, 16)
        Me.lbl_SNE.TabIndex = 9
        Me.lbl_SNE.Text = "Solar No Edificado :  $"
        Me.lbl_SNE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Bomberos
        '
        Me.lbl_Bomberos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Bomberos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Bomberos.ForeColor = System.Drawing.Color.Black
        Me.lbl_Bomberos.Location = New System.Drawing.Point(176, 72)
        Me.lbl_Bomberos.Name = "lbl_Bomberos"
        Me.lbl_Bomberos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Bomberos.TabIndex = 9
        Me.lbl_Bomberos.Text = "0000.00"
        Me.lbl_Bomberos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(24, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Bomberos :  $"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(16, 120)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(272, 8)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(24, 128)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 16)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "VALOR EMITIDO :  $"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorEmitido
        '
        Me.lbl_ValorEmitido.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorEmitido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorEmitido.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValorEmitido.Location = New System.Drawing.Point(176, 128)
        Me.lbl_ValorEmitido.Name = "lbl_ValorEmitido"
        Me.lbl_ValorEmitido.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ValorEmitido.TabIndex = 9
        Me.lbl_ValorEmitido.Text = "0000.00"
        Me.lbl_ValorEmitido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_descuentos
        '
        Me.lbl_descuentos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_descuentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descuentos.ForeColor = System.Drawing.Color.Black
        Me.lbl_descuentos.Location = New System.Drawing.Point(176, 144)
        Me.lbl_descuentos.Name = "lbl_descuentos"
        Me.lbl_descuentos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_descuentos.TabIndex = 9
        Me.lbl_descuentos.Text = "0000.00"
        Me.lbl_descuentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(24, 144)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(152, 16)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "DESCUENTO :  $"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(24, 160)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 16)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "RECARGOS :  $"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Recargos
        '
        Me.lbl_Recargos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Recargos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Recargos.ForeColor = System.Drawing.Color.Black
        Me.lbl_Recargos.Location = New System.Drawing.Point(176, 160)
        Me.lbl_Recargos.Name = "lbl_Recargos"
        Me.lbl_Recargos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Recargos.TabIndex = 9
        Me.lbl_Recargos.Text = "0000.00"
        Me.lbl_Recargos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(24, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(152, 16)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "INTERESES :  $"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Interes
        '
        Me.lbl_Interes.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Interes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Interes.ForeColor = System.Drawing.Color.Black
        Me.lbl_Interes.Location = New System.Drawing.Point(176, 176)
        Me.lbl_Interes.Name = "lbl_Interes"
        Me.lbl_Interes.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Interes.TabIndex = 9
        Me.lbl_Interes.Text = "0000.00"
        Me.lbl_Interes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TotalCobrado
        '
        Me.lbl_TotalCobrado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TotalCobrado.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalCobrado.ForeColor = System.Drawing.Color.Black
        Me.lbl_TotalCobrado.Location = New System.Drawing.Point(176, 192)
        Me.lbl_TotalCobrado.Name = "lbl_TotalCobrado"
        Me.lbl_TotalCobrado.Size = New System.Drawing.Size(104, 24)
        Me.lbl_TotalCobrado.TabIndex = 9
        Me.lbl_TotalCobrado.Text = "0000.00"
        Me.lbl_TotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Total
        '
        Me.lbl_Total.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Total.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Total.ForeColor = System.Drawing.Color.Black
        Me.lbl_Total.Location = New System.Drawing.Point(16, 200)
        Me.lbl_Total.Name = "lbl_Total"
        Me.lbl_Total.Size = New System.Drawing.Size(152, 16)
        Me.lbl_Total.TabIndex = 9
        Me.lbl_Total.Text = "TOTAL TITULO:  $"
        Me.lbl_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lbl_ValorTerreno)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorConstrucción)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorOInversiones)
        Me.GroupBox3.Controls.Add(Me.lbl_OtrasInversiones)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorPropiedad)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(296, 96)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Avalúo"
        '
        'lbl_ValorTerreno
        '
        Me.lbl_ValorTerreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorTerreno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorTerreno.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValorTerreno.Location = New System.Drawing.Point(168, 16)
        Me.lbl_ValorTerreno.Name = "lbl_ValorTerreno"
        Me.lbl_ValorTerreno.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorTerreno.TabIndex = 9
        Me.lbl_ValorTerreno.Text = "0000.00"
        Me.lbl_ValorTerreno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(48, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Terreno :  $"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorConstrucción
        '
        Me.lbl_ValorConstrucción.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorConstrucción.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorConstrucción.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValorConstrucción.Location = New System.Drawing.Point(168, 32)
        Me.lbl_ValorConstrucción.Name = "lbl_ValorConstrucción"
        Me.lbl_ValorConstrucción.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorConstrucción.TabIndex = 9
        Me.lbl_ValorConstrucción.Text = "0000.00"
        Me.lbl_ValorConstrucción.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(40, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Construcción :  $"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorOInversiones
        '
        Me.lbl_ValorOInversiones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorOInversiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorOInversiones.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValorOInversiones.Location = New System.Drawing.Point(168, 48)
        Me.lbl_ValorOInversiones.Name = "lbl_ValorOInversiones"
        Me.lbl_ValorOInversiones.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorOInversiones.TabIndex = 9
        Me.lbl_ValorOInversiones.Text = "0000.00"
        Me.lbl_ValorOInversiones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OtrasInversiones
        '
        Me.lbl_OtrasInversiones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OtrasInversiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OtrasInversiones.ForeColor = System.Drawing.Color.Black
        Me.lbl_OtrasInversiones.Location = New System.Drawing.Point(32, 48)
        Me.lbl_OtrasInversiones.Name = "lbl_OtrasInversiones"
        Me.lbl_OtrasInversiones.Size = New System.Drawing.Size(136, 14)
        Me.lbl_OtrasInversiones.TabIndex = 9
        Me.lbl_OtrasInversiones.Text = "Otras Inversiones :  $"
        Me.lbl_OtrasInversiones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ValorPropiedad
        '
        Me.lbl_ValorPropiedad.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorPropiedad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorPropiedad.ForeColor = System.Drawing.Color.Black
        Me.lbl_ValorPropiedad.Location = New System.Drawing.Point(168, 72)
        Me.lbl_ValorPropiedad.Name = "lbl_ValorPropiedad"
        Me.lbl_ValorPropiedad.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorPropiedad.TabIndex = 9
        Me.lbl_ValorPropiedad.Text = "0000.00"
        Me.lbl_ValorPropiedad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 16)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Avalúo de la Propiedad:  $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.lbl_fechaEmision)
        Me.GroupBox8.Controls.Add(Me.lbl_FechaRecaudacion)
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 288)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(296, 48)
        Me.GroupBox8.TabIndex = 31
        Me.GroupBox8.TabStop = False
        '
        'lbl_fechaEmision
        '
        Me.lbl_fechaEmision.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fechaEmision.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fechaEmision.ForeColor = System.Drawing.Color.Black
        Me.lbl_fechaEmision.Location = New System.Drawing.Point(0, 8)
        Me.lbl_fechaEmision.Name = "lbl_fechaEmision"
        Me.lbl_fechaEmision.Size = New System.Drawing.Size(120, 16)
        Me.lbl_fechaEmision.TabIndex = 16
        Me.lbl_fechaEmision.Text = "02-02-2005"
        Me.lbl_fechaEmision.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_FechaRecaudacion
        '
        Me.lbl_FechaRecaudacion.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FechaRecaudacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FechaRecaudacion.ForeColor = System.Drawing.Color.Black
        Me.lbl_FechaRecaudacion.Location = New System.Drawing.Point(152, 8)
        Me.lbl_FechaRecaudacion.Name = "lbl_FechaRecaudacion"
        Me.lbl_FechaRecaudacion.Size = New System.Drawing.Size(112, 16)
        Me.lbl_FechaRecaudacion.TabIndex = 15
        Me.lbl_FechaRecaudacion.Text = "02-02-2005"
        Me.lbl_FechaRecaudacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox12
        '
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(160, 19)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(104, 8)
        Me.GroupBox12.TabIndex = 24
        Me.GroupBox12.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(9, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(104, 8)
        Me.GroupBox11.TabIndex = 23
        Me.GroupBox11.TabStop = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(200, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "0000.00"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(8, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(192, 16)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Valor Comercial  Propiedad:  $"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(-11, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Emitido"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(131, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Recaudado"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.lbl_RebajaHip)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.Controls.Add(Me.lbl_BaseImponible)
        Me.GroupBox9.Controls.Add(Me.lbl_Cultivos)
        Me.GroupBox9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(8, 208)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(296, 80)
        Me.GroupBox9.TabIndex = 43
        Me.GroupBox9.TabStop = False
        '
        'lbl_RebajaHip
        '
        Me.lbl_RebajaHip.BackColor = System.Drawing.Color.Transparent
        Me.lbl_RebajaHip.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RebajaHip.ForeColor = System.Drawing.Color.Black
        Me.lbl_RebajaHip.Location = New System.Drawing.Point(176, 16)
        Me.lbl_RebajaHip.Name = "lbl_RebajaHip"
        Me.lbl_RebajaHip.Size = New System.Drawing.Size(104, 16)
        Me.lbl_RebajaHip.TabIndex = 13
        Me.lbl_RebajaHip.Text = "0000.00"
        Me.lbl_RebajaHip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "-Exenciones y Deducciones:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_BaseImponible
        '
        Me.lbl_BaseImponible.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BaseImponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BaseImponible.ForeColor = System.Drawing.Color.Black
        Me.lbl_BaseImponible.Location = New System.Drawing.Point(176, 48)
        Me.lbl_BaseImponible.Name = "lbl_BaseImponible"
        Me.lbl_BaseImponible.Size = New System.Drawing.Size(104, 16)
        Me.lbl_BaseImponible.TabIndex = 11
        Me.lbl_BaseImponible.Text = "0000.00"
        Me.lbl_BaseImponible.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Cultivos
        '
        Me.lbl_Cultivos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cultivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cultivos.ForeColor = System.Drawing.Color.Black
        Me.lbl_Cultivos.Location = New System.Drawing.Point(32, 48)
        Me.lbl_Cultivos.Name = "lbl_Cultivos"
        Me.lbl_Cultivos.Size = New System.Drawing.Size(128, 16)
        Me.lbl_Cultivos.TabIndex = 10
        Me.lbl_Cultivos.Text = "Base Imponible: "
        Me.lbl_Cultivos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ClaveCatastral
        '
        Me.lbl_ClaveCatastral.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ClaveCatastral.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ClaveCatastral.ForeColor = System.Drawing.Color.Black
        Me.lbl_ClaveCatastral.Location = New System.Drawing.Point(104, 8)
        Me.lbl_ClaveCatastral.Name = "lbl_ClaveCatastral"
        Me.lbl_ClaveCatastral.Size = New System.Drawing.Size(208, 16)
        Me.lbl_ClaveCatastral.TabIndex = 19
        Me.lbl_ClaveCatastral.Text = "010101010101001000"
        Me.lbl_ClaveCatastral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Clave Catastral :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(320, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 16)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Título de Crédito Nº :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_NumeroTitulo
        '
        Me.lbl_NumeroTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NumeroTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NumeroTitulo.ForeColor = System.Drawing.Color.Black
        Me.lbl_NumeroTitulo.Location = New System.Drawing.Point(464, 8)
        Me.lbl_NumeroTitulo.Name = "lbl_NumeroTitulo"
        Me.lbl_NumeroTitulo.Size = New System.Drawing.Size(128, 16)
        Me.lbl_NumeroTitulo.TabIndex = 20
        Me.lbl_NumeroTitulo.Text = "2006-0000006-pr"
        Me.lbl_NumeroTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.Panel1)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Municipio)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Procontribuyente)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox6)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_TotalPagar)
        Me.GradientPanelXP1.Controls.Add(Me.Label9)
        Me.GradientPanelXP1.Controls.Add(Me.Label7)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_NumeroTitulos)
        Me.GradientPanelXP1.Controls.Add(Me.Label4)
        Me.GradientPanelXP1.Controls.Add(Me.grp_FormaCobro)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox10)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Hora)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1024, 606)
        Me.GradientPanelXP1.TabIndex = 59
        '
        'CatTes_TituloUrbano
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1024, 606)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatTes_TituloUrbano"
        Me.Text = "Título Predial Urbano"
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.dtg_OtrasProp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.grp_FormaCobro.ResumeLayout(False)
        Me.grp_FormaEmision.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
