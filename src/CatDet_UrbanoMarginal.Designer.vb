<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_UrbanoMarginal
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
    Friend WithEvents Uc_DivPo As SisCatastro.Uc_DivPolitica
    Public WithEvents btn_buscar As System.Windows.Forms.Button
    Friend WithEvents dtg_Predios As System.Windows.Forms.DataGrid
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
        Me.grp_busqueda = New System.Windows.Forms.GroupBox()
        Me.Uc_DivPo = New SisCatastro.Uc_DivPolitica()
        Me.btn_buscar = New System.Windows.Forms.Button()
        Me.dtg_Predios = New System.Windows.Forms.DataGrid()
        Me.btn_grabar = New System.Windows.Forms.Button()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.grp_busqueda.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_busqueda
        '
        Me.grp_busqueda.Location = New System.Drawing.Point(8, 8)
        Me.grp_busqueda.Size = New System.Drawing.Size(664, 104)
        Me.grp_busqueda.Text = "PREDIOS URBANOS"
        Me.grp_busqueda.Name = "grp_busqueda"
        '
        'Uc_DivPo
        '
        Me.Uc_DivPo.Location = New System.Drawing.Point(8, 16)
        Me.Uc_DivPo.Size = New System.Drawing.Size(330, 80)
        Me.Uc_DivPo.Name = "Uc_DivPo"
        Me.grp_busqueda.Controls.Add(Me.Uc_DivPo)
        '
        'btn_buscar
        '
        Me.btn_buscar.Location = New System.Drawing.Point(580, 40)
        Me.btn_buscar.Size = New System.Drawing.Size(76, 32)
        Me.btn_buscar.Text = "Buscar"
        Me.btn_buscar.Name = "btn_buscar"
        Me.grp_busqueda.Controls.Add(Me.btn_buscar)
        '
        'dtg_Predios
        '
        Me.dtg_Predios.DataMember = ""
        Me.dtg_Predios.Location = New System.Drawing.Point(8, 120)
        Me.dtg_Predios.Size = New System.Drawing.Size(664, 380)
        Me.dtg_Predios.Name = "dtg_Predios"
        '
        'btn_grabar
        '
        Me.btn_grabar.Location = New System.Drawing.Point(220, 508)
        Me.btn_grabar.Size = New System.Drawing.Size(96, 32)
        Me.btn_grabar.Text = "Grabar"
        Me.btn_grabar.Name = "btn_grabar"
        '
        'btn_salir
        '
        Me.btn_salir.Location = New System.Drawing.Point(324, 508)
        Me.btn_salir.Size = New System.Drawing.Size(96, 32)
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.Name = "btn_salir"
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 536)
        Me.stb_Cantidad.Size = New System.Drawing.Size(680, 24)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        '
        'CatDet_UrbanoMarginal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(680, 560)
        Me.Controls.Add(Me.grp_busqueda)
        Me.Controls.Add(Me.dtg_Predios)
        Me.Controls.Add(Me.btn_grabar)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Name = "CatDet_UrbanoMarginal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección de Predios Urbano Marginales - SIC"
        Me.grp_busqueda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
