<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_Auditoria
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_accion As System.Windows.Forms.TextBox
    Friend WithEvents txt_descripcion As System.Windows.Forms.TextBox
    Friend WithEvents dtp_desde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_hasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_consultar As System.Windows.Forms.Button
    Friend WithEvents btn_eliminar As System.Windows.Forms.Button
    Friend WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents Dtg_Pistas As System.Windows.Forms.DataGrid
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_accion = New System.Windows.Forms.TextBox
        Me.txt_descripcion = New System.Windows.Forms.TextBox
        Me.dtp_desde = New System.Windows.Forms.DateTimePicker
        Me.dtp_hasta = New System.Windows.Forms.DateTimePicker
        Me.btn_consultar = New System.Windows.Forms.Button
        Me.btn_eliminar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.Dtg_Pistas = New System.Windows.Forms.DataGrid
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dtg_Pistas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txt_accion, Me.Label2, Me.txt_descripcion, _
            Me.Label3, Me.dtp_desde, Me.Label4, Me.dtp_hasta, Me.btn_consultar, Me.btn_eliminar, Me.btn_salir})
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(824, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pistas de Auditoría"
        '
        'Label1 / txt_accion
        '
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.Text = "Acción:"
        Me.txt_accion.Location = New System.Drawing.Point(88, 24)
        Me.txt_accion.Name = "txt_accion"
        Me.txt_accion.Size = New System.Drawing.Size(200, 21)
        Me.txt_accion.TabIndex = 0
        '
        'Label2 / txt_descripcion
        '
        Me.Label2.Location = New System.Drawing.Point(16, 60)
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.Text = "Detalle:"
        Me.txt_descripcion.Location = New System.Drawing.Point(88, 56)
        Me.txt_descripcion.Name = "txt_descripcion"
        Me.txt_descripcion.Size = New System.Drawing.Size(200, 21)
        Me.txt_descripcion.TabIndex = 1
        '
        'Label3 / dtp_desde
        '
        Me.Label3.Location = New System.Drawing.Point(304, 28)
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.Text = "Desde:"
        Me.dtp_desde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_desde.Location = New System.Drawing.Point(368, 24)
        Me.dtp_desde.Name = "dtp_desde"
        Me.dtp_desde.Size = New System.Drawing.Size(112, 21)
        Me.dtp_desde.TabIndex = 2
        '
        'Label4 / dtp_hasta
        '
        Me.Label4.Location = New System.Drawing.Point(304, 60)
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.Text = "Hasta:"
        Me.dtp_hasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_hasta.Location = New System.Drawing.Point(368, 56)
        Me.dtp_hasta.Name = "dtp_hasta"
        Me.dtp_hasta.Size = New System.Drawing.Size(112, 21)
        Me.dtp_hasta.TabIndex = 3
        '
        'btn_consultar, btn_eliminar, btn_salir
        '
        Me.btn_consultar.Location = New System.Drawing.Point(504, 36)
        Me.btn_consultar.Name = "btn_consultar"
        Me.btn_consultar.Size = New System.Drawing.Size(96, 28)
        Me.btn_consultar.TabIndex = 4
        Me.btn_consultar.Text = "Consultar"
        Me.btn_eliminar.Location = New System.Drawing.Point(608, 36)
        Me.btn_eliminar.Name = "btn_eliminar"
        Me.btn_eliminar.Size = New System.Drawing.Size(96, 28)
        Me.btn_eliminar.TabIndex = 5
        Me.btn_eliminar.Text = "Eliminar"
        Me.btn_salir.Location = New System.Drawing.Point(712, 36)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 28)
        Me.btn_salir.TabIndex = 6
        Me.btn_salir.Text = "Salir"
        '
        'Dtg_Pistas
        '
        Me.Dtg_Pistas.CaptionVisible = False
        Me.Dtg_Pistas.DataMember = ""
        Me.Dtg_Pistas.Location = New System.Drawing.Point(16, 112)
        Me.Dtg_Pistas.Name = "Dtg_Pistas"
        Me.Dtg_Pistas.ReadOnly = True
        Me.Dtg_Pistas.Size = New System.Drawing.Size(824, 336)
        Me.Dtg_Pistas.TabIndex = 1
        '
        'Cat_Auditoria
        '
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.ClientSize = New System.Drawing.Size(856, 464)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Dtg_Pistas)
        Me.Name = "Cat_Auditoria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auditoría y Control"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Dtg_Pistas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
