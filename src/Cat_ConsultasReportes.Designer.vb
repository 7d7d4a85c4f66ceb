<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ConsultasReportes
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

    Friend WithEvents rbt_Ciudadano As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Institucion As System.Windows.Forms.RadioButton
    Friend WithEvents lst_Propietarios As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Codigo As System.Windows.Forms.TextBox
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Public WithEvents btn_salir As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.rbt_Ciudadano = New System.Windows.Forms.RadioButton
        Me.rbt_Institucion = New System.Windows.Forms.RadioButton
        Me.lst_Propietarios = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Codigo = New System.Windows.Forms.TextBox
        Me.dtg_Predios = New System.Windows.Forms.DataGrid
        Me.btn_salir = New System.Windows.Forms.Button
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbt_Ciudadano
        '
        Me.rbt_Ciudadano.Location = New System.Drawing.Point(16, 12)
        Me.rbt_Ciudadano.Name = "rbt_Ciudadano"
        Me.rbt_Ciudadano.Size = New System.Drawing.Size(120, 20)
        Me.rbt_Ciudadano.TabIndex = 0
        Me.rbt_Ciudadano.Text = "Ciudadanos"
        '
        'rbt_Institucion
        '
        Me.rbt_Institucion.Location = New System.Drawing.Point(144, 12)
        Me.rbt_Institucion.Name = "rbt_Institucion"
        Me.rbt_Institucion.Size = New System.Drawing.Size(120, 20)
        Me.rbt_Institucion.TabIndex = 1
        Me.rbt_Institucion.Text = "Instituciones"
        '
        'lst_Propietarios
        '
        Me.lst_Propietarios.Location = New System.Drawing.Point(16, 40)
        Me.lst_Propietarios.Name = "lst_Propietarios"
        Me.lst_Propietarios.Size = New System.Drawing.Size(248, 316)
        Me.lst_Propietarios.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(280, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.Text = "Cédula / RUC :"
        '
        'txt_Codigo
        '
        Me.txt_Codigo.Location = New System.Drawing.Point(368, 12)
        Me.txt_Codigo.Name = "txt_Codigo"
        Me.txt_Codigo.ReadOnly = True
        Me.txt_Codigo.Size = New System.Drawing.Size(120, 20)
        Me.txt_Codigo.TabIndex = 3
        '
        'dtg_Predios
        '
        Me.dtg_Predios.CaptionText = "Predios del propietario"
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(280, 40)
        Me.dtg_Predios.Name = "dtg_Predios"
        Me.dtg_Predios.ReadOnly = True
        Me.dtg_Predios.Size = New System.Drawing.Size(440, 316)
        Me.dtg_Predios.TabIndex = 4
        '
        'btn_salir
        '
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Location = New System.Drawing.Point(616, 368)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(104, 32)
        Me.btn_salir.TabIndex = 5
        Me.btn_salir.Text = "&Cerrar"
        '
        'Cat_ConsultasReportes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(736, 412)
        Me.Controls.Add(Me.rbt_Ciudadano)
        Me.Controls.Add(Me.rbt_Institucion)
        Me.Controls.Add(Me.lst_Propietarios)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_Codigo)
        Me.Controls.Add(Me.dtg_Predios)
        Me.Controls.Add(Me.btn_salir)
        Me.Name = "Cat_ConsultasReportes"
        Me.Text = "Consultas"
        CType(Me.dtg_Predios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
