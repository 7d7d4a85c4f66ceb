<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_Parametros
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Uc_CabeceraP1 As SisCatastro.Uc_CabeceraP
    Friend WithEvents chb_Bomberos As System.Windows.Forms.CheckBox
    Friend WithEvents txt_tasaAdministrativa As System.Windows.Forms.TextBox
    Friend WithEvents txt_RBU As System.Windows.Forms.TextBox
    Friend WithEvents txt_TasaMunicipalUPorc As System.Windows.Forms.TextBox
    Friend WithEvents txt_TasaMunicipalUDecimal As System.Windows.Forms.TextBox
    Friend WithEvents txt_TasaMunicipalRPorc As System.Windows.Forms.TextBox
    Friend WithEvents txt_TasaMunicipalRDecimal As System.Windows.Forms.TextBox
    Friend WithEvents ErrorP As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_BasePrestPorc As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_BasePrestDec As System.Windows.Forms.TextBox
    Friend WithEvents chb_RegulacionU As System.Windows.Forms.CheckBox
    Friend WithEvents chb_excencionesrurales As System.Windows.Forms.CheckBox
    Friend WithEvents chb_IPRDividendos As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_MilUrb As System.Windows.Forms.Label
    Friend WithEvents lbl_MilRur As System.Windows.Forms.Label
    Friend WithEvents lbl_TituloUrbano As System.Windows.Forms.Label
    Friend WithEvents lbl_TituloRural As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chb_BomberosRural As System.Windows.Forms.CheckBox
    Friend WithEvents txt_tasaAdmiRural As System.Windows.Forms.TextBox
    Friend WithEvents chb_exencionesBomberosRural As System.Windows.Forms.CheckBox
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chb_exencionesBomberosUrbano As System.Windows.Forms.CheckBox
    Friend WithEvents grp_urbano As System.Windows.Forms.GroupBox
    Friend WithEvents grp_Rural As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ch_activar1Urb As System.Windows.Forms.CheckBox
    Friend WithEvents ch_activar2Urb As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_nombreVal1Urb As System.Windows.Forms.TextBox
    Friend WithEvents txt_nombreVal2Urb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ch_activar1Rur As System.Windows.Forms.CheckBox
    Friend WithEvents ch_activar2Rur As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_nombreVal1Rur As System.Windows.Forms.TextBox
    Friend WithEvents txt_nombreVal2Rur As System.Windows.Forms.TextBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatDet_Parametros))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.grp_urbano = New System.Windows.Forms.GroupBox
        Me.lbl_MilUrb = New System.Windows.Forms.Label
        Me.lbl_TituloUrbano = New System.Windows.Forms.Label
        Me.txt_TasaMunicipalUPorc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_tasaAdministrativa = New System.Windows.Forms.TextBox
        Me.chb_RegulacionU = New System.Windows.Forms.CheckBox
        Me.txt_TasaMunicipalUDecimal = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chb_exencionesBomberosUrbano = New System.Windows.Forms.CheckBox
        Me.chb_Bomberos = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ch_activar1Rur = New System.Windows.Forms.CheckBox
        Me.ch_activar2Rur = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_nombreVal1Rur = New System.Windows.Forms.TextBox
        Me.txt_nombreVal2Rur = New System.Windows.Forms.TextBox
        Me.chb_IPRDividendos = New System.Windows.Forms.CheckBox
        Me.txt_BasePrestDec = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_BasePrestPorc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_RBU = New System.Windows.Forms.TextBox
        Me.grp_Rural = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chb_BomberosRural = New System.Windows.Forms.CheckBox
        Me.chb_exencionesBomberosRural = New System.Windows.Forms.CheckBox
        Me.txt_TasaMunicipalRPorc = New System.Windows.Forms.TextBox
        Me.txt_TasaMunicipalRDecimal = New System.Windows.Forms.TextBox
        Me.lbl_TituloRural = New System.Windows.Forms.Label
        Me.lbl_MilRur = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_tasaAdmiRural = New System.Windows.Forms.TextBox
        Me.chb_excencionesrurales = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ch_activar1Urb = New System.Windows.Forms.CheckBox
        Me.ch_activar2Urb = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_nombreVal1Urb = New System.Windows.Forms.TextBox
        Me.txt_nombreVal2Urb = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New SisCatastro.Uc_CabeceraP
        Me.ErrorP = New System.Windows.Forms.ErrorProvider
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox3.SuspendLayout()
        Me.grp_urbano.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grp_Rural.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.grp_urbano)
        Me.GroupBox3.Controls.Add(Me.chb_IPRDividendos)
        Me.GroupBox3.Controls.Add(Me.txt_BasePrestDec)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txt_BasePrestPorc)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txt_RBU)
        Me.GroupBox3.Controls.Add(Me.grp_Rural)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(64, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(712, 472)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parámetros para el proceso de Determinación."
        '
        'grp_urbano
        '
        Me.grp_urbano.Controls.Add(Me.lbl_MilUrb)
        Me.grp_urbano.Controls.Add(Me.lbl_TituloUrbano)
        Me.grp_urbano.Controls.Add(Me.txt_TasaMunicipalUPorc)
        Me.grp_urbano.Controls.Add(Me.Label3)
        Me.grp_urbano.Controls.Add(Me.txt_tasaAdministrativa)
        Me.grp_urbano.Controls.Add(Me.chb_RegulacionU)
        Me.grp_urbano.Controls.Add(Me.txt_TasaMunicipalUDecimal)
        Me.grp_urbano.Controls.Add(Me.GroupBox7)
        Me.grp_urbano.Controls.Add(Me.GroupBox4)
        Me.grp_urbano.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_urbano.ForeColor = System.Drawing.Color.Navy
        Me.grp_urbano.Location = New System.Drawing.Point(360, 72)
        Me.grp_urbano.Name = "grp_urbano"
        Me.grp_urbano.Size = New System.Drawing.Size(336, 320)
        Me.grp_urbano.TabIndex = 12
        Me.grp_urbano.TabStop = False
        Me.grp_urbano.Text = "Predios Urbanos"
        Me.grp_urbano.Visible = False
        '
        'lbl_MilUrb
        '
        Me.lbl_MilUrb.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MilUrb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MilUrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_MilUrb.Location = New System.Drawing.Point(208, 33)
        Me.lbl_MilUrb.Name = "lbl_MilUrb"
        Me.lbl_MilUrb.Size = New System.Drawing.Size(64, 16)
        Me.lbl_MilUrb.TabIndex = 8
        Me.lbl_MilUrb.Text = "por mil ="
        Me.lbl_MilUrb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_TituloUrbano
        '
        Me.lbl_TituloUrbano.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TituloUrbano.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TituloUrbano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_TituloUrbano.Location = New System.Drawing.Point(8, 33)
        Me.lbl_TituloUrbano.Name = "lbl_TituloUrbano"
        Me.lbl_TituloUrbano.Size = New System.Drawing.Size(112, 16)
        Me.lbl_TituloUrbano.TabIndex = 8
        Me.lbl_TituloUrbano.Text = "Tarifa Municipal:"
        Me.lbl_TituloUrbano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_TasaMunicipalUPorc
        '
        Me.txt_TasaMunicipalUPorc.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_TasaMunicipalUPorc.Location = New System.Drawing.Point(120, 30)
        Me.txt_TasaMunicipalUPorc.MaxLength = 5
        Me.txt_TasaMunicipalUPorc.Name = "txt_TasaMunicipalUPorc"
        Me.txt_TasaMunicipalUPorc.Size = New System.Drawing.Size(56, 22)
        Me.txt_TasaMunicipalUPorc.TabIndex = 2
        Me.txt_TasaMunicipalUPorc.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(32, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Tasa Administrativa:  $"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_tasaAdministrativa
        '
        Me.txt_tasaAdministrativa.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_tasaAdministrativa.Location = New System.Drawing.Point(185, 75)
        Me.txt_tasaAdministrativa.MaxLength = 10
        Me.txt_tasaAdministrativa.Name = "txt_tasaAdministrativa"
        Me.txt_tasaAdministrativa.Size = New System.Drawing.Size(64, 22)
        Me.txt_tasaAdministrativa.TabIndex = 4
        Me.txt_tasaAdministrativa.Text = ""
        '
        'chb_RegulacionU
        '
        Me.chb_RegulacionU.BackColor = System.Drawing.Color.Transparent
        Me.chb_RegulacionU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_RegulacionU.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_RegulacionU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_RegulacionU.Location = New System.Drawing.Point(60, 112)
        Me.chb_RegulacionU.Name = "chb_RegulacionU"
        Me.chb_RegulacionU.Size = New System.Drawing.Size(188, 24)
        Me.chb_RegulacionU.TabIndex = 5
        Me.chb_RegulacionU.Text = "Existe regulación Urbana:"
        '
        'txt_TasaMunicipalUDecimal
        '
        Me.txt_TasaMunicipalUDecimal.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt_TasaMunicipalUDecimal.Location = New System.Drawing.Point(272, 32)
        Me.txt_TasaMunicipalUDecimal.MaxLength = 10
        Me.txt_TasaMunicipalUDecimal.Name = "txt_TasaMunicipalUDecimal"
        Me.txt_TasaMunicipalUDecimal.ReadOnly = True
        Me.txt_TasaMunicipalUDecimal.Size = New System.Drawing.Size(56, 20)
        Me.txt_TasaMunicipalUDecimal.TabIndex = 10
        Me.txt_TasaMunicipalUDecimal.Text = ""
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chb_exencionesBomberosUrbano)
        Me.GroupBox7.Controls.Add(Me.chb_Bomberos)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox7.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(320, 80)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Bomberos"
        '
        'chb_exencionesBomberosUrbano
        '
        Me.chb_exencionesBomberosUrbano.BackColor = System.Drawing.Color.Transparent
        Me.chb_exencionesBomberosUrbano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_exencionesBomberosUrbano.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_exencionesBomberosUrbano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_exencionesBomberosUrbano.Location = New System.Drawing.Point(24, 49)
        Me.chb_exencionesBomberosUrbano.Name = "chb_exencionesBomberosUrbano"
        Me.chb_exencionesBomberosUrbano.Size = New System.Drawing.Size(256, 32)
        Me.chb_exencionesBomberosUrbano.TabIndex = 5
        Me.chb_exencionesBomberosUrbano.Text = "Si se desea que las exenciones se apliquen para el impuesto de bomberos "
        '
        'chb_Bomberos
        '
        Me.chb_Bomberos.BackColor = System.Drawing.Color.Transparent
        Me.chb_Bomberos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_Bomberos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_Bomberos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_Bomberos.Location = New System.Drawing.Point(24, 13)
        Me.chb_Bomberos.Name = "chb_Bomberos"
        Me.chb_Bomberos.Size = New System.Drawing.Size(256, 32)
        Me.chb_Bomberos.TabIndex = 5
        Me.chb_Bomberos.Text = "Si se tiene convenio para el cobro del impuesto de bomberos"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.ch_activar1Rur)
        Me.GroupBox8.Controls.Add(Me.ch_activar2Rur)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.txt_nombreVal1Rur)
        Me.GroupBox8.Controls.Add(Me.txt_nombreVal2Rur)
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Green
        Me.GroupBox8.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(320, 80)
        Me.GroupBox8.TabIndex = 19
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Nuevos Valores a cobrar Rural"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Valor 1:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(11, 41)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(301, 8)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        '
        'ch_activar1Rur
        '
        Me.ch_activar1Rur.BackColor = System.Drawing.Color.Transparent
        Me.ch_activar1Rur.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ch_activar1Rur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_activar1Rur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ch_activar1Rur.Location = New System.Drawing.Point(64, 16)
        Me.ch_activar1Rur.Name = "ch_activar1Rur"
        Me.ch_activar1Rur.Size = New System.Drawing.Size(64, 30)
        Me.ch_activar1Rur.TabIndex = 5
        Me.ch_activar1Rur.Text = "Activar"
        '
        'ch_activar2Rur
        '
        Me.ch_activar2Rur.BackColor = System.Drawing.Color.Transparent
        Me.ch_activar2Rur.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ch_activar2Rur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_activar2Rur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ch_activar2Rur.Location = New System.Drawing.Point(64, 56)
        Me.ch_activar2Rur.Name = "ch_activar2Rur"
        Me.ch_activar2Rur.Size = New System.Drawing.Size(64, 16)
        Me.ch_activar2Rur.TabIndex = 5
        Me.ch_activar2Rur.Text = "Activa"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Valor 2:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_nombreVal1Rur
        '
        Me.txt_nombreVal1Rur.Enabled = False
        Me.txt_nombreVal1Rur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombreVal1Rur.Location = New System.Drawing.Point(136, 20)
        Me.txt_nombreVal1Rur.MaxLength = 50
        Me.txt_nombreVal1Rur.Name = "txt_nombreVal1Rur"
        Me.txt_nombreVal1Rur.Size = New System.Drawing.Size(176, 21)
        Me.txt_nombreVal1Rur.TabIndex = 3
        Me.txt_nombreVal1Rur.Text = ""
        '
        'txt_nombreVal2Rur
        '
        Me.txt_nombreVal2Rur.Enabled = False
        Me.txt_nombreVal2Rur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombreVal2Rur.Location = New System.Drawing.Point(136, 52)
        Me.txt_nombreVal2Rur.MaxLength = 50
        Me.txt_nombreVal2Rur.Name = "txt_nombreVal2Rur"
        Me.txt_nombreVal2Rur.Size = New System.Drawing.Size(176, 21)
        Me.txt_nombreVal2Rur.TabIndex = 3
        Me.txt_nombreVal2Rur.Text = ""
        '
        'chb_IPRDividendos
        '
        Me.chb_IPRDividendos.BackColor = System.Drawing.Color.Transparent
        Me.chb_IPRDividendos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_IPRDividendos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_IPRDividendos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_IPRDividendos.Location = New System.Drawing.Point(56, 432)
        Me.chb_IPRDividendos.Name = "chb_IPRDividendos"
        Me.chb_IPRDividendos.Size = New System.Drawing.Size(320, 32)
        Me.chb_IPRDividendos.TabIndex = 19
        Me.chb_IPRDividendos.Text = "Cobrar  el  Impuesto Rural en dos dividendos:  "
        Me.chb_IPRDividendos.Visible = False
        '
        'txt_BasePrestDec
        '
        Me.txt_BasePrestDec.Enabled = False
        Me.txt_BasePrestDec.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_BasePrestDec.Location = New System.Drawing.Point(400, 208)
        Me.txt_BasePrestDec.MaxLength = 10
        Me.txt_BasePrestDec.Name = "txt_BasePrestDec"
        Me.txt_BasePrestDec.ReadOnly = True
        Me.txt_BasePrestDec.Size = New System.Drawing.Size(72, 22)
        Me.txt_BasePrestDec.TabIndex = 16
        Me.txt_BasePrestDec.Text = ""
        Me.txt_BasePrestDec.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(360, 208)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "% = "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(96, 408)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(256, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Base porcentual de préstamos :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_BasePrestPorc
        '
        Me.txt_BasePrestPorc.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_BasePrestPorc.Location = New System.Drawing.Point(360, 408)
        Me.txt_BasePrestPorc.MaxLength = 10
        Me.txt_BasePrestPorc.Name = "txt_BasePrestPorc"
        Me.txt_BasePrestPorc.Size = New System.Drawing.Size(72, 22)
        Me.txt_BasePrestPorc.TabIndex = 13
        Me.txt_BasePrestPorc.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(24, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Remuneración Básica Unificada (RBU) :  $"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_RBU
        '
        Me.txt_RBU.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_RBU.Location = New System.Drawing.Point(296, 32)
        Me.txt_RBU.MaxLength = 10
        Me.txt_RBU.Name = "txt_RBU"
        Me.txt_RBU.Size = New System.Drawing.Size(64, 22)
        Me.txt_RBU.TabIndex = 1
        Me.txt_RBU.Text = ""
        '
        'grp_Rural
        '
        Me.grp_Rural.Controls.Add(Me.GroupBox6)
        Me.grp_Rural.Controls.Add(Me.txt_TasaMunicipalRPorc)
        Me.grp_Rural.Controls.Add(Me.txt_TasaMunicipalRDecimal)
        Me.grp_Rural.Controls.Add(Me.lbl_TituloRural)
        Me.grp_Rural.Controls.Add(Me.lbl_MilRur)
        Me.grp_Rural.Controls.Add(Me.Label4)
        Me.grp_Rural.Controls.Add(Me.txt_tasaAdmiRural)
        Me.grp_Rural.Controls.Add(Me.chb_excencionesrurales)
        Me.grp_Rural.Controls.Add(Me.GroupBox8)
        Me.grp_Rural.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Rural.ForeColor = System.Drawing.Color.Green
        Me.grp_Rural.Location = New System.Drawing.Point(16, 72)
        Me.grp_Rural.Name = "grp_Rural"
        Me.grp_Rural.Size = New System.Drawing.Size(336, 320)
        Me.grp_Rural.TabIndex = 12
        Me.grp_Rural.TabStop = False
        Me.grp_Rural.Text = "Predios Rurales"
        Me.grp_Rural.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chb_BomberosRural)
        Me.GroupBox6.Controls.Add(Me.chb_exencionesBomberosRural)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Green
        Me.GroupBox6.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(320, 80)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Bomberos"
        '
        'chb_BomberosRural
        '
        Me.chb_BomberosRural.BackColor = System.Drawing.Color.Transparent
        Me.chb_BomberosRural.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_BomberosRural.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_BomberosRural.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_BomberosRural.Location = New System.Drawing.Point(16, 15)
        Me.chb_BomberosRural.Name = "chb_BomberosRural"
        Me.chb_BomberosRural.Size = New System.Drawing.Size(256, 30)
        Me.chb_BomberosRural.TabIndex = 5
        Me.chb_BomberosRural.Text = "Si se tiene convenio para el cobro del impuesto de bomberos"
        '
        'chb_exencionesBomberosRural
        '
        Me.chb_exencionesBomberosRural.BackColor = System.Drawing.Color.Transparent
        Me.chb_exencionesBomberosRural.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_exencionesBomberosRural.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_exencionesBomberosRural.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_exencionesBomberosRural.Location = New System.Drawing.Point(16, 49)
        Me.chb_exencionesBomberosRural.Name = "chb_exencionesBomberosRural"
        Me.chb_exencionesBomberosRural.Size = New System.Drawing.Size(256, 32)
        Me.chb_exencionesBomberosRural.TabIndex = 5
        Me.chb_exencionesBomberosRural.Text = "Si se desea que las exenciones se apliquen para el impuesto de bomberos "
        '
        'txt_TasaMunicipalRPorc
        '
        Me.txt_TasaMunicipalRPorc.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_TasaMunicipalRPorc.Location = New System.Drawing.Point(118, 30)
        Me.txt_TasaMunicipalRPorc.MaxLength = 5
        Me.txt_TasaMunicipalRPorc.Name = "txt_TasaMunicipalRPorc"
        Me.txt_TasaMunicipalRPorc.Size = New System.Drawing.Size(56, 22)
        Me.txt_TasaMunicipalRPorc.TabIndex = 3
        Me.txt_TasaMunicipalRPorc.Text = ""
        '
        'txt_TasaMunicipalRDecimal
        '
        Me.txt_TasaMunicipalRDecimal.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt_TasaMunicipalRDecimal.Location = New System.Drawing.Point(272, 32)
        Me.txt_TasaMunicipalRDecimal.MaxLength = 10
        Me.txt_TasaMunicipalRDecimal.Name = "txt_TasaMunicipalRDecimal"
        Me.txt_TasaMunicipalRDecimal.ReadOnly = True
        Me.txt_TasaMunicipalRDecimal.Size = New System.Drawing.Size(56, 20)
        Me.txt_TasaMunicipalRDecimal.TabIndex = 10
        Me.txt_TasaMunicipalRDecimal.Text = "0.00022"
        '
        'lbl_TituloRural
        '
        Me.lbl_TituloRural.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TituloRural.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TituloRural.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_TituloRural.Location = New System.Drawing.Point(8, 33)
        Me.lbl_TituloRural.Name = "lbl_TituloRural"
        Me.lbl_TituloRural.Size = New System.Drawing.Size(112, 16)
        Me.lbl_TituloRural.TabIndex = 8
        Me.lbl_TituloRural.Text = "Tarifa Municipal:"
        Me.lbl_TituloRural.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_MilRur
        '
        Me.lbl_MilRur.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MilRur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MilRur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_MilRur.Location = New System.Drawing.Point(208, 33)
        Me.lbl_MilRur.Name = "lbl_MilRur"
        Me.lbl_MilRur.Size = New System.Drawing.Size(72, 16)
        Me.lbl_MilRur.TabIndex = 8
        Me.lbl_MilRur.Text = "por mil ="
        Me.lbl_MilRur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(32, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Tasa Administrativa:  $"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_tasaAdmiRural
        '
        Me.txt_tasaAdmiRural.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txt_tasaAdmiRural.Location = New System.Drawing.Point(184, 72)
        Me.txt_tasaAdmiRural.MaxLength = 10
        Me.txt_tasaAdmiRural.Name = "txt_tasaAdmiRural"
        Me.txt_tasaAdmiRural.Size = New System.Drawing.Size(64, 22)
        Me.txt_tasaAdmiRural.TabIndex = 4
        Me.txt_tasaAdmiRural.Text = ""
        '
        'chb_excencionesrurales
        '
        Me.chb_excencionesrurales.BackColor = System.Drawing.Color.Transparent
        Me.chb_excencionesrurales.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_excencionesrurales.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_excencionesrurales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chb_excencionesrurales.Location = New System.Drawing.Point(8, 111)
        Me.chb_excencionesrurales.Name = "chb_excencionesrurales"
        Me.chb_excencionesrurales.Size = New System.Drawing.Size(240, 32)
        Me.chb_excencionesrurales.TabIndex = 18
        Me.chb_excencionesrurales.Text = "Calcular excenciones para Predios Rurales:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.ch_activar1Urb)
        Me.GroupBox4.Controls.Add(Me.ch_activar2Urb)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txt_nombreVal1Urb)
        Me.GroupBox4.Controls.Add(Me.txt_nombreVal2Urb)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 80)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Nuevos Valores a cobrar Urbano"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Valor 1:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(11, 41)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(301, 8)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        '
        'ch_activar1Urb
        '
        Me.ch_activar1Urb.BackColor = System.Drawing.Color.Transparent
        Me.ch_activar1Urb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ch_activar1Urb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_activar1Urb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ch_activar1Urb.Location = New System.Drawing.Point(64, 16)
        Me.ch_activar1Urb.Name = "ch_activar1Urb"
        Me.ch_activar1Urb.Size = New System.Drawing.Size(64, 30)
        Me.ch_activar1Urb.TabIndex = 5
        Me.ch_activar1Urb.Text = "Activar"
        '
        'ch_activar2Urb
        '
        Me.ch_activar2Urb.BackColor = System.Drawing.Color.Transparent
        Me.ch_activar2Urb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ch_activar2Urb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch_activar2Urb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ch_activar2Urb.Location = New System.Drawing.Point(64, 56)
        Me.ch_activar2Urb.Name = "ch_activar2Urb"
        Me.ch_activar2Urb.Size = New System.Drawing.Size(64, 16)
        Me.ch_activar2Urb.TabIndex = 5
        Me.ch_activar2Urb.Text = "Activa"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Valor 2:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_nombreVal1Urb
        '
        Me.txt_nombreVal1Urb.Enabled = False
        Me.txt_nombreVal1Urb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombreVal1Urb.Location = New System.Drawing.Point(136, 20)
        Me.txt_nombreVal1Urb.MaxLength = 50
        Me.txt_nombreVal1Urb.Name = "txt_nombreVal1Urb"
        Me.txt_nombreVal1Urb.Size = New System.Drawing.Size(176, 21)
        Me.txt_nombreVal1Urb.TabIndex = 3
        Me.txt_nombreVal1Urb.Text = ""
        '
        'txt_nombreVal2Urb
        '
        Me.txt_nombreVal2Urb.Enabled = False
        Me.txt_nombreVal2Urb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombreVal2Urb.Location = New System.Drawing.Point(136, 52)
        Me.txt_nombreVal2Urb.MaxLength = 50
        Me.txt_nombreVal2Urb.Name = "txt_nombreVal2Urb"
        Me.txt_nombreVal2Urb.Size = New System.Drawing.Size(176, 21)
        Me.txt_nombreVal2Urb.TabIndex = 3
        Me.txt_nombreVal2Urb.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(32, 480)
        Me.GroupBox2.TabIndex = 51
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 448)
        Me.Label1.TabIndex = 33
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Uc_CabeceraP1)
        Me.GroupBox1.Location = New System.Drawing.Point(136, 488)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 64)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        '
        'Uc_CabeceraP1
        '
        Me.Uc_CabeceraP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Uc_CabeceraP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Uc_CabeceraP1.Location = New System.Drawing.Point(-160, 8)
        Me.Uc_CabeceraP1.Name = "Uc_CabeceraP1"
        Me.Uc_CabeceraP1.Size = New System.Drawing.Size(874, 56)
        Me.Uc_CabeceraP1.TabIndex = 6
        '
        'ErrorP
        '
        Me.ErrorP.ContainerControl = Me
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(794, 560)
        Me.GradientPanelXP1.TabIndex = 53
        '
        'CatDet_Parametros
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CatDet_Parametros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parámetros Generales"
        Me.GroupBox3.ResumeLayout(False)
        Me.grp_urbano.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.grp_Rural.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
