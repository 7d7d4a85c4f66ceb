Partial Class CatCamA_Asistente
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_grabar As System.Windows.Forms.Button
    Friend WithEvents btn_cerrar As System.Windows.Forms.Button
    Friend WithEvents GradientPanelXP3 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_anio As System.Windows.Forms.Label
    Friend WithEvents lbl_errores As System.Windows.Forms.Label
    Friend WithEvents pcb_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_6 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_6 As System.Windows.Forms.Label
    Friend WithEvents pgb_progreso As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_procesoConcluido As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents lbl_8 As System.Windows.Forms.Label
    Friend WithEvents pcb_no3 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pcb_no1 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no2 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no4 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no5 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no6 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er1 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er2 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er3 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er4 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er5 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er6 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no7 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_7 As System.Windows.Forms.Label
    Friend WithEvents pcb_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pgb_general As System.Windows.Forms.ProgressBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pcb_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_no8 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_er8 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatCamA_Asistente))
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pgb_progreso = New System.Windows.Forms.ProgressBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GradientPanelXP3 = New Lybra.Forms.Controls.GradientPanelXP
        Me.btn_cerrar = New System.Windows.Forms.Button
        Me.btn_grabar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pcb_er5 = New System.Windows.Forms.PictureBox
        Me.pcb_er2 = New System.Windows.Forms.PictureBox
        Me.pcb_no6 = New System.Windows.Forms.PictureBox
        Me.pcb_no4 = New System.Windows.Forms.PictureBox
        Me.pcb_no2 = New System.Windows.Forms.PictureBox
        Me.pcb_2 = New System.Windows.Forms.PictureBox
        Me.pcb_3 = New System.Windows.Forms.PictureBox
        Me.pcb_4 = New System.Windows.Forms.PictureBox
        Me.pcb_5 = New System.Windows.Forms.PictureBox
        Me.pcb_6 = New System.Windows.Forms.PictureBox
        Me.pcb_no1 = New System.Windows.Forms.PictureBox
        Me.pcb_1 = New System.Windows.Forms.PictureBox
        Me.pcb_no3 = New System.Windows.Forms.PictureBox
        Me.pcb_no5 = New System.Windows.Forms.PictureBox
        Me.lbl_3 = New System.Windows.Forms.Label
        Me.lbl_5 = New System.Windows.Forms.Label
        Me.lbl_1 = New System.Windows.Forms.Label
        Me.pcb_er1 = New System.Windows.Forms.PictureBox
        Me.pcb_er3 = New System.Windows.Forms.PictureBox
        Me.pcb_er4 = New System.Windows.Forms.PictureBox
        Me.pcb_er6 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pcb_7 = New System.Windows.Forms.PictureBox
        Me.pcb_er7 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.pcb_no7 = New System.Windows.Forms.PictureBox
        Me.lbl_7 = New System.Windows.Forms.Label
        Me.lbl_2 = New System.Windows.Forms.Label
        Me.lbl_4 = New System.Windows.Forms.Label
        Me.lbl_6 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.pcb_8 = New System.Windows.Forms.PictureBox
        Me.pcb_no8 = New System.Windows.Forms.PictureBox
        Me.lbl_8 = New System.Windows.Forms.Label
        Me.pcb_er8 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_anio = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl_procesoConcluido = New System.Windows.Forms.Label
        Me.lbl_errores = New System.Windows.Forms.Label
        Me.pgb_general = New System.Windows.Forms.ProgressBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GradientPanelXP1.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GradientPanelXP3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.stb_Cantidad)
        Me.GradientPanelXP1.Controls.Add(Me.PictureBox1)
        Me.GradientPanelXP1.Controls.Add(Me.pgb_progreso)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.Label1)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox4)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox5)
        Me.GradientPanelXP1.Controls.Add(Me.Label8)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_anio)
        Me.GradientPanelXP1.Controls.Add(Me.Label10)
        Me.GradientPanelXP1.Controls.Add(Me.Label11)
        Me.GradientPanelXP1.Controls.Add(Me.Label12)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_procesoConcluido)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_errores)
        Me.GradientPanelXP1.Controls.Add(Me.pgb_general)
        Me.GradientPanelXP1.Controls.Add(Me.Label9)
        Me.GradientPanelXP1.Controls.Add(Me.Label14)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(680, 550)
        Me.GradientPanelXP1.TabIndex = 0
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 534)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(680, 16)
        Me.stb_Cantidad.TabIndex = 53
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Icon = CType(resources.GetObject("StatusBarPanel1.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel1.Width = 664
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 464)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'pgb_progreso
        '
        Me.pgb_progreso.Location = New System.Drawing.Point(64, 392)
        Me.pgb_progreso.Name = "pgb_progreso"
        Me.pgb_progreso.Size = New System.Drawing.Size(600, 16)
        Me.pgb_progreso.TabIndex = 42
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Location = New System.Drawing.Point(16, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 8)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.GradientPanelXP3)
        Me.GroupBox2.Location = New System.Drawing.Point(384, 464)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 56)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        '
        'GradientPanelXP3
        '
        Me.GradientPanelXP3.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP3.Controls.Add(Me.btn_cerrar)
        Me.GradientPanelXP3.Controls.Add(Me.btn_grabar)
        Me.GradientPanelXP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP3.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP3.Location = New System.Drawing.Point(3, 16)
        Me.GradientPanelXP3.Name = "GradientPanelXP3"
        Me.GradientPanelXP3.Size = New System.Drawing.Size(274, 37)
        Me.GradientPanelXP3.TabIndex = 19
        '
        'btn_cerrar
        '
        Me.btn_cerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_cerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_cerrar.Image = CType(resources.GetObject("btn_cerrar.Image"), System.Drawing.Image)
        Me.btn_cerrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cerrar.Location = New System.Drawing.Point(152, 2)
        Me.btn_cerrar.Name = "btn_cerrar"
        Me.btn_cerrar.Size = New System.Drawing.Size(88, 30)
        Me.btn_cerrar.TabIndex = 18
        Me.btn_cerrar.Text = "     &Cerrar"
        '
        'btn_grabar
        '
        Me.btn_grabar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_grabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_grabar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_grabar.Image = CType(resources.GetObject("btn_grabar.Image"), System.Drawing.Image)
        Me.btn_grabar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_grabar.Location = New System.Drawing.Point(40, 2)
        Me.btn_grabar.Name = "btn_grabar"
        Me.btn_grabar.Size = New System.Drawing.Size(88, 30)
        Me.btn_grabar.TabIndex = 18
        Me.btn_grabar.Text = "   &Iniciar"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.pcb_er5)
        Me.GroupBox1.Controls.Add(Me.pcb_er2)
        Me.GroupBox1.Controls.Add(Me.pcb_no6)
        Me.GroupBox1.Controls.Add(Me.pcb_no4)
        Me.GroupBox1.Controls.Add(Me.pcb_no2)
        Me.GroupBox1.Controls.Add(Me.pcb_2)
        Me.GroupBox1.Controls.Add(Me.pcb_3)
        Me.GroupBox1.Controls.Add(Me.pcb_4)
        Me.GroupBox1.Controls.Add(Me.pcb_5)
        Me.GroupBox1.Controls.Add(Me.pcb_6)
        Me.GroupBox1.Controls.Add(Me.pcb_no1)
        Me.GroupBox1.Controls.Add(Me.pcb_1)
        Me.GroupBox1.Controls.Add(Me.pcb_no3)
        Me.GroupBox1.Controls.Add(Me.pcb_no5)
        Me.GroupBox1.Controls.Add(Me.lbl_3)
        Me.GroupBox1.Controls.Add(Me.lbl_5)
        Me.GroupBox1.Controls.Add(Me.lbl_1)
        Me.GroupBox1.Controls.Add(Me.pcb_er1)
        Me.GroupBox1.Controls.Add(Me.pcb_er3)
        Me.GroupBox1.Controls.Add(Me.pcb_er4)
        Me.GroupBox1.Controls.Add(Me.pcb_er6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.pcb_7)
        Me.GroupBox1.Controls.Add(Me.pcb_er7)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.pcb_no7)
        Me.GroupBox1.Controls.Add(Me.lbl_7)
        Me.GroupBox1.Controls.Add(Me.lbl_2)
        Me.GroupBox1.Controls.Add(Me.lbl_4)
        Me.GroupBox1.Controls.Add(Me.lbl_6)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.pcb_8)
        Me.GroupBox1.Controls.Add(Me.pcb_no8)
        Me.GroupBox1.Controls.Add(Me.lbl_8)
        Me.GroupBox1.Controls.Add(Me.pcb_er8)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(296, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 328)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tareas a realizar"
        '
        'pcb_er5
        '
        Me.pcb_er5.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er5.Image = CType(resources.GetObject("pcb_er5.Image"), System.Drawing.Image)
        Me.pcb_er5.Location = New System.Drawing.Point(32, 148)
        Me.pcb_er5.Name = "pcb_er5"
        Me.pcb_er5.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er5.TabIndex = 48
        Me.pcb_er5.TabStop = False
        Me.pcb_er5.Visible = False
        '
        'pcb_er2
        '
        Me.pcb_er2.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er2.Image = CType(resources.GetObject("pcb_er2.Image"), System.Drawing.Image)
        Me.pcb_er2.Location = New System.Drawing.Point(32, 80)
        Me.pcb_er2.Name = "pcb_er2"
        Me.pcb_er2.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er2.TabIndex = 47
        Me.pcb_er2.TabStop = False
        Me.pcb_er2.Visible = False
        '
        'pcb_no6
        '
        Me.pcb_no6.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no6.Image = CType(resources.GetObject("pcb_no6.Image"), System.Drawing.Image)
        Me.pcb_no6.Location = New System.Drawing.Point(32, 182)
        Me.pcb_no6.Name = "pcb_no6"
        Me.pcb_no6.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no6.TabIndex = 46
        Me.pcb_no6.TabStop = False
        Me.pcb_no6.Visible = False
        '
        'pcb_no4
        '
        Me.pcb_no4.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no4.Image = CType(resources.GetObject("pcb_no4.Image"), System.Drawing.Image)
        Me.pcb_no4.Location = New System.Drawing.Point(32, 296)
        Me.pcb_no4.Name = "pcb_no4"
        Me.pcb_no4.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no4.TabIndex = 45
        Me.pcb_no4.TabStop = False
        Me.pcb_no4.Visible = False
        '
        'pcb_no2
        '
        Me.pcb_no2.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no2.Image = CType(resources.GetObject("pcb_no2.Image"), System.Drawing.Image)
        Me.pcb_no2.Location = New System.Drawing.Point(32, 80)
        Me.pcb_no2.Name = "pcb_no2"
        Me.pcb_no2.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no2.TabIndex = 44
        Me.pcb_no2.TabStop = False
        Me.pcb_no2.Visible = False
        '
        'pcb_2
        '
        Me.pcb_2.BackColor = System.Drawing.Color.Transparent
        Me.pcb_2.Image = CType(resources.GetObject("pcb_2.Image"), System.Drawing.Image)
        Me.pcb_2.Location = New System.Drawing.Point(32, 80)
        Me.pcb_2.Name = "pcb_2"
        Me.pcb_2.Size = New System.Drawing.Size(16, 16)
        Me.pcb_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_2.TabIndex = 43
        Me.pcb_2.TabStop = False
        Me.pcb_2.Visible = False
        '
        'pcb_3
        '
        Me.pcb_3.BackColor = System.Drawing.Color.Transparent
        Me.pcb_3.Image = CType(resources.GetObject("pcb_3.Image"), System.Drawing.Image)
        Me.pcb_3.Location = New System.Drawing.Point(32, 116)
        Me.pcb_3.Name = "pcb_3"
        Me.pcb_3.Size = New System.Drawing.Size(16, 16)
        Me.pcb_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_3.TabIndex = 43
        Me.pcb_3.TabStop = False
        Me.pcb_3.Visible = False
        '
        'pcb_4
        '
        Me.pcb_4.BackColor = System.Drawing.Color.Transparent
        Me.pcb_4.Image = CType(resources.GetObject("pcb_4.Image"), System.Drawing.Image)
        Me.pcb_4.Location = New System.Drawing.Point(32, 296)
        Me.pcb_4.Name = "pcb_4"
        Me.pcb_4.Size = New System.Drawing.Size(16, 16)
        Me.pcb_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_4.TabIndex = 43
        Me.pcb_4.TabStop = False
        Me.pcb_4.Visible = False
        '
        'pcb_5
        '
        Me.pcb_5.BackColor = System.Drawing.Color.Transparent
        Me.pcb_5.Image = CType(resources.GetObject("pcb_5.Image"), System.Drawing.Image)
        Me.pcb_5.Location = New System.Drawing.Point(32, 148)
        Me.pcb_5.Name = "pcb_5"
        Me.pcb_5.Size = New System.Drawing.Size(16, 16)
        Me.pcb_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_5.TabIndex = 43
        Me.pcb_5.TabStop = False
        Me.pcb_5.Visible = False
        '
        'pcb_6
        '
        Me.pcb_6.BackColor = System.Drawing.Color.Transparent
        Me.pcb_6.Image = CType(resources.GetObject("pcb_6.Image"), System.Drawing.Image)
        Me.pcb_6.Location = New System.Drawing.Point(32, 182)
        Me.pcb_6.Name = "pcb_6"
        Me.pcb_6.Size = New System.Drawing.Size(16, 16)
        Me.pcb_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_6.TabIndex = 43
        Me.pcb_6.TabStop = False
        Me.pcb_6.Visible = False
        '
        'pcb_no1
        '
        Me.pcb_no1.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no1.Image = CType(resources.GetObject("pcb_no1.Image"), System.Drawing.Image)
        Me.pcb_no1.Location = New System.Drawing.Point(32, 40)
        Me.pcb_no1.Name = "pcb_no1"
        Me.pcb_no1.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no1.TabIndex = 43
        Me.pcb_no1.TabStop = False
        Me.pcb_no1.Visible = False
        '
        'pcb_1
        '
        Me.pcb_1.BackColor = System.Drawing.Color.Transparent
        Me.pcb_1.Image = CType(resources.GetObject("pcb_1.Image"), System.Drawing.Image)
        Me.pcb_1.Location = New System.Drawing.Point(32, 40)
        Me.pcb_1.Name = "pcb_1"
        Me.pcb_1.Size = New System.Drawing.Size(16, 16)
        Me.pcb_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_1.TabIndex = 43
        Me.pcb_1.TabStop = False
        Me.pcb_1.Visible = False
        '
        'pcb_no3
        '
        Me.pcb_no3.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no3.Image = CType(resources.GetObject("pcb_no3.Image"), System.Drawing.Image)
        Me.pcb_no3.Location = New System.Drawing.Point(32, 116)
        Me.pcb_no3.Name = "pcb_no3"
        Me.pcb_no3.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no3.TabIndex = 44
        Me.pcb_no3.TabStop = False
        Me.pcb_no3.Visible = False
        '
        'pcb_no5
        '
        Me.pcb_no5.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no5.Image = CType(resources.GetObject("pcb_no5.Image"), System.Drawing.Image)
        Me.pcb_no5.Location = New System.Drawing.Point(32, 148)
        Me.pcb_no5.Name = "pcb_no5"
        Me.pcb_no5.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no5.TabIndex = 45
        Me.pcb_no5.TabStop = False
        Me.pcb_no5.Visible = False
        '
        'lbl_3
        '
        Me.lbl_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_3.ForeColor = System.Drawing.Color.Navy
        Me.lbl_3.Location = New System.Drawing.Point(24, 116)
        Me.lbl_3.Name = "lbl_3"
        Me.lbl_3.Size = New System.Drawing.Size(24, 16)
        Me.lbl_3.TabIndex = 0
        Me.lbl_3.Text = "..."
        '
        'lbl_5
        '
        Me.lbl_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_5.ForeColor = System.Drawing.Color.Navy
        Me.lbl_5.Location = New System.Drawing.Point(24, 148)
        Me.lbl_5.Name = "lbl_5"
        Me.lbl_5.Size = New System.Drawing.Size(24, 16)
        Me.lbl_5.TabIndex = 0
        Me.lbl_5.Text = "..."
        '
        'lbl_1
        '
        Me.lbl_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_1.ForeColor = System.Drawing.Color.Navy
        Me.lbl_1.Location = New System.Drawing.Point(24, 40)
        Me.lbl_1.Name = "lbl_1"
        Me.lbl_1.Size = New System.Drawing.Size(24, 16)
        Me.lbl_1.TabIndex = 0
        Me.lbl_1.Text = "..."
        '
        'pcb_er1
        '
        Me.pcb_er1.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er1.Image = CType(resources.GetObject("pcb_er1.Image"), System.Drawing.Image)
        Me.pcb_er1.Location = New System.Drawing.Point(32, 40)
        Me.pcb_er1.Name = "pcb_er1"
        Me.pcb_er1.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er1.TabIndex = 43
        Me.pcb_er1.TabStop = False
        Me.pcb_er1.Visible = False
        '
        'pcb_er3
        '
        Me.pcb_er3.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er3.Image = CType(resources.GetObject("pcb_er3.Image"), System.Drawing.Image)
        Me.pcb_er3.Location = New System.Drawing.Point(32, 116)
        Me.pcb_er3.Name = "pcb_er3"
        Me.pcb_er3.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er3.TabIndex = 47
        Me.pcb_er3.TabStop = False
        Me.pcb_er3.Visible = False
        '
        'pcb_er4
        '
        Me.pcb_er4.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er4.Image = CType(resources.GetObject("pcb_er4.Image"), System.Drawing.Image)
        Me.pcb_er4.Location = New System.Drawing.Point(32, 296)
        Me.pcb_er4.Name = "pcb_er4"
        Me.pcb_er4.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er4.TabIndex = 47
        Me.pcb_er4.TabStop = False
        Me.pcb_er4.Visible = False
        '
        'pcb_er6
        '
        Me.pcb_er6.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er6.Image = CType(resources.GetObject("pcb_er6.Image"), System.Drawing.Image)
        Me.pcb_er6.Location = New System.Drawing.Point(32, 182)
        Me.pcb_er6.Name = "pcb_er6"
        Me.pcb_er6.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er6.TabIndex = 48
        Me.pcb_er6.TabStop = False
        Me.pcb_er6.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(56, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Almacenando información histórica"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(56, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(288, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Preparando requerimientos para almacenamiento de información histórica"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(56, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Generando Cartera vencida"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(56, 296)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Cambio de año de Emisión"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(56, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(288, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Creación del reporte final de cobro anual"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(56, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(312, 24)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Creación del reporte de títulos no cobrados"
        '
        'pcb_7
        '
        Me.pcb_7.BackColor = System.Drawing.Color.Transparent
        Me.pcb_7.Image = CType(resources.GetObject("pcb_7.Image"), System.Drawing.Image)
        Me.pcb_7.Location = New System.Drawing.Point(32, 223)
        Me.pcb_7.Name = "pcb_7"
        Me.pcb_7.Size = New System.Drawing.Size(16, 16)
        Me.pcb_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_7.TabIndex = 43
        Me.pcb_7.TabStop = False
        Me.pcb_7.Visible = False
        '
        'pcb_er7
        '
        Me.pcb_er7.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er7.Image = CType(resources.GetObject("pcb_er7.Image"), System.Drawing.Image)
        Me.pcb_er7.Location = New System.Drawing.Point(32, 223)
        Me.pcb_er7.Name = "pcb_er7"
        Me.pcb_er7.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er7.TabIndex = 48
        Me.pcb_er7.TabStop = False
        Me.pcb_er7.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(56, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(288, 24)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Creación del reporte de Cierre de Emisión"
        '
        'pcb_no7
        '
        Me.pcb_no7.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no7.Image = CType(resources.GetObject("pcb_no7.Image"), System.Drawing.Image)
        Me.pcb_no7.Location = New System.Drawing.Point(32, 223)
        Me.pcb_no7.Name = "pcb_no7"
        Me.pcb_no7.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no7.TabIndex = 46
        Me.pcb_no7.TabStop = False
        Me.pcb_no7.Visible = False
        '
        'lbl_7
        '
        Me.lbl_7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7.ForeColor = System.Drawing.Color.Navy
        Me.lbl_7.Location = New System.Drawing.Point(24, 223)
        Me.lbl_7.Name = "lbl_7"
        Me.lbl_7.Size = New System.Drawing.Size(24, 16)
        Me.lbl_7.TabIndex = 0
        Me.lbl_7.Text = "..."
        '
        'lbl_2
        '
        Me.lbl_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_2.ForeColor = System.Drawing.Color.Navy
        Me.lbl_2.Location = New System.Drawing.Point(24, 80)
        Me.lbl_2.Name = "lbl_2"
        Me.lbl_2.Size = New System.Drawing.Size(24, 16)
        Me.lbl_2.TabIndex = 0
        Me.lbl_2.Text = "..."
        '
        'lbl_4
        '
        Me.lbl_4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_4.ForeColor = System.Drawing.Color.Navy
        Me.lbl_4.Location = New System.Drawing.Point(24, 296)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(24, 16)
        Me.lbl_4.TabIndex = 0
        Me.lbl_4.Text = "..."
        '
        'lbl_6
        '
        Me.lbl_6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_6.ForeColor = System.Drawing.Color.Navy
        Me.lbl_6.Location = New System.Drawing.Point(24, 182)
        Me.lbl_6.Name = "lbl_6"
        Me.lbl_6.Size = New System.Drawing.Size(24, 16)
        Me.lbl_6.TabIndex = 0
        Me.lbl_6.Text = "..."
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(56, 264)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(240, 24)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Eliminando registros temporales"
        '
        'pcb_8
        '
        Me.pcb_8.BackColor = System.Drawing.Color.Transparent
        Me.pcb_8.Image = CType(resources.GetObject("pcb_8.Image"), System.Drawing.Image)
        Me.pcb_8.Location = New System.Drawing.Point(32, 264)
        Me.pcb_8.Name = "pcb_8"
        Me.pcb_8.Size = New System.Drawing.Size(16, 16)
        Me.pcb_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_8.TabIndex = 43
        Me.pcb_8.TabStop = False
        Me.pcb_8.Visible = False
        '
        'pcb_no8
        '
        Me.pcb_no8.BackColor = System.Drawing.Color.Transparent
        Me.pcb_no8.Image = CType(resources.GetObject("pcb_no8.Image"), System.Drawing.Image)
        Me.pcb_no8.Location = New System.Drawing.Point(32, 264)
        Me.pcb_no8.Name = "pcb_no8"
        Me.pcb_no8.Size = New System.Drawing.Size(16, 16)
        Me.pcb_no8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_no8.TabIndex = 44
        Me.pcb_no8.TabStop = False
        Me.pcb_no8.Visible = False
        '
        'lbl_8
        '
        Me.lbl_8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_8.ForeColor = System.Drawing.Color.Navy
        Me.lbl_8.Location = New System.Drawing.Point(24, 264)
        Me.lbl_8.Name = "lbl_8"
        Me.lbl_8.Size = New System.Drawing.Size(24, 16)
        Me.lbl_8.TabIndex = 0
        Me.lbl_8.Text = "..."
        '
        'pcb_er8
        '
        Me.pcb_er8.BackColor = System.Drawing.Color.Transparent
        Me.pcb_er8.Image = CType(resources.GetObject("pcb_er8.Image"), System.Drawing.Image)
        Me.pcb_er8.Location = New System.Drawing.Point(32, 264)
        Me.pcb_er8.Name = "pcb_er8"
        Me.pcb_er8.Size = New System.Drawing.Size(16, 16)
        Me.pcb_er8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_er8.TabIndex = 47
        Me.pcb_er8.TabStop = False
        Me.pcb_er8.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(144, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Asistente para el cambio de año de emisión"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Location = New System.Drawing.Point(16, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 8)
        Me.GroupBox4.TabIndex = 41
        Me.GroupBox4.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Location = New System.Drawing.Point(8, 440)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(656, 8)
        Me.GroupBox5.TabIndex = 41
        Me.GroupBox5.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(16, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Año Actual de Emisión:"
        '
        'lbl_anio
        '
        Me.lbl_anio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_anio.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_anio.ForeColor = System.Drawing.Color.Navy
        Me.lbl_anio.Location = New System.Drawing.Point(184, 80)
        Me.lbl_anio.Name = "lbl_anio"
        Me.lbl_anio.Size = New System.Drawing.Size(48, 16)
        Me.lbl_anio.TabIndex = 0
        Me.lbl_anio.Text = "2006"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(48, 488)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(320, 40)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "* Una vez finalizado este proceso se podrá cobrar los títulos prediales para est" & _
        "e año, en el caso de que ya se haya emitido "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(48, 456)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(336, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "* Este proceso solo puede ser ejecutado una vez al año."
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(48, 472)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(304, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "* Este proceso no es reversible"
        '
        'lbl_procesoConcluido
        '
        Me.lbl_procesoConcluido.BackColor = System.Drawing.Color.Transparent
        Me.lbl_procesoConcluido.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procesoConcluido.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_procesoConcluido.Location = New System.Drawing.Point(16, 256)
        Me.lbl_procesoConcluido.Name = "lbl_procesoConcluido"
        Me.lbl_procesoConcluido.Size = New System.Drawing.Size(264, 40)
        Me.lbl_procesoConcluido.TabIndex = 0
        Me.lbl_procesoConcluido.Text = "Proceso concluido ..."
        Me.lbl_procesoConcluido.Visible = False
        '
        'lbl_errores
        '
        Me.lbl_errores.BackColor = System.Drawing.Color.Transparent
        Me.lbl_errores.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_errores.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_errores.Location = New System.Drawing.Point(24, 152)
        Me.lbl_errores.Name = "lbl_errores"
        Me.lbl_errores.Size = New System.Drawing.Size(232, 32)
        Me.lbl_errores.TabIndex = 0
        '
        'pgb_general
        '
        Me.pgb_general.Location = New System.Drawing.Point(64, 416)
        Me.pgb_general.Name = "pgb_general"
        Me.pgb_general.Size = New System.Drawing.Size(600, 16)
        Me.pgb_general.TabIndex = 42
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(10, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 24)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Proceso Detallado"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(8, 408)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 24)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Proceso General"
        '
        'CatCamA_Asistente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.btn_cerrar
        Me.ClientSize = New System.Drawing.Size(680, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CatCamA_Asistente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Año de Emisión"
        Me.GradientPanelXP1.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GradientPanelXP3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
