<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_SelecParroquia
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

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents btn_excel As System.Windows.Forms.Button
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pgb_Valorando As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_ManzPolig As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_sectorDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_manzDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_zonaDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_sectorHst As System.Windows.Forms.TextBox
    Friend WithEvents txt_manzHst As System.Windows.Forms.TextBox
    Friend WithEvents txt_zonaHst As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_predioDsd As System.Windows.Forms.TextBox
    Friend WithEvents txt_predioHst As System.Windows.Forms.TextBox
    Friend WithEvents pan_CodLocal As System.Windows.Forms.Panel
    Friend WithEvents rbt_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents chk_TodasParrq As System.Windows.Forms.CheckBox
    Friend WithEvents stb_cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents Uc_DivPol As Uc_DivPolitica
    Friend WithEvents rbt_Clave As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Alfabetico As System.Windows.Forms.RadioButton
    Friend WithEvents pan_Secuencial As System.Windows.Forms.Panel
    Friend WithEvents Dtg_Parroq As System.Windows.Forms.DataGrid
    Friend WithEvents cmb_AñoEmision As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_AñoEmision As System.Windows.Forms.Label
    Friend WithEvents rbt_Cierre As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Nuevos As System.Windows.Forms.RadioButton
    Friend WithEvents pan_Cierre As System.Windows.Forms.Panel
    Friend WithEvents pan_rangovalores As System.Windows.Forms.Panel
    Friend WithEvents txt_valorHasta As System.Windows.Forms.TextBox
    Friend WithEvents txt_valorDesde As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents cmb_rentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pan_exenciones As System.Windows.Forms.Panel
    Friend WithEvents lbl_titulo As System.Windows.Forms.Label
    Friend WithEvents cmb_Formatopag As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Formatopag As System.Windows.Forms.Label
#Region " Windows Form Designer generated code "

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_SelecParroquia))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_excel = New System.Windows.Forms.Button
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pgb_Valorando = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbl_ManzPolig = New System.Windows.Forms.Label
        Me.txt_sectorDsd = New System.Windows.Forms.TextBox
        Me.txt_manzDsd = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_zonaDsd = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_sectorHst = New System.Windows.Forms.TextBox
        Me.txt_manzHst = New System.Windows.Forms.TextBox
        Me.txt_zonaHst = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_predioDsd = New System.Windows.Forms.TextBox
        Me.txt_predioHst = New System.Windows.Forms.TextBox
        Me.pan_CodLocal = New System.Windows.Forms.Panel
        Me.Uc_DivPol = New Uc_DivPolitica
        Me.chk_TodasParrq = New System.Windows.Forms.CheckBox
        Me.stb_cantidad = New System.Windows.Forms.StatusBar
        Me.pan_Secuencial = New System.Windows.Forms.Panel
        Me.rbt_Alfabetico = New System.Windows.Forms.RadioButton
        Me.rbt_Clave = New System.Windows.Forms.RadioButton
        Me.Dtg_Parroq = New System.Windows.Forms.DataGrid
        Me.lbl_AñoEmision = New System.Windows.Forms.Label
        Me.cmb_AñoEmision = New System.Windows.Forms.ComboBox
        Me.pan_Cierre = New System.Windows.Forms.Panel
        Me.rbt_Cierre = New System.Windows.Forms.RadioButton
        Me.rbt_Nuevos = New System.Windows.Forms.RadioButton
        Me.pan_rangovalores = New System.Windows.Forms.Panel
        Me.txt_valorHasta = New System.Windows.Forms.TextBox
        Me.txt_valorDesde = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.pan_exenciones = New System.Windows.Forms.Panel
        Me.cmb_rentas = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmb_Formatopag = New System.Windows.Forms.ComboBox
        Me.lbl_Formatopag = New System.Windows.Forms.Label
        Me.lbl_titulo = New System.Windows.Forms.Label
        Me.GroupBox7.SuspendLayout()
        Me.pan_CodLocal.SuspendLayout()
        Me.pan_Secuencial.SuspendLayout()
        CType(Me.Dtg_Parroq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan_Cierre.SuspendLayout()
        Me.pan_rangovalores.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.pan_exenciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.btn_salir)
        Me.GroupBox7.Controls.Add(Me.btn_excel)
        Me.GroupBox7.Controls.Add(Me.GradientPanelXP2)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(608, 64)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(344, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(104, 40)
        Me.btn_salir.TabIndex = 13
        Me.btn_salir.Text = "&Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_excel
        '
        Me.btn_excel.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_excel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_excel.Image = CType(resources.GetObject("btn_excel.Image"), System.Drawing.Image)
        Me.btn_excel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_excel.Location = New System.Drawing.Point(176, 16)
        Me.btn_excel.Name = "btn_excel"
        Me.btn_excel.Size = New System.Drawing.Size(104, 40)
        Me.btn_excel.TabIndex = 12
        Me.btn_excel.Text = "Crear &Reporte"
        Me.btn_excel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 18)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(602, 43)
        Me.GradientPanelXP2.TabIndex = 14
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(16, 40)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(136, 21)
        Me.cmb_TipoPredio.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Tipo de Predios : "
        '
        'pgb_Valorando
        '
        Me.pgb_Valorando.Location = New System.Drawing.Point(14, 224)
        Me.pgb_Valorando.Name = "pgb_Valorando"
        Me.pgb_Valorando.Size = New System.Drawing.Size(600, 23)
        Me.pgb_Valorando.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(112, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Sector"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(16, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(184, 16)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "CODIGO LOCAL"
        '
        'lbl_ManzPolig
        '
        Me.lbl_ManzPolig.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ManzPolig.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ManzPolig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_ManzPolig.Location = New System.Drawing.Point(166, 24)
        Me.lbl_ManzPolig.Name = "lbl_ManzPolig"
        Me.lbl_ManzPolig.Size = New System.Drawing.Size(40, 16)
        Me.lbl_ManzPolig.TabIndex = 52
        Me.lbl_ManzPolig.Text = "Manz"
        '
        'txt_sectorDsd
        '
        Me.txt_sectorDsd.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_sectorDsd.Location = New System.Drawing.Point(120, 40)
        Me.txt_sectorDsd.MaxLength = 2
        Me.txt_sectorDsd.Name = "txt_sectorDsd"
        Me.txt_sectorDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_sectorDsd.TabIndex = 4
        Me.txt_sectorDsd.Text = ""
        '
        'txt_manzDsd
        '
        Me.txt_manzDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_manzDsd.Location = New System.Drawing.Point(168, 40)
        Me.txt_manzDsd.MaxLength = 2
        Me.txt_manzDsd.Name = "txt_manzDsd"
        Me.txt_manzDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_manzDsd.TabIndex = 5
        Me.txt_manzDsd.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(72, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Zona"
        '
        'txt_zonaDsd
        '
        Me.txt_zonaDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zonaDsd.Location = New System.Drawing.Point(80, 40)
        Me.txt_zonaDsd.MaxLength = 2
        Me.txt_zonaDsd.Name = "txt_zonaDsd"
        Me.txt_zonaDsd.Size = New System.Drawing.Size(30, 22)
        Me.txt_zonaDsd.TabIndex = 3
        Me.txt_zonaDsd.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 20)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Desde:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Hasta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_sectorHst
        '
        Me.txt_sectorHst.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_sectorHst.Location = New System.Drawing.Point(120, 64)
        Me.txt_sectorHst.MaxLength = 2
        Me.txt_sectorHst.Name = "txt_sectorHst"
        Me.txt_sectorHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_sectorHst.TabIndex = 8
        Me.txt_sectorHst.Text = ""
        '
        'txt_manzHst
        '
        Me.txt_manzHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_manzHst.Location = New System.Drawing.Point(168, 64)
        Me.txt_manzHst.MaxLength = 2
        Me.txt_manzHst.Name = "txt_manzHst"
        Me.txt_manzHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_manzHst.TabIndex = 9
        Me.txt_manzHst.Text = ""
        '
        'txt_zonaHst
        '
        Me.txt_zonaHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zonaHst.Location = New System.Drawing.Point(80, 64)
        Me.txt_zonaHst.MaxLength = 2
        Me.txt_zonaHst.Name = "txt_zonaHst"
        Me.txt_zonaHst.Size = New System.Drawing.Size(30, 22)
        Me.txt_zonaHst.TabIndex = 7
        Me.txt_zonaHst.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(208, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 16)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Predio"
        '
        'txt_predioDsd
        '
        Me.txt_predioDsd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_predioDsd.Location = New System.Drawing.Point(208, 40)
        Me.txt_predioDsd.MaxLength = 3
        Me.txt_predioDsd.Name = "txt_predioDsd"
        Me.txt_predioDsd.Size = New System.Drawing.Size(40, 22)
        Me.txt_predioDsd.TabIndex = 6
        Me.txt_predioDsd.Text = ""
        '
        'txt_predioHst
        '
        Me.txt_predioHst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_predioHst.Location = New System.Drawing.Point(208, 64)
        Me.txt_predioHst.MaxLength = 3
        Me.txt_predioHst.Name = "txt_predioHst"
        Me.txt_predioHst.Size = New System.Drawing.Size(40, 22)
        Me.txt_predioHst.TabIndex = 10
        Me.txt_predioHst.Text = ""
        '
        'pan_CodLocal
        '
        Me.pan_CodLocal.BackColor = System.Drawing.Color.Transparent
        Me.pan_CodLocal.Controls.Add(Me.txt_manzDsd)
        Me.pan_CodLocal.Controls.Add(Me.txt_zonaDsd)
        Me.pan_CodLocal.Controls.Add(Me.Label1)
        Me.pan_CodLocal.Controls.Add(Me.Label5)
        Me.pan_CodLocal.Controls.Add(Me.txt_sectorHst)
        Me.pan_CodLocal.Controls.Add(Me.txt_manzHst)
        Me.pan_CodLocal.Controls.Add(Me.txt_zonaHst)
        Me.pan_CodLocal.Controls.Add(Me.txt_predioDsd)
        Me.pan_CodLocal.Controls.Add(Me.txt_predioHst)
        Me.pan_CodLocal.Controls.Add(Me.Label4)
        Me.pan_CodLocal.Controls.Add(Me.lbl_ManzPolig)
        Me.pan_CodLocal.Controls.Add(Me.Label2)
        Me.pan_CodLocal.Controls.Add(Me.Label14)
        Me.pan_CodLocal.Controls.Add(Me.txt_sectorDsd)
        Me.pan_CodLocal.Controls.Add(Me.Label6)
        Me.pan_CodLocal.Location = New System.Drawing.Point(352, 64)
        Me.pan_CodLocal.Name = "pan_CodLocal"
        Me.pan_CodLocal.Size = New System.Drawing.Size(260, 96)
        Me.pan_CodLocal.TabIndex = 65
        '
        'Uc_DivPol
        '
        Me.Uc_DivPol.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Uc_DivPol.Location = New System.Drawing.Point(10, 90)
        Me.Uc_DivPol.Name = "Uc_DivPol"
        Me.Uc_DivPol.Size = New System.Drawing.Size(330, 85)
        Me.Uc_DivPol.TabIndex = 2
        '
        'chk_TodasParrq
        '
        Me.chk_TodasParrq.BackColor = System.Drawing.Color.Transparent
        Me.chk_TodasParrq.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.chk_TodasParrq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_TodasParrq.Location = New System.Drawing.Point(72, 200)
        Me.chk_TodasParrq.Name = "chk_TodasParrq"
        Me.chk_TodasParrq.Size = New System.Drawing.Size(168, 16)
        Me.chk_TodasParrq.TabIndex = 11
        Me.chk_TodasParrq.Text = "Todas las Parroquias"
        Me.chk_TodasParrq.Visible = False
        '
        'stb_cantidad
        '
        Me.stb_cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_cantidad.Location = New System.Drawing.Point(0, 326)
        Me.stb_cantidad.Name = "stb_cantidad"
        Me.stb_cantidad.Size = New System.Drawing.Size(624, 16)
        Me.stb_cantidad.TabIndex = 67
        '
        'pan_Secuencial
        '
        Me.pan_Secuencial.BackColor = System.Drawing.Color.Transparent
        Me.pan_Secuencial.Controls.Add(Me.rbt_Alfabetico)
        Me.pan_Secuencial.Controls.Add(Me.rbt_Clave)
        Me.pan_Secuencial.Location = New System.Drawing.Point(352, 8)
        Me.pan_Secuencial.Name = "pan_Secuencial"
        Me.pan_Secuencial.Size = New System.Drawing.Size(260, 48)
        Me.pan_Secuencial.TabIndex = 68
        Me.pan_Secuencial.Visible = False
        '
        'rbt_Alfabetico
        '
        Me.rbt_Alfabetico.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.rbt_Alfabetico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Alfabetico.Location = New System.Drawing.Point(16, 8)
        Me.rbt_Alfabetico.Name = "rbt_Alfabetico"
        Me.rbt_Alfabetico.Size = New System.Drawing.Size(104, 32)
        Me.rbt_Alfabetico.TabIndex = 1
        Me.rbt_Alfabetico.Text = "Secuencial Alfabético"
        '
        'rbt_Clave
        '
        Me.rbt_Clave.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.rbt_Clave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Clave.Location = New System.Drawing.Point(144, 8)
        Me.rbt_Clave.Name = "rbt_Clave"
        Me.rbt_Clave.Size = New System.Drawing.Size(104, 32)
        Me.rbt_Clave.TabIndex = 0
        Me.rbt_Clave.Text = "Secuencial de Clave"
        '
        'Dtg_Parroq
        '
        Me.Dtg_Parroq.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Dtg_Parroq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Parroq.CaptionBackColor = System.Drawing.SystemColors.Highlight
        Me.Dtg_Parroq.CaptionFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.CaptionText = "Parroquias:"
        Me.Dtg_Parroq.DataMember = ""
        Me.Dtg_Parroq.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.HeaderFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtg_Parroq.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Parroq.Location = New System.Drawing.Point(9, 80)
        Me.Dtg_Parroq.Name = "Dtg_Parroq"
        Me.Dtg_Parroq.PreferredColumnWidth = 220
        Me.Dtg_Parroq.PreferredRowHeight = 25
        Me.Dtg_Parroq.ReadOnly = True
        Me.Dtg_Parroq.Size = New System.Drawing.Size(328, 112)
        Me.Dtg_Parroq.TabIndex = 69
        Me.Dtg_Parroq.Visible = False
        '
        'lbl_AñoEmision
        '
        Me.lbl_AñoEmision.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AñoEmision.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AñoEmision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_AñoEmision.Location = New System.Drawing.Point(200, 24)
        Me.lbl_AñoEmision.Name = "lbl_AñoEmision"
        Me.lbl_AñoEmision.Size = New System.Drawing.Size(112, 20)
        Me.lbl_AñoEmision.TabIndex = 71
        Me.lbl_AñoEmision.Text = "Año de Emisión : "
        Me.lbl_AñoEmision.Visible = False
        '
        'cmb_AñoEmision
        '
        Me.cmb_AñoEmision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_AñoEmision.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_AñoEmision.ForeColor = System.Drawing.Color.Navy
        Me.cmb_AñoEmision.ItemHeight = 16
        Me.cmb_AñoEmision.Items.AddRange(New Object() {"2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.cmb_AñoEmision.Location = New System.Drawing.Point(208, 40)
        Me.cmb_AñoEmision.Name = "cmb_AñoEmision"
        Me.cmb_AñoEmision.Size = New System.Drawing.Size(96, 24)
        Me.cmb_AñoEmision.TabIndex = 72
        Me.cmb_AñoEmision.Visible = False
        '
        'pan_Cierre
        '
        Me.pan_Cierre.BackColor = System.Drawing.Color.Transparent
        Me.pan_Cierre.Controls.Add(Me.rbt_Cierre)
        Me.pan_Cierre.Controls.Add(Me.rbt_Nuevos)
        Me.pan_Cierre.Location = New System.Drawing.Point(352, 178)
        Me.pan_Cierre.Name = "pan_Cierre"
        Me.pan_Cierre.Size = New System.Drawing.Size(260, 40)
        Me.pan_Cierre.TabIndex = 73
        Me.pan_Cierre.Visible = False
        '
        'rbt_Cierre
        '
        Me.rbt_Cierre.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.rbt_Cierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Cierre.Location = New System.Drawing.Point(16, 4)
        Me.rbt_Cierre.Name = "rbt_Cierre"
        Me.rbt_Cierre.Size = New System.Drawing.Size(104, 32)
        Me.rbt_Cierre.TabIndex = 1
        Me.rbt_Cierre.Text = "Hasta Cierre de Emisión"
        '
        'rbt_Nuevos
        '
        Me.rbt_Nuevos.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.rbt_Nuevos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_Nuevos.Location = New System.Drawing.Point(144, 4)
        Me.rbt_Nuevos.Name = "rbt_Nuevos"
        Me.rbt_Nuevos.Size = New System.Drawing.Size(104, 32)
        Me.rbt_Nuevos.TabIndex = 0
        Me.rbt_Nuevos.Text = "Nuevos Ingresos"
        '
        'pan_rangovalores
        '
        Me.pan_rangovalores.BackColor = System.Drawing.Color.Transparent
        Me.pan_rangovalores.Controls.Add(Me.txt_valorHasta)
        Me.pan_rangovalores.Controls.Add(Me.txt_valorDesde)
        Me.pan_rangovalores.Controls.Add(Me.Label7)
        Me.pan_rangovalores.Controls.Add(Me.Label8)
        Me.pan_rangovalores.Controls.Add(Me.Label9)
        Me.pan_rangovalores.Location = New System.Drawing.Point(352, 72)
        Me.pan_rangovalores.Name = "pan_rangovalores"
        Me.pan_rangovalores.Size = New System.Drawing.Size(256, 80)
        Me.pan_rangovalores.TabIndex = 2
        Me.pan_rangovalores.Visible = False
        '
        'txt_valorHasta
        '
        Me.txt_valorHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valorHasta.Location = New System.Drawing.Point(120, 54)
        Me.txt_valorHasta.Name = "txt_valorHasta"
        Me.txt_valorHasta.Size = New System.Drawing.Size(112, 21)
        Me.txt_valorHasta.TabIndex = 2
        Me.txt_valorHasta.Text = ""
        '
        'txt_valorDesde
        '
        Me.txt_valorDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valorDesde.Location = New System.Drawing.Point(120, 20)
        Me.txt_valorDesde.Name = "txt_valorDesde"
        Me.txt_valorDesde.Size = New System.Drawing.Size(112, 21)
        Me.txt_valorDesde.TabIndex = 1
        Me.txt_valorDesde.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(40, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Hasta  $: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(40, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "Desde  $: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 20)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "Rangos de Valores"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.cmb_Formatopag)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Formatopag)
        Me.GradientPanelXP1.Controls.Add(Me.Label3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox7)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_AñoEmision)
        Me.GradientPanelXP1.Controls.Add(Me.pan_Secuencial)
        Me.GradientPanelXP1.Controls.Add(Me.chk_TodasParrq)
        Me.GradientPanelXP1.Controls.Add(Me.Dtg_Parroq)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_titulo)
        Me.GradientPanelXP1.Controls.Add(Me.pan_rangovalores)
        Me.GradientPanelXP1.Controls.Add(Me.pan_Cierre)
        Me.GradientPanelXP1.Controls.Add(Me.pan_exenciones)
        Me.GradientPanelXP1.Controls.Add(Me.pan_CodLocal)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(624, 342)
        Me.GradientPanelXP1.TabIndex = 74
        '
        'pan_exenciones
        '
        Me.pan_exenciones.BackColor = System.Drawing.Color.Transparent
        Me.pan_exenciones.Controls.Add(Me.cmb_rentas)
        Me.pan_exenciones.Controls.Add(Me.Label11)
        Me.pan_exenciones.Location = New System.Drawing.Point(352, 64)
        Me.pan_exenciones.Name = "pan_exenciones"
        Me.pan_exenciones.Size = New System.Drawing.Size(256, 152)
        Me.pan_exenciones.TabIndex = 74
        Me.pan_exenciones.Visible = False
        '
        'cmb_rentas
        '
        Me.cmb_rentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_rentas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_rentas.Items.AddRange(New Object() {" Seleccione...", "Artesanos", "Comunas", "Construcciones Obsoletas", "Culto, Templos y E. Priv", "Desastres", "Impuesto Solar No Edificado", "Ley de Anciano", "Ley de Anciano al 50%", "Minusválido", "Patrimonio Cultural", "Prestamos Hipotecarios", "Propiedad Terreno Municipal", "Recargo Solar No Edificado", "Riesgos con Afectaciones", "Terrenos agrícolas en Urbanos", "Turismo"})
        Me.cmb_rentas.Location = New System.Drawing.Point(24, 48)
        Me.cmb_rentas.Name = "cmb_rentas"
        Me.cmb_rentas.Size = New System.Drawing.Size(192, 22)
        Me.cmb_rentas.Sorted = True
        Me.cmb_rentas.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(24, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 16)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Exenciones, afectaciones y Recargos"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_Formatopag
        '
        Me.cmb_Formatopag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Formatopag.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Formatopag.ForeColor = System.Drawing.Color.Navy
        Me.cmb_Formatopag.ItemHeight = 14
        Me.cmb_Formatopag.Items.AddRange(New Object() {"A3", "A4"})
        Me.cmb_Formatopag.Location = New System.Drawing.Point(516, 154)
        Me.cmb_Formatopag.Name = "cmb_Formatopag"
        Me.cmb_Formatopag.Size = New System.Drawing.Size(56, 22)
        Me.cmb_Formatopag.TabIndex = 76
        Me.cmb_Formatopag.Visible = False
        '
        'lbl_Formatopag
        '
        Me.lbl_Formatopag.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Formatopag.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Formatopag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_Formatopag.Location = New System.Drawing.Point(380, 157)
        Me.lbl_Formatopag.Name = "lbl_Formatopag"
        Me.lbl_Formatopag.Size = New System.Drawing.Size(135, 20)
        Me.lbl_Formatopag.TabIndex = 75
        Me.lbl_Formatopag.Text = "Formato de página : "
        Me.lbl_Formatopag.Visible = False
        '
        'lbl_titulo
        '
        Me.lbl_titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_titulo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_titulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_titulo.Location = New System.Drawing.Point(8, 0)
        Me.lbl_titulo.Name = "lbl_titulo"
        Me.lbl_titulo.Size = New System.Drawing.Size(280, 16)
        Me.lbl_titulo.TabIndex = 42
        Me.lbl_titulo.Text = "Título"
        '
        'Cat_SelecParroquia
        '
        Me.AcceptButton = Me.btn_excel
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(624, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmb_AñoEmision)
        Me.Controls.Add(Me.cmb_TipoPredio)
        Me.Controls.Add(Me.stb_cantidad)
        Me.Controls.Add(Me.pgb_Valorando)
        Me.Controls.Add(Me.Uc_DivPol)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Cat_SelecParroquia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reportes - SIC"
        Me.GroupBox7.ResumeLayout(False)
        Me.pan_CodLocal.ResumeLayout(False)
        Me.pan_Secuencial.ResumeLayout(False)
        CType(Me.Dtg_Parroq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_Cierre.ResumeLayout(False)
        Me.pan_rangovalores.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.pan_exenciones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
