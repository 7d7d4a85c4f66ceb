Partial Class Cat_ParamMunicipio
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Frm_Municipio As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_email As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Fax As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Telefono As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Direccion As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ruc As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Ofd_icono As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Seleccionar As System.Windows.Forms.Button
    Friend WithEvents Btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Frm_Imgprevia As System.Windows.Forms.GroupBox
    Friend WithEvents Pct_Icono As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_bandera As System.Windows.Forms.Label
    Friend WithEvents Txt_icono As System.Windows.Forms.TextBox
    Friend WithEvents Uc_DivPolitica3 As Uc_DivPolitica
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraP1 As Uc_CabeceraP
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ParamMunicipio))
        Me.Frm_Municipio = New System.Windows.Forms.GroupBox
        Me.Txt_email = New System.Windows.Forms.TextBox
        Me.Txt_Fax = New System.Windows.Forms.TextBox
        Me.Txt_Telefono = New System.Windows.Forms.TextBox
        Me.Txt_Direccion = New System.Windows.Forms.TextBox
        Me.Txt_Ruc = New System.Windows.Forms.TextBox
        Me.Txt_Nombre = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Uc_DivPolitica3 = New Uc_DivPolitica
        Me.Ofd_icono = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Txt_icono = New System.Windows.Forms.TextBox
        Me.Btn_cancel = New System.Windows.Forms.Button
        Me.Btn_Seleccionar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frm_Imgprevia = New System.Windows.Forms.GroupBox
        Me.Pct_Icono = New System.Windows.Forms.PictureBox
        Me.Lbl_bandera = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New Uc_CabeceraP
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Frm_Municipio.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Frm_Imgprevia.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frm_Municipio
        '
        Me.Frm_Municipio.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Municipio.Controls.Add(Me.Txt_email)
        Me.Frm_Municipio.Controls.Add(Me.Txt_Fax)
        Me.Frm_Municipio.Controls.Add(Me.Txt_Telefono)
        Me.Frm_Municipio.Controls.Add(Me.Txt_Direccion)
        Me.Frm_Municipio.Controls.Add(Me.Txt_Ruc)
        Me.Frm_Municipio.Controls.Add(Me.Txt_Nombre)
        Me.Frm_Municipio.Controls.Add(Me.Label8)
        Me.Frm_Municipio.Controls.Add(Me.Label9)
        Me.Frm_Municipio.Controls.Add(Me.Label10)
        Me.Frm_Municipio.Controls.Add(Me.Label11)
        Me.Frm_Municipio.Controls.Add(Me.Label12)
        Me.Frm_Municipio.Controls.Add(Me.Label14)
        Me.Frm_Municipio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Frm_Municipio.ForeColor = System.Drawing.Color.Black
        Me.Frm_Municipio.Location = New System.Drawing.Point(64, 152)
        Me.Frm_Municipio.Name = "Frm_Municipio"
        Me.Frm_Municipio.Size = New System.Drawing.Size(464, 248)
        Me.Frm_Municipio.TabIndex = 0
        Me.Frm_Municipio.TabStop = False
        Me.Frm_Municipio.Text = "2. Datos Municipales"
        '
        'Txt_email
        '
        Me.Txt_email.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_email.Location = New System.Drawing.Point(138, 206)
        Me.Txt_email.MaxLength = 80
        Me.Txt_email.Name = "Txt_email"
        Me.Txt_email.Size = New System.Drawing.Size(153, 21)
        Me.Txt_email.TabIndex = 6
        Me.Txt_email.Text = ""
        '
        'Txt_Fax
        '
        Me.Txt_Fax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fax.Location = New System.Drawing.Point(138, 170)
        Me.Txt_Fax.MaxLength = 9
        Me.Txt_Fax.Name = "Txt_Fax"
        Me.Txt_Fax.Size = New System.Drawing.Size(153, 21)
        Me.Txt_Fax.TabIndex = 5
        Me.Txt_Fax.Text = ""
        '
        'Txt_Telefono
        '
        Me.Txt_Telefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Telefono.Location = New System.Drawing.Point(138, 134)
        Me.Txt_Telefono.MaxLength = 9
        Me.Txt_Telefono.Name = "Txt_Telefono"
        Me.Txt_Telefono.Size = New System.Drawing.Size(153, 21)
        Me.Txt_Telefono.TabIndex = 4
        Me.Txt_Telefono.Text = ""
        '
        'Txt_Direccion
        '
        Me.Txt_Direccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Direccion.Location = New System.Drawing.Point(138, 97)
        Me.Txt_Direccion.MaxLength = 50
        Me.Txt_Direccion.Name = "Txt_Direccion"
        Me.Txt_Direccion.Size = New System.Drawing.Size(302, 21)
        Me.Txt_Direccion.TabIndex = 3
        Me.Txt_Direccion.Text = ""
        '
        'Txt_Ruc
        '
        Me.Txt_Ruc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ruc.Location = New System.Drawing.Point(138, 24)
        Me.Txt_Ruc.MaxLength = 13
        Me.Txt_Ruc.Name = "Txt_Ruc"
        Me.Txt_Ruc.Size = New System.Drawing.Size(151, 21)
        Me.Txt_Ruc.TabIndex = 1
        Me.Txt_Ruc.Text = ""
        '
        'Txt_Nombre
        '
        Me.Txt_Nombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Nombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Nombre.Location = New System.Drawing.Point(138, 60)
        Me.Txt_Nombre.MaxLength = 50
        Me.Txt_Nombre.Name = "Txt_Nombre"
        Me.Txt_Nombre.Size = New System.Drawing.Size(302, 21)
        Me.Txt_Nombre.TabIndex = 2
        Me.Txt_Nombre.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(96, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 24)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Fax"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(64, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 24)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Teléfono"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(64, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 24)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Direccion"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(96, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 24)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Ruc"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(72, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 24)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Nombre"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(80, 206)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 24)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "E-mail"
        '
        'Uc_DivPolitica3
        '
        Me.Uc_DivPolitica3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPolitica3.Location = New System.Drawing.Point(48, 16)
        Me.Uc_DivPolitica3.Name = "Uc_DivPolitica3"
        Me.Uc_DivPolitica3.Size = New System.Drawing.Size(328, 96)
        Me.Uc_DivPolitica3.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Txt_icono)
        Me.GroupBox2.Controls.Add(Me.Btn_cancel)
        Me.GroupBox2.Controls.Add(Me.Btn_Seleccionar)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(544, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 120)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Icono del Municipio"
        '
        'Txt_icono
        '
        Me.Txt_icono.Location = New System.Drawing.Point(200, 24)
        Me.Txt_icono.Name = "Txt_icono"
        Me.Txt_icono.Size = New System.Drawing.Size(32, 22)
        Me.Txt_icono.TabIndex = 26
        Me.Txt_icono.Text = ""
        Me.Txt_icono.Visible = False
        '
        'Btn_cancel
        '
        Me.Btn_cancel.BackColor = System.Drawing.Color.Transparent
        Me.Btn_cancel.Location = New System.Drawing.Point(136, 64)
        Me.Btn_cancel.Name = "Btn_cancel"
        Me.Btn_cancel.Size = New System.Drawing.Size(88, 24)
        Me.Btn_cancel.TabIndex = 25
        Me.Btn_cancel.Text = "&Cancelar"
        '
        'Btn_Seleccionar
        '
        Me.Btn_Seleccionar.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Seleccionar.Location = New System.Drawing.Point(24, 64)
        Me.Btn_Seleccionar.Name = "Btn_Seleccionar"
        Me.Btn_Seleccionar.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Seleccionar.TabIndex = 22
        Me.Btn_Seleccionar.Text = "Seleccionar"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(56, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 32)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Seleccione el escudo o logotipo del Municipio"
        '
        'Frm_Imgprevia
        '
        Me.Frm_Imgprevia.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Imgprevia.Controls.Add(Me.Pct_Icono)
        Me.Frm_Imgprevia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Imgprevia.ForeColor = System.Drawing.Color.Black
        Me.Frm_Imgprevia.Location = New System.Drawing.Point(544, 152)
        Me.Frm_Imgprevia.Name = "Frm_Imgprevia"
        Me.Frm_Imgprevia.Size = New System.Drawing.Size(259, 248)
        Me.Frm_Imgprevia.TabIndex = 5
        Me.Frm_Imgprevia.TabStop = False
        Me.Frm_Imgprevia.Text = "Imagen Previa"
        '
        'Pct_Icono
        '
        Me.Pct_Icono.Location = New System.Drawing.Point(16, 24)
        Me.Pct_Icono.Name = "Pct_Icono"
        Me.Pct_Icono.Size = New System.Drawing.Size(227, 207)
        Me.Pct_Icono.TabIndex = 0
        Me.Pct_Icono.TabStop = False
        '
        'Lbl_bandera
        '
        Me.Lbl_bandera.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_bandera.Location = New System.Drawing.Point(688, 400)
        Me.Lbl_bandera.Name = "Lbl_bandera"
        Me.Lbl_bandera.Size = New System.Drawing.Size(88, 24)
        Me.Lbl_bandera.TabIndex = 6
        Me.Lbl_bandera.Visible = False
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox25.Controls.Add(Me.Label2)
        Me.GroupBox25.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(32, 376)
        Me.GroupBox25.TabIndex = 42
        Me.GroupBox25.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 288)
        Me.Label2.TabIndex = 34
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Uc_CabeceraP1)
        Me.GroupBox3.Location = New System.Drawing.Point(64, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(744, 56)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        '
        'Uc_CabeceraP1
        '
        Me.Uc_CabeceraP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Uc_CabeceraP1.BackgroundImage = CType(resources.GetObject("Uc_CabeceraP1.BackgroundImage"), System.Drawing.Image)
        Me.Uc_CabeceraP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Uc_CabeceraP1.Location = New System.Drawing.Point(-65, 8)
        Me.Uc_CabeceraP1.Name = "Uc_CabeceraP1"
        Me.Uc_CabeceraP1.Size = New System.Drawing.Size(809, 43)
        Me.Uc_CabeceraP1.TabIndex = 0
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox25)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_Imgprevia)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_Municipio)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(848, 494)
        Me.GradientPanelXP1.TabIndex = 45
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Uc_DivPolitica3)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(64, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 120)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Cat_ParamMunicipio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(848, 494)
        Me.Controls.Add(Me.Lbl_bandera)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_ParamMunicipio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FICHA MUNICIPAL"
        Me.Frm_Municipio.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Frm_Imgprevia.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
