<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_BuscaClaves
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_clave As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ci As System.Windows.Forms.TextBox
    Public WithEvents btn_buscar As System.Windows.Forms.Button
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Public WithEvents btn_aceptar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_clave = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_ci = New System.Windows.Forms.TextBox()
        Me.btn_buscar = New System.Windows.Forms.Button()
        Me.dtg_Predios = New System.Windows.Forms.DataGrid()
        Me.btn_aceptar = New System.Windows.Forms.Button()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Clave (sin cantón):"
        Me.Label1.Name = "Label1"
        '
        'txt_clave
        '
        Me.txt_clave.Location = New System.Drawing.Point(120, 10)
        Me.txt_clave.Size = New System.Drawing.Size(130, 20)
        Me.txt_clave.Name = "txt_clave"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(260, 12)
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.Text = "Propietario:"
        Me.Label2.Name = "Label2"
        '
        'txt_nombre
        '
        Me.txt_nombre.Location = New System.Drawing.Point(332, 10)
        Me.txt_nombre.Size = New System.Drawing.Size(180, 20)
        Me.txt_nombre.Name = "txt_nombre"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "RUC/CI:"
        Me.Label3.Name = "Label3"
        '
        'txt_ci
        '
        Me.txt_ci.Location = New System.Drawing.Point(120, 38)
        Me.txt_ci.Size = New System.Drawing.Size(130, 20)
        Me.txt_ci.Name = "txt_ci"
        '
        'btn_buscar
        '
        Me.btn_buscar.Location = New System.Drawing.Point(532, 20)
        Me.btn_buscar.Size = New System.Drawing.Size(96, 32)
        Me.btn_buscar.Text = "Buscar"
        Me.btn_buscar.Name = "btn_buscar"
        '
        'dtg_Predios
        '
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(8, 70)
        Me.dtg_Predios.ReadOnly = True
        Me.dtg_Predios.Size = New System.Drawing.Size(624, 290)
        Me.dtg_Predios.Name = "dtg_Predios"
        '
        'btn_aceptar
        '
        Me.btn_aceptar.Location = New System.Drawing.Point(220, 368)
        Me.btn_aceptar.Size = New System.Drawing.Size(96, 32)
        Me.btn_aceptar.Text = "Aceptar"
        Me.btn_aceptar.Name = "btn_aceptar"
        '
        'btn_salir
        '
        Me.btn_salir.Location = New System.Drawing.Point(324, 368)
        Me.btn_salir.Size = New System.Drawing.Size(96, 32)
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.Name = "btn_salir"
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 416)
        Me.stb_Cantidad.Size = New System.Drawing.Size(640, 24)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        '
        'Cat_BuscaClaves
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_clave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nombre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_ci)
        Me.Controls.Add(Me.btn_buscar)
        Me.Controls.Add(Me.dtg_Predios)
        Me.Controls.Add(Me.btn_aceptar)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Name = "Cat_BuscaClaves"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Búsqueda de Claves - SIC"
        Me.ResumeLayout(False)

    End Sub

End Class
