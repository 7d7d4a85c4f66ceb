Partial Class Cat_ParamForestal
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frm_Forestal As System.Windows.Forms.GroupBox
    Friend WithEvents Ckl_Forestal As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Agregar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraPl1 As SisCatastro.Uc_CabeceraPl
    Friend WithEvents Dtg_Forestal As CustomGrid.CustomGrid
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ParamForestal))
        Me.Frm_Forestal = New System.Windows.Forms.GroupBox
        Me.Ckl_Forestal = New System.Windows.Forms.CheckedListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Btn_Agregar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_descripcion = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraPl1 = New SisCatastro.Uc_CabeceraPl
        Me.Dtg_Forestal = New CustomGrid.CustomGrid
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.Frm_Forestal.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Dtg_Forestal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frm_Forestal
        '
        Me.Frm_Forestal.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Forestal.Controls.Add(Me.Ckl_Forestal)
        Me.Frm_Forestal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Forestal.ForeColor = System.Drawing.Color.Black
        Me.Frm_Forestal.Location = New System.Drawing.Point(96, 16)
        Me.Frm_Forestal.Name = "Frm_Forestal"
        Me.Frm_Forestal.Size = New System.Drawing.Size(872, 168)
        Me.Frm_Forestal.TabIndex = 0
        Me.Frm_Forestal.TabStop = False
        Me.Frm_Forestal.Text = "Seleccione Las Plantaciones de su zona"
        '
        'Ckl_Forestal
        '
        Me.Ckl_Forestal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ckl_Forestal.Location = New System.Drawing.Point(16, 32)
        Me.Ckl_Forestal.MultiColumn = True
        Me.Ckl_Forestal.Name = "Ckl_Forestal"
        Me.Ckl_Forestal.Size = New System.Drawing.Size(824, 116)
        Me.Ckl_Forestal.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(96, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(872, 272)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Matriz de Valores"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Location = New System.Drawing.Point(40, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(32, 456)
        Me.GroupBox7.TabIndex = 37
        Me.GroupBox7.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.Location = New System.Drawing.Point(6, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 424)
        Me.Label17.TabIndex = 33
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_Agregar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Txt_descripcion)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(120, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(848, 8)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ingreso de nuevos Arboles"
        Me.GroupBox1.Visible = False
        '
        'Btn_Agregar
        '
        Me.Btn_Agregar.Location = New System.Drawing.Point(416, 32)
        Me.Btn_Agregar.Name = "Btn_Agregar"
        Me.Btn_Agregar.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Agregar.TabIndex = 46
        Me.Btn_Agregar.Text = "Agregar"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(64, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Nuevo Arbol:"
        '
        'Txt_descripcion
        '
        Me.Txt_descripcion.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Txt_descripcion.Location = New System.Drawing.Point(164, 33)
        Me.Txt_descripcion.Name = "Txt_descripcion"
        Me.Txt_descripcion.Size = New System.Drawing.Size(200, 22)
        Me.Txt_descripcion.TabIndex = 44
        Me.Txt_descripcion.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Uc_CabeceraPl1)
        Me.GroupBox3.Location = New System.Drawing.Point(96, 496)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(872, 64)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        '
        'Uc_CabeceraPl1
        '
        Me.Uc_CabeceraPl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Uc_CabeceraPl1.BackgroundImage = CType(resources.GetObject("Uc_CabeceraPl1.BackgroundImage"), System.Drawing.Image)
        Me.Uc_CabeceraPl1.Location = New System.Drawing.Point(3, 8)
        Me.Uc_CabeceraPl1.Name = "Uc_CabeceraPl1"
        Me.Uc_CabeceraPl1.Size = New System.Drawing.Size(862, 52)
        Me.Uc_CabeceraPl1.TabIndex = 42
        '
        'Dtg_Forestal
        '
        Me.Dtg_Forestal.AllowSorting = False
        Me.Dtg_Forestal.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Forestal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Forestal.DataMember = ""
        Me.Dtg_Forestal.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Forestal.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Forestal.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Forestal.Location = New System.Drawing.Point(128, 216)
        Me.Dtg_Forestal.Name = "Dtg_Forestal"
        Me.Dtg_Forestal.RowHeaderWidth = 25
        Me.Dtg_Forestal.Size = New System.Drawing.Size(808, 248)
        Me.Dtg_Forestal.TabIndex = 43
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox7)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_Forestal)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1000, 605)
        Me.GradientPanelXP1.TabIndex = 44
        '
        'Cat_ParamForestal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.Dtg_Forestal)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_ParamForestal"
        Me.Text = "Plantaciones Forestales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Frm_Forestal.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Dtg_Forestal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
