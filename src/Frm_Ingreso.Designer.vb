Partial Class Frm_Ingreso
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

    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblClave As System.Windows.Forms.Label
    Friend WithEvents Txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Txt_password As System.Windows.Forms.TextBox
    Friend WithEvents Btn_ingreso As System.Windows.Forms.Button
    Friend WithEvents Btn_salir As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.lblClave = New System.Windows.Forms.Label
        Me.Txt_usuario = New System.Windows.Forms.TextBox
        Me.Txt_password = New System.Windows.Forms.TextBox
        Me.Btn_ingreso = New System.Windows.Forms.Button
        Me.Btn_salir = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Titulo.Location = New System.Drawing.Point(28, 8)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(336, 18)
        Me.lbl_Titulo.Text = "SISTEMA INTEGRAL DE CATASTROS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUsuario
        '
        Me.lblUsuario.Location = New System.Drawing.Point(64, 48)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(104, 16)
        Me.lblUsuario.Text = "Usuario:"
        Me.lblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClave
        '
        Me.lblClave.Location = New System.Drawing.Point(64, 80)
        Me.lblClave.Name = "lblClave"
        Me.lblClave.Size = New System.Drawing.Size(104, 16)
        Me.lblClave.Text = "Contraseña:"
        Me.lblClave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_usuario
        '
        Me.Txt_usuario.Location = New System.Drawing.Point(176, 46)
        Me.Txt_usuario.MaxLength = 30
        Me.Txt_usuario.Name = "Txt_usuario"
        Me.Txt_usuario.Size = New System.Drawing.Size(112, 20)
        Me.Txt_usuario.TabIndex = 0
        '
        'Txt_password
        '
        Me.Txt_password.Location = New System.Drawing.Point(176, 78)
        Me.Txt_password.MaxLength = 30
        Me.Txt_password.Name = "Txt_password"
        Me.Txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_password.Size = New System.Drawing.Size(112, 20)
        Me.Txt_password.TabIndex = 1
        '
        'Btn_ingreso
        '
        Me.Btn_ingreso.Location = New System.Drawing.Point(80, 112)
        Me.Btn_ingreso.Name = "Btn_ingreso"
        Me.Btn_ingreso.Size = New System.Drawing.Size(80, 28)
        Me.Btn_ingreso.TabIndex = 2
        Me.Btn_ingreso.Text = "Ingresar"
        '
        'Btn_salir
        '
        Me.Btn_salir.Location = New System.Drawing.Point(224, 112)
        Me.Btn_salir.Name = "Btn_salir"
        Me.Btn_salir.Size = New System.Drawing.Size(80, 28)
        Me.Btn_salir.TabIndex = 3
        Me.Btn_salir.Text = "Salir"
        '
        'Frm_Ingreso
        '
        Me.AcceptButton = Me.Btn_ingreso
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Btn_salir
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(392, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Titulo)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.lblClave)
        Me.Controls.Add(Me.Txt_usuario)
        Me.Controls.Add(Me.Txt_password)
        Me.Controls.Add(Me.Btn_ingreso)
        Me.Controls.Add(Me.Btn_salir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm_Ingreso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingreso al Sistema"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
