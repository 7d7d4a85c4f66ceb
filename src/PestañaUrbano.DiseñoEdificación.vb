Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PestañaUrbano))
        Me.cmb_USintercambio.TabIndex = 0
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(8, 78)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 16)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "Actividades :"
        Me.GroupBox20.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox20.Controls.Add(Me.PictureBox6)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(32, 416)
        Me.GroupBox20.TabIndex = 39
        Me.GroupBox20.TabStop = False
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(8, 6)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 434)
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        Me.Pag_edificacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Pag_edificacion.Controls.Add(Me.Panel2)
        Me.Pag_edificacion.Controls.Add(Me.GradientPanelXP3)
        Me.Pag_edificacion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pag_edificacion.Location = New System.Drawing.Point(4, 4)
        Me.Pag_edificacion.Name = "Pag_edificacion"
        Me.Pag_edificacion.Size = New System.Drawing.Size(972, 528)
        Me.Pag_edificacion.TabIndex = 5
        Me.Pag_edificacion.Text = "Edificación"
        Me.Pag_edificacion.ToolTipText = "Características de la Edificación"
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.cmb_Edbloques)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(56, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 32)
        Me.Panel2.TabIndex = 0
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(11, 9)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 16)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "BLOQUE Nº:"
        Me.cmb_Edbloques.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Edbloques.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Edbloques.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmb_Edbloques.ItemHeight = 18
        Me.cmb_Edbloques.Location = New System.Drawing.Point(112, 3)
        Me.cmb_Edbloques.Name = "cmb_Edbloques"
        Me.cmb_Edbloques.Size = New System.Drawing.Size(46, 26)
        Me.cmb_Edbloques.TabIndex = 0
        Me.GradientPanelXP3.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP3.Controls.Add(Me.gpb_TipoConst)
        Me.GradientPanelXP3.Controls.Add(Me.GroupBox25)
        Me.GradientPanelXP3.Controls.Add(Me.TabControl2)
        Me.GradientPanelXP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP3.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP3.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP3.Name = "GradientPanelXP3"
        Me.GradientPanelXP3.Size = New System.Drawing.Size(972, 528)
        Me.GradientPanelXP3.TabIndex = 53
        Me.gpb_TipoConst.BackColor = System.Drawing.Color.Transparent
        Me.gpb_TipoConst.Controls.Add(Me.cmb_RTipoConst)
        Me.gpb_TipoConst.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpb_TipoConst.ForeColor = System.Drawing.Color.Black
        Me.gpb_TipoConst.Location = New System.Drawing.Point(272, 8)
        Me.gpb_TipoConst.Name = "gpb_TipoConst"
        Me.gpb_TipoConst.Size = New System.Drawing.Size(176, 40)
        Me.gpb_TipoConst.TabIndex = 52
        Me.gpb_TipoConst.TabStop = False
        Me.gpb_TipoConst.Text = "TIPO DE CONSTRUCCIÓN"
        Me.gpb_TipoConst.Visible = False
        Me.cmb_RTipoConst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_RTipoConst.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_RTipoConst.Items.AddRange(New Object() {"A Seleccionar...", "AULAS", "BAR O RESTAURANT", "BATERIAS DE SS HH", "BIBLIOTECA", "BIBLIOTECAS", "BODEGAS", "CASA COMUNAL", "CASA DE ADMINISTRACION", "CASA DE HACIENDA", "CASA DE TRABAJADORES", "CASA VIVIENDA", "CASETA PARA GUARDIANES", "CEMENTERIO", "CHANCHERAS", "CLASIFICADOR DE SEMILLAS", "CONEJERA", "CRIADERO", "CUYERA", "EMPA CADORAS", "ESCUELAS", "ESTABLOS", "ESTACIONES METEREOLOGICAS", "FABRICAS", "GALLERA", "GALLINEROS", "INVERNADEROS", "LABORATORIOS", "LABORATORIOS", "LADRILLERAS", "LAGUNA DE OXIDACIÓN", "MOLINOS", "OFICINA  ", "OFICINA DE ADMINISTRACION", "PILADORA", "PUESTOS DE SALUD", "SALON DE ACTOS", "SILO", "SUBCENTROS DE SALUD ", "TALLERES", "TEMPLOS RELIGIOSOS", "TROJE"})
        Me.cmb_RTipoConst.Location = New System.Drawing.Point(8, 16)
        Me.cmb_RTipoConst.Name = "cmb_RTipoConst"
        Me.cmb_RTipoConst.Size = New System.Drawing.Size(160, 20)
        Me.cmb_RTipoConst.Sorted = True
        Me.cmb_RTipoConst.TabIndex = 1
        Me.cmb_RTipoConst.Tag = ""
        Me.GroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox25.Controls.Add(Me.PictureBox7)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(34, 512)
        Me.GroupBox25.TabIndex = 50
        Me.GroupBox25.TabStop = False
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(8, 40)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 440)
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(56, 48)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(896, 472)
        Me.TabControl2.TabIndex = 11
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GradientPanelXP4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(888, 446)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "C. Generales/Estructura"
        Me.GradientPanelXP4.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP4.Controls.Add(Me.GroupBox28)
        Me.GradientPanelXP4.Controls.Add(Me.GroupBox29)
        Me.GradientPanelXP4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP4.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP4.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP4.Name = "GradientPanelXP4"
        Me.GradientPanelXP4.Size = New System.Drawing.Size(888, 446)
        Me.GradientPanelXP4.TabIndex = 3
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.Controls.Add(Me.GroupBox32)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc1)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc2)
        Me.GroupBox28.Controls.Add(Me.Label53)
        Me.GroupBox28.Controls.Add(Me.Label56)
        Me.GroupBox28.Controls.Add(Me.Label59)
        Me.GroupBox28.Controls.Add(Me.Label72)
        Me.GroupBox28.Controls.Add(Me.Label73)
        Me.GroupBox28.Controls.Add(Me.Label74)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc3)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc5)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc6)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc4)
        Me.GroupBox28.Controls.Add(Me.GroupBox34)
        Me.GroupBox28.Controls.Add(Me.GroupBox35)
        Me.GroupBox28.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(856, 352)
        Me.GroupBox28.TabIndex = 2
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "2. ESTRUCTURA"
        Me.GroupBox32.Location = New System.Drawing.Point(0, 118)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox32.TabIndex = 34
        Me.GroupBox32.TabStop = False
        Me.ckl_estruc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_estruc1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc1.Location = New System.Drawing.Point(168, 16)
        Me.ckl_estruc1.Name = "ckl_estruc1"
        Me.ckl_estruc1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc1.TabIndex = 1
        Me.ckl_estruc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_estruc2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc2.Location = New System.Drawing.Point(648, 16)
        Me.ckl_estruc2.Name = "ckl_estruc2"
        Me.ckl_estruc2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc2.TabIndex = 2
        Me.Label53.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(48, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 16)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "1. Columnas"
        Me.Label56.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(512, 16)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(112, 16)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "2. Vigas/Cadenas"
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(48, 134)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(112, 16)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "3. Entrepisos"
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(512, 134)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 16)
        Me.Label72.TabIndex = 24
        Me.Label72.Text = "4. Paredes"
        Me.Label73.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(512, 248)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 16)
        Me.Label73.TabIndex = 24
        Me.Label73.Text = "6. Cubierta"
        Me.Label74.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(48, 248)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 16)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "5. Escaleras"
        Me.ckl_estruc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_estruc3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc3.Location = New System.Drawing.Point(168, 131)
        Me.ckl_estruc3.Name = "ckl_estruc3"
        Me.ckl_estruc3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc3.TabIndex = 3
        Me.ckl_estruc5.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_estruc5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc5.Location = New System.Drawing.Point(168, 246)
        Me.ckl_estruc5.Name = "ckl_estruc5"
        Me.ckl_estruc5.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc5.TabIndex = 5
        Me.ckl_estruc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_estruc6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc6.Location = New System.Drawing.Point(648, 246)
        Me.ckl_estruc6.Name = "ckl_estruc6"
        Me.ckl_estruc6.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc6.TabIndex = 6
        Me.ckl_estruc4.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_estruc4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_estruc4.Location = New System.Drawing.Point(648, 131)
        Me.ckl_estruc4.Name = "ckl_estruc4"
        Me.ckl_estruc4.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc4.TabIndex = 4
        Me.GroupBox34.Location = New System.Drawing.Point(0, 233)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(864, 8)
        Me.GroupBox34.TabIndex = 34
        Me.GroupBox34.TabStop = False
        Me.GroupBox35.Location = New System.Drawing.Point(424, 6)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(8, 352)
        Me.GroupBox35.TabIndex = 34
        Me.GroupBox35.TabStop = False
        Me.GroupBox29.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox29.Controls.Add(Me.txt_Npisos)
        Me.GroupBox29.Controls.Add(Me.Label52)
        Me.GroupBox29.Controls.Add(Me.txt_EAños)
        Me.GroupBox29.Controls.Add(Me.Label46)
        Me.GroupBox29.Controls.Add(Me.Label47)
        Me.GroupBox29.Controls.Add(Me.Label48)
        Me.GroupBox29.Controls.Add(Me.Label49)
        Me.GroupBox29.Controls.Add(Me.Label50)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstructura)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstConserv)
        Me.GroupBox29.Controls.Add(Me.Label51)
        Me.GroupBox29.Controls.Add(Me.txt_EdReparacion)
        Me.GroupBox29.Controls.Add(Me.Label97)
        Me.GroupBox29.Controls.Add(Me.txt_porcAReparar)
        Me.GroupBox29.Controls.Add(Me.lbl_porc)
        Me.GroupBox29.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(856, 80)
        Me.GroupBox29.TabIndex = 1
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "1. CARACTERISTICAS  GENERALES"
        Me.txt_Npisos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Npisos.Location = New System.Drawing.Point(728, 40)
        Me.txt_Npisos.MaxLength = 3
        Me.txt_Npisos.Name = "txt_Npisos"
        Me.txt_Npisos.Size = New System.Drawing.Size(40, 22)
        Me.txt_Npisos.TabIndex = 5
        Me.txt_Npisos.Text = ""
        Me.txt_Npisos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(785, 44)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 26
        Me.Label52.Text = "Pisos"
        Me.txt_EAños.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EAños.Location = New System.Drawing.Point(200, 40)
        Me.txt_EAños.MaxLength = 3
        Me.txt_EAños.Name = "txt_EAños"
        Me.txt_EAños.Size = New System.Drawing.Size(40, 22)
        Me.txt_EAños.TabIndex = 2
        Me.txt_EAños.Text = ""
        Me.txt_EAños.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(24, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 16)
        Me.Label46.TabIndex = 24
        Me.Label46.Text = "1. Estructura"
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(184, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(152, 16)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "2. Edad de Construcción"
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(360, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(166, 16)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "3. Estado de Conservación"
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(592, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 16)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "4. Reparación"
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(712, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(128, 16)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "5. Número de Pisos"
        Me.ckl_EEstructura.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_EEstructura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_EEstructura.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ckl_EEstructura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_EEstructura.Location = New System.Drawing.Point(24, 32)
        Me.ckl_EEstructura.Name = "ckl_EEstructura"
        Me.ckl_EEstructura.Size = New System.Drawing.Size(124, 45)
        Me.ckl_EEstructura.Sorted = True
        Me.ckl_EEstructura.TabIndex = 1
        Me.ckl_EEstConserv.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_EEstConserv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_EEstConserv.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ckl_EEstConserv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_EEstConserv.Location = New System.Drawing.Point(368, 32)
        Me.ckl_EEstConserv.Name = "ckl_EEstConserv"
        Me.ckl_EEstConserv.Size = New System.Drawing.Size(134, 45)
        Me.ckl_EEstConserv.Sorted = True
        Me.ckl_EEstConserv.TabIndex = 3
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(254, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 16)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "Años"
        Me.txt_EdReparacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EdReparacion.Location = New System.Drawing.Point(592, 40)
        Me.txt_EdReparacion.MaxLength = 3
        Me.txt_EdReparacion.Name = "txt_EdReparacion"
        Me.txt_EdReparacion.Size = New System.Drawing.Size(40, 22)
        Me.txt_EdReparacion.TabIndex = 4
        Me.txt_EdReparacion.Text = ""
        Me.txt_EdReparacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label97.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(649, 44)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(38, 16)
        Me.Label97.TabIndex = 24
        Me.Label97.Text = "Años"
        Me.txt_porcAReparar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_porcAReparar.Location = New System.Drawing.Point(504, 40)
        Me.txt_porcAReparar.MaxLength = 3
        Me.txt_porcAReparar.Name = "txt_porcAReparar"
        Me.txt_porcAReparar.Size = New System.Drawing.Size(40, 22)
        Me.txt_porcAReparar.TabIndex = 4
        Me.txt_porcAReparar.Text = ""
        Me.txt_porcAReparar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_porcAReparar.Visible = False
        Me.lbl_porc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_porc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_porc.Location = New System.Drawing.Point(543, 43)
        Me.lbl_porc.Name = "lbl_porc"
        Me.lbl_porc.Size = New System.Drawing.Size(24, 16)
        Me.lbl_porc.TabIndex = 24
        Me.lbl_porc.Text = "%"
        Me.lbl_porc.Visible = False
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GradientPanelXP5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(888, 446)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Acabados"
        Me.TabPage3.Visible = False
        Me.GradientPanelXP5.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP5.Controls.Add(Me.GroupBox30)
        Me.GradientPanelXP5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP5.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP5.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP5.Name = "GradientPanelXP5"
        Me.GradientPanelXP5.Size = New System.Drawing.Size(888, 446)
        Me.GradientPanelXP5.TabIndex = 9
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.Label32)
        Me.GroupBox30.Controls.Add(Me.ckl_acab10)
        Me.GroupBox30.Controls.Add(Me.Label30)
        Me.GroupBox30.Controls.Add(Me.ckl_acab9)
        Me.GroupBox30.Controls.Add(Me.GroupBox37)
        Me.GroupBox30.Controls.Add(Me.GroupBox36)
        Me.GroupBox30.Controls.Add(Me.ckl_acab1)
        Me.GroupBox30.Controls.Add(Me.ckl_acab2)
        Me.GroupBox30.Controls.Add(Me.ckl_acab3)
        Me.GroupBox30.Controls.Add(Me.Label58)
        Me.GroupBox30.Controls.Add(Me.Label60)
        Me.GroupBox30.Controls.Add(Me.Label61)
        Me.GroupBox30.Controls.Add(Me.Label62)
        Me.GroupBox30.Controls.Add(Me.Label63)
        Me.GroupBox30.Controls.Add(Me.Label64)
        Me.GroupBox30.Controls.Add(Me.Label69)
        Me.GroupBox30.Controls.Add(Me.Label70)
        Me.GroupBox30.Controls.Add(Me.ckl_acab4)
        Me.GroupBox30.Controls.Add(Me.ckl_acab7)
        Me.GroupBox30.Controls.Add(Me.ckl_acab8)
        Me.GroupBox30.Controls.Add(Me.ckl_acab5)
        Me.GroupBox30.Controls.Add(Me.ckl_acab6)
        Me.GroupBox30.Controls.Add(Me.GroupBox38)
        Me.GroupBox30.Controls.Add(Me.GroupBox39)
        Me.GroupBox30.Controls.Add(Me.GroupBox33)
        Me.GroupBox30.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(8, 1)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(876, 440)
        Me.GroupBox30.TabIndex = 8
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "3. ACABADOS"
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(304, 348)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.TabIndex = 41
        Me.Label32.Text = "10. Closets"
        Me.ckl_acab10.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab10.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab10.Location = New System.Drawing.Point(392, 348)
        Me.ckl_acab10.Name = "ckl_acab10"
        Me.ckl_acab10.Size = New System.Drawing.Size(176, 85)
        Me.ckl_acab10.TabIndex = 10
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(592, 236)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 16)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "9. Cubrevent."
        Me.ckl_acab9.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_acab9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab9.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab9.Location = New System.Drawing.Point(696, 234)
        Me.ckl_acab9.Name = "ckl_acab9"
        Me.ckl_acab9.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab9.TabIndex = 9
        Me.GroupBox37.Location = New System.Drawing.Point(0, 116)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox37.TabIndex = 38
        Me.GroupBox37.TabStop = False
        Me.GroupBox36.Location = New System.Drawing.Point(292, 0)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(8, 456)
        Me.GroupBox36.TabIndex = 37
        Me.GroupBox36.TabStop = False
        Me.ckl_acab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab1.Location = New System.Drawing.Point(112, 16)
        Me.ckl_acab1.Name = "ckl_acab1"
        Me.ckl_acab1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab1.TabIndex = 1
        Me.ckl_acab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab2.Location = New System.Drawing.Point(392, 16)
        Me.ckl_acab2.Name = "ckl_acab2"
        Me.ckl_acab2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab2.TabIndex = 2
        Me.ckl_acab3.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_acab3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab3.Location = New System.Drawing.Point(696, 16)
        Me.ckl_acab3.Name = "ckl_acab3"
        Me.ckl_acab3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab3.TabIndex = 3
        Me.Label58.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(8, 16)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 16)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "1. Rev. de Pisos"
        Me.Label60.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(304, 16)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 16)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "2. Rev. Interior"
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(592, 16)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(112, 16)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "3. Rev. Exterior"
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(592, 126)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(80, 16)
        Me.Label62.TabIndex = 24
    End Sub

#End Region

End Class
