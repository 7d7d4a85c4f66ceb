Partial Class Cat_ParamAdmDivPo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Frm_Usuarios As System.Windows.Forms.GroupBox
    Friend WithEvents Frm_AdminUsuarios As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_usuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_Password As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dtg_Parroq As System.Windows.Forms.DataGrid
    Friend WithEvents Txt_Parrcod As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cantonom As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cantoncod As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_bandera As System.Windows.Forms.Label
    Friend WithEvents btn_modiCanton As System.Windows.Forms.Button
    Friend WithEvents Txt_Parrnom As System.Windows.Forms.TextBox
    Friend WithEvents btn_nuevoParr As System.Windows.Forms.Button
    Friend WithEvents cmb_tipoParroquia As System.Windows.Forms.ComboBox
    Friend WithEvents grp_NuevoParr As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Uc_CabeceraP1 As SisCatastro.Uc_CabeceraP
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ParamAdmDivPo))
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Frm_Usuarios = New System.Windows.Forms.GroupBox
        Me.Dtg_Parroq = New System.Windows.Forms.DataGrid
        Me.Frm_AdminUsuarios = New System.Windows.Forms.GroupBox
        Me.grp_NuevoParr = New System.Windows.Forms.GroupBox
        Me.cmb_tipoParroquia = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_nuevoParr = New System.Windows.Forms.Button
        Me.Lbl_usuario = New System.Windows.Forms.Label
        Me.Lbl_Password = New System.Windows.Forms.Label
        Me.Txt_Parrcod = New System.Windows.Forms.TextBox
        Me.Txt_Parrnom = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New SisCatastro.Uc_CabeceraP
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_modiCanton = New System.Windows.Forms.Button
        Me.Txt_Cantoncod = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_Cantonom = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lbl_bandera = New System.Windows.Forms.Label
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox25.SuspendLayout()
        Me.Frm_Usuarios.SuspendLayout()
        CType(Me.Dtg_Parroq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_AdminUsuarios.SuspendLayout()
        Me.grp_NuevoParr.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.GroupBox25.Controls.Add(Me.Label39)
        Me.GroupBox25.Location = New System.Drawing.Point(-88, 3)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(54, 504)
        Me.GroupBox25.TabIndex = 46
        Me.GroupBox25.TabStop = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label39.Image = CType(resources.GetObject("Label39.Image"), System.Drawing.Image)
        Me.Label39.Location = New System.Drawing.Point(9, 32)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 456)
        Me.Label39.TabIndex = 33
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Usuarios
        '
        Me.Frm_Usuarios.BackColor = System.Drawing.Color.Transparent
        Me.Frm_Usuarios.Controls.Add(Me.Dtg_Parroq)
        Me.Frm_Usuarios.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_Usuarios.ForeColor = System.Drawing.Color.Black
        Me.Frm_Usuarios.Location = New System.Drawing.Point(96, 144)
        Me.Frm_Usuarios.Name = "Frm_Usuarios"
        Me.Frm_Usuarios.Size = New System.Drawing.Size(416, 312)
        Me.Frm_Usuarios.TabIndex = 45
        Me.Frm_Usuarios.TabStop = False
        Me.Frm_Usuarios.Text = "3. Parroquias Existentes"
        '
        'Dtg_Parroq
        '
        Me.Dtg_Parroq.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Parroq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Parroq.CaptionFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.CaptionText = "Para modificar dar click sobre la fila."
        Me.Dtg_Parroq.DataMember = ""
        Me.Dtg_Parroq.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.HeaderFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Parroq.Location = New System.Drawing.Point(13, 24)
        Me.Dtg_Parroq.Name = "Dtg_Parroq"
        Me.Dtg_Parroq.PreferredColumnWidth = 220
        Me.Dtg_Parroq.PreferredRowHeight = 25
        Me.Dtg_Parroq.ReadOnly = True
        Me.Dtg_Parroq.Size = New System.Drawing.Size(395, 280)
        Me.Dtg_Parroq.TabIndex = 0
        '
        'Frm_AdminUsuarios
        '
        Me.Frm_AdminUsuarios.BackColor = System.Drawing.Color.Transparent
        Me.Frm_AdminUsuarios.Controls.Add(Me.grp_NuevoParr)
        Me.Frm_AdminUsuarios.Controls.Add(Me.btn_nuevoParr)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_usuario)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_Password)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Txt_Parrcod)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Txt_Parrnom)
        Me.Frm_AdminUsuarios.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frm_AdminUsuarios.ForeColor = System.Drawing.Color.Black
        Me.Frm_AdminUsuarios.Location = New System.Drawing.Point(520, 144)
        Me.Frm_AdminUsuarios.Name = "Frm_AdminUsuarios"
        Me.Frm_AdminUsuarios.Size = New System.Drawing.Size(384, 216)
        Me.Frm_AdminUsuarios.TabIndex = 44
        Me.Frm_AdminUsuarios.TabStop = False
        Me.Frm_AdminUsuarios.Text = "2. Datos de la Parroquia"
        '
        'grp_NuevoParr
        '
        Me.grp_NuevoParr.Controls.Add(Me.cmb_tipoParroquia)
        Me.grp_NuevoParr.Controls.Add(Me.Label3)
        Me.grp_NuevoParr.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_NuevoParr.Location = New System.Drawing.Point(8, 23)
        Me.grp_NuevoParr.Name = "grp_NuevoParr"
        Me.grp_NuevoParr.Size = New System.Drawing.Size(368, 48)
        Me.grp_NuevoParr.TabIndex = 23
        Me.grp_NuevoParr.TabStop = False
        '
        'cmb_tipoParroquia
        '
        Me.cmb_tipoParroquia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipoParroquia.Enabled = False
        Me.cmb_tipoParroquia.Items.AddRange(New Object() {"Tipo Parroquia", "Urbano", "Rural"})
        Me.cmb_tipoParroquia.Location = New System.Drawing.Point(192, 16)
        Me.cmb_tipoParroquia.Name = "cmb_tipoParroquia"
        Me.cmb_tipoParroquia.Size = New System.Drawing.Size(136, 22)
        Me.cmb_tipoParroquia.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label3.Location = New System.Drawing.Point(56, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Tipo de Parroquia:"
        '
        'btn_nuevoParr
        '
        Me.btn_nuevoParr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_nuevoParr.Location = New System.Drawing.Point(64, 168)
        Me.btn_nuevoParr.Name = "btn_nuevoParr"
        Me.btn_nuevoParr.Size = New System.Drawing.Size(88, 23)
        Me.btn_nuevoParr.TabIndex = 21
        Me.btn_nuevoParr.Text = "Nuevo"
        '
        'Lbl_usuario
        '
        Me.Lbl_usuario.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_usuario.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Lbl_usuario.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Lbl_usuario.Location = New System.Drawing.Point(8, 112)
        Me.Lbl_usuario.Name = "Lbl_usuario"
        Me.Lbl_usuario.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_usuario.TabIndex = 20
        Me.Lbl_usuario.Text = "Nombre:"
        '
        'Lbl_Password
        '
        Me.Lbl_Password.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Password.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Lbl_Password.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Lbl_Password.Location = New System.Drawing.Point(14, 80)
        Me.Lbl_Password.Name = "Lbl_Password"
        Me.Lbl_Password.Size = New System.Drawing.Size(48, 16)
        Me.Lbl_Password.TabIndex = 10
        Me.Lbl_Password.Text = "Código:"
        '
        'Txt_Parrcod
        '
        Me.Txt_Parrcod.Enabled = False
        Me.Txt_Parrcod.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Txt_Parrcod.Location = New System.Drawing.Point(64, 80)
        Me.Txt_Parrcod.MaxLength = 6
        Me.Txt_Parrcod.Name = "Txt_Parrcod"
        Me.Txt_Parrcod.Size = New System.Drawing.Size(64, 22)
        Me.Txt_Parrcod.TabIndex = 3
        Me.Txt_Parrcod.Text = ""
        '
        'Txt_Parrnom
        '
        Me.Txt_Parrnom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Parrnom.Enabled = False
        Me.Txt_Parrnom.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Txt_Parrnom.Location = New System.Drawing.Point(64, 112)
        Me.Txt_Parrnom.MaxLength = 80
        Me.Txt_Parrnom.Multiline = True
        Me.Txt_Parrnom.Name = "Txt_Parrnom"
        Me.Txt_Parrnom.Size = New System.Drawing.Size(312, 40)
        Me.Txt_Parrnom.TabIndex = 1
        Me.Txt_Parrnom.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GroupBox1.Controls.Add(Me.Uc_CabeceraP1)
        Me.GroupBox1.Location = New System.Drawing.Point(136, 480)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 64)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        '
        'Uc_CabeceraP1
        '
        Me.Uc_CabeceraP1.BackColor = System.Drawing.Color.FromArgb(201, 225, 239)
        Me.Uc_CabeceraP1.BackgroundImage = CType(resources.GetObject("Uc_CabeceraP1.BackgroundImage"), System.Drawing.Image)
        Me.Uc_CabeceraP1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Uc_CabeceraP1.Location = New System.Drawing.Point(-72, 12)
        Me.Uc_CabeceraP1.Name = "Uc_CabeceraP1"
        Me.Uc_CabeceraP1.Size = New System.Drawing.Size(874, 48)
        Me.Uc_CabeceraP1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(40, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(32, 504)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(9, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 456)
        Me.Label1.TabIndex = 33
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btn_modiCanton)
        Me.GroupBox3.Controls.Add(Me.Txt_Cantoncod)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Txt_Cantonom)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(96, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(808, 120)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "1. Datos del Cantón"
        '
        'btn_modiCanton
        '
        Me.btn_modiCanton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_modiCanton.Location = New System.Drawing.Point(584, 72)
        Me.btn_modiCanton.Name = "btn_modiCanton"
        Me.btn_modiCanton.Size = New System.Drawing.Size(88, 23)
        Me.btn_modiCanton.TabIndex = 11
        Me.btn_modiCanton.Text = "Modificar"
        '
        'Txt_Cantoncod
        '
        Me.Txt_Cantoncod.Enabled = False
        Me.Txt_Cantoncod.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Txt_Cantoncod.Location = New System.Drawing.Point(224, 24)
        Me.Txt_Cantoncod.MaxLength = 4
        Me.Txt_Cantoncod.Name = "Txt_Cantoncod"
        Me.Txt_Cantoncod.Size = New System.Drawing.Size(64, 22)
        Me.Txt_Cantoncod.TabIndex = 10
        Me.Txt_Cantoncod.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label2.Location = New System.Drawing.Point(160, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Código:"
        '
        'Txt_Cantonom
        '
        Me.Txt_Cantonom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Cantonom.Enabled = False
        Me.Txt_Cantonom.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Txt_Cantonom.Location = New System.Drawing.Point(224, 64)
        Me.Txt_Cantonom.MaxLength = 80
        Me.Txt_Cantonom.Multiline = True
        Me.Txt_Cantonom.Name = "Txt_Cantonom"
        Me.Txt_Cantonom.Size = New System.Drawing.Size(336, 40)
        Me.Txt_Cantonom.TabIndex = 1
        Me.Txt_Cantonom.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label6.Location = New System.Drawing.Point(160, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Nombre:"
        '
        'Lbl_bandera
        '
        Me.Lbl_bandera.Location = New System.Drawing.Point(24, 528)
        Me.Lbl_bandera.Name = "Lbl_bandera"
        Me.Lbl_bandera.Size = New System.Drawing.Size(64, 16)
        Me.Lbl_bandera.TabIndex = 50
        Me.Lbl_bandera.Visible = False
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(129, 169, 226)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_Usuarios)
        Me.GradientPanelXP1.Controls.Add(Me.Frm_AdminUsuarios)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.Lbl_bandera)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(920, 565)
        Me.GradientPanelXP1.TabIndex = 51
        '
        'Cat_ParamAdmDivPo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.ClientSize = New System.Drawing.Size(920, 565)
        Me.Controls.Add(Me.GroupBox25)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_ParamAdmDivPo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cat_ParamAdmDivPo"
        Me.GroupBox25.ResumeLayout(False)
        Me.Frm_Usuarios.ResumeLayout(False)
        CType(Me.Dtg_Parroq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_AdminUsuarios.ResumeLayout(False)
        Me.grp_NuevoParr.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
