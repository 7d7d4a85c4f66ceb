Partial Class Cat_ParamDescTerR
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
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_ServBasR As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Riego As System.Windows.Forms.DataGrid
    Friend WithEvents Dtg_Erosion As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_FormaR As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_ViasR As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_topografiaR As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Tiporiesgo As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Drenaje As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Poblaciones As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraDT1 As SisCatastro.Uc_CabeceraDT
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ParamDescTerR))
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Dtg_ServBasR = New System.Windows.Forms.DataGrid
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.Dtg_ViasR = New System.Windows.Forms.DataGrid
        Me.Dtg_Riego = New System.Windows.Forms.DataGrid
        Me.Dtg_Erosion = New System.Windows.Forms.DataGrid
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Dtg_FormaR = New System.Windows.Forms.DataGrid
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Dtg_topografiaR = New System.Windows.Forms.DataGrid
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Dtg_Tiporiesgo = New System.Windows.Forms.DataGrid
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Dtg_Drenaje = New System.Windows.Forms.DataGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Dtg_Poblaciones = New System.Windows.Forms.DataGrid
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraDT1 = New SisCatastro.Uc_CabeceraDT
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox29.SuspendLayout()
        CType(Me.Dtg_ServBasR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.Dtg_ViasR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dtg_Riego, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dtg_Erosion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Dtg_FormaR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.Dtg_topografiaR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        CType(Me.Dtg_Tiporiesgo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.Dtg_Drenaje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dtg_Poblaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox29.Controls.Add(Me.Dtg_ServBasR)
        Me.GroupBox29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(776, 288)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(216, 224)
        Me.GroupBox29.TabIndex = 99
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "4. SERV. BASICOS"
        '
        'Dtg_ServBasR
        '
        Me.Dtg_ServBasR.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_ServBasR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_ServBasR.DataMember = ""
        Me.Dtg_ServBasR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_ServBasR.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_ServBasR.Location = New System.Drawing.Point(24, 24)
        Me.Dtg_ServBasR.Name = "Dtg_ServBasR"
        Me.Dtg_ServBasR.ReadOnly = True
        Me.Dtg_ServBasR.RowHeaderWidth = 20
        Me.Dtg_ServBasR.Size = New System.Drawing.Size(172, 184)
        Me.Dtg_ServBasR.TabIndex = 26
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.Controls.Add(Me.Dtg_Riego)
        Me.GroupBox28.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(568, 288)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(200, 224)
        Me.GroupBox28.TabIndex = 98
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "3. RIEGO"
        '
        'Dtg_ViasR
        '
        Me.Dtg_ViasR.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_ViasR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_ViasR.DataMember = ""
        Me.Dtg_ViasR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_ViasR.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_ViasR.Location = New System.Drawing.Point(8, 24)
        Me.Dtg_ViasR.Name = "Dtg_ViasR"
        Me.Dtg_ViasR.ReadOnly = True
        Me.Dtg_ViasR.RowHeaderWidth = 20
        Me.Dtg_ViasR.Size = New System.Drawing.Size(176, 184)
        Me.Dtg_ViasR.TabIndex = 26
        '
        'Dtg_Riego
        '
        Me.Dtg_Riego.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Riego.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Riego.DataMember = ""
        Me.Dtg_Riego.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Riego.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Riego.Location = New System.Drawing.Point(16, 24)
        Me.Dtg_Riego.Name = "Dtg_Riego"
        Me.Dtg_Riego.ReadOnly = True
        Me.Dtg_Riego.RowHeaderWidth = 20
        Me.Dtg_Riego.Size = New System.Drawing.Size(180, 184)
        Me.Dtg_Riego.TabIndex = 26
        '
        'Dtg_Erosion
        '
        Me.Dtg_Erosion.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Erosion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Erosion.DataMember = ""
        Me.Dtg_Erosion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Erosion.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Erosion.Location = New System.Drawing.Point(8, 24)
        Me.Dtg_Erosion.Name = "Dtg_Erosion"
        Me.Dtg_Erosion.ReadOnly = True
        Me.Dtg_Erosion.RowHeaderWidth = 20
        Me.Dtg_Erosion.Size = New System.Drawing.Size(168, 184)
        Me.Dtg_Erosion.TabIndex = 27
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.Dtg_FormaR)
        Me.GroupBox10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(624, 32)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(184, 224)
        Me.GroupBox10.TabIndex = 91
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "4. FORMA"
        '
        'Dtg_FormaR
        '
        Me.Dtg_FormaR.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_FormaR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_FormaR.DataMember = ""
        Me.Dtg_FormaR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_FormaR.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_FormaR.Location = New System.Drawing.Point(7, 24)
        Me.Dtg_FormaR.Name = "Dtg_FormaR"
        Me.Dtg_FormaR.ReadOnly = True
        Me.Dtg_FormaR.RowHeaderWidth = 20
        Me.Dtg_FormaR.Size = New System.Drawing.Size(168, 184)
        Me.Dtg_FormaR.TabIndex = 26
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox22.Controls.Add(Me.Dtg_ViasR)
        Me.GroupBox22.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.ForeColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(344, 288)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(216, 224)
        Me.GroupBox22.TabIndex = 93
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "2. VIAS"
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox23.Controls.Add(Me.Dtg_topografiaR)
        Me.GroupBox23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(56, 32)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(184, 224)
        Me.GroupBox23.TabIndex = 92
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "1. TOPOGRAFIA"
        '
        'Dtg_topografiaR
        '
        Me.Dtg_topografiaR.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_topografiaR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_topografiaR.DataMember = ""
        Me.Dtg_topografiaR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_topografiaR.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_topografiaR.Location = New System.Drawing.Point(7, 24)
        Me.Dtg_topografiaR.Name = "Dtg_topografiaR"
        Me.Dtg_topografiaR.ReadOnly = True
        Me.Dtg_topografiaR.RowHeaderWidth = 20
        Me.Dtg_topografiaR.Size = New System.Drawing.Size(168, 184)
        Me.Dtg_topografiaR.TabIndex = 26
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox24.Controls.Add(Me.Dtg_Tiporiesgo)
        Me.GroupBox24.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(240, 32)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(184, 224)
        Me.GroupBox24.TabIndex = 90
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "2. TIPO DE RIESGO"
        '
        'Dtg_Tiporiesgo
        '
        Me.Dtg_Tiporiesgo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Tiporiesgo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Tiporiesgo.DataMember = ""
        Me.Dtg_Tiporiesgo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Tiporiesgo.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Tiporiesgo.Location = New System.Drawing.Point(6, 24)
        Me.Dtg_Tiporiesgo.Name = "Dtg_Tiporiesgo"
        Me.Dtg_Tiporiesgo.ReadOnly = True
        Me.Dtg_Tiporiesgo.RowHeaderWidth = 20
        Me.Dtg_Tiporiesgo.Size = New System.Drawing.Size(170, 184)
        Me.Dtg_Tiporiesgo.TabIndex = 26
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox25.Controls.Add(Me.Dtg_Drenaje)
        Me.GroupBox25.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.ForeColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(808, 32)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(184, 224)
        Me.GroupBox25.TabIndex = 95
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "5. DRENAJE"
        '
        'Dtg_Drenaje
        '
        Me.Dtg_Drenaje.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Drenaje.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Drenaje.DataMember = ""
        Me.Dtg_Drenaje.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Drenaje.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Drenaje.Location = New System.Drawing.Point(13, 24)
        Me.Dtg_Drenaje.Name = "Dtg_Drenaje"
        Me.Dtg_Drenaje.ReadOnly = True
        Me.Dtg_Drenaje.RowHeaderWidth = 20
        Me.Dtg_Drenaje.Size = New System.Drawing.Size(163, 184)
        Me.Dtg_Drenaje.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Dtg_Poblaciones)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(88, 288)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 224)
        Me.GroupBox1.TabIndex = 101
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1. POBLACIONES CERCANAS"
        '
        'Dtg_Poblaciones
        '
        Me.Dtg_Poblaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Dtg_Poblaciones.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Poblaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Poblaciones.DataMember = ""
        Me.Dtg_Poblaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Poblaciones.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Poblaciones.Location = New System.Drawing.Point(16, 24)
        Me.Dtg_Poblaciones.Name = "Dtg_Poblaciones"
        Me.Dtg_Poblaciones.ReadOnly = True
        Me.Dtg_Poblaciones.RowHeaderWidth = 20
        Me.Dtg_Poblaciones.Size = New System.Drawing.Size(210, 184)
        Me.Dtg_Poblaciones.TabIndex = 26
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Uc_CabeceraDT1)
        Me.GroupBox2.Location = New System.Drawing.Point(88, 536)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(873, 57)
        Me.GroupBox2.TabIndex = 102
        Me.GroupBox2.TabStop = False
        '
        'Uc_CabeceraDT1
        '
        Me.Uc_CabeceraDT1.BackgroundImage = CType(resources.GetObject("Uc_CabeceraDT1.BackgroundImage"), System.Drawing.Image)
        Me.Uc_CabeceraDT1.Location = New System.Drawing.Point(-16, 8)
        Me.Uc_CabeceraDT1.Name = "Uc_CabeceraDT1"
        Me.Uc_CabeceraDT1.Size = New System.Drawing.Size(904, 45)
        Me.Uc_CabeceraDT1.TabIndex = 88
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(32, 223)
        Me.GroupBox3.TabIndex = 103
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(5, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 173)
        Me.Label3.TabIndex = 33
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox20.Controls.Add(Me.Label6)
        Me.GroupBox20.Location = New System.Drawing.Point(16, 288)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(32, 224)
        Me.GroupBox20.TabIndex = 104
        Me.GroupBox20.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.Location = New System.Drawing.Point(5, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 179)
        Me.Label6.TabIndex = 33
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Dtg_Erosion)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(432, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 224)
        Me.GroupBox4.TabIndex = 105
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "3. EROSION"
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox20)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox29)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox28)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox4)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox10)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox22)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox23)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox24)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox25)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1028, 638)
        Me.GradientPanelXP1.TabIndex = 106
        '
        'Cat_ParamDescTerR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1028, 638)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_ParamDescTerR"
        Me.Text = "Descripción de Terrenos - Infraestructura de Sevicios - Rural"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox29.ResumeLayout(False)
        CType(Me.Dtg_ServBasR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        CType(Me.Dtg_ViasR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dtg_Riego, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dtg_Erosion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.Dtg_FormaR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.Dtg_topografiaR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        CType(Me.Dtg_Tiporiesgo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        CType(Me.Dtg_Drenaje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Dtg_Poblaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
