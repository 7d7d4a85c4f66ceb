Partial Class Cat_Plantaciones
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Frm_Titulo As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Frm_lista As System.Windows.Forms.GroupBox
    Friend WithEvents Ckl_Plantaciones As System.Windows.Forms.CheckedListBox
    Friend WithEvents Frm_grid As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Agregar As System.Windows.Forms.Button
    Friend WithEvents Lbl_nuevo As System.Windows.Forms.Label
    Friend WithEvents Txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents Frm_Nuevo As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_Codpadre As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Descripcion As System.Windows.Forms.ComboBox
    Friend WithEvents Uc_CabeceraPl1 As SisCatastro.Uc_CabeceraPl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Plantaciones As CustomGrid.CustomGrid
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_Plantaciones))
        Me.Frm_Titulo = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Frm_lista = New System.Windows.Forms.GroupBox()
        Me.Ckl_Plantaciones = New System.Windows.Forms.CheckedListBox()
        Me.Frm_grid = New System.Windows.Forms.GroupBox()
        Me.Dtg_Plantaciones = New CustomGrid.CustomGrid()
        Me.Btn_Agregar = New System.Windows.Forms.Button()
        Me.Lbl_nuevo = New System.Windows.Forms.Label()
        Me.Txt_descripcion = New System.Windows.Forms.TextBox()
        Me.Frm_Nuevo = New System.Windows.Forms.GroupBox()
        Me.Cmb_Descripcion = New System.Windows.Forms.ComboBox()
        Me.Cmb_Codpadre = New System.Windows.Forms.ComboBox()
        Me.Uc_CabeceraPl1 = New SisCatastro.Uc_CabeceraPl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP()
        Me.Frm_Titulo.SuspendLayout()
        Me.Frm_lista.SuspendLayout()
        Me.Frm_grid.SuspendLayout()
        CType(Me.Dtg_Plantaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_Nuevo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frm_Titulo
        '
        Me.Frm_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Titulo.Controls.Add(Me.Label17)
        Me.Frm_Titulo.Location = New System.Drawing.Point(24, 24)
        Me.Frm_Titulo.Name = "Frm_Titulo"
        Me.Frm_Titulo.Size = New System.Drawing.Size(39, 456)
        Me.Frm_Titulo.TabIndex = 43
        Me.Frm_Titulo.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.Location = New System.Drawing.Point(9, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 432)
        Me.Label17.TabIndex = 33
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_lista
        '
        Me.Frm_lista.BackColor = System.Drawing.Color.Transparent
        Me.Frm_lista.Controls.Add(Me.Ckl_Plantaciones)
        Me.Frm_lista.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_lista.ForeColor = System.Drawing.Color.Black
        Me.Frm_lista.Location = New System.Drawing.Point(88, 16)
        Me.Frm_lista.Name = "Frm_lista"
        Me.Frm_lista.Size = New System.Drawing.Size(888, 184)
        Me.Frm_lista.TabIndex = 41
        Me.Frm_lista.TabStop = False
        Me.Frm_lista.Text = "Seleccione Las Plantaciones de su zona"
        '
        'Ckl_Plantaciones
        '
        Me.Ckl_Plantaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ckl_Plantaciones.Location = New System.Drawing.Point(32, 16)
        Me.Ckl_Plantaciones.MultiColumn = True
        Me.Ckl_Plantaciones.Name = "Ckl_Plantaciones"
        Me.Ckl_Plantaciones.Size = New System.Drawing.Size(816, 148)
        Me.Ckl_Plantaciones.TabIndex = 0
        '
        'Frm_grid
        '
        Me.Frm_grid.BackColor = System.Drawing.Color.Transparent
        Me.Frm_grid.Controls.Add(Me.Dtg_Plantaciones)
        Me.Frm_grid.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_grid.ForeColor = System.Drawing.Color.Black
        Me.Frm_grid.Location = New System.Drawing.Point(88, 208)
        Me.Frm_grid.Name = "Frm_grid"
        Me.Frm_grid.Size = New System.Drawing.Size(888, 280)
        Me.Frm_grid.TabIndex = 42
        Me.Frm_grid.TabStop = False
        Me.Frm_grid.Text = "Matriz de Valores"
        '
        'Dtg_Plantaciones
        '
        Me.Dtg_Plantaciones.AllowSorting = False
        Me.Dtg_Plantaciones.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Plantaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Plantaciones.DataMember = ""
        Me.Dtg_Plantaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Plantaciones.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Plantaciones.Location = New System.Drawing.Point(40, 16)
        Me.Dtg_Plantaciones.Name = "Dtg_Plantaciones"
        Me.Dtg_Plantaciones.Size = New System.Drawing.Size(816, 256)
        Me.Dtg_Plantaciones.TabIndex = 45
        '
        'Btn_Agregar
        '
        Me.Btn_Agregar.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Btn_Agregar.Location = New System.Drawing.Point(720, 32)
        Me.Btn_Agregar.Name = "Btn_Agregar"
        Me.Btn_Agregar.Size = New System.Drawing.Size(80, 24)
        Me.Btn_Agregar.TabIndex = 46
        Me.Btn_Agregar.Text = "Agregar"
        '
        'Lbl_nuevo
        '
        Me.Lbl_nuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Lbl_nuevo.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Lbl_nuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Lbl_nuevo.Location = New System.Drawing.Point(48, 32)
        Me.Lbl_nuevo.Name = "Lbl_nuevo"
        Me.Lbl_nuevo.Size = New System.Drawing.Size(64, 32)
        Me.Lbl_nuevo.TabIndex = 45
        Me.Lbl_nuevo.Text = "   Nueva     Plantación"
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Txt_descripcion.Location = New System.Drawing.Point(496, 32)
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(160, 20)
        Me.Txt_descripcion.TabIndex = 44
        Me.Txt_descripcion.Text = ""
        '
        'Frm_Nuevo
        '
        Me.Frm_Nuevo.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Nuevo.Controls.Add(Me.Cmb_Descripcion)
        Me.Frm_Nuevo.Controls.Add(Me.Cmb_Codpadre)
        Me.Frm_Nuevo.Controls.Add(Me.Btn_Agregar)
        Me.Frm_Nuevo.Controls.Add(Me.Lbl_nuevo)
        Me.Frm_Nuevo.Controls.Add(Me.Txt_descripcion)
        Me.Frm_Nuevo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Nuevo.ForeColor = System.Drawing.Color.Black
        Me.Frm_Nuevo.Location = New System.Drawing.Point(126, 16)
        Me.Frm_Nuevo.Name = "Frm_Nuevo"
        Me.Frm_Nuevo.Size = New System.Drawing.Size(846, 8)
        Me.Frm_Nuevo.TabIndex = 46
        Me.Frm_Nuevo.TabStop = False
        Me.Frm_Nuevo.Text = "Ingreso de nuevas Plantaciones"
        Me.Frm_Nuevo.Visible = False
        '
        'Cmb_Descripcion
        '
        Me.Cmb_Descripcion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Descripcion.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Cmb_Descripcion.Location = New System.Drawing.Point(128, 32)
        Me.Cmb_Descripcion.Name = "Cmb_Descripcion"
        Me.Cmb_Descripcion.Size = New System.Drawing.Size(160, 21)
        Me.Cmb_Descripcion.TabIndex = 48
        '
        'Cmb_Codpadre
        '
        Me.Cmb_Codpadre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Codpadre.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Cmb_Codpadre.Location = New System.Drawing.Point(312, 32)
        Me.Cmb_Codpadre.Name = "Cmb_Codpadre"
        Me.Cmb_Codpadre.Size = New System.Drawing.Size(160, 21)
        Me.Cmb_Codpadre.TabIndex = 47
        '
        'Uc_CabeceraPl1
        '
        Me.Uc_CabeceraPl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Uc_CabeceraPl1.Location = New System.Drawing.Point(6, 10)
        Me.Uc_CabeceraPl1.Name = "Uc_CabeceraPl1"
        Me.Uc_CabeceraPl1.Size = New System.Drawing.Size(874, 49)
        Me.Uc_CabeceraPl1.TabIndex = 48
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Uc_CabeceraPl1)
        Me.GroupBox1.Location = New System.Drawing.Point(88, 504)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(888, 64)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_lista)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_grid)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_Titulo)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1000, 605)
        Me.GradientPanelXP1.TabIndex = 49
        '
        'Cat_Plantaciones
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.Frm_Nuevo)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_Plantaciones"
        Me.Text = "Plantaciones Perennes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Frm_Titulo.ResumeLayout(False)
        Me.Frm_lista.ResumeLayout(False)
        Me.Frm_grid.ResumeLayout(False)
        CType(Me.Dtg_Plantaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Nuevo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
