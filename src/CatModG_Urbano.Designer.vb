Partial Class CatModG_Urbano
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_titulo As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Friend WithEvents btn_grabar As System.Windows.Forms.Button
    Friend WithEvents btn_salir As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_titulo = New System.Windows.Forms.Label
        Me.lbl_total = New System.Windows.Forms.Label
        Me.dtg_Predios = New System.Windows.Forms.DataGrid
        Me.btn_grabar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.Controls.Add(Me.lbl_titulo)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_total)
        Me.GradientPanelXP1.Controls.Add(Me.dtg_Predios)
        Me.GradientPanelXP1.Controls.Add(Me.btn_grabar)
        Me.GradientPanelXP1.Controls.Add(Me.btn_salir)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(900, 560)
        Me.GradientPanelXP1.TabIndex = 0
        '
        'lbl_titulo
        '
        Me.lbl_titulo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_titulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_titulo.Location = New System.Drawing.Point(16, 12)
        Me.lbl_titulo.Name = "lbl_titulo"
        Me.lbl_titulo.Size = New System.Drawing.Size(600, 20)
        Me.lbl_titulo.TabIndex = 0
        Me.lbl_titulo.Text = "MODIFICACIÓN GENERAL DE PREDIOS"
        '
        'lbl_total
        '
        Me.lbl_total.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total.Location = New System.Drawing.Point(640, 14)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(244, 16)
        Me.lbl_total.TabIndex = 1
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtg_Predios
        '
        Me.dtg_Predios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtg_Predios.CaptionVisible = False
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtg_Predios.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dtg_Predios.Location = New System.Drawing.Point(16, 40)
        Me.dtg_Predios.Name = "dtg_Predios"
        Me.dtg_Predios.Size = New System.Drawing.Size(868, 456)
        Me.dtg_Predios.TabIndex = 2
        '
        'btn_grabar
        '
        Me.btn_grabar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_grabar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_grabar.Location = New System.Drawing.Point(696, 512)
        Me.btn_grabar.Name = "btn_grabar"
        Me.btn_grabar.Size = New System.Drawing.Size(90, 28)
        Me.btn_grabar.TabIndex = 3
        Me.btn_grabar.Text = "&Grabar"
        '
        'btn_salir
        '
        Me.btn_salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_salir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.Location = New System.Drawing.Point(794, 512)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(90, 28)
        Me.btn_salir.TabIndex = 4
        Me.btn_salir.Text = "&Salir"
        '
        'CatModG_Urbano
        '
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "CatModG_Urbano"
        Me.Text = "Modificación General de Predios"
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
