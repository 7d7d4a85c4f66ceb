Partial Class CatU_valoracion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl_FFrenteFondo As System.Windows.Forms.Label
    Friend WithEvents lbl_vm2Terreno As System.Windows.Forms.Label
    Friend WithEvents lbl_valorComTerreno As System.Windows.Forms.Label
    Friend WithEvents lbl_PrecioBase As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Edificacion As System.Windows.Forms.Label
    Friend WithEvents lbl_OtrasInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_valorPredial As System.Windows.Forms.Label
    Friend WithEvents Btn_ingreso As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_claveCatastral As System.Windows.Forms.Label
    Friend WithEvents Lbl_Factor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtg_Bloques As CustomGrid.CustomGrid
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_numeroBloques As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_superficieTerreno As Label
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatU_valoracion))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Btn_ingreso = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_PrecioBase = New System.Windows.Forms.Label
        Me.Lbl_nombre = New System.Windows.Forms.Label
        Me.Lbl_Factor = New System.Windows.Forms.Label
        Me.lbl_FFrenteFondo = New System.Windows.Forms.Label
        Me.lbl_vm2Terreno = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_valorComTerreno = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_superficieTerreno = New System.Windows.Forms.Label
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_numeroBloques = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.dtg_Bloques = New CustomGrid.CustomGrid
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_Edificacion = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_OtrasInversiones = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lbl_valorPredial = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_claveCatastral = New System.Windows.Forms.Label
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtg_Bloques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Btn_ingreso)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox3.Location = New System.Drawing.Point(7, 473)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(424, 56)
        Me.GroupBox3.TabIndex = 58
        Me.GroupBox3.TabStop = False
        '
        'Btn_ingreso
        '
        Me.Btn_ingreso.BackColor = System.Drawing.Color.FromArgb(CType(182, Byte), CType(207, Byte), CType(233, Byte))
        Me.Btn_ingreso.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_ingreso.Image = CType(resources.GetObject("Btn_ingreso.Image"), System.Drawing.Image)
        Me.Btn_ingreso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_ingreso.Location = New System.Drawing.Point(172, 12)
        Me.Btn_ingreso.Name = "Btn_ingreso"
        Me.Btn_ingreso.Size = New System.Drawing.Size(88, 40)
        Me.Btn_ingreso.TabIndex = 3
        Me.Btn_ingreso.Text = "Aceptar"
        Me.Btn_ingreso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_PrecioBase)
        Me.GroupBox2.Controls.Add(Me.Lbl_nombre)
        Me.GroupBox2.Controls.Add(Me.Lbl_Factor)
        Me.GroupBox2.Controls.Add(Me.lbl_FFrenteFondo)
        Me.GroupBox2.Controls.Add(Me.lbl_vm2Terreno)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lbl_valorComTerreno)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lbl_superficieTerreno)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(7, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(424, 136)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Terrenos"
        '
        'lbl_PrecioBase
        '
        Me.lbl_PrecioBase.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PrecioBase.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PrecioBase.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_PrecioBase.Location = New System.Drawing.Point(128, 32)
        Me.lbl_PrecioBase.Name = "lbl_PrecioBase"
        Me.lbl_PrecioBase.Size = New System.Drawing.Size(64, 16)
        Me.lbl_PrecioBase.TabIndex = 0
        Me.lbl_PrecioBase.Text = "0,0"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_nombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Lbl_nombre.Location = New System.Drawing.Point(24, 32)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(104, 16)
        Me.Lbl_nombre.TabIndex = 0
        Me.Lbl_nombre.Text = "Precio Base:  $"
        '
        'Lbl_Factor
        '
        Me.Lbl_Factor.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Factor.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Factor.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Lbl_Factor.Location = New System.Drawing.Point(232, 32)
        Me.Lbl_Factor.Name = "Lbl_Factor"
        Me.Lbl_Factor.Size = New System.Drawing.Size(136, 16)
        Me.Lbl_Factor.TabIndex = 1
        Me.Lbl_Factor.Text = "Factor Frente/Fondo:"
        '
        'lbl_FFrenteFondo
        '
        Me.lbl_FFrenteFondo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FFrenteFondo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FFrenteFondo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_FFrenteFondo.Location = New System.Drawing.Point(368, 32)
        Me.lbl_FFrenteFondo.Name = "lbl_FFrenteFondo"
        Me.lbl_FFrenteFondo.Size = New System.Drawing.Size(48, 16)
        Me.lbl_FFrenteFondo.TabIndex = 0
        Me.lbl_FFrenteFondo.Text = "0,0"
        '
        'lbl_vm2Terreno
        '
        Me.lbl_vm2Terreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_vm2Terreno.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_vm2Terreno.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_vm2Terreno.Location = New System.Drawing.Point(216, 56)
        Me.lbl_vm2Terreno.Name = "lbl_vm2Terreno"
        Me.lbl_vm2Terreno.Size = New System.Drawing.Size(96, 16)
        Me.lbl_vm2Terreno.TabIndex = 0
        Me.lbl_vm2Terreno.Text = "0,0"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label3.Location = New System.Drawing.Point(65, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Superficie Terreno:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label4.Location = New System.Drawing.Point(96, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Valor Terreno:"
        '
        'lbl_valorComTerreno
        '
        Me.lbl_valorComTerreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valorComTerreno.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valorComTerreno.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lbl_valorComTerreno.Location = New System.Drawing.Point(216, 104)
        Me.lbl_valorComTerreno.Name = "lbl_valorComTerreno"
        Me.lbl_valorComTerreno.Size = New System.Drawing.Size(96, 16)
        Me.lbl_valorComTerreno.TabIndex = 0
        Me.lbl_valorComTerreno.Text = "0,0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label8.Location = New System.Drawing.Point(200, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "$"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label9.Location = New System.Drawing.Point(200, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "$"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label7.Location = New System.Drawing.Point(72, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Valor m2 Terreno:"
        '
        'lbl_superficieTerreno
        '
        Me.lbl_superficieTerreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_superficieTerreno.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_superficieTerreno.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_superficieTerreno.Location = New System.Drawing.Point(216, 80)
        Me.lbl_superficieTerreno.Name = "lbl_superficieTerreno"
        Me.lbl_superficieTerreno.Size = New System.Drawing.Size(96, 16)
        Me.lbl_superficieTerreno.TabIndex = 0
        Me.lbl_superficieTerreno.Text = "0"
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Titulo.Location = New System.Drawing.Point(7, 1)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(456, 16)
        Me.lbl_Titulo.TabIndex = 61
        Me.lbl_Titulo.Text = "SISTEMA INTEGRAL DE CATASTROS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lbl_numeroBloques)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dtg_Bloques)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbl_Edificacion)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(7, 209)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 152)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Edificación"
        '
        'lbl_numeroBloques
        '
        Me.lbl_numeroBloques.BackColor = System.Drawing.Color.Transparent
        Me.lbl_numeroBloques.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_numeroBloques.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_numeroBloques.Location = New System.Drawing.Point(168, 17)
        Me.lbl_numeroBloques.Name = "lbl_numeroBloques"
        Me.lbl_numeroBloques.Size = New System.Drawing.Size(40, 15)
        Me.lbl_numeroBloques.TabIndex = 40
        Me.lbl_numeroBloques.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Número de Bloques:"
        '
        'dtg_Bloques
        '
        Me.dtg_Bloques.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.dtg_Bloques.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtg_Bloques.CaptionVisible = False
        Me.dtg_Bloques.DataMember = ""
        Me.dtg_Bloques.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Italic)
        Me.dtg_Bloques.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dtg_Bloques.Location = New System.Drawing.Point(29, 32)
        Me.dtg_Bloques.Name = "dtg_Bloques"
        Me.dtg_Bloques.Size = New System.Drawing.Size(368, 88)
        Me.dtg_Bloques.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label5.Location = New System.Drawing.Point(200, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "$"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label15.Location = New System.Drawing.Point(80, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Valor Edificación:"
        '
        'lbl_Edificacion
        '
        Me.lbl_Edificacion.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Edificacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Edificacion.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lbl_Edificacion.Location = New System.Drawing.Point(224, 128)
        Me.lbl_Edificacion.Name = "lbl_Edificacion"
        Me.lbl_Edificacion.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Edificacion.TabIndex = 0
        Me.lbl_Edificacion.Text = "0,0"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lbl_OtrasInversiones)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(7, 369)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox4.TabIndex = 57
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Otras Inversiones"
        '
        'lbl_OtrasInversiones
        '
        Me.lbl_OtrasInversiones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OtrasInversiones.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OtrasInversiones.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lbl_OtrasInversiones.Location = New System.Drawing.Point(224, 24)
        Me.lbl_OtrasInversiones.Name = "lbl_OtrasInversiones"
        Me.lbl_OtrasInversiones.Size = New System.Drawing.Size(96, 16)
        Me.lbl_OtrasInversiones.TabIndex = 0
        Me.lbl_OtrasInversiones.Text = "0,0"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label30.Location = New System.Drawing.Point(200, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "$"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Valor Otras Inversiones:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label21.Location = New System.Drawing.Point(111, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(232, 16)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Valoración Predial Urbano"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.lbl_valorPredial)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(7, 425)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Valor Predial"
        '
        'lbl_valorPredial
        '
        Me.lbl_valorPredial.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valorPredial.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valorPredial.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.lbl_valorPredial.Location = New System.Drawing.Point(279, 25)
        Me.lbl_valorPredial.Name = "lbl_valorPredial"
        Me.lbl_valorPredial.Size = New System.Drawing.Size(137, 24)
        Me.lbl_valorPredial.TabIndex = 0
        Me.lbl_valorPredial.Text = "0,0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label2.Location = New System.Drawing.Point(72, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Valor de la Propiedad:  $"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Clave Catastral:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_claveCatastral
        '
        Me.lbl_claveCatastral.BackColor = System.Drawing.Color.Transparent
        Me.lbl_claveCatastral.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_claveCatastral.ForeColor = System.Drawing.Color.Black
        Me.lbl_claveCatastral.Location = New System.Drawing.Point(127, 49)
        Me.lbl_claveCatastral.Name = "lbl_claveCatastral"
        Me.lbl_claveCatastral.Size = New System.Drawing.Size(272, 16)
        Me.lbl_claveCatastral.TabIndex = 0
        Me.lbl_claveCatastral.Text = "0,0"
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP1.Controls.Add(Me.lbl_claveCatastral)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox4)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Titulo)
        Me.GradientPanelXP1.Controls.Add(Me.Label21)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox5)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(440, 533)
        Me.GradientPanelXP1.TabIndex = 62
        '
        'CatU_valoracion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Btn_ingreso
        Me.ClientSize = New System.Drawing.Size(440, 533)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CatU_valoracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valoración Predial - SIC"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dtg_Bloques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
