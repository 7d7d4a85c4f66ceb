<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_Consulta
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_Consulta))
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.lbl_Parroq = New System.Windows.Forms.Label
		Me.txt_Clave = New System.Windows.Forms.TextBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.lbl_ClaveAnt = New System.Windows.Forms.Label
		Me.txt_ClaveAnterior = New System.Windows.Forms.TextBox
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.txt_TodosProp = New System.Windows.Forms.TextBox
		Me.rbt_TodosProp = New System.Windows.Forms.RadioButton
		Me.rbt_PersonDesconocida = New System.Windows.Forms.RadioButton
		Me.txt_Natural = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txt_Juridicas = New System.Windows.Forms.TextBox
		Me.rbt_PNCedula = New System.Windows.Forms.RadioButton
		Me.rbt_PNApellidos = New System.Windows.Forms.RadioButton
		Me.rbt_PJInstitucion = New System.Windows.Forms.RadioButton
		Me.rbt_PJRuc = New System.Windows.Forms.RadioButton
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.GroupBox7 = New System.Windows.Forms.GroupBox
		Me.GroupBox8 = New System.Windows.Forms.GroupBox
		Me.grp_predios = New System.Windows.Forms.GroupBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.lbl_totalPredios = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.dtg_Predios = New System.Windows.Forms.DataGrid
		Me.ctm_Menu = New System.Windows.Forms.ContextMenu
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.mnu_Titulo = New System.Windows.Forms.MenuItem
		Me.btn_salir = New System.Windows.Forms.Button
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.grp_TipoPredio = New System.Windows.Forms.GroupBox
		Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
		Me.GroupBox9 = New System.Windows.Forms.GroupBox
		Me.cmb_dominioVal = New System.Windows.Forms.ComboBox
		Me.GroupBox10 = New System.Windows.Forms.GroupBox
		Me.btn_Buscar = New System.Windows.Forms.Button
		Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
		Me.rbt_Todas = New System.Windows.Forms.RadioButton
		Me.rbt_Parroq = New System.Windows.Forms.RadioButton
		Me.Uc_DivPolitica3 = New Uc_DivPolitica
		Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.grp_predios.SuspendLayout()
		CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grp_TipoPredio.SuspendLayout()
		Me.GroupBox9.SuspendLayout()
		Me.GroupBox10.SuspendLayout()
		Me.GradientPanelXP1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox2.Controls.Add(Me.lbl_Parroq)
		Me.GroupBox2.Controls.Add(Me.txt_Clave)
		Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.Black
		Me.GroupBox2.Location = New System.Drawing.Point(48, 120)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(208, 40)
		Me.GroupBox2.TabIndex = 4
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "CLAVE CATASTRAL"
		'
		'lbl_Parroq
		'
		Me.lbl_Parroq.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.lbl_Parroq.Location = New System.Drawing.Point(8, 20)
		Me.lbl_Parroq.Name = "lbl_Parroq"
		Me.lbl_Parroq.Size = New System.Drawing.Size(64, 16)
		Me.lbl_Parroq.TabIndex = 27
		Me.lbl_Parroq.Text = "200250"
		Me.lbl_Parroq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txt_Clave
		'
		Me.txt_Clave.AllowDrop = True
		Me.txt_Clave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_Clave.Location = New System.Drawing.Point(80, 15)
		Me.txt_Clave.MaxLength = 14
		Me.txt_Clave.Name = "txt_Clave"
		Me.txt_Clave.Size = New System.Drawing.Size(120, 23)
		Me.txt_Clave.TabIndex = 26
		Me.txt_Clave.Text = ""
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox1.Controls.Add(Me.lbl_ClaveAnt)
		Me.GroupBox1.Controls.Add(Me.txt_ClaveAnterior)
		Me.GroupBox1.Controls.Add(Me.GroupBox5)
		Me.GroupBox1.Controls.Add(Me.txt_TodosProp)
		Me.GroupBox1.Controls.Add(Me.rbt_TodosProp)
		Me.GroupBox1.Controls.Add(Me.rbt_PersonDesconocida)
		Me.GroupBox1.Controls.Add(Me.txt_Natural)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.txt_Juridicas)
		Me.GroupBox1.Controls.Add(Me.rbt_PNCedula)
		Me.GroupBox1.Controls.Add(Me.rbt_PNApellidos)
		Me.GroupBox1.Controls.Add(Me.rbt_PJInstitucion)
		Me.GroupBox1.Controls.Add(Me.rbt_PJRuc)
		Me.GroupBox1.Controls.Add(Me.GroupBox6)
		Me.GroupBox1.Controls.Add(Me.GroupBox7)
		Me.GroupBox1.Controls.Add(Me.GroupBox8)
		Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.Black
		Me.GroupBox1.Location = New System.Drawing.Point(416, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(512, 160)
		Me.GroupBox1.TabIndex = 6
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "PROPIETARIO"
		'
		'lbl_ClaveAnt
		'
		Me.lbl_ClaveAnt.Font = New System.Drawing.Font("Verdana", 8.0!)
		Me.lbl_ClaveAnt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.lbl_ClaveAnt.Location = New System.Drawing.Point(48, 136)
		Me.lbl_ClaveAnt.Name = "lbl_ClaveAnt"
		Me.lbl_ClaveAnt.Size = New System.Drawing.Size(136, 16)
		Me.lbl_ClaveAnt.TabIndex = 35
		Me.lbl_ClaveAnt.Text = "Clave Anterior:"
		Me.lbl_ClaveAnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txt_ClaveAnterior
		'
		Me.txt_ClaveAnterior.AllowDrop = True
		Me.txt_ClaveAnterior.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ClaveAnterior.Location = New System.Drawing.Point(208, 130)
		Me.txt_ClaveAnterior.MaxLength = 14
		Me.txt_ClaveAnterior.Name = "txt_ClaveAnterior"
		Me.txt_ClaveAnterior.Size = New System.Drawing.Size(256, 23)
		Me.txt_ClaveAnterior.TabIndex = 34
		Me.txt_ClaveAnterior.Text = ""
		'
		'GroupBox5
		'
		Me.GroupBox5.Location = New System.Drawing.Point(-4, 120)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(520, 8)
		Me.GroupBox5.TabIndex = 33
		Me.GroupBox5.TabStop = False
		'
		'txt_TodosProp
		'
		Me.txt_TodosProp.AllowDrop = True
		Me.txt_TodosProp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txt_TodosProp.Enabled = False
		Me.txt_TodosProp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_TodosProp.Location = New System.Drawing.Point(208, 98)
		Me.txt_TodosProp.MaxLength = 13
		Me.txt_TodosProp.Name = "txt_TodosProp"
		Me.txt_TodosProp.Size = New System.Drawing.Size(256, 22)
		Me.txt_TodosProp.TabIndex = 29
		Me.txt_TodosProp.Text = ""
		'
		'rbt_TodosProp
		'
		Me.rbt_TodosProp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.rbt_TodosProp.Font = New System.Drawing.Font("Verdana", 8.0!)
		Me.rbt_TodosProp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_TodosProp.Location = New System.Drawing.Point(5, 100)
		Me.rbt_TodosProp.Name = "rbt_TodosProp"
		Me.rbt_TodosProp.Size = New System.Drawing.Size(192, 16)
		Me.rbt_TodosProp.TabIndex = 28
		Me.rbt_TodosProp.Text = "Todos los Propietarios          "
		Me.rbt_TodosProp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'rbt_PersonDesconocida
		'
		Me.rbt_PersonDesconocida.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.rbt_PersonDesconocida.Font = New System.Drawing.Font("Verdana", 8.0!)
		Me.rbt_PersonDesconocida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_PersonDesconocida.Location = New System.Drawing.Point(5, 76)
		Me.rbt_PersonDesconocida.Name = "rbt_PersonDesconocida"
		Me.rbt_PersonDesconocida.Size = New System.Drawing.Size(192, 16)
		Me.rbt_PersonDesconocida.TabIndex = 27
		Me.rbt_PersonDesconocida.Text = "Propietarios Desconocidos(PD)"
		'
		'txt_Natural
		'
		Me.txt_Natural.AllowDrop = True
		Me.txt_Natural.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txt_Natural.Enabled = False
		Me.txt_Natural.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_Natural.Location = New System.Drawing.Point(271, 11)
		Me.txt_Natural.MaxLength = 10
		Me.txt_Natural.Name = "txt_Natural"
		Me.txt_Natural.Size = New System.Drawing.Size(232, 22)
		Me.txt_Natural.TabIndex = 26
		Me.txt_Natural.Text = ""
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!)
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.Label1.Location = New System.Drawing.Point(39, 19)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(136, 14)
		Me.Label1.TabIndex = 25
		Me.Label1.Text = "Personas Naturales (N)"
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!)
		Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.Label2.Location = New System.Drawing.Point(47, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(128, 16)
		Me.Label2.TabIndex = 25
		Me.Label2.Text = "Personas Jurídicas (J)"
		'
		'txt_Juridicas
		'
		Me.txt_Juridicas.AllowDrop = True
		Me.txt_Juridicas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txt_Juridicas.Enabled = False
		Me.txt_Juridicas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_Juridicas.Location = New System.Drawing.Point(271, 40)
		Me.txt_Juridicas.MaxLength = 13
		Me.txt_Juridicas.Name = "txt_Juridicas"
		Me.txt_Juridicas.Size = New System.Drawing.Size(232, 22)
		Me.txt_Juridicas.TabIndex = 26
		Me.txt_Juridicas.Text = ""
		'
		'rbt_PNCedula
		'
		Me.rbt_PNCedula.Font = New System.Drawing.Font("Verdana", 7.75!)
		Me.rbt_PNCedula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_PNCedula.Location = New System.Drawing.Point(183, 10)
		Me.rbt_PNCedula.Name = "rbt_PNCedula"
		Me.rbt_PNCedula.Size = New System.Drawing.Size(72, 14)
		Me.rbt_PNCedula.TabIndex = 7
		Me.rbt_PNCedula.Text = "Cédula"
		'
		'rbt_PNApellidos
		'
		Me.rbt_PNApellidos.Font = New System.Drawing.Font("Verdana", 7.75!)
		Me.rbt_PNApellidos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_PNApellidos.Location = New System.Drawing.Point(183, 22)
		Me.rbt_PNApellidos.Name = "rbt_PNApellidos"
		Me.rbt_PNApellidos.Size = New System.Drawing.Size(80, 16)
		Me.rbt_PNApellidos.TabIndex = 8
		Me.rbt_PNApellidos.Text = "Apellidos"
		'
		'rbt_PJInstitucion
		'
		Me.rbt_PJInstitucion.Font = New System.Drawing.Font("Verdana", 7.75!)
		Me.rbt_PJInstitucion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_PJInstitucion.Location = New System.Drawing.Point(183, 56)
		Me.rbt_PJInstitucion.Name = "rbt_PJInstitucion"
		Me.rbt_PJInstitucion.Size = New System.Drawing.Size(88, 14)
		Me.rbt_PJInstitucion.TabIndex = 8
		Me.rbt_PJInstitucion.Text = "Institución"
		'
		'rbt_PJRuc
		'
		Me.rbt_PJRuc.Font = New System.Drawing.Font("Verdana", 7.75!)
		Me.rbt_PJRuc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_PJRuc.Location = New System.Drawing.Point(183, 40)
		Me.rbt_PJRuc.Name = "rbt_PJRuc"
		Me.rbt_PJRuc.Size = New System.Drawing.Size(72, 14)
		Me.rbt_PJRuc.TabIndex = 7
		Me.rbt_PJRuc.Text = "RUC"
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.GroupBox4)
		Me.GroupBox6.Location = New System.Drawing.Point(-1, 33)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(523, 8)
		Me.GroupBox6.TabIndex = 30
		Me.GroupBox6.TabStop = False
		'
		'GroupBox4
		'
		Me.GroupBox4.Location = New System.Drawing.Point(0, -16)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(523, 16)
		Me.GroupBox4.TabIndex = 31
		Me.GroupBox4.TabStop = False
		'
		'GroupBox7
		'
		Me.GroupBox7.Location = New System.Drawing.Point(-1, 65)
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.Size = New System.Drawing.Size(520, 8)
		Me.GroupBox7.TabIndex = 31
		Me.GroupBox7.TabStop = False
		'
		'GroupBox8
		'
		Me.GroupBox8.Location = New System.Drawing.Point(-1, 88)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(520, 8)
		Me.GroupBox8.TabIndex = 32
		Me.GroupBox8.TabStop = False
		'
		'grp_predios
		'
		Me.grp_predios.BackColor = System.Drawing.Color.Transparent
		Me.grp_predios.Controls.Add(Me.Label3)
		Me.grp_predios.Controls.Add(Me.lbl_totalPredios)
		Me.grp_predios.Controls.Add(Me.Label5)
		Me.grp_predios.Controls.Add(Me.dtg_Predios)
		Me.grp_predios.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_predios.ForeColor = System.Drawing.Color.Black
		Me.grp_predios.Location = New System.Drawing.Point(48, 160)
		Me.grp_predios.Name = "grp_predios"
		Me.grp_predios.Size = New System.Drawing.Size(880, 384)
		Me.grp_predios.TabIndex = 7
		Me.grp_predios.TabStop = False
		Me.grp_predios.Text = "Predios "
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.Label3.Location = New System.Drawing.Point(640, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(96, 14)
		Me.Label3.TabIndex = 27
		Me.Label3.Text = "Total Predios:"
		'
		'lbl_totalPredios
		'
		Me.lbl_totalPredios.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_totalPredios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.lbl_totalPredios.Location = New System.Drawing.Point(744, 8)
		Me.lbl_totalPredios.Name = "lbl_totalPredios"
		Me.lbl_totalPredios.Size = New System.Drawing.Size(56, 14)
		Me.lbl_totalPredios.TabIndex = 26
		Me.lbl_totalPredios.Text = "0"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.Label5.Location = New System.Drawing.Point(1080, 232)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(200, 16)
		Me.Label5.TabIndex = 25
		'
		'dtg_Predios
		'
		Me.dtg_Predios.AllowSorting = False
		Me.dtg_Predios.BackColor = System.Drawing.Color.AliceBlue
		Me.dtg_Predios.BackgroundColor = System.Drawing.Color.AliceBlue
		Me.dtg_Predios.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dtg_Predios.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.dtg_Predios.CaptionVisible = False
		Me.dtg_Predios.ContextMenu = Me.ctm_Menu
		Me.dtg_Predios.DataMember = ""
		Me.dtg_Predios.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_Predios.ForeColor = System.Drawing.Color.Black
		Me.dtg_Predios.HeaderFont = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtg_Predios.HeaderForeColor = System.Drawing.SystemColors.WindowText
		Me.dtg_Predios.Location = New System.Drawing.Point(64, 24)
		Me.dtg_Predios.Name = "dtg_Predios"
		Me.dtg_Predios.PreferredColumnWidth = 57
		Me.dtg_Predios.PreferredRowHeight = 10
		Me.dtg_Predios.ReadOnly = True
		Me.dtg_Predios.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.dtg_Predios.RowHeaderWidth = 25
		Me.dtg_Predios.Size = New System.Drawing.Size(728, 360)
		Me.dtg_Predios.TabIndex = 26
		'
		'ctm_Menu
		'
		Me.ctm_Menu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnu_Titulo})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.Text = "Visualizar ficha"
		'
		'mnu_Titulo
		'
		Me.mnu_Titulo.Index = 1
		Me.mnu_Titulo.Text = "Certificado de Avalúo"
		'
		'btn_salir
		'
		Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
		Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_salir.Location = New System.Drawing.Point(472, 10)
		Me.btn_salir.Name = "btn_salir"
		Me.btn_salir.Size = New System.Drawing.Size(88, 40)
		Me.btn_salir.TabIndex = 34
		Me.btn_salir.Text = "Cerrar"
		Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Black
		Me.Label9.Location = New System.Drawing.Point(16, 24)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(16, 112)
		Me.Label9.TabIndex = 35
		Me.Label9.Text = "BÚSQUEDA"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.Black
		Me.Label10.Location = New System.Drawing.Point(16, 216)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(16, 96)
		Me.Label10.TabIndex = 36
		Me.Label10.Text = "PREDIOS"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Black
		Me.Label11.Location = New System.Drawing.Point(16, 336)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(16, 152)
		Me.Label11.TabIndex = 37
		Me.Label11.Text = "ENCONTRADOS"
		'
		'grp_TipoPredio
		'
		Me.grp_TipoPredio.BackColor = System.Drawing.Color.Transparent
		Me.grp_TipoPredio.Controls.Add(Me.cmb_TipoPredio)
		Me.grp_TipoPredio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic)
		Me.grp_TipoPredio.ForeColor = System.Drawing.Color.Black
		Me.grp_TipoPredio.Location = New System.Drawing.Point(64, 40)
		Me.grp_TipoPredio.Name = "grp_TipoPredio"
		Me.grp_TipoPredio.Size = New System.Drawing.Size(176, 48)
		Me.grp_TipoPredio.TabIndex = 38
		Me.grp_TipoPredio.TabStop = False
		Me.grp_TipoPredio.Text = "TIPO DE PREDIO"
		Me.grp_TipoPredio.Visible = False
		'
		'cmb_TipoPredio
		'
		Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmb_TipoPredio.Items.AddRange(New Object() {"Urbano", "Rural", "Todos"})
		Me.cmb_TipoPredio.Location = New System.Drawing.Point(8, 21)
		Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
		Me.cmb_TipoPredio.Size = New System.Drawing.Size(160, 22)
		Me.cmb_TipoPredio.TabIndex = 0
		'
		'GroupBox9
		'
		Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox9.Controls.Add(Me.cmb_dominioVal)
		Me.GroupBox9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox9.ForeColor = System.Drawing.Color.Black
		Me.GroupBox9.Location = New System.Drawing.Point(264, 120)
		Me.GroupBox9.Name = "GroupBox9"
		Me.GroupBox9.Size = New System.Drawing.Size(144, 40)
		Me.GroupBox9.TabIndex = 39
		Me.GroupBox9.TabStop = False
		Me.GroupBox9.Text = "DOMINIO"
		'
		'cmb_dominioVal
		'
		Me.cmb_dominioVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_dominioVal.Font = New System.Drawing.Font("Verdana", 7.75!)
		Me.cmb_dominioVal.Items.AddRange(New Object() {"TODOS", "PUBLICO", "PRIVADO"})
		Me.cmb_dominioVal.Location = New System.Drawing.Point(8, 16)
		Me.cmb_dominioVal.Name = "cmb_dominioVal"
		Me.cmb_dominioVal.Size = New System.Drawing.Size(128, 20)
		Me.cmb_dominioVal.TabIndex = 0
		'
		'GroupBox10
		'
		Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GroupBox10.Controls.Add(Me.btn_Buscar)
		Me.GroupBox10.Controls.Add(Me.btn_salir)
		Me.GroupBox10.Controls.Add(Me.GradientPanelXP2)
		Me.GroupBox10.Location = New System.Drawing.Point(48, 548)
		Me.GroupBox10.Name = "GroupBox10"
		Me.GroupBox10.Size = New System.Drawing.Size(880, 56)
		Me.GroupBox10.TabIndex = 51
		Me.GroupBox10.TabStop = False
		'
		'btn_Buscar
		'
		Me.btn_Buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.btn_Buscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Buscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.btn_Buscar.Image = CType(resources.GetObject("btn_Buscar.Image"), System.Drawing.Image)
		Me.btn_Buscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Buscar.Location = New System.Drawing.Point(305, 10)
		Me.btn_Buscar.Name = "btn_Buscar"
		Me.btn_Buscar.Size = New System.Drawing.Size(88, 40)
		Me.btn_Buscar.TabIndex = 60
		Me.btn_Buscar.Text = "Ver Lista"
		Me.btn_Buscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'GradientPanelXP2
		'
		Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 16)
		Me.GradientPanelXP2.Name = "GradientPanelXP2"
		Me.GradientPanelXP2.Size = New System.Drawing.Size(874, 37)
		Me.GradientPanelXP2.TabIndex = 35
		'
		'rbt_Todas
		'
		Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_Todas.Location = New System.Drawing.Point(32, 9)
		Me.rbt_Todas.Name = "rbt_Todas"
		Me.rbt_Todas.Size = New System.Drawing.Size(168, 24)
		Me.rbt_Todas.TabIndex = 2
		Me.rbt_Todas.Text = "Todas las Parroquias"
		'
		'rbt_Parroq
		'
		Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Me.rbt_Parroq.Location = New System.Drawing.Point(208, 9)
		Me.rbt_Parroq.Name = "rbt_Parroq"
		Me.rbt_Parroq.Size = New System.Drawing.Size(128, 24)
		Me.rbt_Parroq.TabIndex = 1
		Me.rbt_Parroq.Text = "Por Parroquia"
		'
		'Uc_DivPolitica3
		'
		Me.Uc_DivPolitica3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.Uc_DivPolitica3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Uc_DivPolitica3.Location = New System.Drawing.Point(11, 32)
		Me.Uc_DivPolitica3.Name = "Uc_DivPolitica3"
		Me.Uc_DivPolitica3.Size = New System.Drawing.Size(336, 80)
		Me.Uc_DivPolitica3.TabIndex = 0
		'
		'GradientPanelXP1
		'
		Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
		Me.GradientPanelXP1.Controls.Add(Me.grp_predios)
		Me.GradientPanelXP1.Controls.Add(Me.Label10)
		Me.GradientPanelXP1.Controls.Add(Me.Label11)
		Me.GradientPanelXP1.Controls.Add(Me.Label9)
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox10)
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
		Me.GradientPanelXP1.Controls.Add(Me.GroupBox9)
		Me.GradientPanelXP1.Controls.Add(Me.grp_TipoPredio)
		Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
		Me.GradientPanelXP1.Name = "GradientPanelXP1"
		Me.GradientPanelXP1.Size = New System.Drawing.Size(946, 615)
		Me.GradientPanelXP1.TabIndex = 53
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox3.Controls.Add(Me.Uc_DivPolitica3)
		Me.GroupBox3.Controls.Add(Me.rbt_Todas)
		Me.GroupBox3.Controls.Add(Me.rbt_Parroq)
		Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.Color.Black
		Me.GroupBox3.Location = New System.Drawing.Point(48, 0)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(360, 120)
		Me.GroupBox3.TabIndex = 39
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "DOMINIO"
		'
		'Cat_Consulta
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(946, 615)
		Me.Controls.Add(Me.GradientPanelXP1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MinimizeBox = False
		Me.Name = "Cat_Consulta"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Consulta de Predios"
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.grp_predios.ResumeLayout(False)
		CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grp_TipoPredio.ResumeLayout(False)
		Me.GroupBox9.ResumeLayout(False)
		Me.GroupBox10.ResumeLayout(False)
		Me.GradientPanelXP1.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
	Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents btn_salir As System.Windows.Forms.Button
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents lbl_totalPredios As System.Windows.Forms.Label
	Friend WithEvents txt_Juridicas As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents ctm_Menu As System.Windows.Forms.ContextMenu
	Friend WithEvents txt_Natural As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txt_Clave As System.Windows.Forms.TextBox
	Friend WithEvents rbt_PJInstitucion As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
	Friend WithEvents rbt_PJRuc As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents rbt_PNCedula As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents rbt_PNApellidos As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents grp_TipoPredio As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents mnu_Titulo As System.Windows.Forms.MenuItem
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents rbt_PersonDesconocida As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
	Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
	Friend WithEvents rbt_TodosProp As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents btn_Buscar As System.Windows.Forms.Button
	Friend WithEvents lbl_ClaveAnt As System.Windows.Forms.Label
	Friend WithEvents txt_ClaveAnterior As System.Windows.Forms.TextBox
	Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
	Friend WithEvents grp_predios As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_Parroq As System.Windows.Forms.Label
	Friend WithEvents txt_TodosProp As System.Windows.Forms.TextBox
	Friend WithEvents cmb_dominioVal As System.Windows.Forms.ComboBox
	Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
	Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
	Friend WithEvents Uc_DivPolitica3 As Uc_DivPolitica
	Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
	Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid

End Class
