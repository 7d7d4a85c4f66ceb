<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_CierreEmision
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
    Friend WithEvents lbl_TipoPredio As System.Windows.Forms.Label
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Public WithEvents btn_emitir As System.Windows.Forms.Button
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents pgb_Valorando As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_DivPo As SisCatastro.Uc_DivPolitica
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_anioEmsion As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_anio As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatDet_CierreEmision))
        Me.lbl_TipoPredio = New System.Windows.Forms.Label()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.btn_emitir = New System.Windows.Forms.Button()
        Me.lbl_Titulo = New System.Windows.Forms.Label()
        Me.pgb_Valorando = New System.Windows.Forms.ProgressBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl_anio = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbt_Todas = New System.Windows.Forms.RadioButton()
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton()
        Me.Uc_DivPo = New SisCatastro.Uc_DivPolitica()
        Me.cmb_anioEmsion = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_TipoPredio
        '
        Me.lbl_TipoPredio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TipoPredio.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.lbl_TipoPredio.Location = New System.Drawing.Point(128, 24)
        Me.lbl_TipoPredio.Name = "lbl_TipoPredio"
        Me.lbl_TipoPredio.Size = New System.Drawing.Size(208, 24)
        Me.lbl_TipoPredio.TabIndex = 55
        Me.lbl_TipoPredio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 469)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(456, 24)
        Me.stb_Cantidad.TabIndex = 52
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Icon = CType(resources.GetObject("StatusBarPanel1.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel1.Width = 440
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Controls.Add(Me.btn_emitir)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 59)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(247, 13)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.btn_salir.TabIndex = 4
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_emitir
        '
        Me.btn_emitir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_emitir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_emitir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_emitir.Image = CType(resources.GetObject("btn_emitir.Image"), System.Drawing.Image)
        Me.btn_emitir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_emitir.Location = New System.Drawing.Point(119, 13)
        Me.btn_emitir.Name = "btn_emitir"
        Me.btn_emitir.Size = New System.Drawing.Size(88, 40)
        Me.btn_emitir.TabIndex = 3
        Me.btn_emitir.Text = "Cerrar Emisión"
        Me.btn_emitir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(96, 4)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(272, 24)
        Me.lbl_Titulo.TabIndex = 51
        Me.lbl_Titulo.Text = "CIERRE EMISIÓN - PREDIOS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgb_Valorando
        '
        Me.pgb_Valorando.Location = New System.Drawing.Point(8, 392)
        Me.pgb_Valorando.Name = "pgb_Valorando"
        Me.pgb_Valorando.Size = New System.Drawing.Size(440, 16)
        Me.pgb_Valorando.TabIndex = 50
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_anio)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 208)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        '
        'lbl_anio
        '
        Me.lbl_anio.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_anio.Location = New System.Drawing.Point(171, 30)
        Me.lbl_anio.Name = "lbl_anio"
        Me.lbl_anio.Size = New System.Drawing.Size(56, 16)
        Me.lbl_anio.TabIndex = 1
        Me.lbl_anio.Text = "2006"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Este proceso impedirá que se vuelva a ejecutar la emisión general de registros pa" & _
        "ra el año:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Para volver a ejecutar la emisión de algún predio deberá realizar la respectiva b" & _
        "aja del Título y emitir individualmente"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(424, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Con este proceso podrá relizar la recaudación de los Impuestos Prediales."
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(424, 32)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "El cierre de emisión se lo puede realizar por parroquias o por todo el cantón"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(8, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(424, 32)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Este Proceso imprimirá un reporte del total de los valores emitidos, por favor pr" & _
        "epare su impresora"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.rbt_Todas)
        Me.GroupBox3.Controls.Add(Me.rbt_Parroq)
        Me.GroupBox3.Controls.Add(Me.Uc_DivPo)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 104)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "CODIGO LOCAL"
        '
        'rbt_Todas
        '
        Me.rbt_Todas.Checked = True
        Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Todas.Location = New System.Drawing.Point(46, 10)
        Me.rbt_Todas.Name = "rbt_Todas"
        Me.rbt_Todas.Size = New System.Drawing.Size(160, 24)
        Me.rbt_Todas.TabIndex = 4
        Me.rbt_Todas.TabStop = True
        Me.rbt_Todas.Text = "Todas las Parroquias"
        '
        'rbt_Parroq
        '
        Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Parroq.Location = New System.Drawing.Point(272, 10)
        Me.rbt_Parroq.Name = "rbt_Parroq"
        Me.rbt_Parroq.Size = New System.Drawing.Size(144, 24)
        Me.rbt_Parroq.TabIndex = 3
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'Uc_DivPo
        '
        Me.Uc_DivPo.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPo.BackgroundImage = CType(resources.GetObject("Uc_DivPo.BackgroundImage"), System.Drawing.Image)
        Me.Uc_DivPo.Location = New System.Drawing.Point(54, 21)
        Me.Uc_DivPo.Name = "Uc_DivPo"
        Me.Uc_DivPo.Size = New System.Drawing.Size(330, 80)
        Me.Uc_DivPo.TabIndex = 0
        '
        'cmb_anioEmsion
        '
        Me.cmb_anioEmsion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_anioEmsion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_anioEmsion.ForeColor = System.Drawing.Color.Navy
        Me.cmb_anioEmsion.Location = New System.Drawing.Point(200, 53)
        Me.cmb_anioEmsion.Name = "cmb_anioEmsion"
        Me.cmb_anioEmsion.Size = New System.Drawing.Size(72, 24)
        Me.cmb_anioEmsion.TabIndex = 58
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 24)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Año de cierre de emisión:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CatDet_CierreEmision
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(456, 493)
        Me.Controls.Add(Me.cmb_anioEmsion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lbl_TipoPredio)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_Titulo)
        Me.Controls.Add(Me.pgb_Valorando)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatDet_CierreEmision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cierre Emisión - SIC"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
