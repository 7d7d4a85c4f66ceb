<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatRep_Consulta
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Buscar As System.Windows.Forms.TextBox
    Friend WithEvents btn_buscar As System.Windows.Forms.Button
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Friend WithEvents btn_aceptar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Buscar = New System.Windows.Forms.TextBox
        Me.btn_buscar = New System.Windows.Forms.Button
        Me.dtg_Predios = New System.Windows.Forms.DataGrid
        Me.btn_aceptar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.Text = "Tipo de Predios : "
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(128, 12)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(120, 21)
        Me.cmb_TipoPredio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.Text = "Clave o nombre : "
        '
        'txt_Buscar
        '
        Me.txt_Buscar.Location = New System.Drawing.Point(128, 44)
        Me.txt_Buscar.Name = "txt_Buscar"
        Me.txt_Buscar.Size = New System.Drawing.Size(280, 20)
        Me.txt_Buscar.TabIndex = 1
        '
        'btn_buscar
        '
        Me.btn_buscar.Location = New System.Drawing.Point(416, 42)
        Me.btn_buscar.Name = "btn_buscar"
        Me.btn_buscar.Size = New System.Drawing.Size(88, 24)
        Me.btn_buscar.TabIndex = 2
        Me.btn_buscar.Text = "&Buscar"
        '
        'dtg_Predios
        '
        Me.dtg_Predios.CaptionText = "Predios"
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(16, 80)
        Me.dtg_Predios.Name = "dtg_Predios"
        Me.dtg_Predios.ReadOnly = True
        Me.dtg_Predios.Size = New System.Drawing.Size(600, 280)
        Me.dtg_Predios.TabIndex = 3
        '
        'btn_aceptar
        '
        Me.btn_aceptar.Location = New System.Drawing.Point(400, 372)
        Me.btn_aceptar.Name = "btn_aceptar"
        Me.btn_aceptar.Size = New System.Drawing.Size(104, 32)
        Me.btn_aceptar.TabIndex = 4
        Me.btn_aceptar.Text = "&Ver Título"
        '
        'btn_salir
        '
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Location = New System.Drawing.Point(512, 372)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(104, 32)
        Me.btn_salir.TabIndex = 5
        Me.btn_salir.Text = "&Cerrar"
        '
        'CatRep_Consulta
        '
        Me.AcceptButton = Me.btn_buscar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(632, 416)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_TipoPredio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_Buscar)
        Me.Controls.Add(Me.btn_buscar)
        Me.Controls.Add(Me.dtg_Predios)
        Me.Controls.Add(Me.btn_aceptar)
        Me.Controls.Add(Me.btn_salir)
        Me.Name = "CatRep_Consulta"
        Me.Text = "Visualización Previa de Títulos"
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
