Partial Class ConsT_ingreso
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
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblClave As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents Txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Txt_password As System.Windows.Forms.TextBox
    Friend WithEvents Btn_salir As System.Windows.Forms.Button
    Friend WithEvents Btn_ingreso As System.Windows.Forms.Button
    Friend WithEvents lbl_nombreMunicipio As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ConsT_ingreso))
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblClave = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.Txt_usuario = New System.Windows.Forms.TextBox
        Me.Txt_password = New System.Windows.Forms.TextBox
        Me.Btn_salir = New System.Windows.Forms.Button
        Me.Btn_ingreso = New System.Windows.Forms.Button
        Me.lbl_nombreMunicipio = New System.Windows.Forms.Label
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Titulo)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.Btn_salir)
        Me.GradientPanelXP1.Controls.Add(Me.Btn_ingreso)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(392, 190)
        Me.GradientPanelXP1.TabIndex = 67
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Titulo.Location = New System.Drawing.Point(32, 8)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(336, 18)
        Me.lbl_Titulo.TabIndex = 46
        Me.lbl_Titulo.Text = "SISTEMA INTEGRAL DE CATASTROS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lblClave)
        Me.GroupBox2.Controls.Add(Me.lblUsuario)
        Me.GroupBox2.Controls.Add(Me.Txt_usuario)
        Me.GroupBox2.Controls.Add(Me.Txt_password)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 80)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'lblClave
        '
        Me.lblClave.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClave.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lblClave.Image = CType(resources.GetObject("lblClave.Image"), System.Drawing.Image)
        Me.lblClave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblClave.Location = New System.Drawing.Point(64, 51)
        Me.lblClave.Name = "lblClave"
        Me.lblClave.Size = New System.Drawing.Size(104, 16)
        Me.lblClave.TabIndex = 3
        Me.lblClave.Text = "Contraseña:"
        Me.lblClave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUsuario
        '
        Me.lblUsuario.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lblUsuario.Image = CType(resources.GetObject("lblUsuario.Image"), System.Drawing.Image)
        Me.lblUsuario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUsuario.Location = New System.Drawing.Point(88, 16)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(80, 16)
        Me.lblUsuario.TabIndex = 2
        Me.lblUsuario.Text = "Usuario:"
        Me.lblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_usuario
        '
        Me.Txt_usuario.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_usuario.Location = New System.Drawing.Point(176, 16)
        Me.Txt_usuario.MaxLength = 30
        Me.Txt_usuario.Name = "Txt_usuario"
        Me.Txt_usuario.Size = New System.Drawing.Size(112, 22)
        Me.Txt_usuario.TabIndex = 0
        Me.Txt_usuario.Text = ""
        '
        'Txt_password
        '
        Me.Txt_password.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_password.Location = New System.Drawing.Point(176, 48)
        Me.Txt_password.MaxLength = 30
        Me.Txt_password.Name = "Txt_password"
        Me.Txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_password.Size = New System.Drawing.Size(112, 22)
        Me.Txt_password.TabIndex = 1
        Me.Txt_password.Text = ""
        '
        'Btn_salir
        '
        Me.Btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(182, Byte), CType(207, Byte), CType(233, Byte))
        Me.Btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_salir.ForeColor = System.Drawing.Color.Navy
        Me.Btn_salir.Image = CType(resources.GetObject("Btn_salir.Image"), System.Drawing.Image)
        Me.Btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_salir.Location = New System.Drawing.Point(224, 136)
        Me.Btn_salir.Name = "Btn_salir"
        Me.Btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.Btn_salir.TabIndex = 3
        Me.Btn_salir.Text = "Salir"
        Me.Btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Btn_ingreso
        '
        Me.Btn_ingreso.BackColor = System.Drawing.Color.FromArgb(CType(182, Byte), CType(207, Byte), CType(233, Byte))
        Me.Btn_ingreso.ForeColor = System.Drawing.Color.Navy
        Me.Btn_ingreso.Image = CType(resources.GetObject("Btn_ingreso.Image"), System.Drawing.Image)
        Me.Btn_ingreso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_ingreso.Location = New System.Drawing.Point(80, 136)
        Me.Btn_ingreso.Name = "Btn_ingreso"
        Me.Btn_ingreso.Size = New System.Drawing.Size(72, 39)
        Me.Btn_ingreso.TabIndex = 2
        Me.Btn_ingreso.Text = "Ingresar"
        Me.Btn_ingreso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_nombreMunicipio
        '
        Me.lbl_nombreMunicipio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nombreMunicipio.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_nombreMunicipio.ForeColor = System.Drawing.Color.AliceBlue
        Me.lbl_nombreMunicipio.Image = CType(resources.GetObject("lbl_nombreMunicipio.Image"), System.Drawing.Image)
        Me.lbl_nombreMunicipio.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_nombreMunicipio.Location = New System.Drawing.Point(132, 64)
        Me.lbl_nombreMunicipio.Name = "lbl_nombreMunicipio"
        Me.lbl_nombreMunicipio.Size = New System.Drawing.Size(280, 20)
        Me.lbl_nombreMunicipio.TabIndex = 66
        Me.lbl_nombreMunicipio.Text = "CONSORCIO TERRITORIAL NORTE"
        Me.lbl_nombreMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConsT_ingreso
        '
        Me.AcceptButton = Me.Btn_ingreso
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.Btn_salir
        Me.ClientSize = New System.Drawing.Size(392, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Controls.Add(Me.lbl_nombreMunicipio)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ConsT_ingreso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingreso Consultas Técnicas"
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
