Partial Class CatDet_ValoresAdicionales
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

    Friend WithEvents frm_divpol As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_DivPolitica3 As SisCatastro.Uc_DivPolitica
    Friend WithEvents Frm_PrecioBase As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_pbase As CustomGrid.CustomGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_grabar As System.Windows.Forms.Button
    Friend WithEvents btn_cerrar As System.Windows.Forms.Button
    Friend WithEvents GradientPanelXP3 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents btn_importarExcel As System.Windows.Forms.Button
    Public WithEvents btn_CrearExcel As System.Windows.Forms.Button
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipoValor As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatDet_ValoresAdicionales))
        Me.frm_divpol = New System.Windows.Forms.GroupBox
        Me.rbt_Todas = New System.Windows.Forms.RadioButton
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton
        Me.Uc_DivPolitica3 = New SisCatastro.Uc_DivPolitica
        Me.Frm_PrecioBase = New System.Windows.Forms.GroupBox
        Me.Dtg_pbase = New CustomGrid.CustomGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_grabar = New System.Windows.Forms.Button
        Me.btn_cerrar = New System.Windows.Forms.Button
        Me.GradientPanelXP3 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
        Me.btn_importarExcel = New System.Windows.Forms.Button
        Me.btn_CrearExcel = New System.Windows.Forms.Button
        Me.cmb_tipoValor = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.frm_divpol.SuspendLayout()
        Me.Frm_PrecioBase.SuspendLayout()
        CType(Me.Dtg_pbase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GradientPanelXP2.SuspendLayout()
        Me.SuspendLayout()
        '
        'frm_divpol
        '
        Me.frm_divpol.BackColor = System.Drawing.Color.Transparent
        Me.frm_divpol.Controls.Add(Me.rbt_Todas)
        Me.frm_divpol.Controls.Add(Me.rbt_Parroq)
        Me.frm_divpol.Controls.Add(Me.Uc_DivPolitica3)
        Me.frm_divpol.Location = New System.Drawing.Point(72, 0)
        Me.frm_divpol.Name = "frm_divpol"
        Me.frm_divpol.Size = New System.Drawing.Size(392, 120)
        Me.frm_divpol.TabIndex = 40
        Me.frm_divpol.TabStop = False
        Me.frm_divpol.Text = "Código Local"
        '
        'rbt_Todas
        '
        Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Todas.Location = New System.Drawing.Point(40, 9)
        Me.rbt_Todas.Name = "rbt_Todas"
        Me.rbt_Todas.Size = New System.Drawing.Size(168, 24)
        Me.rbt_Todas.TabIndex = 4
        Me.rbt_Todas.Text = "Todas las Parroquias"
        '
        'rbt_Parroq
        '
        Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Parroq.Location = New System.Drawing.Point(240, 9)
        Me.rbt_Parroq.Name = "rbt_Parroq"
        Me.rbt_Parroq.Size = New System.Drawing.Size(128, 24)
        Me.rbt_Parroq.TabIndex = 3
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'Uc_DivPolitica3
        '
        Me.Uc_DivPolitica3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPolitica3.Location = New System.Drawing.Point(24, 32)
        Me.Uc_DivPolitica3.Name = "Uc_DivPolitica3"
        Me.Uc_DivPolitica3.Size = New System.Drawing.Size(352, 80)
        Me.Uc_DivPolitica3.TabIndex = 0
        '
        'Frm_PrecioBase
        '
        Me.Frm_PrecioBase.BackColor = System.Drawing.Color.Transparent
        Me.Frm_PrecioBase.Controls.Add(Me.Dtg_pbase)
        Me.Frm_PrecioBase.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_PrecioBase.ForeColor = System.Drawing.Color.Black
        Me.Frm_PrecioBase.Location = New System.Drawing.Point(72, 120)
        Me.Frm_PrecioBase.Name = "Frm_PrecioBase"
        Me.Frm_PrecioBase.Size = New System.Drawing.Size(816, 424)
        Me.Frm_PrecioBase.TabIndex = 42
        Me.Frm_PrecioBase.TabStop = False
        Me.Frm_PrecioBase.Text = "2. Datos de los valores adicionales para el título predial"
        '
        'Dtg_pbase
        '
        Me.Dtg_pbase.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_pbase.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_pbase.CaptionFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_pbase.CaptionText = "Valores para el Título Predial"
        Me.Dtg_pbase.DataMember = ""
        Me.Dtg_pbase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_pbase.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_pbase.Location = New System.Drawing.Point(24, 16)
        Me.Dtg_pbase.Name = "Dtg_pbase"
        Me.Dtg_pbase.ReadOnly = True
        Me.Dtg_pbase.Size = New System.Drawing.Size(768, 400)
        Me.Dtg_pbase.TabIndex = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn_grabar)
        Me.GroupBox1.Controls.Add(Me.btn_cerrar)
        Me.GroupBox1.Controls.Add(Me.GradientPanelXP3)
        Me.GroupBox1.Location = New System.Drawing.Point(72, 552)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(816, 58)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'btn_grabar
        '
        Me.btn_grabar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_grabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_grabar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_grabar.Image = CType(resources.GetObject("btn_grabar.Image"), System.Drawing.Image)
        Me.btn_grabar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_grabar.Location = New System.Drawing.Point(232, 11)
        Me.btn_grabar.Name = "btn_grabar"
        Me.btn_grabar.Size = New System.Drawing.Size(104, 40)
        Me.btn_grabar.TabIndex = 18
        Me.btn_grabar.Text = "&Grabar"
        Me.btn_grabar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_cerrar
        '
        Me.btn_cerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_cerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_cerrar.Image = CType(resources.GetObject("btn_cerrar.Image"), System.Drawing.Image)
        Me.btn_cerrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_cerrar.Location = New System.Drawing.Point(472, 11)
        Me.btn_cerrar.Name = "btn_cerrar"
        Me.btn_cerrar.Size = New System.Drawing.Size(104, 40)
        Me.btn_cerrar.TabIndex = 18
        Me.btn_cerrar.Text = "&Cerrar"
        Me.btn_cerrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GradientPanelXP3
        '
        Me.GradientPanelXP3.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP3.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP3.Location = New System.Drawing.Point(3, 16)
        Me.GradientPanelXP3.Name = "GradientPanelXP3"
        Me.GradientPanelXP3.Size = New System.Drawing.Size(810, 39)
        Me.GradientPanelXP3.TabIndex = 19
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Location = New System.Drawing.Point(24, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(32, 544)
        Me.GroupBox7.TabIndex = 43
        Me.GroupBox7.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 112)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "VALORES"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 184)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "ADICIONALES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 24)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "EN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 424)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 104)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "TITULO"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 24)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "EL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.cmb_TipoPredio)
        Me.GroupBox3.Controls.Add(Me.btn_importarExcel)
        Me.GroupBox3.Controls.Add(Me.btn_CrearExcel)
        Me.GroupBox3.Controls.Add(Me.cmb_tipoValor)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(496, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 120)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos Excel"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(20, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 20)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Tipo Predio:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.cmb_TipoPredio.ItemHeight = 14
        Me.cmb_TipoPredio.Items.AddRange(New Object() {"URBANO", "RURAL"})
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(104, 16)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(136, 22)
        Me.cmb_TipoPredio.TabIndex = 19
        '
        'btn_importarExcel
        '
        Me.btn_importarExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_importarExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_importarExcel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_importarExcel.Image = CType(resources.GetObject("btn_importarExcel.Image"), System.Drawing.Image)
        Me.btn_importarExcel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_importarExcel.Location = New System.Drawing.Point(224, 72)
        Me.btn_importarExcel.Name = "btn_importarExcel"
        Me.btn_importarExcel.Size = New System.Drawing.Size(104, 40)
        Me.btn_importarExcel.TabIndex = 18
        Me.btn_importarExcel.Text = "Importar Excel"
        Me.btn_importarExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_CrearExcel
        '
        Me.btn_CrearExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_CrearExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_CrearExcel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_CrearExcel.Image = CType(resources.GetObject("btn_CrearExcel.Image"), System.Drawing.Image)
        Me.btn_CrearExcel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_CrearExcel.Location = New System.Drawing.Point(80, 72)
        Me.btn_CrearExcel.Name = "btn_CrearExcel"
        Me.btn_CrearExcel.Size = New System.Drawing.Size(104, 40)
        Me.btn_CrearExcel.TabIndex = 17
        Me.btn_CrearExcel.Text = "Crear documento"
        Me.btn_CrearExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmb_tipoValor
        '
        Me.cmb_tipoValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipoValor.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipoValor.ForeColor = System.Drawing.Color.Navy
        Me.cmb_tipoValor.ItemHeight = 14
        Me.cmb_tipoValor.Items.AddRange(New Object() {"URBANO", "RURAL"})
        Me.cmb_tipoValor.Location = New System.Drawing.Point(104, 40)
        Me.cmb_tipoValor.Name = "cmb_tipoValor"
        Me.cmb_tipoValor.Size = New System.Drawing.Size(232, 22)
        Me.cmb_tipoValor.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 20)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Tipo de Valor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP2.Controls.Add(Me.frm_divpol)
        Me.GradientPanelXP2.Controls.Add(Me.Frm_PrecioBase)
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox7)
        Me.GradientPanelXP2.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(920, 622)
        Me.GradientPanelXP2.TabIndex = 40
        '
        'CatDet_ValoresAdicionales
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(920, 622)
        Me.Controls.Add(Me.GradientPanelXP2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatDet_ValoresAdicionales"
        Me.Text = "Valores adicionales para el título predial"
        Me.frm_divpol.ResumeLayout(False)
        Me.Frm_PrecioBase.ResumeLayout(False)
        CType(Me.Dtg_pbase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GradientPanelXP2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
