Partial Class CatTes_Consulta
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
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents grp_Buscar As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Clave As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Nombre As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Cedula As System.Windows.Forms.RadioButton
    Friend WithEvents txt_Buscar As System.Windows.Forms.TextBox
    Friend WithEvents btn_Buscar As System.Windows.Forms.Button
    Friend WithEvents dtg_Titulos As System.Windows.Forms.DataGrid
    Friend WithEvents btn_Aceptar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.grp_Buscar = New System.Windows.Forms.GroupBox
        Me.rbt_Clave = New System.Windows.Forms.RadioButton
        Me.rbt_Nombre = New System.Windows.Forms.RadioButton
        Me.rbt_Cedula = New System.Windows.Forms.RadioButton
        Me.txt_Buscar = New System.Windows.Forms.TextBox
        Me.btn_Buscar = New System.Windows.Forms.Button
        Me.dtg_Titulos = New System.Windows.Forms.DataGrid
        Me.btn_Aceptar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Titulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.grp_Buscar.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Titulo)
        Me.GradientPanelXP1.Controls.Add(Me.grp_Buscar)
        Me.GradientPanelXP1.Controls.Add(Me.dtg_Titulos)
        Me.GradientPanelXP1.Controls.Add(Me.btn_Aceptar)
        Me.GradientPanelXP1.Controls.Add(Me.btn_salir)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_Titulo.Location = New System.Drawing.Point(16, 8)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(600, 24)
        Me.lbl_Titulo.Text = "Títulos de Crédito"
        '
        'grp_Buscar
        '
        Me.grp_Buscar.BackColor = System.Drawing.Color.Transparent
        Me.grp_Buscar.Controls.Add(Me.rbt_Clave)
        Me.grp_Buscar.Controls.Add(Me.rbt_Nombre)
        Me.grp_Buscar.Controls.Add(Me.rbt_Cedula)
        Me.grp_Buscar.Controls.Add(Me.txt_Buscar)
        Me.grp_Buscar.Controls.Add(Me.btn_Buscar)
        Me.grp_Buscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Buscar.Location = New System.Drawing.Point(16, 40)
        Me.grp_Buscar.Name = "grp_Buscar"
        Me.grp_Buscar.Size = New System.Drawing.Size(760, 80)
        Me.grp_Buscar.Text = "Buscar por"
        '
        'rbt_Clave
        '
        Me.rbt_Clave.Checked = True
        Me.rbt_Clave.Location = New System.Drawing.Point(16, 20)
        Me.rbt_Clave.Name = "rbt_Clave"
        Me.rbt_Clave.Size = New System.Drawing.Size(130, 20)
        Me.rbt_Clave.Text = "Clave catastral"
        '
        'rbt_Nombre
        '
        Me.rbt_Nombre.Location = New System.Drawing.Point(160, 20)
        Me.rbt_Nombre.Name = "rbt_Nombre"
        Me.rbt_Nombre.Size = New System.Drawing.Size(130, 20)
        Me.rbt_Nombre.Text = "Contribuyente"
        '
        'rbt_Cedula
        '
        Me.rbt_Cedula.Location = New System.Drawing.Point(304, 20)
        Me.rbt_Cedula.Name = "rbt_Cedula"
        Me.rbt_Cedula.Size = New System.Drawing.Size(130, 20)
        Me.rbt_Cedula.Text = "RUC / Cédula"
        '
        'txt_Buscar
        '
        Me.txt_Buscar.Location = New System.Drawing.Point(16, 46)
        Me.txt_Buscar.Name = "txt_Buscar"
        Me.txt_Buscar.Size = New System.Drawing.Size(560, 21)
        Me.txt_Buscar.TabIndex = 0
        '
        'btn_Buscar
        '
        Me.btn_Buscar.Location = New System.Drawing.Point(592, 44)
        Me.btn_Buscar.Name = "btn_Buscar"
        Me.btn_Buscar.Size = New System.Drawing.Size(96, 24)
        Me.btn_Buscar.TabIndex = 1
        Me.btn_Buscar.Text = "Buscar"
        '
        'dtg_Titulos
        '
        Me.dtg_Titulos.CaptionVisible = False
        Me.dtg_Titulos.DataMember = ""
        Me.dtg_Titulos.Location = New System.Drawing.Point(16, 128)
        Me.dtg_Titulos.Name = "dtg_Titulos"
        Me.dtg_Titulos.ReadOnly = True
        Me.dtg_Titulos.Size = New System.Drawing.Size(760, 320)
        Me.dtg_Titulos.TabIndex = 2
        '
        'btn_Aceptar
        '
        Me.btn_Aceptar.Location = New System.Drawing.Point(568, 456)
        Me.btn_Aceptar.Name = "btn_Aceptar"
        Me.btn_Aceptar.Size = New System.Drawing.Size(96, 28)
        Me.btn_Aceptar.TabIndex = 3
        Me.btn_Aceptar.Text = "Aceptar"
        '
        'btn_salir
        '
        Me.btn_salir.Location = New System.Drawing.Point(680, 456)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 28)
        Me.btn_salir.TabIndex = 4
        Me.btn_salir.Text = "Salir"
        '
        'CatTes_Consulta
        '
        Me.AcceptButton = Me.btn_Buscar
        Me.ClientSize = New System.Drawing.Size(792, 496)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "CatTes_Consulta"
        Me.Text = "Consulta de Títulos"
        CType(Me.dtg_Titulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Buscar.ResumeLayout(False)
        Me.grp_Buscar.PerformLayout()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
