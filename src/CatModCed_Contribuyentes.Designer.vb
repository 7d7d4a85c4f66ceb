Partial Class CatModCed_Contribuyentes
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
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Friend WithEvents lbl_Nombres As System.Windows.Forms.Label
    Friend WithEvents lbl_RucCi As System.Windows.Forms.Label
    Friend WithEvents lbl_Direccion As System.Windows.Forms.Label
    Friend WithEvents txt_Nombres As System.Windows.Forms.TextBox
    Friend WithEvents txt_RucCi As System.Windows.Forms.TextBox
    Friend WithEvents txt_Direccion As System.Windows.Forms.TextBox
    Friend WithEvents btn_grabar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.dtg_Predios = New System.Windows.Forms.DataGrid
        Me.lbl_Nombres = New System.Windows.Forms.Label
        Me.lbl_RucCi = New System.Windows.Forms.Label
        Me.lbl_Direccion = New System.Windows.Forms.Label
        Me.txt_Nombres = New System.Windows.Forms.TextBox
        Me.txt_RucCi = New System.Windows.Forms.TextBox
        Me.txt_Direccion = New System.Windows.Forms.TextBox
        Me.btn_grabar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Titulo, Me.dtg_Predios, Me.lbl_Nombres, Me.lbl_RucCi, _
            Me.lbl_Direccion, Me.txt_Nombres, Me.txt_RucCi, Me.txt_Direccion, Me.btn_grabar, Me.btn_salir})
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.Location = New System.Drawing.Point(16, 8)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(600, 24)
        Me.lbl_Titulo.Text = "Corrección del contribuyente de los títulos"
        '
        'dtg_Predios
        '
        Me.dtg_Predios.CaptionVisible = False
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(16, 40)
        Me.dtg_Predios.Name = "dtg_Predios"
        Me.dtg_Predios.ReadOnly = True
        Me.dtg_Predios.Size = New System.Drawing.Size(660, 200)
        '
        'lbl_Nombres, lbl_RucCi, lbl_Direccion y sus cajas
        '
        Me.lbl_Nombres.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Nombres.Location = New System.Drawing.Point(16, 254)
        Me.lbl_Nombres.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Nombres.Text = "Contribuyente:"
        Me.txt_Nombres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Nombres.Location = New System.Drawing.Point(140, 252)
        Me.txt_Nombres.MaxLength = 138
        Me.txt_Nombres.Name = "txt_Nombres"
        Me.txt_Nombres.Size = New System.Drawing.Size(536, 21)
        Me.lbl_RucCi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_RucCi.Location = New System.Drawing.Point(16, 282)
        Me.lbl_RucCi.Size = New System.Drawing.Size(120, 16)
        Me.lbl_RucCi.Text = "RUC / Cédula:"
        Me.txt_RucCi.Location = New System.Drawing.Point(140, 280)
        Me.txt_RucCi.MaxLength = 13
        Me.txt_RucCi.Name = "txt_RucCi"
        Me.txt_RucCi.Size = New System.Drawing.Size(140, 21)
        Me.lbl_Direccion.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Direccion.Location = New System.Drawing.Point(16, 310)
        Me.lbl_Direccion.Size = New System.Drawing.Size(120, 16)
        Me.lbl_Direccion.Text = "Dirección:"
        Me.txt_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Direccion.Location = New System.Drawing.Point(140, 308)
        Me.txt_Direccion.MaxLength = 100
        Me.txt_Direccion.Name = "txt_Direccion"
        Me.txt_Direccion.Size = New System.Drawing.Size(536, 21)
        '
        'btn_grabar, btn_salir
        '
        Me.btn_grabar.Location = New System.Drawing.Point(472, 344)
        Me.btn_grabar.Name = "btn_grabar"
        Me.btn_grabar.Size = New System.Drawing.Size(96, 28)
        Me.btn_grabar.Text = "Grabar"
        Me.btn_salir.Location = New System.Drawing.Point(580, 344)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 28)
        Me.btn_salir.Text = "Salir"
        '
        'CatModCed_Contribuyentes
        '
        Me.ClientSize = New System.Drawing.Size(692, 384)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CatModCed_Contribuyentes"
        Me.Text = "Corrección de Nombres"
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GradientPanelXP1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
