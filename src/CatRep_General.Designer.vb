Partial Class CatRep_General
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents btn_imprimir As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_camposreporte As System.Windows.Forms.ListBox
    Friend WithEvents lst_existentes As System.Windows.Forms.ListBox
    Friend WithEvents btn_pasar As System.Windows.Forms.Button
    Friend WithEvents btn_regresar As System.Windows.Forms.Button
    Friend WithEvents btn_pasar2 As System.Windows.Forms.Button
    Friend WithEvents btn_regresar2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents txt_manzDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_zonaDsd As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_sectorHst As System.Windows.Forms.TextBox
    Friend WithEvents txt_manzHst As System.Windows.Forms.TextBox
    Friend WithEvents txt_zonaHst As System.Windows.Forms.TextBox
    Friend WithEvents txt_predioDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_predioHst As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ManzPolig As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_sectorDsd As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents stb_estado As System.Windows.Forms.StatusBar
    Friend WithEvents pgb_progreso As System.Windows.Forms.ProgressBar
    Friend WithEvents Uc_DivPol As SisCatastro.Uc_DivPolitica
    Friend WithEvents btn_continuar As System.Windows.Forms.Button
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Parroq As System.Windows.Forms.RadioButton
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_rangos As System.Windows.Forms.Panel
    Friend WithEvents cmb_propietario As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_dominio As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_otros As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb_tipoArchivo As System.Windows.Forms.ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatRep_General))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_continuar = New System.Windows.Forms.Button
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lst_camposreporte = New System.Windows.Forms.ListBox
        Me.lst_existentes = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_pasar = New System.Windows.Forms.Button
        Me.btn_regresar = New System.Windows.Forms.Button
        Me.btn_pasar2 = New System.Windows.Forms.Button
        Me.btn_regresar2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_manzDsd = New System.Windows.Forms.TextBox
        Me.txt_zonaDsd = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_sectorHst = New System.Windows.Forms.TextBox
        Me.txt_manzHst = New System.Windows.Forms.TextBox
        Me.txt_zonaHst = New System.Windows.Forms.TextBox
        Me.txt_predioDsd = New System.Windows.Forms.TextBox
        Me.txt_predioHst = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_ManzPolig = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_sectorDsd = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Uc_DivPol = New SisCatastro.Uc_DivPolitica
        Me.stb_estado = New System.Windows.Forms.StatusBar
        Me.pgb_progreso = New System.Windows.Forms.ProgressBar
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton
        Me.rbt_Todas = New System.Windows.Forms.RadioButton
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmb_propietario = New System.Windows.Forms.ComboBox
        Me.cmb_dominio = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_otros = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Pnl_rangos = New System.Windows.Forms.Panel
        Me.cmb_tipoArchivo = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GroupBox7.Controls.Add(Me.btn_imprimir)
        Me.GroupBox7.Controls.Add(Me.btn_salir)
        Me.GroupBox7.Controls.Add(Me.btn_continuar)
        Me.GroupBox7.Controls.Add(Me.GradientPanelXP2)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(128, 536)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(584, 56)
        Me.GroupBox7.TabIndex = 38
        Me.GroupBox7.TabStop = False
        '
        'btn_imprimir
        '
        Me.btn_imprimir.BackColor = System.Drawing.Color.FromArgb(182, 207, 233)
        Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_imprimir.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_imprimir.Location = New System.Drawing.Point(164, 10)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(104, 40)
        Me.btn_imprimir.TabIndex = 1
        Me.btn_imprimir.Text = "&Exportar Excel"
        Me.btn_imprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(182, 207, 233)
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(308, 10)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(104, 40)
        Me.btn_salir.TabIndex = 2
        Me.btn_salir.Text = "&Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_continuar
        '
        Me.btn_continuar.BackColor = System.Drawing.Color.FromArgb(182, 207, 233)
        Me.btn_continuar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_continuar.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_continuar.Image = CType(resources.GetObject("btn_continuar.Image"), System.Drawing.Image)
        Me.btn_continuar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_continuar.Location = New System.Drawing.Point(163, 10)
        Me.btn_continuar.Name = "btn_continuar"
        Me.btn_continuar.Size = New System.Drawing.Size(104, 40)
        Me.btn_continuar.TabIndex = 1
        Me.btn_continuar.Text = "&Continuar"
        Me.btn_continuar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_continuar.Visible = False
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(129, 169, 226)
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 18)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(578, 35)
        Me.GradientPanelXP2.TabIndex = 3
        '
        'lst_camposreporte
        '
        Me.lst_camposreporte.AllowDrop = True
        Me.lst_camposreporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_camposreporte.Location = New System.Drawing.Point(336, 29)
        Me.lst_camposreporte.Name = "lst_camposreporte"
        Me.lst_camposreporte.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_camposreporte.Size = New System.Drawing.Size(192, 264)
        Me.lst_camposreporte.Sorted = True
        Me.lst_camposreporte.TabIndex = 39
        '
        'lst_existentes
        '
        Me.lst_existentes.AllowDrop = True
        Me.lst_existentes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_existentes.Items.AddRange(New Object() {"01. Código Anterior", "02. Ubicación", "03. Nombres/CI - Propietario", "04. Dirección - Propietario", "05. Propietario Anterior", "06. Referencias Cartográficas", "07. Superficie del Predio", "08. Colindantes", "09. Dominio", "10. Traslación Dominio", "11. Escritura", "12. Detalle Escritura", "13. Descripción del Terreno", "14. Infraestructura / Servicios", "15. Características Edificación", "16. Valor m2 Terreno", "17. Valor Terrenos", "18. Valor Edificaciones", "19. Valor Otras Inversiones", "20. Valor Comercial Predio"})
        Me.lst_existentes.Location = New System.Drawing.Point(40, 28)
        Me.lst_existentes.Name = "lst_existentes"
        Me.lst_existentes.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_existentes.Size = New System.Drawing.Size(200, 264)
        Me.lst_existentes.Sorted = True
        Me.lst_existentes.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label4.Location = New System.Drawing.Point(56, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Campos Existentes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label1.Location = New System.Drawing.Point(336, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Campos a mostar en el reporte"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_pasar
        '
        Me.btn_pasar.BackColor = System.Drawing.Color.Transparent
        Me.btn_pasar.Image = CType(resources.GetObject("btn_pasar.Image"), System.Drawing.Image)
        Me.btn_pasar.Location = New System.Drawing.Point(272, 72)
        Me.btn_pasar.Name = "btn_pasar"
        Me.btn_pasar.Size = New System.Drawing.Size(32, 23)
        Me.btn_pasar.TabIndex = 41
        '
        'btn_regresar
        '
        Me.btn_regresar.BackColor = System.Drawing.Color.Transparent
        Me.btn_regresar.Image = CType(resources.GetObject("btn_regresar.Image"), System.Drawing.Image)
        Me.btn_regresar.Location = New System.Drawing.Point(272, 112)
        Me.btn_regresar.Name = "btn_regresar"
        Me.btn_regresar.Size = New System.Drawing.Size(32, 23)
        Me.btn_regresar.TabIndex = 41
        '
        'btn_pasar2
        '
        Me.btn_pasar2.BackColor = System.Drawing.Color.Transparent
        Me.btn_pasar2.Image = CType(resources.GetObject("btn_pasar2.Image"), System.Drawing.Image)
        Me.btn_pasar2.Location = New System.Drawing.Point(272, 152)
        Me.btn_pasar2.Name = "btn_pasar2"
        Me.btn_pasar2.Size = New System.Drawing.Size(32, 23)
        Me.btn_pasar2.TabIndex = 41
        '
        'btn_regresar2
        '
        Me.btn_regresar2.BackColor = System.Drawing.Color.Transparent
        Me.btn_regresar2.Image = CType(resources.GetObject("btn_regresar2.Image"), System.Drawing.Image)
        Me.btn_regresar2.Location = New System.Drawing.Point(272, 192)
        Me.btn_regresar2.Name = "btn_regresar2"
        Me.btn_regresar2.Size = New System.Drawing.Size(32, 23)
        Me.btn_regresar2.TabIndex = 41
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lst_camposreporte)
        Me.GroupBox1.Controls.Add(Me.lst_existentes)
        Me.GroupBox1.Controls.Add(Me.btn_regresar2)
        Me.GroupBox1.Controls.Add(Me.btn_regresar)
        Me.GroupBox1.Controls.Add(Me.btn_pasar2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btn_pasar)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(128, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(584, 304)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione los campos que desee mostrar en el reporte"
        '
        'txt_manzDsd
        '
        Me.txt_manzDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_manzDsd.Location = New System.Drawing.Point(480, 48)
        Me.txt_manzDsd.MaxLength = 2
        Me.txt_manzDsd.Name = "txt_manzDsd"
        Me.txt_manzDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_manzDsd.TabIndex = 65
        Me.txt_manzDsd.Text = ""
        '
        'txt_zonaDsd
        '
        Me.txt_zonaDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zonaDsd.Location = New System.Drawing.Point(392, 48)
        Me.txt_zonaDsd.MaxLength = 2
        Me.txt_zonaDsd.Name = "txt_zonaDsd"
        Me.txt_zonaDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_zonaDsd.TabIndex = 63
        Me.txt_zonaDsd.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label6.Location = New System.Drawing.Point(336, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Desde:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label7.Location = New System.Drawing.Point(336, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 20)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "Hasta:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_sectorHst
        '
        Me.txt_sectorHst.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_sectorHst.Location = New System.Drawing.Point(432, 72)
        Me.txt_sectorHst.MaxLength = 2
        Me.txt_sectorHst.Name = "txt_sectorHst"
        Me.txt_sectorHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_sectorHst.TabIndex = 68
        Me.txt_sectorHst.Text = ""
        '
        'txt_manzHst
        '
        Me.txt_manzHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_manzHst.Location = New System.Drawing.Point(480, 72)
        Me.txt_manzHst.MaxLength = 3
        Me.txt_manzHst.Name = "txt_manzHst"
        Me.txt_manzHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_manzHst.TabIndex = 69
        Me.txt_manzHst.Text = ""
        '
        'txt_zonaHst
        '
        Me.txt_zonaHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zonaHst.Location = New System.Drawing.Point(392, 72)
        Me.txt_zonaHst.MaxLength = 2
        Me.txt_zonaHst.Name = "txt_zonaHst"
        Me.txt_zonaHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_zonaHst.TabIndex = 67
        Me.txt_zonaHst.Text = ""
        '
        'txt_predioDsd
        '
        Me.txt_predioDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_predioDsd.Location = New System.Drawing.Point(520, 48)
        Me.txt_predioDsd.MaxLength = 3
        Me.txt_predioDsd.Name = "txt_predioDsd"
        Me.txt_predioDsd.Size = New System.Drawing.Size(40, 22)
        Me.txt_predioDsd.TabIndex = 66
        Me.txt_predioDsd.Text = ""
        '
        'txt_predioHst
        '
        Me.txt_predioHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_predioHst.Location = New System.Drawing.Point(520, 72)
        Me.txt_predioHst.MaxLength = 3
        Me.txt_predioHst.Name = "txt_predioHst"
        Me.txt_predioHst.Size = New System.Drawing.Size(40, 22)
        Me.txt_predioHst.TabIndex = 70
        Me.txt_predioHst.Text = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label8.Location = New System.Drawing.Point(392, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Zona"
        '
        'lbl_ManzPolig
        '
        Me.lbl_ManzPolig.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ManzPolig.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ManzPolig.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ManzPolig.Location = New System.Drawing.Point(480, 32)
        Me.lbl_ManzPolig.Name = "lbl_ManzPolig"
        Me.lbl_ManzPolig.Size = New System.Drawing.Size(40, 16)
        Me.lbl_ManzPolig.TabIndex = 71
        Me.lbl_ManzPolig.Text = "Manz/Pol"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label9.Location = New System.Drawing.Point(432, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "Sector"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label14.Location = New System.Drawing.Point(344, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(184, 16)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "CODIGO LOCAL"
        '
        'txt_sectorDsd
        '
        Me.txt_sectorDsd.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_sectorDsd.Location = New System.Drawing.Point(432, 48)
        Me.txt_sectorDsd.MaxLength = 2
        Me.txt_sectorDsd.Name = "txt_sectorDsd"
        Me.txt_sectorDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_sectorDsd.TabIndex = 64
        Me.txt_sectorDsd.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label10.Location = New System.Drawing.Point(528, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 16)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Predio"
        '
        'Uc_DivPol
        '
        Me.Uc_DivPol.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.Uc_DivPol.Location = New System.Drawing.Point(7, 20)
        Me.Uc_DivPol.Name = "Uc_DivPol"
        Me.Uc_DivPol.Size = New System.Drawing.Size(328, 80)
        Me.Uc_DivPol.TabIndex = 2
        '
        'stb_estado
        '
        Me.stb_estado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_estado.Location = New System.Drawing.Point(0, 591)
        Me.stb_estado.Name = "stb_estado"
        Me.stb_estado.Size = New System.Drawing.Size(882, 16)
        Me.stb_estado.TabIndex = 44
        '
        'pgb_progreso
        '
        Me.pgb_progreso.Location = New System.Drawing.Point(128, 512)
        Me.pgb_progreso.Name = "pgb_progreso"
        Me.pgb_progreso.Size = New System.Drawing.Size(584, 20)
        Me.pgb_progreso.TabIndex = 45
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.cmb_TipoPredio)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Italic)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(128, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 40)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "TIPO DE PREDIO"
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.cmb_TipoPredio.ItemHeight = 18
        Me.cmb_TipoPredio.Items.AddRange(New Object() {"URBANO", "RURAL"})
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(14, 10)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(154, 26)
        Me.cmb_TipoPredio.TabIndex = 0
        '
        'rbt_Parroq
        '
        Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.rbt_Parroq.Location = New System.Drawing.Point(216, 8)
        Me.rbt_Parroq.Name = "rbt_Parroq"
        Me.rbt_Parroq.Size = New System.Drawing.Size(128, 15)
        Me.rbt_Parroq.TabIndex = 78
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'rbt_Todas
        '
        Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.rbt_Todas.Location = New System.Drawing.Point(32, 8)
        Me.rbt_Todas.Name = "rbt_Todas"
        Me.rbt_Todas.Size = New System.Drawing.Size(168, 15)
        Me.rbt_Todas.TabIndex = 79
        Me.rbt_Todas.Text = "Todas las Parroquias"
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(129, 169, 226)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox5)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.cmb_tipoArchivo)
        Me.GradientPanelXP1.Controls.Add(Me.Label11)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(882, 607)
        Me.GradientPanelXP1.TabIndex = 48
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cmb_propietario)
        Me.GroupBox2.Controls.Add(Me.cmb_dominio)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmb_otros)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(128, 448)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(584, 64)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seleccione los criterios de consulta"
        '
        'cmb_propietario
        '
        Me.cmb_propietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_propietario.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_propietario.ItemHeight = 12
        Me.cmb_propietario.Items.AddRange(New Object() {"TODOS", "P. NATURALES", "P. JURIDICOS", "P. DESCONOCIDOS"})
        Me.cmb_propietario.Location = New System.Drawing.Point(88, 40)
        Me.cmb_propietario.Name = "cmb_propietario"
        Me.cmb_propietario.Size = New System.Drawing.Size(153, 20)
        Me.cmb_propietario.TabIndex = 0
        '
        'cmb_dominio
        '
        Me.cmb_dominio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_dominio.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_dominio.ItemHeight = 12
        Me.cmb_dominio.Items.AddRange(New Object() {"TODOS", "PUBLICO", "PRIVADO"})
        Me.cmb_dominio.Location = New System.Drawing.Point(88, 16)
        Me.cmb_dominio.Name = "cmb_dominio"
        Me.cmb_dominio.Size = New System.Drawing.Size(153, 20)
        Me.cmb_dominio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Dominio:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_otros
        '
        Me.cmb_otros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_otros.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_otros.ItemHeight = 12
        Me.cmb_otros.Items.AddRange(New Object() {"TODOS", "V. Terreno = 0", "V. Edificación = 0", "V. Comercial Predio <= Mínimo Establecido", "V. Comercial Predio > Mínimo Establecido", "Urbano Marginales", "-"})
        Me.cmb_otros.Location = New System.Drawing.Point(368, 16)
        Me.cmb_otros.Name = "cmb_otros"
        Me.cmb_otros.Size = New System.Drawing.Size(208, 20)
        Me.cmb_otros.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label3.Location = New System.Drawing.Point(320, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Otros:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Propietario:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Pnl_rangos)
        Me.GroupBox3.Controls.Add(Me.rbt_Parroq)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txt_sectorDsd)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txt_manzDsd)
        Me.GroupBox3.Controls.Add(Me.txt_zonaDsd)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txt_sectorHst)
        Me.GroupBox3.Controls.Add(Me.txt_manzHst)
        Me.GroupBox3.Controls.Add(Me.txt_zonaHst)
        Me.GroupBox3.Controls.Add(Me.txt_predioDsd)
        Me.GroupBox3.Controls.Add(Me.txt_predioHst)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lbl_ManzPolig)
        Me.GroupBox3.Controls.Add(Me.rbt_Todas)
        Me.GroupBox3.Controls.Add(Me.Uc_DivPol)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Italic)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(128, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(584, 104)
        Me.GroupBox3.TabIndex = 47
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TIPO DE PREDIO"
        '
        'Pnl_rangos
        '
        Me.Pnl_rangos.Location = New System.Drawing.Point(344, 16)
        Me.Pnl_rangos.Name = "Pnl_rangos"
        Me.Pnl_rangos.Size = New System.Drawing.Size(224, 80)
        Me.Pnl_rangos.TabIndex = 80
        Me.Pnl_rangos.Visible = False
        '
        'cmb_tipoArchivo
        '
        Me.cmb_tipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_tipoArchivo.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_tipoArchivo.ItemHeight = 12
        Me.cmb_tipoArchivo.Items.AddRange(New Object() {"EXCEL", "WORD", "BLOC DE NOTAS"})
        Me.cmb_tipoArchivo.Location = New System.Drawing.Point(520, 16)
        Me.cmb_tipoArchivo.Name = "cmb_tipoArchivo"
        Me.cmb_tipoArchivo.Size = New System.Drawing.Size(192, 20)
        Me.cmb_tipoArchivo.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label11.Location = New System.Drawing.Point(376, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Tipo de archivo a abrir:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CatRep_General
        '
        Me.AcceptButton = Me.btn_imprimir
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(201, 225, 239)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(882, 607)
        Me.Controls.Add(Me.pgb_progreso)
        Me.Controls.Add(Me.stb_estado)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CatRep_General"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte de Validacion"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
