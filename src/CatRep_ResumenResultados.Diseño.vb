Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class CatRep_ResumenResultados
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatRep_ResumenResultados))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_NumPredios = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_exentosAnacianos = New System.Windows.Forms.Label
        Me.lbl_otrasExenciones = New System.Windows.Forms.Label
        Me.lbl_totalExcenciones = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_ExentosIP = New System.Windows.Forms.Label
        Me.lbl_exentosRBU = New System.Windows.Forms.Label
        Me.lbl_NOexentos = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_publicos = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.lbl_40_50 = New System.Windows.Forms.Label
        Me.lbl_Num100_200 = New System.Windows.Forms.Label
        Me.lbl_Num20_30 = New System.Windows.Forms.Label
        Me.lbl_Num200_300 = New System.Windows.Forms.Label
        Me.lbl_Num30_40 = New System.Windows.Forms.Label
        Me.lbl_Num300_400 = New System.Windows.Forms.Label
        Me.lbl_Num400 = New System.Windows.Forms.Label
        Me.lbl_Num50_60 = New System.Windows.Forms.Label
        Me.lbl_Num60_70 = New System.Windows.Forms.Label
        Me.lbl_Num70_80 = New System.Windows.Forms.Label
        Me.lbl_Num80_90 = New System.Windows.Forms.Label
        Me.lbl_Num90_100 = New System.Windows.Forms.Label
        Me.lbl_Porc0_5 = New System.Windows.Forms.Label
        Me.lbl_Porc10_20 = New System.Windows.Forms.Label
        Me.lbl_Porc100_200 = New System.Windows.Forms.Label
        Me.lbl_Porc20_30 = New System.Windows.Forms.Label
        Me.lbl_Porc200_300 = New System.Windows.Forms.Label
        Me.lbl_Porc30_40 = New System.Windows.Forms.Label
        Me.lbl_Porc300_400 = New System.Windows.Forms.Label
        Me.lbl_Porc40_50 = New System.Windows.Forms.Label
        Me.lbl_Porc400 = New System.Windows.Forms.Label
        Me.lbl_Porc5_10 = New System.Windows.Forms.Label
        Me.lbl_Porc50_60 = New System.Windows.Forms.Label
        Me.lbl_Porc60_70 = New System.Windows.Forms.Label
        Me.lbl_Porc70_80 = New System.Windows.Forms.Label
        Me.lbl_Porc80_90 = New System.Windows.Forms.Label
        Me.lbl_Porc90_100 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbl_Num10_20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbl_Num5_10 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbl_Num0_5 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_valor2Text = New System.Windows.Forms.Label
        Me.lbl_valor2Val = New System.Windows.Forms.Label
        Me.lbl_valor1Text = New System.Windows.Forms.Label
        Me.lbl_valor1Val = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbl_OtrosImpuestos = New System.Windows.Forms.Label
        Me.lbl_ProyeccionTotal = New System.Windows.Forms.Label
        Me.lbl_servAdministrativos = New System.Windows.Forms.Label
        Me.lbl_ValoresBomberos = New System.Windows.Forms.Label
        Me.lbl_ValoresPredios = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.lbl_promedioNOexentos = New System.Windows.Forms.Label
        Me.lbl_ValorPromedioPred = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmb_TipoPredio = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pgb_estado = New System.Windows.Forms.ProgressBar
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbt_Todas = New System.Windows.Forms.RadioButton
        Me.rbt_Parroq = New System.Windows.Forms.RadioButton
        Me.Uc_DivPo = New Uc_DivPolitica
        Me.Label4 = New System.Windows.Forms.Label
        Me.CMB_AñoEmision = New System.Windows.Forms.ComboBox
        Me.grp_estado = New System.Windows.Forms.GroupBox
        Me.rbt_cierre = New System.Windows.Forms.RadioButton
        Me.rbt_nuevosing = New System.Windows.Forms.RadioButton
        Me.lbl_MsgEmision = New System.Windows.Forms.Label
        Me.crv_ResumenResultados = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnl_resumenResultados = New System.Windows.Forms.Panel
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.grp_estado.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.pnl_resumenResultados.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GroupBox7.Controls.Add(Me.btn_salir)
        Me.GroupBox7.Controls.Add(Me.btn_imprimir)
        Me.GroupBox7.Controls.Add(Me.GradientPanelXP2)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(253, 554)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(432, 56)
        Me.GroupBox7.TabIndex = 40
        Me.GroupBox7.TabStop = False
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(182, Byte), CType(207, Byte), CType(233, Byte))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(250, 12)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.btn_salir.TabIndex = 6
        Me.btn_salir.Text = "&Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_imprimir
        '
        Me.btn_imprimir.BackColor = System.Drawing.Color.FromArgb(CType(182, Byte), CType(207, Byte), CType(233, Byte))
        Me.btn_imprimir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_imprimir.Location = New System.Drawing.Point(112, 11)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(80, 40)
        Me.btn_imprimir.TabIndex = 6
        Me.btn_imprimir.Text = "&Imprimir"
        Me.btn_imprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GradientPanelXP2
        '
        Me.GradientPanelXP2.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP2.Location = New System.Drawing.Point(3, 18)
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Size = New System.Drawing.Size(426, 35)
        Me.GradientPanelXP2.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(56, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 88)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "CUADRO"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(56, 296)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 104)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "RESUMEN"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(56, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 40)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "DE"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lbl_NumPredios)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 40)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        '
        'lbl_NumPredios
        '
        Me.lbl_NumPredios.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NumPredios.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NumPredios.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_NumPredios.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_NumPredios.Location = New System.Drawing.Point(200, 16)
        Me.lbl_NumPredios.Name = "lbl_NumPredios"
        Me.lbl_NumPredios.Size = New System.Drawing.Size(64, 16)
        Me.lbl_NumPredios.TabIndex = 40
        Me.lbl_NumPredios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label7.Location = New System.Drawing.Point(48, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "N° predios procesados :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lbl_exentosAnacianos)
        Me.GroupBox2.Controls.Add(Me.lbl_otrasExenciones)
        Me.GroupBox2.Controls.Add(Me.lbl_totalExcenciones)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.lbl_ExentosIP)
        Me.GroupBox2.Controls.Add(Me.lbl_exentosRBU)
        Me.GroupBox2.Controls.Add(Me.lbl_NOexentos)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbl_publicos)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Georgia", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(352, 54)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 144)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle de Exenciones                         No Predios"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 16)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "Predios Públicos :"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(118, Byte), CType(22, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 16)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "TOTAL EXENTOS :"
        '
        'lbl_exentosAnacianos
        '
        Me.lbl_exentosAnacianos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_exentosAnacianos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_exentosAnacianos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_exentosAnacianos.Location = New System.Drawing.Point(216, 24)
        Me.lbl_exentosAnacianos.Name = "lbl_exentosAnacianos"
        Me.lbl_exentosAnacianos.Size = New System.Drawing.Size(64, 16)
        Me.lbl_exentosAnacianos.TabIndex = 46
        Me.lbl_exentosAnacianos.Text = "0"
        Me.lbl_exentosAnacianos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_otrasExenciones
        '
        Me.lbl_otrasExenciones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_otrasExenciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_otrasExenciones.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_otrasExenciones.Location = New System.Drawing.Point(216, 72)
        Me.lbl_otrasExenciones.Name = "lbl_otrasExenciones"
        Me.lbl_otrasExenciones.Size = New System.Drawing.Size(64, 16)
        Me.lbl_otrasExenciones.TabIndex = 48
        Me.lbl_otrasExenciones.Text = "0"
        Me.lbl_otrasExenciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_totalExcenciones
        '
        Me.lbl_totalExcenciones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_totalExcenciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_totalExcenciones.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(118, Byte), CType(22, Byte))
        Me.lbl_totalExcenciones.Location = New System.Drawing.Point(216, 96)
        Me.lbl_totalExcenciones.Name = "lbl_totalExcenciones"
        Me.lbl_totalExcenciones.Size = New System.Drawing.Size(64, 16)
        Me.lbl_totalExcenciones.TabIndex = 50
        Me.lbl_totalExcenciones.Text = "0"
        Me.lbl_totalExcenciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label11.Location = New System.Drawing.Point(24, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 16)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Exentos Ley de Ancianos :"
        '
        'lbl_ExentosIP
        '
        Me.lbl_ExentosIP.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ExentosIP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExentosIP.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ExentosIP.Location = New System.Drawing.Point(216, 56)
        Me.lbl_ExentosIP.Name = "lbl_ExentosIP"
        Me.lbl_ExentosIP.Size = New System.Drawing.Size(64, 16)
        Me.lbl_ExentosIP.TabIndex = 44
        Me.lbl_ExentosIP.Text = "0"
        Me.lbl_ExentosIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_exentosRBU
        '
        Me.lbl_exentosRBU.BackColor = System.Drawing.Color.Transparent
        Me.lbl_exentosRBU.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_exentosRBU.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_exentosRBU.Location = New System.Drawing.Point(24, 56)
        Me.lbl_exentosRBU.Name = "lbl_exentosRBU"
        Me.lbl_exentosRBU.Size = New System.Drawing.Size(184, 16)
        Me.lbl_exentosRBU.TabIndex = 43
        Me.lbl_exentosRBU.Text = "Exentos Urbano Marginales :"
        Me.lbl_exentosRBU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_NOexentos
        '
        Me.lbl_NOexentos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NOexentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NOexentos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_NOexentos.Location = New System.Drawing.Point(215, 120)
        Me.lbl_NOexentos.Name = "lbl_NOexentos"
        Me.lbl_NOexentos.Size = New System.Drawing.Size(64, 16)
        Me.lbl_NOexentos.TabIndex = 44
        Me.lbl_NOexentos.Text = "0"
        Me.lbl_NOexentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 16)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Predios NO Exentos :"
        '
        'lbl_publicos
        '
        Me.lbl_publicos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_publicos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_publicos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_publicos.Location = New System.Drawing.Point(216, 40)
        Me.lbl_publicos.Name = "lbl_publicos"
        Me.lbl_publicos.Size = New System.Drawing.Size(64, 16)
        Me.lbl_publicos.TabIndex = 48
        Me.lbl_publicos.Text = "0"
        Me.lbl_publicos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 16)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Otras Exenciones :"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.lbl_40_50)
        Me.GroupBox3.Controls.Add(Me.lbl_Num100_200)
        Me.GroupBox3.Controls.Add(Me.lbl_Num20_30)
        Me.GroupBox3.Controls.Add(Me.lbl_Num200_300)
        Me.GroupBox3.Controls.Add(Me.lbl_Num30_40)
        Me.GroupBox3.Controls.Add(Me.lbl_Num300_400)
        Me.GroupBox3.Controls.Add(Me.lbl_Num400)
        Me.GroupBox3.Controls.Add(Me.lbl_Num50_60)
        Me.GroupBox3.Controls.Add(Me.lbl_Num60_70)
        Me.GroupBox3.Controls.Add(Me.lbl_Num70_80)
        Me.GroupBox3.Controls.Add(Me.lbl_Num80_90)
        Me.GroupBox3.Controls.Add(Me.lbl_Num90_100)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc0_5)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc10_20)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc100_200)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc20_30)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc200_300)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc30_40)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc300_400)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc40_50)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc400)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc5_10)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc50_60)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc60_70)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc70_80)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc80_90)
        Me.GroupBox3.Controls.Add(Me.lbl_Porc90_100)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.lbl_Num10_20)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.lbl_Num5_10)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.lbl_Num0_5)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(352, 198)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 285)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Valores Emitidos"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label43.Location = New System.Drawing.Point(56, 154)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 16)
        Me.Label43.TabIndex = 57
        Me.Label43.Text = "60.1 - 70"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label45.Location = New System.Drawing.Point(56, 138)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 16)
        Me.Label45.TabIndex = 55
        Me.Label45.Text = "50.1 - 60"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label47.Location = New System.Drawing.Point(56, 122)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(88, 16)
        Me.Label47.TabIndex = 53
        Me.Label47.Text = "40.1 - 50"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label49.Location = New System.Drawing.Point(56, 106)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(88, 16)
        Me.Label49.TabIndex = 51
        Me.Label49.Text = "30.1 - 40"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label51.Location = New System.Drawing.Point(56, 218)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(88, 16)
        Me.Label51.TabIndex = 65
        Me.Label51.Text = "100.1 - 200"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label53.Location = New System.Drawing.Point(56, 202)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 16)
        Me.Label53.TabIndex = 63
        Me.Label53.Text = "90.1 - 100"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label55.Location = New System.Drawing.Point(56, 186)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 16)
        Me.Label55.TabIndex = 61
        Me.Label55.Text = "80.1 - 90"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label57.Location = New System.Drawing.Point(56, 170)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(88, 16)
        Me.Label57.TabIndex = 59
        Me.Label57.Text = "70.1 - 80"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label59.Location = New System.Drawing.Point(56, 266)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(88, 16)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "400.1 ..."
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label61.Location = New System.Drawing.Point(56, 250)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(88, 16)
        Me.Label61.TabIndex = 69
        Me.Label61.Text = "300.1 - 400"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label63.Location = New System.Drawing.Point(56, 234)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 16)
        Me.Label63.TabIndex = 67
        Me.Label63.Text = "200.1 - 300"
        '
        'lbl_40_50
        '
        Me.lbl_40_50.BackColor = System.Drawing.Color.Transparent
        Me.lbl_40_50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_40_50.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_40_50.Location = New System.Drawing.Point(184, 122)
        Me.lbl_40_50.Name = "lbl_40_50"
        Me.lbl_40_50.Size = New System.Drawing.Size(56, 16)
        Me.lbl_40_50.TabIndex = 54
        Me.lbl_40_50.Text = "0"
        Me.lbl_40_50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num100_200
        '
        Me.lbl_Num100_200.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num100_200.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num100_200.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num100_200.Location = New System.Drawing.Point(184, 218)
        Me.lbl_Num100_200.Name = "lbl_Num100_200"
        Me.lbl_Num100_200.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num100_200.TabIndex = 66
        Me.lbl_Num100_200.Text = "0"
        Me.lbl_Num100_200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num20_30
        '
        Me.lbl_Num20_30.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num20_30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num20_30.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num20_30.Location = New System.Drawing.Point(184, 90)
        Me.lbl_Num20_30.Name = "lbl_Num20_30"
        Me.lbl_Num20_30.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num20_30.TabIndex = 50
        Me.lbl_Num20_30.Text = "0"
        Me.lbl_Num20_30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num200_300
        '
        Me.lbl_Num200_300.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num200_300.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num200_300.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num200_300.Location = New System.Drawing.Point(184, 234)
        Me.lbl_Num200_300.Name = "lbl_Num200_300"
        Me.lbl_Num200_300.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num200_300.TabIndex = 68
        Me.lbl_Num200_300.Text = "0"
        Me.lbl_Num200_300.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num30_40
        '
        Me.lbl_Num30_40.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num30_40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num30_40.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num30_40.Location = New System.Drawing.Point(184, 106)
        Me.lbl_Num30_40.Name = "lbl_Num30_40"
        Me.lbl_Num30_40.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num30_40.TabIndex = 52
        Me.lbl_Num30_40.Text = "0"
        Me.lbl_Num30_40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num300_400
        '
        Me.lbl_Num300_400.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num300_400.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num300_400.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num300_400.Location = New System.Drawing.Point(184, 250)
        Me.lbl_Num300_400.Name = "lbl_Num300_400"
        Me.lbl_Num300_400.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num300_400.TabIndex = 70
        Me.lbl_Num300_400.Text = "0"
        Me.lbl_Num300_400.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num400
        '
        Me.lbl_Num400.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num400.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num400.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num400.Location = New System.Drawing.Point(184, 266)
        Me.lbl_Num400.Name = "lbl_Num400"
        Me.lbl_Num400.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num400.TabIndex = 72
        Me.lbl_Num400.Text = "0"
        Me.lbl_Num400.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num50_60
        '
        Me.lbl_Num50_60.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num50_60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num50_60.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num50_60.Location = New System.Drawing.Point(184, 138)
        Me.lbl_Num50_60.Name = "lbl_Num50_60"
        Me.lbl_Num50_60.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num50_60.TabIndex = 56
        Me.lbl_Num50_60.Text = "0"
        Me.lbl_Num50_60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num60_70
        '
        Me.lbl_Num60_70.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num60_70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num60_70.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num60_70.Location = New System.Drawing.Point(184, 154)
        Me.lbl_Num60_70.Name = "lbl_Num60_70"
        Me.lbl_Num60_70.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num60_70.TabIndex = 58
        Me.lbl_Num60_70.Text = "0"
        Me.lbl_Num60_70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num70_80
        '
        Me.lbl_Num70_80.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num70_80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num70_80.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num70_80.Location = New System.Drawing.Point(184, 170)
        Me.lbl_Num70_80.Name = "lbl_Num70_80"
        Me.lbl_Num70_80.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num70_80.TabIndex = 60
        Me.lbl_Num70_80.Text = "0"
        Me.lbl_Num70_80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num80_90
        '
        Me.lbl_Num80_90.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num80_90.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num80_90.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num80_90.Location = New System.Drawing.Point(184, 186)
        Me.lbl_Num80_90.Name = "lbl_Num80_90"
        Me.lbl_Num80_90.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num80_90.TabIndex = 62
        Me.lbl_Num80_90.Text = "0"
        Me.lbl_Num80_90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Num90_100
        '
        Me.lbl_Num90_100.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num90_100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num90_100.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num90_100.Location = New System.Drawing.Point(184, 202)
        Me.lbl_Num90_100.Name = "lbl_Num90_100"
        Me.lbl_Num90_100.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num90_100.TabIndex = 64
        Me.lbl_Num90_100.Text = "0"
        Me.lbl_Num90_100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc0_5
        '
        Me.lbl_Porc0_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc0_5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc0_5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc0_5.Location = New System.Drawing.Point(272, 42)
        Me.lbl_Porc0_5.Name = "lbl_Porc0_5"
        Me.lbl_Porc0_5.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc0_5.TabIndex = 73
        Me.lbl_Porc0_5.Text = "0"
        Me.lbl_Porc0_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc10_20
        '
        Me.lbl_Porc10_20.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc10_20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc10_20.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc10_20.Location = New System.Drawing.Point(272, 74)
        Me.lbl_Porc10_20.Name = "lbl_Porc10_20"
        Me.lbl_Porc10_20.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc10_20.TabIndex = 75
        Me.lbl_Porc10_20.Text = "0"
        Me.lbl_Porc10_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc100_200
        '
        Me.lbl_Porc100_200.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc100_200.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc100_200.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc100_200.Location = New System.Drawing.Point(272, 218)
        Me.lbl_Porc100_200.Name = "lbl_Porc100_200"
        Me.lbl_Porc100_200.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc100_200.TabIndex = 84
        Me.lbl_Porc100_200.Text = "0"
        Me.lbl_Porc100_200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc20_30
        '
        Me.lbl_Porc20_30.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc20_30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc20_30.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc20_30.Location = New System.Drawing.Point(272, 90)
        Me.lbl_Porc20_30.Name = "lbl_Porc20_30"
        Me.lbl_Porc20_30.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc20_30.TabIndex = 76
        Me.lbl_Porc20_30.Text = "0"
        Me.lbl_Porc20_30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc200_300
        '
        Me.lbl_Porc200_300.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc200_300.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc200_300.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc200_300.Location = New System.Drawing.Point(272, 234)
        Me.lbl_Porc200_300.Name = "lbl_Porc200_300"
        Me.lbl_Porc200_300.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc200_300.TabIndex = 85
        Me.lbl_Porc200_300.Text = "0"
        Me.lbl_Porc200_300.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc30_40
        '
        Me.lbl_Porc30_40.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc30_40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc30_40.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc30_40.Location = New System.Drawing.Point(272, 106)
        Me.lbl_Porc30_40.Name = "lbl_Porc30_40"
        Me.lbl_Porc30_40.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc30_40.TabIndex = 77
        Me.lbl_Porc30_40.Text = "0"
        Me.lbl_Porc30_40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc300_400
        '
        Me.lbl_Porc300_400.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc300_400.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc300_400.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc300_400.Location = New System.Drawing.Point(272, 250)
        Me.lbl_Porc300_400.Name = "lbl_Porc300_400"
        Me.lbl_Porc300_400.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc300_400.TabIndex = 86
        Me.lbl_Porc300_400.Text = "0"
        Me.lbl_Porc300_400.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc40_50
        '
        Me.lbl_Porc40_50.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc40_50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc40_50.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc40_50.Location = New System.Drawing.Point(272, 122)
        Me.lbl_Porc40_50.Name = "lbl_Porc40_50"
        Me.lbl_Porc40_50.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc40_50.TabIndex = 78
        Me.lbl_Porc40_50.Text = "0"
        Me.lbl_Porc40_50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc400
        '
        Me.lbl_Porc400.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc400.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc400.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc400.Location = New System.Drawing.Point(272, 266)
        Me.lbl_Porc400.Name = "lbl_Porc400"
        Me.lbl_Porc400.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc400.TabIndex = 87
        Me.lbl_Porc400.Text = "0"
        Me.lbl_Porc400.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc5_10
        '
        Me.lbl_Porc5_10.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc5_10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc5_10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc5_10.Location = New System.Drawing.Point(272, 58)
        Me.lbl_Porc5_10.Name = "lbl_Porc5_10"
        Me.lbl_Porc5_10.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc5_10.TabIndex = 74
        Me.lbl_Porc5_10.Text = "0"
        Me.lbl_Porc5_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc50_60
        '
        Me.lbl_Porc50_60.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc50_60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc50_60.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc50_60.Location = New System.Drawing.Point(272, 138)
        Me.lbl_Porc50_60.Name = "lbl_Porc50_60"
        Me.lbl_Porc50_60.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc50_60.TabIndex = 79
        Me.lbl_Porc50_60.Text = "0"
        Me.lbl_Porc50_60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc60_70
        '
        Me.lbl_Porc60_70.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc60_70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc60_70.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc60_70.Location = New System.Drawing.Point(272, 154)
        Me.lbl_Porc60_70.Name = "lbl_Porc60_70"
        Me.lbl_Porc60_70.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc60_70.TabIndex = 80
        Me.lbl_Porc60_70.Text = "0"
        Me.lbl_Porc60_70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc70_80
        '
        Me.lbl_Porc70_80.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc70_80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc70_80.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc70_80.Location = New System.Drawing.Point(272, 170)
        Me.lbl_Porc70_80.Name = "lbl_Porc70_80"
        Me.lbl_Porc70_80.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc70_80.TabIndex = 81
        Me.lbl_Porc70_80.Text = "0"
        Me.lbl_Porc70_80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc80_90
        '
        Me.lbl_Porc80_90.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc80_90.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc80_90.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc80_90.Location = New System.Drawing.Point(272, 186)
        Me.lbl_Porc80_90.Name = "lbl_Porc80_90"
        Me.lbl_Porc80_90.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc80_90.TabIndex = 82
        Me.lbl_Porc80_90.Text = "0"
        Me.lbl_Porc80_90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Porc90_100
        '
        Me.lbl_Porc90_100.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Porc90_100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Porc90_100.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Porc90_100.Location = New System.Drawing.Point(272, 202)
        Me.lbl_Porc90_100.Name = "lbl_Porc90_100"
        Me.lbl_Porc90_100.Size = New System.Drawing.Size(40, 16)
        Me.lbl_Porc90_100.TabIndex = 83
        Me.lbl_Porc90_100.Text = "0"
        Me.lbl_Porc90_100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label16.Location = New System.Drawing.Point(56, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "20.1 - 30"
        '
        'lbl_Num10_20
        '
        Me.lbl_Num10_20.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num10_20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num10_20.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num10_20.Location = New System.Drawing.Point(184, 74)
        Me.lbl_Num10_20.Name = "lbl_Num10_20"
        Me.lbl_Num10_20.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num10_20.TabIndex = 48
        Me.lbl_Num10_20.Text = "0"
        Me.lbl_Num10_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label18.Location = New System.Drawing.Point(56, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "10.1 - 20"
        '
        'lbl_Num5_10
        '
        Me.lbl_Num5_10.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num5_10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num5_10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num5_10.Location = New System.Drawing.Point(184, 58)
        Me.lbl_Num5_10.Name = "lbl_Num5_10"
        Me.lbl_Num5_10.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num5_10.TabIndex = 46
        Me.lbl_Num5_10.Text = "0"
        Me.lbl_Num5_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label20.Location = New System.Drawing.Point(56, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 16)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "5.1 - 10"
        '
        'lbl_Num0_5
        '
        Me.lbl_Num0_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Num0_5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num0_5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_Num0_5.Location = New System.Drawing.Point(184, 42)
        Me.lbl_Num0_5.Name = "lbl_Num0_5"
        Me.lbl_Num0_5.Size = New System.Drawing.Size(56, 16)
        Me.lbl_Num0_5.TabIndex = 44
        Me.lbl_Num0_5.Text = "0"
        Me.lbl_Num0_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label22.Location = New System.Drawing.Point(56, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "0 - 5"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label23.Location = New System.Drawing.Point(40, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 16)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "RANGOS VALORES"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label40.Location = New System.Drawing.Point(176, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 16)
        Me.Label40.TabIndex = 42
        Me.Label40.Text = "N° Predios"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label41.Location = New System.Drawing.Point(280, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 16)
        Me.Label41.TabIndex = 42
        Me.Label41.Text = "%"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lbl_valor2Text)
        Me.GroupBox4.Controls.Add(Me.lbl_valor2Val)
        Me.GroupBox4.Controls.Add(Me.lbl_valor1Text)
        Me.GroupBox4.Controls.Add(Me.lbl_valor1Val)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.lbl_OtrosImpuestos)
        Me.GroupBox4.Controls.Add(Me.lbl_ProyeccionTotal)
        Me.GroupBox4.Controls.Add(Me.lbl_servAdministrativos)
        Me.GroupBox4.Controls.Add(Me.lbl_ValoresBomberos)
        Me.GroupBox4.Controls.Add(Me.lbl_ValoresPredios)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 198)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(336, 285)
        Me.GroupBox4.TabIndex = 45
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Valores"
        '
        'lbl_valor2Text
        '
        Me.lbl_valor2Text.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valor2Text.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor2Text.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_valor2Text.Location = New System.Drawing.Point(24, 176)
        Me.lbl_valor2Text.Name = "lbl_valor2Text"
        Me.lbl_valor2Text.Size = New System.Drawing.Size(176, 16)
        Me.lbl_valor2Text.TabIndex = 63
        Me.lbl_valor2Text.Text = "valor2"
        '
        'lbl_valor2Val
        '
        Me.lbl_valor2Val.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valor2Val.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor2Val.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_valor2Val.Location = New System.Drawing.Point(200, 176)
        Me.lbl_valor2Val.Name = "lbl_valor2Val"
        Me.lbl_valor2Val.Size = New System.Drawing.Size(88, 16)
        Me.lbl_valor2Val.TabIndex = 64
        Me.lbl_valor2Val.Text = "0"
        Me.lbl_valor2Val.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor1Text
        '
        Me.lbl_valor1Text.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valor1Text.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor1Text.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_valor1Text.Location = New System.Drawing.Point(24, 152)
        Me.lbl_valor1Text.Name = "lbl_valor1Text"
        Me.lbl_valor1Text.Size = New System.Drawing.Size(176, 16)
        Me.lbl_valor1Text.TabIndex = 61
        Me.lbl_valor1Text.Text = "Valor1"
        '
        'lbl_valor1Val
        '
        Me.lbl_valor1Val.BackColor = System.Drawing.Color.Transparent
        Me.lbl_valor1Val.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor1Val.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_valor1Val.Location = New System.Drawing.Point(200, 152)
        Me.lbl_valor1Val.Name = "lbl_valor1Val"
        Me.lbl_valor1Val.Size = New System.Drawing.Size(88, 16)
        Me.lbl_valor1Val.TabIndex = 62
        Me.lbl_valor1Val.Text = "0"
        Me.lbl_valor1Val.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label28.Location = New System.Drawing.Point(24, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 16)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = "RUBROS"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label29.Location = New System.Drawing.Point(216, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "VALORES"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label31.Location = New System.Drawing.Point(24, 128)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(176, 16)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "Otros Impuestos/Recargos :"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label33.Location = New System.Drawing.Point(24, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(176, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Servicios Administrativos :"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label35.Location = New System.Drawing.Point(24, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(160, 16)
        Me.Label35.TabIndex = 51
        Me.Label35.Text = "Bomberos :"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(118, Byte), CType(22, Byte))
        Me.Label39.Location = New System.Drawing.Point(32, 232)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 16)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "PROYECCION TOTAL :"
        '
        'lbl_OtrosImpuestos
        '
        Me.lbl_OtrosImpuestos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OtrosImpuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OtrosImpuestos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_OtrosImpuestos.Location = New System.Drawing.Point(200, 128)
        Me.lbl_OtrosImpuestos.Name = "lbl_OtrosImpuestos"
        Me.lbl_OtrosImpuestos.Size = New System.Drawing.Size(88, 16)
        Me.lbl_OtrosImpuestos.TabIndex = 56
        Me.lbl_OtrosImpuestos.Text = "0"
        Me.lbl_OtrosImpuestos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ProyeccionTotal
        '
        Me.lbl_ProyeccionTotal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProyeccionTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProyeccionTotal.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(118, Byte), CType(22, Byte))
        Me.lbl_ProyeccionTotal.Location = New System.Drawing.Point(200, 232)
        Me.lbl_ProyeccionTotal.Name = "lbl_ProyeccionTotal"
        Me.lbl_ProyeccionTotal.Size = New System.Drawing.Size(88, 16)
        Me.lbl_ProyeccionTotal.TabIndex = 60
        Me.lbl_ProyeccionTotal.Text = "0"
        Me.lbl_ProyeccionTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_servAdministrativos
        '
        Me.lbl_servAdministrativos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_servAdministrativos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_servAdministrativos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_servAdministrativos.Location = New System.Drawing.Point(200, 104)
        Me.lbl_servAdministrativos.Name = "lbl_servAdministrativos"
        Me.lbl_servAdministrativos.Size = New System.Drawing.Size(88, 16)
        Me.lbl_servAdministrativos.TabIndex = 54
        Me.lbl_servAdministrativos.Text = "0"
        Me.lbl_servAdministrativos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValoresBomberos
        '
        Me.lbl_ValoresBomberos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValoresBomberos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValoresBomberos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ValoresBomberos.Location = New System.Drawing.Point(200, 80)
        Me.lbl_ValoresBomberos.Name = "lbl_ValoresBomberos"
        Me.lbl_ValoresBomberos.Size = New System.Drawing.Size(88, 16)
        Me.lbl_ValoresBomberos.TabIndex = 52
        Me.lbl_ValoresBomberos.Text = "0"
        Me.lbl_ValoresBomberos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValoresPredios
        '
        Me.lbl_ValoresPredios.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValoresPredios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValoresPredios.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ValoresPredios.Location = New System.Drawing.Point(200, 56)
        Me.lbl_ValoresPredios.Name = "lbl_ValoresPredios"
        Me.lbl_ValoresPredios.Size = New System.Drawing.Size(88, 16)
        Me.lbl_ValoresPredios.TabIndex = 40
        Me.lbl_ValoresPredios.Text = "0"
        Me.lbl_ValoresPredios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label25.Location = New System.Drawing.Point(24, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 16)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Impuesto Predial  :"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.lbl_promedioNOexentos)
        Me.GroupBox5.Controls.Add(Me.lbl_ValorPromedioPred)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Font = New System.Drawing.Font("Georgia", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 486)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(672, 40)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Valores Promedio"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label27.Location = New System.Drawing.Point(24, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(208, 16)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Promedio Impuesto Predial Total:"
        '
        'lbl_promedioNOexentos
        '
        Me.lbl_promedioNOexentos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_promedioNOexentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_promedioNOexentos.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_promedioNOexentos.Location = New System.Drawing.Point(592, 16)
        Me.lbl_promedioNOexentos.Name = "lbl_promedioNOexentos"
        Me.lbl_promedioNOexentos.Size = New System.Drawing.Size(64, 16)
        Me.lbl_promedioNOexentos.TabIndex = 54
        Me.lbl_promedioNOexentos.Text = "0"
        Me.lbl_promedioNOexentos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ValorPromedioPred
        '
        Me.lbl_ValorPromedioPred.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorPromedioPred.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorPromedioPred.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_ValorPromedioPred.Location = New System.Drawing.Point(232, 16)
        Me.lbl_ValorPromedioPred.Name = "lbl_ValorPromedioPred"
        Me.lbl_ValorPromedioPred.Size = New System.Drawing.Size(56, 16)
        Me.lbl_ValorPromedioPred.TabIndex = 54
        Me.lbl_ValorPromedioPred.Text = "0"
        Me.lbl_ValorPromedioPred.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label10.Location = New System.Drawing.Point(352, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(240, 16)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Promedio Impuesto Predial NO exentos:"
        '
        'cmb_TipoPredio
        '
        Me.cmb_TipoPredio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipoPredio.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_TipoPredio.ForeColor = System.Drawing.Color.Navy
        Me.cmb_TipoPredio.ItemHeight = 16
        Me.cmb_TipoPredio.Items.AddRange(New Object() {"URBANO", "RURAL"})
        Me.cmb_TipoPredio.Location = New System.Drawing.Point(136, 6)
        Me.cmb_TipoPredio.Name = "cmb_TipoPredio"
        Me.cmb_TipoPredio.Size = New System.Drawing.Size(154, 24)
        Me.cmb_TipoPredio.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 16)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "TIPO DE PREDIO:"
        '
        'pgb_estado
        '
        Me.pgb_estado.Location = New System.Drawing.Point(8, 534)
        Me.pgb_estado.Name = "pgb_estado"
        Me.pgb_estado.Size = New System.Drawing.Size(672, 16)
        Me.pgb_estado.TabIndex = 49
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbt_Todas)
        Me.GroupBox6.Controls.Add(Me.rbt_Parroq)
        Me.GroupBox6.Controls.Add(Me.Uc_DivPo)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 54)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 104)
        Me.GroupBox6.TabIndex = 48
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "CODIGO LOCAL"
        '
        'rbt_Todas
        '
        Me.rbt_Todas.Checked = True
        Me.rbt_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Todas.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_Todas.Location = New System.Drawing.Point(8, 16)
        Me.rbt_Todas.Name = "rbt_Todas"
        Me.rbt_Todas.Size = New System.Drawing.Size(160, 24)
        Me.rbt_Todas.TabIndex = 2
        Me.rbt_Todas.TabStop = True
        Me.rbt_Todas.Text = "Todas las Parroquias"
        '
        'rbt_Parroq
        '
        Me.rbt_Parroq.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_Parroq.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.rbt_Parroq.Location = New System.Drawing.Point(192, 16)
        Me.rbt_Parroq.Name = "rbt_Parroq"
        Me.rbt_Parroq.Size = New System.Drawing.Size(144, 24)
        Me.rbt_Parroq.TabIndex = 1
        Me.rbt_Parroq.Text = "Por Parroquia"
        '
        'Uc_DivPo
        '
        Me.Uc_DivPo.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.Uc_DivPo.Location = New System.Drawing.Point(3, 24)
        Me.Uc_DivPo.Name = "Uc_DivPo"
        Me.Uc_DivPo.Size = New System.Drawing.Size(330, 80)
        Me.Uc_DivPo.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "AÑO DE EMISION:"
        '
        'CMB_AñoEmision
        '
        Me.CMB_AñoEmision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_AñoEmision.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_AñoEmision.ForeColor = System.Drawing.Color.Navy
        Me.CMB_AñoEmision.ItemHeight = 14
        Me.CMB_AñoEmision.Location = New System.Drawing.Point(136, 30)
        Me.CMB_AñoEmision.Name = "CMB_AñoEmision"
        Me.CMB_AñoEmision.Size = New System.Drawing.Size(96, 22)
        Me.CMB_AñoEmision.TabIndex = 0
        '
        'grp_estado
        '
        Me.grp_estado.Controls.Add(Me.rbt_cierre)
        Me.grp_estado.Controls.Add(Me.rbt_nuevosing)
        Me.grp_estado.Controls.Add(Me.lbl_MsgEmision)
        Me.grp_estado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_estado.Location = New System.Drawing.Point(352, 0)
        Me.grp_estado.Name = "grp_estado"
        Me.grp_estado.Size = New System.Drawing.Size(328, 56)
        Me.grp_estado.TabIndex = 50
        Me.grp_estado.TabStop = False
        Me.grp_estado.Text = "Estado de emisión"
        '
        'rbt_cierre
        '
        Me.rbt_cierre.Checked = True
        Me.rbt_cierre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_cierre.Location = New System.Drawing.Point(40, 32)
        Me.rbt_cierre.Name = "rbt_cierre"
        Me.rbt_cierre.Size = New System.Drawing.Size(96, 24)
        Me.rbt_cierre.TabIndex = 0
        Me.rbt_cierre.TabStop = True
        Me.rbt_cierre.Text = "Hasta Cierre"
        Me.rbt_cierre.Visible = False
        '
        'rbt_nuevosing
        '
        Me.rbt_nuevosing.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_nuevosing.Location = New System.Drawing.Point(160, 32)
        Me.rbt_nuevosing.Name = "rbt_nuevosing"
        Me.rbt_nuevosing.Size = New System.Drawing.Size(120, 24)
        Me.rbt_nuevosing.TabIndex = 0
        Me.rbt_nuevosing.Text = "Nuevos ingresos"
        Me.rbt_nuevosing.Visible = False
        '
        'lbl_MsgEmision
        '
        Me.lbl_MsgEmision.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MsgEmision.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MsgEmision.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.lbl_MsgEmision.Location = New System.Drawing.Point(11, 16)
        Me.lbl_MsgEmision.Name = "lbl_MsgEmision"
        Me.lbl_MsgEmision.Size = New System.Drawing.Size(304, 16)
        Me.lbl_MsgEmision.TabIndex = 45
        '
        'crv_ResumenResultados
        '
        Me.crv_ResumenResultados.ActiveViewIndex = -1
        Me.crv_ResumenResultados.BackColor = System.Drawing.Color.FromArgb(CType(181, Byte), CType(203, Byte), CType(217, Byte))
        Me.crv_ResumenResultados.DisplayBackgroundEdge = False
        Me.crv_ResumenResultados.DisplayGroupTree = False
        Me.crv_ResumenResultados.EnableDrillDown = False
        Me.crv_ResumenResultados.Location = New System.Drawing.Point(120, 8)
        Me.crv_ResumenResultados.Name = "crv_ResumenResultados"
        Me.crv_ResumenResultados.ReportSource = Nothing
        Me.crv_ResumenResultados.ShowCloseButton = False
        Me.crv_ResumenResultados.ShowExportButton = False
        Me.crv_ResumenResultados.ShowGroupTreeButton = False
        Me.crv_ResumenResultados.ShowRefreshButton = False
        Me.crv_ResumenResultados.ShowTextSearchButton = False
        Me.crv_ResumenResultados.ShowZoomButton = False
        Me.crv_ResumenResultados.Size = New System.Drawing.Size(688, 528)
        Me.crv_ResumenResultados.TabIndex = 49
        Me.crv_ResumenResultados.Visible = False
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP1.Controls.Add(Me.Label1)
        Me.GradientPanelXP1.Controls.Add(Me.Label2)
        Me.GradientPanelXP1.Controls.Add(Me.Label8)
        Me.GradientPanelXP1.Controls.Add(Me.crv_ResumenResultados)
        Me.GradientPanelXP1.Controls.Add(Me.pnl_resumenResultados)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(880, 613)
        Me.GradientPanelXP1.TabIndex = 50
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(56, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 80)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "CUADRO"
        '
        'pnl_resumenResultados
        '
        Me.pnl_resumenResultados.BackColor = System.Drawing.Color.Transparent
        Me.pnl_resumenResultados.Controls.Add(Me.Label3)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox5)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox6)
        Me.pnl_resumenResultados.Controls.Add(Me.CMB_AñoEmision)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox1)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox2)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox3)
        Me.pnl_resumenResultados.Controls.Add(Me.GroupBox4)
        Me.pnl_resumenResultados.Controls.Add(Me.grp_estado)
        Me.pnl_resumenResultados.Controls.Add(Me.Label4)
        Me.pnl_resumenResultados.Controls.Add(Me.pgb_estado)
        Me.pnl_resumenResultados.Controls.Add(Me.cmb_TipoPredio)
        Me.pnl_resumenResultados.Location = New System.Drawing.Point(120, 0)
        Me.pnl_resumenResultados.Name = "pnl_resumenResultados"
        Me.pnl_resumenResultados.Size = New System.Drawing.Size(688, 552)
        Me.pnl_resumenResultados.TabIndex = 50
        '
        'CatRep_ResumenResultados
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(880, 613)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatRep_ResumenResultados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumen Resultados - SIC"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.grp_estado.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.pnl_resumenResultados.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
