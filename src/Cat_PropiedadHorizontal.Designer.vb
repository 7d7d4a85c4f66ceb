<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_PropiedadHorizontal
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
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_TipoPH As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Padre As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_Alicuotas As System.Windows.Forms.ComboBox
    Friend WithEvents dtg_Unidades As System.Windows.Forms.DataGrid
    Public WithEvents btn_calcular As System.Windows.Forms.Button
    Public WithEvents btn_grabar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Titulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_TipoPH = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_Padre = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_Alicuotas = New System.Windows.Forms.ComboBox()
        Me.dtg_Unidades = New System.Windows.Forms.DataGrid()
        Me.btn_calcular = New System.Windows.Forms.Button()
        Me.btn_grabar = New System.Windows.Forms.Button()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.SuspendLayout()
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(8, 4)
        Me.lbl_Titulo.Size = New System.Drawing.Size(744, 24)
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Titulo.Name = "lbl_Titulo"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "Tipo:"
        Me.Label1.Name = "Label1"
        '
        'cmb_TipoPH
        '
        Me.cmb_TipoPH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPH.Items.AddRange(New Object() {"PROPIEDAD HORIZONTAL", "COPROPIEDAD", "PORCENTAJE DE EDIFICACIÓN"})
        Me.cmb_TipoPH.Location = New System.Drawing.Point(70, 38)
        Me.cmb_TipoPH.Size = New System.Drawing.Size(200, 21)
        Me.cmb_TipoPH.Name = "cmb_TipoPH"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(280, 40)
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.Text = "Matriz:"
        Me.Label2.Name = "Label2"
        '
        'cmb_Padre
        '
        Me.cmb_Padre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Padre.Location = New System.Drawing.Point(332, 38)
        Me.cmb_Padre.Size = New System.Drawing.Size(420, 21)
        Me.cmb_Padre.Name = "cmb_Padre"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 70)
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.Text = "Alícuotas:"
        Me.Label3.Name = "Label3"
        '
        'cmb_Alicuotas
        '
        Me.cmb_Alicuotas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Alicuotas.Items.AddRange(New Object() {"PROPIEDAD HORIZONTAL / DIVISIÓN", "PRIVADA", "GENERAL"})
        Me.cmb_Alicuotas.Location = New System.Drawing.Point(70, 68)
        Me.cmb_Alicuotas.Size = New System.Drawing.Size(200, 21)
        Me.cmb_Alicuotas.Name = "cmb_Alicuotas"
        '
        'dtg_Unidades
        '
        Me.dtg_Unidades.DataMember = ""
        Me.dtg_Unidades.Location = New System.Drawing.Point(8, 100)
        Me.dtg_Unidades.Size = New System.Drawing.Size(744, 340)
        Me.dtg_Unidades.Name = "dtg_Unidades"
        '
        'btn_calcular
        '
        Me.btn_calcular.Location = New System.Drawing.Point(200, 448)
        Me.btn_calcular.Size = New System.Drawing.Size(96, 32)
        Me.btn_calcular.Text = "Calcular"
        Me.btn_calcular.Name = "btn_calcular"
        '
        'btn_grabar
        '
        Me.btn_grabar.Location = New System.Drawing.Point(304, 448)
        Me.btn_grabar.Size = New System.Drawing.Size(96, 32)
        Me.btn_grabar.Text = "Grabar"
        Me.btn_grabar.Name = "btn_grabar"
        '
        'btn_salir
        '
        Me.btn_salir.Location = New System.Drawing.Point(408, 448)
        Me.btn_salir.Size = New System.Drawing.Size(96, 32)
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.Name = "btn_salir"
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 496)
        Me.stb_Cantidad.Size = New System.Drawing.Size(760, 24)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        '
        'Cat_PropiedadHorizontal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.Controls.Add(Me.lbl_Titulo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_TipoPH)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_Padre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_Alicuotas)
        Me.Controls.Add(Me.dtg_Unidades)
        Me.Controls.Add(Me.btn_calcular)
        Me.Controls.Add(Me.btn_grabar)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Name = "Cat_PropiedadHorizontal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Propiedad Horizontal - SIC"
        Me.ResumeLayout(False)

    End Sub

End Class
