<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_TituloAvaluo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_impuestoPredial As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Procontribuyente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Calle As System.Windows.Forms.Label
    Friend WithEvents btn_imprimir As System.Windows.Forms.Button
    Friend WithEvents lbl_preNumero As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cultivos As System.Windows.Forms.Label
    Friend WithEvents lbl_descuentos As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorTerreno As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorConstrucción As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorOInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_Bomberos As System.Windows.Forms.Label
    Friend WithEvents lbl_IPU As System.Windows.Forms.Label
    Friend WithEvents lbl_ServAdministrativos As System.Windows.Forms.Label
    Friend WithEvents lbl_SNEdificado As System.Windows.Forms.Label
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents lbl_ValorEmitido As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lbl_NumeroTitulo As System.Windows.Forms.Label
    Friend WithEvents tmr_Hora As System.Windows.Forms.Timer
    Friend WithEvents lbl_SNE As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorPropiedad As System.Windows.Forms.Label
    Friend WithEvents lbl_Hora As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorCultivos As System.Windows.Forms.Label
    Friend WithEvents lbl_ClaveCatastral As System.Windows.Forms.Label
    Friend WithEvents lbl_OtrasInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_Numero As System.Windows.Forms.Label
    Friend WithEvents lbl_TipoImpuesto As System.Windows.Forms.Label
    Friend WithEvents lbl_Municipio As System.Windows.Forms.Label
    Friend WithEvents lbl_FechaRecaudacion As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_fechaEmision As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalCobrado As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Interes As System.Windows.Forms.Label
    Friend WithEvents lbl_Presitio As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbl_Precalle_Nombre As System.Windows.Forms.Label
    Friend WithEvents lbl_Recargos As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatDet_TituloAvaluo))
        Me.lbl_Municipio = New System.Windows.Forms.Label
        Me.lbl_impuestoPredial = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_Procontribuyente = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_Proruc_ci = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_ProDir = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_fechaEmision = New System.Windows.Forms.Label
        Me.lbl_ClaveCatastral = New System.Windows.Forms.Label
        Me.lbl_NumeroTitulo = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_Presitio = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lbl_Numero = New System.Windows.Forms.Label
        Me.lbl_Precalle_Nombre = New System.Windows.Forms.Label
        Me.lbl_Calle = New System.Windows.Forms.Label
        Me.lbl_preNumero = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_FechaRecaudacion = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl_ValorCultivos = New System.Windows.Forms.Label
        Me.lbl_Cultivos = New System.Windows.Forms.Label
        Me.lbl_ValorTerreno = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_ValorConstrucción = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_ValorOInversiones = New System.Windows.Forms.Label
        Me.lbl_OtrasInversiones = New System.Windows.Forms.Label
        Me.lbl_ValorPropiedad = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_IPU = New System.Windows.Forms.Label
        Me.lbl_TipoImpuesto = New System.Windows.Forms.Label
        Me.lbl_ServAdministrativos = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl_SNEdificado = New System.Windows.Forms.Label
        Me.lbl_SNE = New System.Windows.Forms.Label
        Me.lbl_Bomberos = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl_ValorEmitido = New System.Windows.Forms.Label
        Me.lbl_descuentos = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lbl_Recargos = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbl_Interes = New System.Windows.Forms.Label
        Me.lbl_TotalCobrado = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.lbl_Hora = New System.Windows.Forms.Label
        Me.tmr_Hora = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Municipio
        '
        Me.lbl_Municipio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Municipio.Font = New System.Drawing.Font("Georgia", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Municipio.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Municipio.Location = New System.Drawing.Point(232, 8)
        Me.lbl_Municipio.Name = "lbl_Municipio"
        Me.lbl_Municipio.Size = New System.Drawing.Size(264, 16)
        Me.lbl_Municipio.TabIndex = 10
        Me.lbl_Municipio.Text = "DEPARTAMENTO FINANCIERO"
        Me.lbl_Municipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_impuestoPredial
        '
        Me.lbl_impuestoPredial.BackColor = System.Drawing.Color.Transparent
        Me.lbl_impuestoPredial.Font = New System.Drawing.Font("Georgia", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_impuestoPredial.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_impuestoPredial.Location = New System.Drawing.Point(232, 31)
        Me.lbl_impuestoPredial.Name = "lbl_impuestoPredial"
        Me.lbl_impuestoPredial.Size = New System.Drawing.Size(256, 16)
        Me.lbl_impuestoPredial.TabIndex = 10
        Me.lbl_impuestoPredial.Text = "IMPUESTO PREDIAL"
        Me.lbl_impuestoPredial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lbl_Procontribuyente)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_Proruc_ci)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lbl_ProDir)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 96)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Propiedad del Predio"
        '
        'lbl_Procontribuyente
        '
        Me.lbl_Procontribuyente.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Procontribuyente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Procontribuyente.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Procontribuyente.Location = New System.Drawing.Point(96, 16)
        Me.lbl_Procontribuyente.Name = "lbl_Procontribuyente"
        Me.lbl_Procontribuyente.Size = New System.Drawing.Size(240, 32)
        Me.lbl_Procontribuyente.TabIndex = 9
        Me.lbl_Procontribuyente.Text = "0000-0"
        Me.lbl_Procontribuyente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label4.Location = New System.Drawing.Point(-24, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Contribuyente :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Proruc_ci
        '
        Me.lbl_Proruc_ci.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Proruc_ci.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Proruc_ci.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Proruc_ci.Location = New System.Drawing.Point(96, 56)
        Me.lbl_Proruc_ci.Name = "lbl_Proruc_ci"
        Me.lbl_Proruc_ci.Size = New System.Drawing.Size(264, 16)
        Me.lbl_Proruc_ci.TabIndex = 9
        Me.lbl_Proruc_ci.Text = "0000-0"
        Me.lbl_Proruc_ci.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label11.Location = New System.Drawing.Point(0, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "RUC / CC :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ProDir
        '
        Me.lbl_ProDir.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProDir.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProDir.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ProDir.Location = New System.Drawing.Point(96, 72)
        Me.lbl_ProDir.Name = "lbl_ProDir"
        Me.lbl_ProDir.Size = New System.Drawing.Size(264, 16)
        Me.lbl_ProDir.TabIndex = 9
        Me.lbl_ProDir.Text = "0000-0"
        Me.lbl_ProDir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label23.Location = New System.Drawing.Point(24, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Dirección :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label6.Location = New System.Drawing.Point(448, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Fecha de emisión :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label1.Location = New System.Drawing.Point(8, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Clave Catastral :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_fechaEmision
        '
        Me.lbl_fechaEmision.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fechaEmision.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fechaEmision.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_fechaEmision.Location = New System.Drawing.Point(584, 48)
        Me.lbl_fechaEmision.Name = "lbl_fechaEmision"
        Me.lbl_fechaEmision.Size = New System.Drawing.Size(120, 16)
        Me.lbl_fechaEmision.TabIndex = 9
        Me.lbl_fechaEmision.Text = "02-02-2005"
        Me.lbl_fechaEmision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ClaveCatastral
        '
        Me.lbl_ClaveCatastral.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ClaveCatastral.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ClaveCatastral.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ClaveCatastral.Location = New System.Drawing.Point(168, 66)
        Me.lbl_ClaveCatastral.Name = "lbl_ClaveCatastral"
        Me.lbl_ClaveCatastral.Size = New System.Drawing.Size(184, 16)
        Me.lbl_ClaveCatastral.TabIndex = 9
        Me.lbl_ClaveCatastral.Text = "010101010101001000"
        Me.lbl_ClaveCatastral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_NumeroTitulo
        '
        Me.lbl_NumeroTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NumeroTitulo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NumeroTitulo.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_NumeroTitulo.Location = New System.Drawing.Point(168, 48)
        Me.lbl_NumeroTitulo.Name = "lbl_NumeroTitulo"
        Me.lbl_NumeroTitulo.Size = New System.Drawing.Size(80, 16)
        Me.lbl_NumeroTitulo.TabIndex = 9
        Me.lbl_NumeroTitulo.Text = "0000-0"
        Me.lbl_NumeroTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label17.Location = New System.Drawing.Point(8, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 16)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Título de Crédito Nº :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_Presitio)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.lbl_Numero)
        Me.GroupBox2.Controls.Add(Me.lbl_Precalle_Nombre)
        Me.GroupBox2.Controls.Add(Me.lbl_Calle)
        Me.GroupBox2.Controls.Add(Me.lbl_preNumero)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(376, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 88)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Localizacióndel Predio"
        '
        'lbl_Presitio
        '
        Me.lbl_Presitio.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Presitio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Presitio.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Presitio.Location = New System.Drawing.Point(88, 24)
        Me.lbl_Presitio.Name = "lbl_Presitio"
        Me.lbl_Presitio.Size = New System.Drawing.Size(256, 16)
        Me.lbl_Presitio.TabIndex = 9
        Me.lbl_Presitio.Text = "0000-0"
        Me.lbl_Presitio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label25.Location = New System.Drawing.Point(0, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Sitio / Barrio :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Numero
        '
        Me.lbl_Numero.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Numero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Numero.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Numero.Location = New System.Drawing.Point(8, 56)
        Me.lbl_Numero.Name = "lbl_Numero"
        Me.lbl_Numero.Size = New System.Drawing.Size(80, 16)
        Me.lbl_Numero.TabIndex = 9
        Me.lbl_Numero.Text = "Número :"
        Me.lbl_Numero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Precalle_Nombre
        '
        Me.lbl_Precalle_Nombre.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Precalle_Nombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Precalle_Nombre.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Precalle_Nombre.Location = New System.Drawing.Point(88, 40)
        Me.lbl_Precalle_Nombre.Name = "lbl_Precalle_Nombre"
        Me.lbl_Precalle_Nombre.Size = New System.Drawing.Size(256, 16)
        Me.lbl_Precalle_Nombre.TabIndex = 9
        Me.lbl_Precalle_Nombre.Text = "0000-0"
        Me.lbl_Precalle_Nombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Calle
        '
        Me.lbl_Calle.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Calle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Calle.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Calle.Location = New System.Drawing.Point(0, 40)
        Me.lbl_Calle.Name = "lbl_Calle"
        Me.lbl_Calle.Size = New System.Drawing.Size(88, 16)
        Me.lbl_Calle.TabIndex = 9
        Me.lbl_Calle.Text = "Calle :"
        Me.lbl_Calle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_preNumero
        '
        Me.lbl_preNumero.BackColor = System.Drawing.Color.Transparent
        Me.lbl_preNumero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_preNumero.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_preNumero.Location = New System.Drawing.Point(88, 56)
        Me.lbl_preNumero.Name = "lbl_preNumero"
        Me.lbl_preNumero.Size = New System.Drawing.Size(112, 16)
        Me.lbl_preNumero.TabIndex = 9
        Me.lbl_preNumero.Text = "0000-0"
        Me.lbl_preNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label3.Location = New System.Drawing.Point(432, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Fecha de recaudación :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_FechaRecaudacion
        '
        Me.lbl_FechaRecaudacion.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FechaRecaudacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FechaRecaudacion.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_FechaRecaudacion.Location = New System.Drawing.Point(584, 66)
        Me.lbl_FechaRecaudacion.Name = "lbl_FechaRecaudacion"
        Me.lbl_FechaRecaudacion.Size = New System.Drawing.Size(112, 16)
        Me.lbl_FechaRecaudacion.TabIndex = 9
        Me.lbl_FechaRecaudacion.Text = "02-02-2005"
        Me.lbl_FechaRecaudacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lbl_ValorCultivos)
        Me.GroupBox3.Controls.Add(Me.lbl_Cultivos)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorTerreno)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorConstrucción)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorOInversiones)
        Me.GroupBox3.Controls.Add(Me.lbl_OtrasInversiones)
        Me.GroupBox3.Controls.Add(Me.lbl_ValorPropiedad)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(352, 232)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Avalúo"
        '
        'lbl_ValorCultivos
        '
        Me.lbl_ValorCultivos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorCultivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorCultivos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorCultivos.Location = New System.Drawing.Point(200, 40)
        Me.lbl_ValorCultivos.Name = "lbl_ValorCultivos"
        Me.lbl_ValorCultivos.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorCultivos.TabIndex = 11
        Me.lbl_ValorCultivos.Text = "0000.00"
        Me.lbl_ValorCultivos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Cultivos
        '
        Me.lbl_Cultivos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cultivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cultivos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Cultivos.Location = New System.Drawing.Point(24, 40)
        Me.lbl_Cultivos.Name = "lbl_Cultivos"
        Me.lbl_Cultivos.Size = New System.Drawing.Size(176, 16)
        Me.lbl_Cultivos.TabIndex = 10
        Me.lbl_Cultivos.Text = "Plantaciones y Cultivos :  $"
        Me.lbl_Cultivos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorTerreno
        '
        Me.lbl_ValorTerreno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorTerreno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorTerreno.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorTerreno.Location = New System.Drawing.Point(200, 24)
        Me.lbl_ValorTerreno.Name = "lbl_ValorTerreno"
        Me.lbl_ValorTerreno.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorTerreno.TabIndex = 9
        Me.lbl_ValorTerreno.Text = "0000.00"
        Me.lbl_ValorTerreno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label8.Location = New System.Drawing.Point(80, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Terreno :  $"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorConstrucción
        '
        Me.lbl_ValorConstrucción.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorConstrucción.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorConstrucción.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorConstrucción.Location = New System.Drawing.Point(200, 56)
        Me.lbl_ValorConstrucción.Name = "lbl_ValorConstrucción"
        Me.lbl_ValorConstrucción.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorConstrucción.TabIndex = 9
        Me.lbl_ValorConstrucción.Text = "0000.00"
        Me.lbl_ValorConstrucción.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label10.Location = New System.Drawing.Point(72, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Construcción :  $"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorOInversiones
        '
        Me.lbl_ValorOInversiones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorOInversiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorOInversiones.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorOInversiones.Location = New System.Drawing.Point(200, 72)
        Me.lbl_ValorOInversiones.Name = "lbl_ValorOInversiones"
        Me.lbl_ValorOInversiones.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorOInversiones.TabIndex = 9
        Me.lbl_ValorOInversiones.Text = "0000.00"
        Me.lbl_ValorOInversiones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OtrasInversiones
        '
        Me.lbl_OtrasInversiones.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OtrasInversiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OtrasInversiones.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_OtrasInversiones.Location = New System.Drawing.Point(8, 74)
        Me.lbl_OtrasInversiones.Name = "lbl_OtrasInversiones"
        Me.lbl_OtrasInversiones.Size = New System.Drawing.Size(192, 32)
        Me.lbl_OtrasInversiones.TabIndex = 9
        Me.lbl_OtrasInversiones.Text = "Otras Inversiones :  $"
        Me.lbl_OtrasInversiones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ValorPropiedad
        '
        Me.lbl_ValorPropiedad.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorPropiedad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorPropiedad.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorPropiedad.Location = New System.Drawing.Point(200, 112)
        Me.lbl_ValorPropiedad.Name = "lbl_ValorPropiedad"
        Me.lbl_ValorPropiedad.Size = New System.Drawing.Size(112, 16)
        Me.lbl_ValorPropiedad.TabIndex = 9
        Me.lbl_ValorPropiedad.Text = "0000.00"
        Me.lbl_ValorPropiedad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label15.Location = New System.Drawing.Point(8, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(192, 16)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Valor Comercial  Propiedad:  $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lbl_IPU)
        Me.GroupBox4.Controls.Add(Me.lbl_TipoImpuesto)
        Me.GroupBox4.Controls.Add(Me.lbl_ServAdministrativos)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.lbl_SNEdificado)
        Me.GroupBox4.Controls.Add(Me.lbl_SNE)
        Me.GroupBox4.Controls.Add(Me.lbl_Bomberos)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.lbl_ValorEmitido)
        Me.GroupBox4.Controls.Add(Me.lbl_descuentos)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.lbl_Recargos)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.lbl_Interes)
        Me.GroupBox4.Controls.Add(Me.lbl_TotalCobrado)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(376, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(352, 232)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Valores"
        '
        'lbl_IPU
        '
        Me.lbl_IPU.BackColor = System.Drawing.Color.Transparent
        Me.lbl_IPU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IPU.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_IPU.Location = New System.Drawing.Point(192, 24)
        Me.lbl_IPU.Name = "lbl_IPU"
        Me.lbl_IPU.Size = New System.Drawing.Size(104, 16)
        Me.lbl_IPU.TabIndex = 9
        Me.lbl_IPU.Text = "0000.00"
        Me.lbl_IPU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TipoImpuesto
        '
        Me.lbl_TipoImpuesto.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TipoImpuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoImpuesto.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_TipoImpuesto.Location = New System.Drawing.Point(24, 24)
        Me.lbl_TipoImpuesto.Name = "lbl_TipoImpuesto"
        Me.lbl_TipoImpuesto.Size = New System.Drawing.Size(168, 16)
        Me.lbl_TipoImpuesto.TabIndex = 9
        Me.lbl_TipoImpuesto.Text = "Impuesto Predial:  $"
        Me.lbl_TipoImpuesto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ServAdministrativos
        '
        Me.lbl_ServAdministrativos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ServAdministrativos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ServAdministrativos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ServAdministrativos.Location = New System.Drawing.Point(192, 40)
        Me.lbl_ServAdministrativos.Name = "lbl_ServAdministrativos"
        Me.lbl_ServAdministrativos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ServAdministrativos.TabIndex = 9
        Me.lbl_ServAdministrativos.Text = "0000.00"
        Me.lbl_ServAdministrativos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label21.Location = New System.Drawing.Point(16, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(176, 16)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Servicios Administrativos :  $"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_SNEdificado
        '
        Me.lbl_SNEdificado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SNEdificado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SNEdificado.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_SNEdificado.Location = New System.Drawing.Point(192, 56)
        Me.lbl_SNEdificado.Name = "lbl_SNEdificado"
        Me.lbl_SNEdificado.Size = New System.Drawing.Size(104, 16)
        Me.lbl_SNEdificado.TabIndex = 9
        Me.lbl_SNEdificado.Text = "0000.00"
        Me.lbl_SNEdificado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_SNE
        '
        Me.lbl_SNE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_SNE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SNE.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_SNE.Location = New System.Drawing.Point(32, 56)
        Me.lbl_SNE.Name = "lbl_SNE"
        Me.lbl_SNE.Size = New System.Drawing.Size(160, 16)
        Me.lbl_SNE.TabIndex = 9
        Me.lbl_SNE.Text = "Solar No Edificado :  $"
        Me.lbl_SNE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Bomberos
        '
        Me.lbl_Bomberos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Bomberos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Bomberos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Bomberos.Location = New System.Drawing.Point(192, 80)
        Me.lbl_Bomberos.Name = "lbl_Bomberos"
        Me.lbl_Bomberos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Bomberos.TabIndex = 9
        Me.lbl_Bomberos.Text = "0000.00"
        Me.lbl_Bomberos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label28.Location = New System.Drawing.Point(40, 80)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Bomberos :  $"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(24, 104)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 8)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label29.Location = New System.Drawing.Point(40, 120)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 16)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "VALOR EMITIDO :   $"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ValorEmitido
        '
        Me.lbl_ValorEmitido.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ValorEmitido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ValorEmitido.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_ValorEmitido.Location = New System.Drawing.Point(192, 120)
        Me.lbl_ValorEmitido.Name = "lbl_ValorEmitido"
        Me.lbl_ValorEmitido.Size = New System.Drawing.Size(104, 16)
        Me.lbl_ValorEmitido.TabIndex = 9
        Me.lbl_ValorEmitido.Text = "0000.00"
        Me.lbl_ValorEmitido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_descuentos
        '
        Me.lbl_descuentos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_descuentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descuentos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_descuentos.Location = New System.Drawing.Point(192, 138)
        Me.lbl_descuentos.Name = "lbl_descuentos"
        Me.lbl_descuentos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_descuentos.TabIndex = 9
        Me.lbl_descuentos.Text = "0000.00"
        Me.lbl_descuentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label32.Location = New System.Drawing.Point(40, 138)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(152, 16)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "DESCUENTO :  $"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label33.Location = New System.Drawing.Point(40, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 16)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "RECARGOS :  $"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Recargos
        '
        Me.lbl_Recargos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Recargos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Recargos.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Recargos.Location = New System.Drawing.Point(192, 157)
        Me.lbl_Recargos.Name = "lbl_Recargos"
        Me.lbl_Recargos.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Recargos.TabIndex = 9
        Me.lbl_Recargos.Text = "0000.00"
        Me.lbl_Recargos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label35.Location = New System.Drawing.Point(40, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(152, 16)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "INTERESES :  $"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Interes
        '
        Me.lbl_Interes.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Interes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Interes.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Interes.Location = New System.Drawing.Point(192, 176)
        Me.lbl_Interes.Name = "lbl_Interes"
        Me.lbl_Interes.Size = New System.Drawing.Size(104, 16)
        Me.lbl_Interes.TabIndex = 9
        Me.lbl_Interes.Text = "0000.00"
        Me.lbl_Interes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TotalCobrado
        '
        Me.lbl_TotalCobrado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TotalCobrado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TotalCobrado.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_TotalCobrado.Location = New System.Drawing.Point(192, 200)
        Me.lbl_TotalCobrado.Name = "lbl_TotalCobrado"
        Me.lbl_TotalCobrado.Size = New System.Drawing.Size(104, 16)
        Me.lbl_TotalCobrado.TabIndex = 9
        Me.lbl_TotalCobrado.Text = "0000.00"
        Me.lbl_TotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label38.Location = New System.Drawing.Point(40, 200)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(152, 16)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "TOTAL COBRADO :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.BackgroundImage = CType(resources.GetObject("GroupBox6.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox6.Controls.Add(Me.btn_imprimir)
        Me.GroupBox6.Controls.Add(Me.btn_salir)
        Me.GroupBox6.Location = New System.Drawing.Point(120, 440)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(504, 64)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        '
        'btn_imprimir
        '
        Me.btn_imprimir.BackColor = System.Drawing.Color.FromArgb(182, 207, 233)
        Me.btn_imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_imprimir.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_imprimir.Location = New System.Drawing.Point(128, 16)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(96, 40)
        Me.btn_imprimir.TabIndex = 50
        Me.btn_imprimir.Text = "&Imprimir"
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
        Me.btn_salir.Location = New System.Drawing.Point(288, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(96, 40)
        Me.btn_salir.TabIndex = 49
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Hora
        '
        Me.lbl_Hora.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Hora.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Hora.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.lbl_Hora.Location = New System.Drawing.Point(624, 8)
        Me.lbl_Hora.Name = "lbl_Hora"
        Me.lbl_Hora.Size = New System.Drawing.Size(96, 16)
        Me.lbl_Hora.TabIndex = 14
        Me.lbl_Hora.Text = "02-02-2005"
        Me.lbl_Hora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CatDet_TituloAvaluo
        '
        Me.AcceptButton = Me.btn_salir
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(746, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Hora)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_Municipio)
        Me.Controls.Add(Me.lbl_impuestoPredial)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_fechaEmision)
        Me.Controls.Add(Me.lbl_ClaveCatastral)
        Me.Controls.Add(Me.lbl_NumeroTitulo)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_FechaRecaudacion)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatDet_TituloAvaluo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Titulo Predial"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
