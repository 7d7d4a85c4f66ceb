<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsT_Consulta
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_consulta As System.Windows.Forms.ComboBox
    Friend WithEvents txt_codigo As System.Windows.Forms.TextBox
    Friend WithEvents btn_consultar As System.Windows.Forms.Button
    Friend WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents Dtg_Resultado As System.Windows.Forms.DataGrid
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_consulta = New System.Windows.Forms.ComboBox
        Me.txt_codigo = New System.Windows.Forms.TextBox
        Me.btn_consultar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.Dtg_Resultado = New System.Windows.Forms.DataGrid
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dtg_Resultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cmb_consulta, Me.Label2, Me.txt_codigo, Me.btn_consultar, Me.btn_salir})
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Consultas Técnicas"
        '
        'Label1 / cmb_consulta
        '
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.Text = "Consulta:"
        Me.cmb_consulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_consulta.Items.AddRange(New Object() {"Propietario del predio", "Terreno rural", "Factor de terreno", "Factor de infraestructura"})
        Me.cmb_consulta.Location = New System.Drawing.Point(96, 24)
        Me.cmb_consulta.Name = "cmb_consulta"
        Me.cmb_consulta.Size = New System.Drawing.Size(200, 22)
        Me.cmb_consulta.TabIndex = 0
        '
        'Label2 / txt_codigo
        '
        Me.Label2.Location = New System.Drawing.Point(312, 28)
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.Text = "Código:"
        Me.txt_codigo.Location = New System.Drawing.Point(376, 24)
        Me.txt_codigo.Name = "txt_codigo"
        Me.txt_codigo.Size = New System.Drawing.Size(160, 21)
        Me.txt_codigo.TabIndex = 1
        '
        'btn_consultar, btn_salir
        '
        Me.btn_consultar.Location = New System.Drawing.Point(552, 20)
        Me.btn_consultar.Name = "btn_consultar"
        Me.btn_consultar.Size = New System.Drawing.Size(96, 28)
        Me.btn_consultar.TabIndex = 2
        Me.btn_consultar.Text = "Consultar"
        Me.btn_salir.Location = New System.Drawing.Point(656, 20)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 28)
        Me.btn_salir.TabIndex = 3
        Me.btn_salir.Text = "Salir"
        '
        'Dtg_Resultado
        '
        Me.Dtg_Resultado.CaptionVisible = False
        Me.Dtg_Resultado.DataMember = ""
        Me.Dtg_Resultado.Location = New System.Drawing.Point(16, 80)
        Me.Dtg_Resultado.Name = "Dtg_Resultado"
        Me.Dtg_Resultado.ReadOnly = True
        Me.Dtg_Resultado.Size = New System.Drawing.Size(760, 320)
        Me.Dtg_Resultado.TabIndex = 1
        '
        'ConsT_Consulta
        '
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.ClientSize = New System.Drawing.Size(792, 416)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Dtg_Resultado)
        Me.Name = "ConsT_Consulta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consultas Técnicas"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Dtg_Resultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
