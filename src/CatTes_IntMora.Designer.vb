Partial Class CatTes_IntMora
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
    Friend WithEvents rbt_Mora As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Financiamiento As System.Windows.Forms.RadioButton
    Friend WithEvents dtg_Intereses As System.Windows.Forms.DataGrid
    Friend WithEvents lbl_Año As System.Windows.Forms.Label
    Friend WithEvents lbl_Mes As System.Windows.Forms.Label
    Friend WithEvents lbl_Valor As System.Windows.Forms.Label
    Friend WithEvents txt_Año As System.Windows.Forms.TextBox
    Friend WithEvents txt_Mes As System.Windows.Forms.TextBox
    Friend WithEvents txt_Valor As System.Windows.Forms.TextBox
    Friend WithEvents btn_grabar As System.Windows.Forms.Button
    Friend WithEvents btn_eliminar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.rbt_Mora = New System.Windows.Forms.RadioButton
        Me.rbt_Financiamiento = New System.Windows.Forms.RadioButton
        Me.dtg_Intereses = New System.Windows.Forms.DataGrid
        Me.lbl_Año = New System.Windows.Forms.Label
        Me.lbl_Mes = New System.Windows.Forms.Label
        Me.lbl_Valor = New System.Windows.Forms.Label
        Me.txt_Año = New System.Windows.Forms.TextBox
        Me.txt_Mes = New System.Windows.Forms.TextBox
        Me.txt_Valor = New System.Windows.Forms.TextBox
        Me.btn_grabar = New System.Windows.Forms.Button
        Me.btn_eliminar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Intereses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Titulo, Me.rbt_Mora, Me.rbt_Financiamiento, Me.dtg_Intereses, _
            Me.lbl_Año, Me.lbl_Mes, Me.lbl_Valor, Me.txt_Año, Me.txt_Mes, Me.txt_Valor, Me.btn_grabar, Me.btn_eliminar, Me.btn_salir})
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.Location = New System.Drawing.Point(16, 8)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(420, 24)
        Me.lbl_Titulo.Text = "Tasas de interés mensual (%)"
        '
        'rbt_Mora, rbt_Financiamiento
        '
        Me.rbt_Mora.BackColor = System.Drawing.Color.Transparent
        Me.rbt_Mora.Checked = True
        Me.rbt_Mora.Location = New System.Drawing.Point(16, 40)
        Me.rbt_Mora.Name = "rbt_Mora"
        Me.rbt_Mora.Size = New System.Drawing.Size(180, 20)
        Me.rbt_Mora.Text = "Interés por mora (anual)"
        Me.rbt_Financiamiento.BackColor = System.Drawing.Color.Transparent
        Me.rbt_Financiamiento.Location = New System.Drawing.Point(216, 40)
        Me.rbt_Financiamiento.Name = "rbt_Financiamiento"
        Me.rbt_Financiamiento.Size = New System.Drawing.Size(200, 20)
        Me.rbt_Financiamiento.Text = "Interés de financiamiento"
        '
        'dtg_Intereses
        '
        Me.dtg_Intereses.CaptionVisible = False
        Me.dtg_Intereses.DataMember = ""
        Me.dtg_Intereses.Location = New System.Drawing.Point(16, 68)
        Me.dtg_Intereses.Name = "dtg_Intereses"
        Me.dtg_Intereses.ReadOnly = True
        Me.dtg_Intereses.Size = New System.Drawing.Size(420, 220)
        '
        'lbl_Año, lbl_Mes, lbl_Valor y sus cajas
        '
        Me.lbl_Año.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Año.Location = New System.Drawing.Point(16, 300)
        Me.lbl_Año.Size = New System.Drawing.Size(60, 16)
        Me.lbl_Año.Text = "Año:"
        Me.txt_Año.Location = New System.Drawing.Point(80, 298)
        Me.txt_Año.MaxLength = 4
        Me.txt_Año.Name = "txt_Año"
        Me.txt_Año.Size = New System.Drawing.Size(60, 21)
        Me.lbl_Mes.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mes.Location = New System.Drawing.Point(152, 300)
        Me.lbl_Mes.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Mes.Text = "Mes:"
        Me.txt_Mes.Location = New System.Drawing.Point(204, 298)
        Me.txt_Mes.MaxLength = 2
        Me.txt_Mes.Name = "txt_Mes"
        Me.txt_Mes.Size = New System.Drawing.Size(40, 21)
        Me.lbl_Valor.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Valor.Location = New System.Drawing.Point(256, 300)
        Me.lbl_Valor.Size = New System.Drawing.Size(90, 16)
        Me.lbl_Valor.Text = "Porcentaje:"
        Me.txt_Valor.Location = New System.Drawing.Point(348, 298)
        Me.txt_Valor.Name = "txt_Valor"
        Me.txt_Valor.Size = New System.Drawing.Size(88, 21)
        '
        'btn_grabar, btn_eliminar, btn_salir
        '
        Me.btn_grabar.Location = New System.Drawing.Point(128, 332)
        Me.btn_grabar.Name = "btn_grabar"
        Me.btn_grabar.Size = New System.Drawing.Size(96, 28)
        Me.btn_grabar.Text = "Grabar"
        Me.btn_eliminar.Location = New System.Drawing.Point(234, 332)
        Me.btn_eliminar.Name = "btn_eliminar"
        Me.btn_eliminar.Size = New System.Drawing.Size(96, 28)
        Me.btn_eliminar.Text = "Eliminar"
        Me.btn_salir.Location = New System.Drawing.Point(340, 332)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 28)
        Me.btn_salir.Text = "Salir"
        '
        'CatTes_IntMora
        '
        Me.ClientSize = New System.Drawing.Size(452, 372)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CatTes_IntMora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interés por mora"
        CType(Me.dtg_Intereses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GradientPanelXP1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
