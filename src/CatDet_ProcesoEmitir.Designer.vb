<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_ProcesoEmitir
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
    Friend WithEvents lbl_TipoPredio As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb_anio As System.Windows.Forms.ComboBox
    Friend WithEvents pgb_Valorando As System.Windows.Forms.ProgressBar
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btn_emitir As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
    Friend WithEvents Uc_DivPo As SisCatastro.Uc_DivPolitica
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Titulo = New System.Windows.Forms.Label()
        Me.lbl_TipoPredio = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_anio = New System.Windows.Forms.ComboBox()
        Me.pgb_Valorando = New System.Windows.Forms.ProgressBar()
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_emitir = New System.Windows.Forms.Button()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbt_Todas = New System.Windows.Forms.RadioButton()
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton()
        Me.Uc_DivPo = New SisCatastro.Uc_DivPolitica()
        Me.GroupBox3.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(8, 4)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(440, 24)
        Me.lbl_Titulo.TabIndex = 0
        Me.lbl_Titulo.Text = "EMISIÓN DE TÍTULOS - PREDIOS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_TipoPredio
        '
        Me.lbl_TipoPredio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TipoPredio.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.lbl_TipoPredio.Location = New System.Drawing.Point(128, 28)
        Me.lbl_TipoPredio.Name = "lbl_TipoPredio"
        Me.lbl_TipoPredio.Size = New System.Drawing.Size(208, 24)
        Me.lbl_TipoPredio.TabIndex = 1
        Me.lbl_TipoPredio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 24)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Año de emisión:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_anio
        '
        Me.cmb_anio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_anio.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_anio.ForeColor = System.Drawing.Color.Navy
        Me.cmb_anio.Location = New System.Drawing.Point(216, 60)
        Me.cmb_anio.Name = "cmb_anio"
        Me.cmb_anio.Size = New System.Drawing.Size(72, 24)
        Me.cmb_anio.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.rbt_Todas)
        Me.GroupBox3.Controls.Add(Me.rbt_Parroq)
        Me.GroupBox3.Controls.Add(Me.Uc_DivPo)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 92)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 104)
        Me.GroupBox3.TabIndex = 4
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
        Me.rbt_Todas.TabIndex = 0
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
        Me.rbt_Parroq.TabIndex = 1
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'Uc_DivPo
        '
        Me.Uc_DivPo.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPo.Location = New System.Drawing.Point(54, 21)
        Me.Uc_DivPo.Name = "Uc_DivPo"
        Me.Uc_DivPo.Size = New System.Drawing.Size(330, 80)
        Me.Uc_DivPo.TabIndex = 2
        '
        'pgb_Valorando
        '
        Me.pgb_Valorando.Location = New System.Drawing.Point(8, 204)
        Me.pgb_Valorando.Name = "pgb_Valorando"
        Me.pgb_Valorando.Size = New System.Drawing.Size(440, 16)
        Me.pgb_Valorando.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_emitir)
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 59)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'btn_emitir
        '
        Me.btn_emitir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_emitir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_emitir.Location = New System.Drawing.Point(119, 13)
        Me.btn_emitir.Name = "btn_emitir"
        Me.btn_emitir.Size = New System.Drawing.Size(88, 40)
        Me.btn_emitir.TabIndex = 0
        Me.btn_emitir.Text = "Emitir Títulos"
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Location = New System.Drawing.Point(247, 13)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.btn_salir.TabIndex = 1
        Me.btn_salir.Text = "Cerrar"
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 284)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(456, 24)
        Me.stb_Cantidad.TabIndex = 7
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Width = 440
        '
        'CatDet_ProcesoEmitir
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(456, 308)
        Me.Controls.Add(Me.lbl_Titulo)
        Me.Controls.Add(Me.lbl_TipoPredio)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb_anio)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.pgb_Valorando)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Name = "CatDet_ProcesoEmitir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emitir Títulos - SIC"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
