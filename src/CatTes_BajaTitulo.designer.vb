Partial Class CatTes_BajaTitulo
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_TotalCobrado As System.Windows.Forms.Label
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_RebajaHip As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_BaseImponible As System.Windows.Forms.Label
    Friend WithEvents lbl_Cultivos As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorTerreno As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorConstrucción As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorOInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_OtrasInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorPropiedad As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_fechaEmision As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_FechaRecaudacion As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_NumeroTitulo As System.Windows.Forms.Label
    Friend WithEvents lbl_impuestoPredial As System.Windows.Forms.Label
    Friend WithEvents lbl_ClaveCatastral As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Procontribuyente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Municipio As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_imprimir As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents lbl_Anulado As System.Windows.Forms.Label
    Friend WithEvents lbl_ValRecargoSNE As System.Windows.Forms.Label
    Friend WithEvents lbl_RecargoSNE As System.Windows.Forms.Label
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents grp_Titulos As System.Windows.Forms.GroupBox
    Friend WithEvents grp_CarteraUrbana As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubtotalAjenos As System.Windows.Forms.Label
    Friend WithEvents lbl_SubtotalPropios As System.Windows.Forms.Label
    Friend WithEvents lbl_EducacElemental As System.Windows.Forms.Label
    Friend WithEvents lbl_CMedicinaRural As System.Windows.Forms.Label
    Friend WithEvents lbl_CServAdmin As System.Windows.Forms.Label
    Friend WithEvents lbl_CSNE As System.Windows.Forms.Label
    Friend WithEvents lbl_CBomberos As System.Windows.Forms.Label
    Friend WithEvents lbl_CBonifMag As System.Windows.Forms.Label
    Friend WithEvents lbl_CEmitido As System.Windows.Forms.Label
    Friend WithEvents lbl_CIntereses As System.Windows.Forms.Label
    Friend WithEvents lbl_CPagar As System.Windows.Forms.Label
    Friend WithEvents lbl_CIpu As System.Windows.Forms.Label
    Friend WithEvents lbl_CAdicionales As System.Windows.Forms.Label
    Friend WithEvents lbl_CBasura As System.Windows.Forms.Label
    Friend WithEvents lbl_CEstablecEduc As System.Windows.Forms.Label
    Friend WithEvents lbl_CViviendaRural As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents txt_Observaciones As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Pone una etiqueta con su texto en (x, y) de su contenedor.
    ''' </summary>
    Private Sub Etiqueta(ByVal lbl As System.Windows.Forms.Label, ByVal texto As String, ByVal x As Integer, ByVal y As Integer, ByVal ancho As Integer, ByVal contenedor As System.Windows.Forms.Control)
        lbl.BackColor = System.Drawing.Color.Transparent
        lbl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl.Location = New System.Drawing.Point(x, y)
        lbl.Size = New System.Drawing.Size(ancho, 16)
        lbl.Text = texto
        contenedor.Controls.Add(lbl)
    End Sub

    Private Sub Grupo(ByVal grp As System.Windows.Forms.GroupBox, ByVal texto As String, ByVal x As Integer, ByVal y As Integer, ByVal ancho As Integer, ByVal alto As Integer, ByVal contenedor As System.Windows.Forms.Control)
        grp.BackColor = System.Drawing.Color.Transparent
        grp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp.Location = New System.Drawing.Point(x, y)
        grp.Size = New System.Drawing.Size(ancho, alto)
        grp.Text = texto
        contenedor.Controls.Add(grp)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GradientPanelXP2 = New Lybra.Forms.Controls.GradientPanelXP
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox : Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox : Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox : Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox : Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox : Me.grp_Titulos = New System.Windows.Forms.GroupBox
        Me.grp_CarteraUrbana = New System.Windows.Forms.GroupBox
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.txt_Observaciones = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'GradientPanelXP1: cabecera con el municipio, el impuesto y la marca de anulado
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1000, 48)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.lbl_Municipio = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Municipio, "MUNICIPIO", 16, 6, 500, Me.GradientPanelXP1)
        Me.lbl_impuestoPredial = New System.Windows.Forms.Label : Etiqueta(Me.lbl_impuestoPredial, "IMPUESTO PREDIAL", 16, 26, 500, Me.GradientPanelXP1)
        Me.lbl_Anulado = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Anulado, "ANULADO", 640, 14, 200, Me.GradientPanelXP1)
        Me.lbl_Anulado.ForeColor = System.Drawing.Color.Red
        Me.lbl_Anulado.Visible = False
        '
        'GradientPanelXP2: el título
        '
        Me.GradientPanelXP2.BackColor1 = Me.GradientPanelXP1.BackColor1
        Me.GradientPanelXP2.BackColor2 = System.Drawing.Color.White
        Me.GradientPanelXP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP2.Name = "GradientPanelXP2"
        Me.GradientPanelXP2.Controls.Add(Me.Panel1)
        Me.GradientPanelXP2.Controls.Add(Me.Panel3)
        Grupo(Me.GroupBox4, "Contribuyente", 8, 8, 480, 84, Me.GradientPanelXP2)
        Me.Label4 = New System.Windows.Forms.Label : Etiqueta(Me.Label4, "Nombre:", 8, 20, 90, Me.GroupBox4)
        Me.lbl_Procontribuyente = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Procontribuyente, "", 100, 20, 370, Me.GroupBox4)
        Me.Label23 = New System.Windows.Forms.Label : Etiqueta(Me.Label23, "RUC / CI:", 8, 40, 90, Me.GroupBox4)
        Me.lbl_Proruc_ci = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Proruc_ci, "", 100, 40, 370, Me.GroupBox4)
        Me.Label11 = New System.Windows.Forms.Label : Etiqueta(Me.Label11, "Dirección:", 8, 60, 90, Me.GroupBox4)
        Me.lbl_ProDir = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ProDir, "", 100, 60, 370, Me.GroupBox4)
        Grupo(Me.GroupBox7, "Ubicación del predio", 496, 8, 480, 84, Me.GradientPanelXP2)
        Me.Label25 = New System.Windows.Forms.Label : Etiqueta(Me.Label25, "Sitio:", 8, 20, 90, Me.GroupBox7)
        Me.lbl_Presitio = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Presitio, "", 100, 20, 370, Me.GroupBox7)
        Me.lbl_Calle = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Calle, "Calle:", 8, 40, 90, Me.GroupBox7)
        Me.lbl_Precalle_Nombre = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Precalle_Nombre, "", 100, 40, 370, Me.GroupBox7)
        Me.lbl_Numero = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Numero, "Número:", 8, 60, 90, Me.GroupBox7)
        Me.lbl_preNumero = New System.Windows.Forms.Label : Etiqueta(Me.lbl_preNumero, "", 100, 60, 370, Me.GroupBox7)
        Grupo(Me.GroupBox8, "Título", 8, 96, 480, 104, Me.GradientPanelXP2)
        Me.Label1 = New System.Windows.Forms.Label : Etiqueta(Me.Label1, "Clave catastral:", 8, 20, 130, Me.GroupBox8)
        Me.lbl_ClaveCatastral = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ClaveCatastral, "", 140, 20, 200, Me.GroupBox8)
        Me.Label17 = New System.Windows.Forms.Label : Etiqueta(Me.Label17, "Título N°:", 8, 40, 130, Me.GroupBox8)
        Me.lbl_NumeroTitulo = New System.Windows.Forms.Label : Etiqueta(Me.lbl_NumeroTitulo, "", 140, 40, 200, Me.GroupBox8)
        Me.Label6 = New System.Windows.Forms.Label : Etiqueta(Me.Label6, "Fecha de emisión:", 8, 60, 130, Me.GroupBox8)
        Me.lbl_fechaEmision = New System.Windows.Forms.Label : Etiqueta(Me.lbl_fechaEmision, "", 140, 60, 200, Me.GroupBox8)
        Me.Label3 = New System.Windows.Forms.Label : Etiqueta(Me.Label3, "Fecha de baja:", 8, 80, 130, Me.GroupBox8)
        Me.lbl_FechaRecaudacion = New System.Windows.Forms.Label : Etiqueta(Me.lbl_FechaRecaudacion, "", 140, 80, 200, Me.GroupBox8)
        Grupo(Me.GroupBox11, "", 352, 12, 120, 84, Me.GroupBox8)
        Grupo(Me.GroupBox12, "", 4, 8, 112, 72, Me.GroupBox11)
        Me.Label18 = New System.Windows.Forms.Label : Etiqueta(Me.Label18, "TESORERÍA", 4, 20, 104, Me.GroupBox12)
        Me.Label19 = New System.Windows.Forms.Label : Etiqueta(Me.Label19, "MUNICIPAL", 4, 40, 104, Me.GroupBox12)
        Grupo(Me.GroupBox3, "Avalúo", 496, 96, 480, 104, Me.GradientPanelXP2)
        Me.Label8 = New System.Windows.Forms.Label : Etiqueta(Me.Label8, "Terreno:", 8, 20, 110, Me.GroupBox3)
        Me.lbl_ValorTerreno = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValorTerreno, "", 120, 20, 100, Me.GroupBox3)
        Me.Label10 = New System.Windows.Forms.Label : Etiqueta(Me.Label10, "Construcción:", 8, 40, 110, Me.GroupBox3)
        Me.lbl_ValorConstrucción = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValorConstrucción, "", 120, 40, 100, Me.GroupBox3)
        Me.lbl_OtrasInversiones = New System.Windows.Forms.Label : Etiqueta(Me.lbl_OtrasInversiones, "", 8, 60, 110, Me.GroupBox3)
        Me.lbl_ValorOInversiones = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValorOInversiones, "", 120, 60, 100, Me.GroupBox3)
        Me.lbl_Cultivos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Cultivos, "", 8, 80, 110, Me.GroupBox3)
        Me.Label15 = New System.Windows.Forms.Label : Etiqueta(Me.Label15, "Valor propiedad:", 240, 20, 120, Me.GroupBox3)
        Me.lbl_ValorPropiedad = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValorPropiedad, "", 360, 20, 100, Me.GroupBox3)
        Me.Label2 = New System.Windows.Forms.Label : Etiqueta(Me.Label2, "Rebaja hipotec.:", 240, 40, 120, Me.GroupBox3)
        Me.lbl_RebajaHip = New System.Windows.Forms.Label : Etiqueta(Me.lbl_RebajaHip, "", 360, 40, 100, Me.GroupBox3)
        Me.Label21 = New System.Windows.Forms.Label : Etiqueta(Me.Label21, "Base imponible:", 240, 60, 120, Me.GroupBox3)
        Me.lbl_BaseImponible = New System.Windows.Forms.Label : Etiqueta(Me.lbl_BaseImponible, "", 360, 60, 100, Me.GroupBox3)
        '
        'grp_Titulos: valores del título
        '
        Grupo(Me.grp_Titulos, "Valores del título", 8, 204, 968, 150, Me.GradientPanelXP2)
        Grupo(Me.GroupBox2, "", 480, 12, 480, 130, Me.grp_Titulos)
        Me.lbl_TipoImpuesto = New System.Windows.Forms.Label : Etiqueta(Me.lbl_TipoImpuesto, "Impuesto Predial :  $", 8, 20, 220, Me.grp_Titulos)
        Me.lbl_IPU = New System.Windows.Forms.Label : Etiqueta(Me.lbl_IPU, "0.00", 240, 20, 100, Me.grp_Titulos)
        Me.Label28 = New System.Windows.Forms.Label : Etiqueta(Me.Label28, "Servicios administrativos:", 8, 40, 220, Me.grp_Titulos)
        Me.lbl_ServAdministrativos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ServAdministrativos, "0.00", 240, 40, 100, Me.grp_Titulos)
        Me.lbl_SNE = New System.Windows.Forms.Label : Etiqueta(Me.lbl_SNE, "Solar no edificado:", 8, 60, 220, Me.grp_Titulos)
        Me.lbl_SNEdificado = New System.Windows.Forms.Label : Etiqueta(Me.lbl_SNEdificado, "0.00", 240, 60, 100, Me.grp_Titulos)
        Me.lbl_ConstObsol = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ConstObsol, "Construcción obsoleta:", 8, 80, 220, Me.grp_Titulos)
        Me.lbl_ValConstObsoleta = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValConstObsoleta, "0.00", 240, 80, 100, Me.grp_Titulos)
        Me.lbl_RecargoSNE = New System.Windows.Forms.Label : Etiqueta(Me.lbl_RecargoSNE, "Recargo solar no edificado:", 8, 100, 220, Me.grp_Titulos)
        Me.lbl_ValRecargoSNE = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValRecargoSNE, "0.00", 240, 100, 100, Me.grp_Titulos)
        Me.Label29 = New System.Windows.Forms.Label : Etiqueta(Me.Label29, "Bomberos:", 8, 20, 200, Me.GroupBox2)
        Me.lbl_Bomberos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Bomberos, "0.00", 220, 20, 100, Me.GroupBox2)
        Me.Label32 = New System.Windows.Forms.Label : Etiqueta(Me.Label32, "Valor emitido:", 8, 40, 200, Me.GroupBox2)
        Me.lbl_ValorEmitido = New System.Windows.Forms.Label : Etiqueta(Me.lbl_ValorEmitido, "0.00", 220, 40, 100, Me.GroupBox2)
        Me.Label33 = New System.Windows.Forms.Label : Etiqueta(Me.Label33, "Descuentos / Recargos:", 8, 60, 200, Me.GroupBox2)
        Me.lbl_descuentos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_descuentos, "0.00", 220, 60, 100, Me.GroupBox2)
        Me.lbl_Recargos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Recargos, "0.00", 330, 60, 100, Me.GroupBox2)
        Me.Label35 = New System.Windows.Forms.Label : Etiqueta(Me.Label35, "Interés:", 8, 80, 200, Me.GroupBox2)
        Me.lbl_Interes = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Interes, "0.00", 220, 80, 100, Me.GroupBox2)
        Me.lbl_Total = New System.Windows.Forms.Label : Etiqueta(Me.lbl_Total, "TOTAL  $: ", 8, 104, 200, Me.GroupBox2)
        Me.lbl_TotalCobrado = New System.Windows.Forms.Label : Etiqueta(Me.lbl_TotalCobrado, "0.00", 220, 104, 100, Me.GroupBox2)
        '
        'grp_CarteraUrbana: rubros de la cartera anterior
        '
        Grupo(Me.grp_CarteraUrbana, "Valores de la cartera", 8, 204, 968, 150, Me.GradientPanelXP2)
        Me.grp_CarteraUrbana.Visible = False
        Grupo(Me.GroupBox5, "", 640, 12, 320, 130, Me.grp_CarteraUrbana)
        Me.Label7 = New System.Windows.Forms.Label : Etiqueta(Me.Label7, "Impuesto:", 8, 20, 150, Me.grp_CarteraUrbana)
        Me.lbl_CIpu = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CIpu, "0.00", 160, 20, 80, Me.grp_CarteraUrbana)
        Me.Label14 = New System.Windows.Forms.Label : Etiqueta(Me.Label14, "Serv. administrativos:", 8, 40, 150, Me.grp_CarteraUrbana)
        Me.lbl_CServAdmin = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CServAdmin, "0.00", 160, 40, 80, Me.grp_CarteraUrbana)
        Me.Label20 = New System.Windows.Forms.Label : Etiqueta(Me.Label20, "Solar no edificado:", 8, 60, 150, Me.grp_CarteraUrbana)
        Me.lbl_CSNE = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CSNE, "0.00", 160, 60, 80, Me.grp_CarteraUrbana)
        Me.Label24 = New System.Windows.Forms.Label : Etiqueta(Me.Label24, "Bomberos:", 8, 80, 150, Me.grp_CarteraUrbana)
        Me.lbl_CBomberos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CBomberos, "0.00", 160, 80, 80, Me.grp_CarteraUrbana)
        Me.Label27 = New System.Windows.Forms.Label : Etiqueta(Me.Label27, "Bonif. magisterio:", 8, 100, 150, Me.grp_CarteraUrbana)
        Me.lbl_CBonifMag = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CBonifMag, "0.00", 160, 100, 80, Me.grp_CarteraUrbana)
        Me.Label37 = New System.Windows.Forms.Label : Etiqueta(Me.Label37, "Medicina rural:", 250, 20, 150, Me.grp_CarteraUrbana)
        Me.lbl_CMedicinaRural = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CMedicinaRural, "0.00", 400, 20, 80, Me.grp_CarteraUrbana)
        Me.Label42 = New System.Windows.Forms.Label : Etiqueta(Me.Label42, "Educación elemental:", 250, 40, 150, Me.grp_CarteraUrbana)
        Me.lbl_EducacElemental = New System.Windows.Forms.Label : Etiqueta(Me.lbl_EducacElemental, "0.00", 400, 40, 80, Me.grp_CarteraUrbana)
        Me.Label12 = New System.Windows.Forms.Label : Etiqueta(Me.Label12, "Establec. educativos:", 250, 60, 150, Me.grp_CarteraUrbana)
        Me.lbl_CEstablecEduc = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CEstablecEduc, "0.00", 400, 60, 80, Me.grp_CarteraUrbana)
        Me.Label43 = New System.Windows.Forms.Label : Etiqueta(Me.Label43, "Vivienda rural:", 250, 80, 150, Me.grp_CarteraUrbana)
        Me.lbl_CViviendaRural = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CViviendaRural, "0.00", 400, 80, 80, Me.grp_CarteraUrbana)
        Me.Label39 = New System.Windows.Forms.Label : Etiqueta(Me.Label39, "Adicionales:", 250, 100, 150, Me.grp_CarteraUrbana)
        Me.lbl_CAdicionales = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CAdicionales, "0.00", 400, 100, 80, Me.grp_CarteraUrbana)
        Me.Label40 = New System.Windows.Forms.Label : Etiqueta(Me.Label40, "Recolección basura:", 250, 120, 150, Me.grp_CarteraUrbana)
        Me.lbl_CBasura = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CBasura, "0.00", 400, 120, 80, Me.grp_CarteraUrbana)
        Me.Label44 = New System.Windows.Forms.Label : Etiqueta(Me.Label44, "Valor emitido:", 8, 20, 150, Me.GroupBox5)
        Me.lbl_CEmitido = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CEmitido, "0.00", 160, 20, 80, Me.GroupBox5)
        Me.Label45 = New System.Windows.Forms.Label : Etiqueta(Me.Label45, "Intereses:", 8, 40, 150, Me.GroupBox5)
        Me.lbl_CIntereses = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CIntereses, "0.00", 160, 40, 80, Me.GroupBox5)
        Me.Label46 = New System.Windows.Forms.Label : Etiqueta(Me.Label46, "Subtotal ajenos:", 8, 60, 150, Me.GroupBox5)
        Me.lbl_SubtotalAjenos = New System.Windows.Forms.Label : Etiqueta(Me.lbl_SubtotalAjenos, "0.00", 160, 60, 80, Me.GroupBox5)
        Me.Label47 = New System.Windows.Forms.Label : Etiqueta(Me.Label47, "Subtotal propios:", 8, 80, 150, Me.GroupBox5)
        Me.lbl_SubtotalPropios = New System.Windows.Forms.Label : Etiqueta(Me.lbl_SubtotalPropios, "0.00", 160, 80, 80, Me.GroupBox5)
        Me.Label50 = New System.Windows.Forms.Label : Etiqueta(Me.Label50, "A pagar:", 8, 100, 150, Me.GroupBox5)
        Me.lbl_CPagar = New System.Windows.Forms.Label : Etiqueta(Me.lbl_CPagar, "0.00", 160, 100, 80, Me.GroupBox5)
        Me.Label51 = New System.Windows.Forms.Label : Etiqueta(Me.Label51, "", 250, 100, 60, Me.GroupBox5)
        Me.Label34 = New System.Windows.Forms.Label : Etiqueta(Me.Label34, "", 250, 120, 60, Me.GroupBox5)
        '
        'GroupBox6: motivo de la baja y botones
        '
        Grupo(Me.GroupBox6, "Motivo de la baja", 8, 360, 968, 90, Me.GradientPanelXP2)
        Me.Label = New System.Windows.Forms.Label : Etiqueta(Me.Label, "Observaciones:", 8, 24, 120, Me.GroupBox6)
        Me.txt_Observaciones.Location = New System.Drawing.Point(130, 22)
        Me.txt_Observaciones.MaxLength = 250
        Me.txt_Observaciones.Name = "txt_Observaciones"
        Me.txt_Observaciones.Size = New System.Drawing.Size(600, 21)
        Me.GroupBox6.Controls.Add(Me.txt_Observaciones)
        Me.btn_imprimir.Location = New System.Drawing.Point(750, 20)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(100, 28)
        Me.btn_imprimir.Text = "Dar de baja"
        Me.GroupBox6.Controls.Add(Me.btn_imprimir)
        Me.btn_salir.Location = New System.Drawing.Point(860, 20)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(100, 28)
        Me.btn_salir.Text = "Salir"
        Me.GroupBox6.Controls.Add(Me.btn_salir)
        '
        'CatTes_BajaTitulo
        '
        Me.ClientSize = New System.Drawing.Size(1000, 520)
        Me.Controls.Add(Me.GradientPanelXP2)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "CatTes_BajaTitulo"
        Me.Text = "Baja de Títulos de Crédito"
        Me.ResumeLayout(False)
    End Sub
End Class
