<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ModiClaveCatastral
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_ManzPolig As System.Windows.Forms.Label
    Friend WithEvents lbl_PHoriz As System.Windows.Forms.Label
    Friend WithEvents txt_sector As System.Windows.Forms.TextBox
    Friend WithEvents txt_manzana As System.Windows.Forms.TextBox
    Friend WithEvents txt_PHorz As System.Windows.Forms.TextBox
    Friend WithEvents txt_predio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_zona As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_parrq As System.Windows.Forms.TextBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ErrorVacio As System.Windows.Forms.ErrorProvider
    Friend WithEvents btn_aceptar As System.Windows.Forms.Button
    Friend WithEvents btn_cancelar As System.Windows.Forms.Button
    Friend WithEvents pbx_bien As System.Windows.Forms.PictureBox
    Friend WithEvents Uc_DivPolitica3 As SisCatastro.Uc_DivPolitica
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ModiClaveCatastral))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbl_ManzPolig = New System.Windows.Forms.Label
        Me.lbl_PHoriz = New System.Windows.Forms.Label
        Me.txt_sector = New System.Windows.Forms.TextBox
        Me.txt_manzana = New System.Windows.Forms.TextBox
        Me.txt_PHorz = New System.Windows.Forms.TextBox
        Me.txt_predio = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_zona = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_parrq = New System.Windows.Forms.TextBox
        Me.pbx_bien = New System.Windows.Forms.PictureBox
        Me.Uc_DivPolitica3 = New SisCatastro.Uc_DivPolitica
        Me.ErrorVacio = New System.Windows.Forms.ErrorProvider
        Me.btn_aceptar = New System.Windows.Forms.Button
        Me.btn_cancelar = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(493, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Predio"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(387, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Sector"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(352, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(184, 16)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "CODIGO LOCAL"
        '
        'lbl_ManzPolig
        '
        Me.lbl_ManzPolig.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ManzPolig.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ManzPolig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_ManzPolig.Location = New System.Drawing.Point(432, 34)
        Me.lbl_ManzPolig.Name = "lbl_ManzPolig"
        Me.lbl_ManzPolig.Size = New System.Drawing.Size(56, 16)
        Me.lbl_ManzPolig.TabIndex = 41
        Me.lbl_ManzPolig.Text = "Manzana"
        '
        'lbl_PHoriz
        '
        Me.lbl_PHoriz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PHoriz.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PHoriz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_PHoriz.Location = New System.Drawing.Point(542, 34)
        Me.lbl_PHoriz.Name = "lbl_PHoriz"
        Me.lbl_PHoriz.Size = New System.Drawing.Size(50, 16)
        Me.lbl_PHoriz.TabIndex = 40
        Me.lbl_PHoriz.Text = "P. Horiz"
        '
        'txt_sector
        '
        Me.txt_sector.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_sector.Location = New System.Drawing.Point(394, 50)
        Me.txt_sector.MaxLength = 2
        Me.txt_sector.Name = "txt_sector"
        Me.txt_sector.Size = New System.Drawing.Size(30, 22)
        Me.txt_sector.TabIndex = 36
        Me.txt_sector.Text = ""
        '
        'txt_manzana
        '
        Me.txt_manzana.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_manzana.Location = New System.Drawing.Point(440, 50)
        Me.txt_manzana.MaxLength = 2
        Me.txt_manzana.Name = "txt_manzana"
        Me.txt_manzana.Size = New System.Drawing.Size(30, 22)
        Me.txt_manzana.TabIndex = 37
        Me.txt_manzana.Text = ""
        '
        'txt_PHorz
        '
        Me.txt_PHorz.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PHorz.Location = New System.Drawing.Point(546, 50)
        Me.txt_PHorz.MaxLength = 3
        Me.txt_PHorz.Name = "txt_PHorz"
        Me.txt_PHorz.Size = New System.Drawing.Size(40, 22)
        Me.txt_PHorz.TabIndex = 39
        Me.txt_PHorz.Text = ""
        '
        'txt_predio
        '
        Me.txt_predio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_predio.Location = New System.Drawing.Point(492, 50)
        Me.txt_predio.MaxLength = 3
        Me.txt_predio.Name = "txt_predio"
        Me.txt_predio.Size = New System.Drawing.Size(40, 22)
        Me.txt_predio.TabIndex = 38
        Me.txt_predio.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(352, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Zona"
        '
        'txt_zona
        '
        Me.txt_zona.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zona.Location = New System.Drawing.Point(352, 50)
        Me.txt_zona.MaxLength = 2
        Me.txt_zona.Name = "txt_zona"
        Me.txt_zona.Size = New System.Drawing.Size(30, 22)
        Me.txt_zona.TabIndex = 35
        Me.txt_zona.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.lbl_ManzPolig)
        Me.GroupBox1.Controls.Add(Me.lbl_PHoriz)
        Me.GroupBox1.Controls.Add(Me.txt_sector)
        Me.GroupBox1.Controls.Add(Me.txt_manzana)
        Me.GroupBox1.Controls.Add(Me.txt_PHorz)
        Me.GroupBox1.Controls.Add(Me.txt_predio)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_zona)
        Me.GroupBox1.Controls.Add(Me.txt_parrq)
        Me.GroupBox1.Controls.Add(Me.pbx_bien)
        Me.GroupBox1.Controls.Add(Me.Uc_DivPolitica3)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 128)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Clave Catastral"
        '
        'txt_parrq
        '
        Me.txt_parrq.Enabled = False
        Me.txt_parrq.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_parrq.Location = New System.Drawing.Point(352, 82)
        Me.txt_parrq.MaxLength = 3
        Me.txt_parrq.Name = "txt_parrq"
        Me.txt_parrq.Size = New System.Drawing.Size(64, 22)
        Me.txt_parrq.TabIndex = 39
        Me.txt_parrq.Text = ""
        Me.txt_parrq.Visible = False
        '
        'pbx_bien
        '
        Me.pbx_bien.Image = CType(resources.GetObject("pbx_bien.Image"), System.Drawing.Image)
        Me.pbx_bien.Location = New System.Drawing.Point(113, 0)
        Me.pbx_bien.Name = "pbx_bien"
        Me.pbx_bien.Size = New System.Drawing.Size(16, 16)
        Me.pbx_bien.TabIndex = 48
        Me.pbx_bien.TabStop = False
        Me.pbx_bien.Visible = False
        '
        'Uc_DivPolitica3
        '
        Me.Uc_DivPolitica3.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Uc_DivPolitica3.BackgroundImage = CType(resources.GetObject("Uc_DivPolitica3.BackgroundImage"), System.Drawing.Image)
        Me.Uc_DivPolitica3.Location = New System.Drawing.Point(5, 18)
        Me.Uc_DivPolitica3.Name = "Uc_DivPolitica3"
        Me.Uc_DivPolitica3.Size = New System.Drawing.Size(328, 96)
        Me.Uc_DivPolitica3.TabIndex = 0
        '
        'ErrorVacio
        '
        Me.ErrorVacio.ContainerControl = Me
        '
        'btn_aceptar
        '
        Me.btn_aceptar.BackColor = System.Drawing.Color.Transparent
        Me.btn_aceptar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aceptar.Location = New System.Drawing.Point(168, 152)
        Me.btn_aceptar.Name = "btn_aceptar"
        Me.btn_aceptar.Size = New System.Drawing.Size(104, 24)
        Me.btn_aceptar.TabIndex = 47
        Me.btn_aceptar.Text = "&Aceptar"
        '
        'btn_cancelar
        '
        Me.btn_cancelar.BackColor = System.Drawing.Color.Transparent
        Me.btn_cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancelar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancelar.Location = New System.Drawing.Point(328, 152)
        Me.btn_cancelar.Name = "btn_cancelar"
        Me.btn_cancelar.Size = New System.Drawing.Size(104, 24)
        Me.btn_cancelar.TabIndex = 47
        Me.btn_cancelar.Text = "&Cancelar"
        '
        'Cat_ModiClaveCatastral
        '
        Me.AcceptButton = Me.btn_aceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_cancelar
        Me.ClientSize = New System.Drawing.Size(602, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_aceptar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_cancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Cat_ModiClaveCatastral"
        Me.Opacity = 0.92
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificación de Clave Catastral - SIC"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
