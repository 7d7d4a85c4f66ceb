<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ParamUsu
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

    Friend WithEvents Frm_Usuarios As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Usuarios As System.Windows.Forms.DataGrid
    Friend WithEvents Frm_AdminUsuarios As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Lbl_usuario As System.Windows.Forms.Label
    Friend WithEvents Lbl_Password As System.Windows.Forms.Label
    Friend WithEvents Lbl_perfil As System.Windows.Forms.Label
    Friend WithEvents Txt_Nombre As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Usuario As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents cmb_perfil As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraP1 As SisCatastro.Uc_CabeceraP

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Frm_Usuarios = New System.Windows.Forms.GroupBox
        Me.Dtg_Usuarios = New System.Windows.Forms.DataGrid
        Me.Frm_AdminUsuarios = New System.Windows.Forms.GroupBox
        Me.Lbl_nombre = New System.Windows.Forms.Label
        Me.Lbl_usuario = New System.Windows.Forms.Label
        Me.Lbl_Password = New System.Windows.Forms.Label
        Me.Lbl_perfil = New System.Windows.Forms.Label
        Me.Txt_Nombre = New System.Windows.Forms.TextBox
        Me.Txt_Usuario = New System.Windows.Forms.TextBox
        Me.Txt_Password = New System.Windows.Forms.TextBox
        Me.cmb_perfil = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New SisCatastro.Uc_CabeceraP
        Me.Frm_Usuarios.SuspendLayout()
        CType(Me.Dtg_Usuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_AdminUsuarios.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frm_Usuarios
        '
        Me.Frm_Usuarios.Controls.Add(Me.Dtg_Usuarios)
        Me.Frm_Usuarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frm_Usuarios.Location = New System.Drawing.Point(16, 16)
        Me.Frm_Usuarios.Name = "Frm_Usuarios"
        Me.Frm_Usuarios.Size = New System.Drawing.Size(440, 320)
        Me.Frm_Usuarios.TabIndex = 0
        Me.Frm_Usuarios.TabStop = False
        Me.Frm_Usuarios.Text = "Usuarios del Sistema"
        '
        'Dtg_Usuarios
        '
        Me.Dtg_Usuarios.CaptionVisible = False
        Me.Dtg_Usuarios.DataMember = ""
        Me.Dtg_Usuarios.Location = New System.Drawing.Point(8, 24)
        Me.Dtg_Usuarios.Name = "Dtg_Usuarios"
        Me.Dtg_Usuarios.ReadOnly = True
        Me.Dtg_Usuarios.Size = New System.Drawing.Size(424, 288)
        Me.Dtg_Usuarios.TabIndex = 0
        '
        'Frm_AdminUsuarios
        '
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_nombre)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Txt_Nombre)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_usuario)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Txt_Usuario)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_Password)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Txt_Password)
        Me.Frm_AdminUsuarios.Controls.Add(Me.Lbl_perfil)
        Me.Frm_AdminUsuarios.Controls.Add(Me.cmb_perfil)
        Me.Frm_AdminUsuarios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Frm_AdminUsuarios.Location = New System.Drawing.Point(472, 16)
        Me.Frm_AdminUsuarios.Name = "Frm_AdminUsuarios"
        Me.Frm_AdminUsuarios.Size = New System.Drawing.Size(368, 176)
        Me.Frm_AdminUsuarios.TabIndex = 1
        Me.Frm_AdminUsuarios.TabStop = False
        Me.Frm_AdminUsuarios.Text = "Datos del Usuario"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.Location = New System.Drawing.Point(16, 32)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(96, 16)
        Me.Lbl_nombre.Text = "Nombre:"
        '
        'Txt_Nombre
        '
        Me.Txt_Nombre.Location = New System.Drawing.Point(120, 28)
        Me.Txt_Nombre.MaxLength = 100
        Me.Txt_Nombre.Name = "Txt_Nombre"
        Me.Txt_Nombre.Size = New System.Drawing.Size(232, 21)
        Me.Txt_Nombre.TabIndex = 0
        '
        'Lbl_usuario
        '
        Me.Lbl_usuario.Location = New System.Drawing.Point(16, 64)
        Me.Lbl_usuario.Name = "Lbl_usuario"
        Me.Lbl_usuario.Size = New System.Drawing.Size(96, 16)
        Me.Lbl_usuario.Text = "Usuario:"
        '
        'Txt_Usuario
        '
        Me.Txt_Usuario.Location = New System.Drawing.Point(120, 60)
        Me.Txt_Usuario.MaxLength = 50
        Me.Txt_Usuario.Name = "Txt_Usuario"
        Me.Txt_Usuario.Size = New System.Drawing.Size(160, 21)
        Me.Txt_Usuario.TabIndex = 1
        '
        'Lbl_Password
        '
        Me.Lbl_Password.Location = New System.Drawing.Point(16, 96)
        Me.Lbl_Password.Name = "Lbl_Password"
        Me.Lbl_Password.Size = New System.Drawing.Size(96, 16)
        Me.Lbl_Password.Text = "Contraseña:"
        '
        'Txt_Password
        '
        Me.Txt_Password.Location = New System.Drawing.Point(120, 92)
        Me.Txt_Password.MaxLength = 50
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_Password.Size = New System.Drawing.Size(160, 21)
        Me.Txt_Password.TabIndex = 2
        '
        'Lbl_perfil
        '
        Me.Lbl_perfil.Location = New System.Drawing.Point(16, 128)
        Me.Lbl_perfil.Name = "Lbl_perfil"
        Me.Lbl_perfil.Size = New System.Drawing.Size(96, 16)
        Me.Lbl_perfil.Text = "Perfil:"
        '
        'cmb_perfil
        '
        Me.cmb_perfil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_perfil.Items.AddRange(New Object() {"Administrador", "Digitador", "Catastro", "Consultas", "Recaudador", "Tesorería", "Contabilidad", "Rentas"})
        Me.cmb_perfil.Location = New System.Drawing.Point(120, 124)
        Me.cmb_perfil.Name = "cmb_perfil"
        Me.cmb_perfil.Size = New System.Drawing.Size(160, 22)
        Me.cmb_perfil.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GroupBox1.Controls.Add(Me.Uc_CabeceraP1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 344)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(824, 64)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Uc_CabeceraP1
        '
        Me.Uc_CabeceraP1.BackColor = System.Drawing.Color.FromArgb(201, 225, 239)
        Me.Uc_CabeceraP1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Uc_CabeceraP1.Location = New System.Drawing.Point(-24, 12)
        Me.Uc_CabeceraP1.Name = "Uc_CabeceraP1"
        Me.Uc_CabeceraP1.Size = New System.Drawing.Size(874, 48)
        Me.Uc_CabeceraP1.TabIndex = 0
        '
        'Cat_ParamUsu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.ClientSize = New System.Drawing.Size(856, 424)
        Me.Controls.Add(Me.Frm_Usuarios)
        Me.Controls.Add(Me.Frm_AdminUsuarios)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Cat_ParamUsu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Usuarios del Sistema"
        Me.Frm_Usuarios.ResumeLayout(False)
        CType(Me.Dtg_Usuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_AdminUsuarios.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
