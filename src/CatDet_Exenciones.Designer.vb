<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_Exenciones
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
    Friend WithEvents grp_busqueda As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Grupo As System.Windows.Forms.ComboBox
    Friend WithEvents chk_SNE As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_clave As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_ci As System.Windows.Forms.TextBox
    Public WithEvents btn_buscar As System.Windows.Forms.Button
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_clave As System.Windows.Forms.Label
    Friend WithEvents dtg_Codigos As System.Windows.Forms.DataGrid
    Friend WithEvents dtg_Prestamos As System.Windows.Forms.DataGrid
    Public WithEvents btn_grabar As System.Windows.Forms.Button
    Public WithEvents btn_eliminarPrestamos As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp_busqueda = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_Grupo = New System.Windows.Forms.ComboBox()
        Me.chk_SNE = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_clave = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_ci = New System.Windows.Forms.TextBox()
        Me.btn_buscar = New System.Windows.Forms.Button()
        Me.dtg_Predios = New System.Windows.Forms.DataGrid()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_clave = New System.Windows.Forms.Label()
        Me.dtg_Codigos = New System.Windows.Forms.DataGrid()
        Me.dtg_Prestamos = New System.Windows.Forms.DataGrid()
        Me.btn_grabar = New System.Windows.Forms.Button()
        Me.btn_eliminarPrestamos = New System.Windows.Forms.Button()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.grp_busqueda.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_busqueda
        '
        Me.grp_busqueda.Location = New System.Drawing.Point(8, 8)
        Me.grp_busqueda.Size = New System.Drawing.Size(864, 84)
        Me.grp_busqueda.Text = "BÚSQUEDA DE PREDIOS"
        Me.grp_busqueda.Name = "grp_busqueda"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Tipo de predio:"
        Me.Label1.Name = "Label1"
        Me.grp_busqueda.Controls.Add(Me.Label1)
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(100, 18)
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(110, 21)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.grp_busqueda.Controls.Add(Me.cmb_TipoPredio)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 20)
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.Text = "Grupo:"
        Me.Label2.Name = "Label2"
        Me.grp_busqueda.Controls.Add(Me.Label2)
        '
        'cmb_Grupo
        '
        Me.cmb_Grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Grupo.Items.AddRange(New Object() {"EXENCIONES Y RECARGOS", "AFECTACIONES"})
        Me.cmb_Grupo.Location = New System.Drawing.Point(272, 18)
        Me.cmb_Grupo.Size = New System.Drawing.Size(180, 21)
        Me.cmb_Grupo.Name = "cmb_Grupo"
        Me.grp_busqueda.Controls.Add(Me.cmb_Grupo)
        '
        'chk_SNE
        '
        Me.chk_SNE.Location = New System.Drawing.Point(464, 18)
        Me.chk_SNE.Size = New System.Drawing.Size(280, 22)
        Me.chk_SNE.Text = "Solares no edificados con servicios"
        Me.chk_SNE.Name = "chk_SNE"
        Me.grp_busqueda.Controls.Add(Me.chk_SNE)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Clave catastral:"
        Me.Label3.Name = "Label3"
        Me.grp_busqueda.Controls.Add(Me.Label3)
        '
        'txt_clave
        '
        Me.txt_clave.Location = New System.Drawing.Point(100, 48)
        Me.txt_clave.Size = New System.Drawing.Size(140, 20)
        Me.txt_clave.Name = "txt_clave"
        Me.grp_busqueda.Controls.Add(Me.txt_clave)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(250, 50)
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.Text = "Propietario:"
        Me.Label4.Name = "Label4"
        Me.grp_busqueda.Controls.Add(Me.Label4)
        '
        'txt_nombre
        '
        Me.txt_nombre.Location = New System.Drawing.Point(322, 48)
        Me.txt_nombre.Size = New System.Drawing.Size(200, 20)
        Me.txt_nombre.Name = "txt_nombre"
        Me.grp_busqueda.Controls.Add(Me.txt_nombre)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(530, 50)
        Me.Label5.Size = New System.Drawing.Size(50, 20)
        Me.Label5.Text = "RUC/CI:"
        Me.Label5.Name = "Label5"
        Me.grp_busqueda.Controls.Add(Me.Label5)
        '
        'txt_ci
        '
        Me.txt_ci.Location = New System.Drawing.Point(582, 48)
        Me.txt_ci.Size = New System.Drawing.Size(120, 20)
        Me.txt_ci.Name = "txt_ci"
        Me.grp_busqueda.Controls.Add(Me.txt_ci)
        '
        'btn_buscar
        '
        Me.btn_buscar.Location = New System.Drawing.Point(740, 40)
        Me.btn_buscar.Size = New System.Drawing.Size(96, 32)
        Me.btn_buscar.Text = "Buscar"
        Me.btn_buscar.Name = "btn_buscar"
        Me.grp_busqueda.Controls.Add(Me.btn_buscar)
        '
        'dtg_Predios
        '
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(8, 100)
        Me.dtg_Predios.ReadOnly = True
        Me.dtg_Predios.Size = New System.Drawing.Size(864, 200)
        Me.dtg_Predios.Name = "dtg_Predios"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 308)
        Me.Label6.Size = New System.Drawing.Size(50, 20)
        Me.Label6.Text = "Predio:"
        Me.Label6.Name = "Label6"
        '
        'lbl_clave
        '
        Me.lbl_clave.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_clave.ForeColor = System.Drawing.Color.Navy
        Me.lbl_clave.Location = New System.Drawing.Point(60, 308)
        Me.lbl_clave.Size = New System.Drawing.Size(200, 20)
        Me.lbl_clave.Name = "lbl_clave"
        '
        'dtg_Codigos
        '
        Me.dtg_Codigos.DataMember = ""
        Me.dtg_Codigos.Location = New System.Drawing.Point(8, 332)
        Me.dtg_Codigos.Size = New System.Drawing.Size(430, 200)
        Me.dtg_Codigos.Name = "dtg_Codigos"
        '
        'dtg_Prestamos
        '
        Me.dtg_Prestamos.CaptionText = "Préstamos hipotecarios"
        Me.dtg_Prestamos.DataMember = ""
        Me.dtg_Prestamos.Location = New System.Drawing.Point(446, 332)
        Me.dtg_Prestamos.Size = New System.Drawing.Size(426, 200)
        Me.dtg_Prestamos.Name = "dtg_Prestamos"
        '
        'btn_grabar
        '
        Me.btn_grabar.Location = New System.Drawing.Point(240, 538)
        Me.btn_grabar.Size = New System.Drawing.Size(96, 32)
        Me.btn_grabar.Text = "Grabar"
        Me.btn_grabar.Name = "btn_grabar"
        '
        'btn_eliminarPrestamos
        '
        Me.btn_eliminarPrestamos.Location = New System.Drawing.Point(344, 538)
        Me.btn_eliminarPrestamos.Size = New System.Drawing.Size(130, 32)
        Me.btn_eliminarPrestamos.Text = "Eliminar préstamos"
        Me.btn_eliminarPrestamos.Name = "btn_eliminarPrestamos"
        '
        'btn_salir
        '
        Me.btn_salir.Location = New System.Drawing.Point(482, 538)
        Me.btn_salir.Size = New System.Drawing.Size(96, 32)
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.Name = "btn_salir"
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 576)
        Me.stb_Cantidad.Size = New System.Drawing.Size(880, 24)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        '
        'CatDet_Exenciones
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(880, 600)
        Me.Controls.Add(Me.grp_busqueda)
        Me.Controls.Add(Me.dtg_Predios)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_clave)
        Me.Controls.Add(Me.dtg_Codigos)
        Me.Controls.Add(Me.dtg_Prestamos)
        Me.Controls.Add(Me.btn_grabar)
        Me.Controls.Add(Me.btn_eliminarPrestamos)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Name = "CatDet_Exenciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exenciones, Afectaciones y Recargos - SIC"
        Me.grp_busqueda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
