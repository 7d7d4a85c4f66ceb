<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ValoracionBloque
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
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Public WithEvents btn_valorarBloque As System.Windows.Forms.Button
    Friend WithEvents pgb_Valorando As System.Windows.Forms.ProgressBar
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
    Friend WithEvents Uc_DivPo As SisCatastro.Uc_DivPolitica
    Friend WithEvents Panel As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lbl_TipoPredio As System.Windows.Forms.Label
    Friend WithEvents stb_parroquia As System.Windows.Forms.StatusBar
    Friend WithEvents panel1 As System.Windows.Forms.StatusBarPanel
    Public WithEvents btn_buscar As System.Windows.Forms.Button
    Friend WithEvents txt_clave As System.Windows.Forms.TextBox
    Friend WithEvents rbt_clave As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_DP As System.Windows.Forms.Label
    Friend WithEvents cmb_anioValoracion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_ValoracionBloque))
        Me.pgb_Valorando = New System.Windows.Forms.ProgressBar
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_valorarBloque = New System.Windows.Forms.Button
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar
        Me.Panel = New System.Windows.Forms.StatusBarPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_DP = New System.Windows.Forms.Label
        Me.txt_clave = New System.Windows.Forms.TextBox
        Me.btn_buscar = New System.Windows.Forms.Button
        Me.rbt_Todas = New System.Windows.Forms.RadioButton
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton
        Me.Uc_DivPo = New SisCatastro.Uc_DivPolitica
        Me.rbt_clave = New System.Windows.Forms.RadioButton
        Me.lbl_TipoPredio = New System.Windows.Forms.Label
        Me.stb_parroquia = New System.Windows.Forms.StatusBar
        Me.panel1 = New System.Windows.Forms.StatusBarPanel
        Me.cmb_anioValoracion = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pgb_Valorando
        '
        Me.pgb_Valorando.Location = New System.Drawing.Point(16, 233)
        Me.pgb_Valorando.Name = "pgb_Valorando"
        Me.pgb_Valorando.Size = New System.Drawing.Size(504, 23)
        Me.pgb_Valorando.TabIndex = 41
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(304, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.btn_salir.TabIndex = 36
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_valorarBloque
        '
        Me.btn_valorarBloque.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_valorarBloque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_valorarBloque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_valorarBloque.Image = CType(resources.GetObject("btn_valorarBloque.Image"), System.Drawing.Image)
        Me.btn_valorarBloque.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_valorarBloque.Location = New System.Drawing.Point(144, 16)
        Me.btn_valorarBloque.Name = "btn_valorarBloque"
        Me.btn_valorarBloque.Size = New System.Drawing.Size(80, 40)
        Me.btn_valorarBloque.TabIndex = 35
        Me.btn_valorarBloque.Text = "Valorar"
        Me.btn_valorarBloque.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(80, 0)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(360, 24)
        Me.lbl_Titulo.TabIndex = 37
        Me.lbl_Titulo.Text = "VALORACIÓN GENERAL DE PREDIOS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 344)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Panel})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(530, 24)
        Me.stb_Cantidad.SizingGrip = False
        Me.stb_Cantidad.TabIndex = 38
        '
        'Panel
        '
        Me.Panel.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.Panel.Icon = CType(resources.GetObject("Panel.Icon"), System.Drawing.Icon)
        Me.Panel.Width = 530
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Controls.Add(Me.btn_valorarBloque)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 64)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_DP)
        Me.GroupBox2.Controls.Add(Me.txt_clave)
        Me.GroupBox2.Controls.Add(Me.btn_buscar)
        Me.GroupBox2.Controls.Add(Me.rbt_Todas)
        Me.GroupBox2.Controls.Add(Me.rbt_Parroq)
        Me.GroupBox2.Controls.Add(Me.Uc_DivPo)
        Me.GroupBox2.Controls.Add(Me.rbt_clave)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 145)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DIVISIÓN POLÍTICA"
        '
        'lbl_DP
        '
        Me.lbl_DP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DP.Location = New System.Drawing.Point(184, 33)
        Me.lbl_DP.Name = "lbl_DP"
        Me.lbl_DP.Size = New System.Drawing.Size(36, 16)
        Me.lbl_DP.TabIndex = 61
        Me.lbl_DP.Visible = False
        '
        'txt_clave
        '
        Me.txt_clave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_clave.Location = New System.Drawing.Point(224, 32)
        Me.txt_clave.MaxLength = 14
        Me.txt_clave.Name = "txt_clave"
        Me.txt_clave.Size = New System.Drawing.Size(112, 21)
        Me.txt_clave.TabIndex = 60
        Me.txt_clave.Text = ""
        Me.txt_clave.Visible = False
        '
        'btn_buscar
        '
        Me.btn_buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_buscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_buscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_buscar.Image = CType(resources.GetObject("btn_buscar.Image"), System.Drawing.Image)
        Me.btn_buscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_buscar.Location = New System.Drawing.Point(360, 32)
        Me.btn_buscar.Name = "btn_buscar"
        Me.btn_buscar.Size = New System.Drawing.Size(56, 24)
        Me.btn_buscar.TabIndex = 59
        Me.btn_buscar.Text = "Buscar"
        Me.btn_buscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_buscar.Visible = False
        '
        'rbt_Todas
        '
        Me.rbt_Todas.Checked = True
        Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Todas.Location = New System.Drawing.Point(16, 112)
        Me.rbt_Todas.Name = "rbt_Todas"
        Me.rbt_Todas.Size = New System.Drawing.Size(160, 24)
        Me.rbt_Todas.TabIndex = 2
        Me.rbt_Todas.TabStop = True
        Me.rbt_Todas.Text = "Todas las Parroquias"
        '
        'rbt_Parroq
        '
        Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Parroq.Location = New System.Drawing.Point(16, 72)
        Me.rbt_Parroq.Name = "rbt_Parroq"
        Me.rbt_Parroq.Size = New System.Drawing.Size(120, 24)
        Me.rbt_Parroq.TabIndex = 1
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'Uc_DivPo
        '
        Me.Uc_DivPo.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPo.BackgroundImage = CType(resources.GetObject("Uc_DivPo.BackgroundImage"), System.Drawing.Image)
        Me.Uc_DivPo.Location = New System.Drawing.Point(160, 24)
        Me.Uc_DivPo.Name = "Uc_DivPo"
        Me.Uc_DivPo.Size = New System.Drawing.Size(336, 80)
        Me.Uc_DivPo.TabIndex = 0
        '
        'rbt_clave
        '
        Me.rbt_clave.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_clave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_clave.Location = New System.Drawing.Point(16, 32)
        Me.rbt_clave.Name = "rbt_clave"
        Me.rbt_clave.Size = New System.Drawing.Size(152, 24)
        Me.rbt_clave.TabIndex = 1
        Me.rbt_clave.Text = "Por Clave Catastral"
        '
        'lbl_TipoPredio
        '
        Me.lbl_TipoPredio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TipoPredio.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.lbl_TipoPredio.Location = New System.Drawing.Point(152, 27)
        Me.lbl_TipoPredio.Name = "lbl_TipoPredio"
        Me.lbl_TipoPredio.Size = New System.Drawing.Size(208, 24)
        Me.lbl_TipoPredio.TabIndex = 50
        Me.lbl_TipoPredio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stb_parroquia
        '
        Me.stb_parroquia.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_parroquia.Location = New System.Drawing.Point(0, 328)
        Me.stb_parroquia.Name = "stb_parroquia"
        Me.stb_parroquia.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.panel1})
        Me.stb_parroquia.ShowPanels = True
        Me.stb_parroquia.Size = New System.Drawing.Size(530, 16)
        Me.stb_parroquia.SizingGrip = False
        Me.stb_parroquia.TabIndex = 51
        Me.stb_parroquia.Visible = False
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.panel1.Icon = CType(resources.GetObject("panel1.Icon"), System.Drawing.Icon)
        Me.panel1.Width = 402
        '
        'cmb_anioValoracion
        '
        Me.cmb_anioValoracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_anioValoracion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_anioValoracion.ForeColor = System.Drawing.Color.Navy
        Me.cmb_anioValoracion.Location = New System.Drawing.Point(168, 64)
        Me.cmb_anioValoracion.Name = "cmb_anioValoracion"
        Me.cmb_anioValoracion.Size = New System.Drawing.Size(72, 24)
        Me.cmb_anioValoracion.TabIndex = 62
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(24, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 24)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Año de valoración:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cat_ValoracionBloque
        '
        Me.AcceptButton = Me.btn_valorarBloque
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(530, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmb_anioValoracion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.stb_parroquia)
        Me.Controls.Add(Me.lbl_TipoPredio)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Controls.Add(Me.lbl_Titulo)
        Me.Controls.Add(Me.pgb_Valorando)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_ValoracionBloque"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Valoración General"
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
