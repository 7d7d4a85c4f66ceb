Imports ManipulaDatos

Partial Class CatRep_TituloRural
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one rural property's bill and the owner's other properties. The constructor stores the
    ''' catastral code, and Load picks annual or installment mode by month, then calls CargarTitulo
    ''' (which calls CargaDatos) and CargarOtros. CargaDatos runs two stored procedures and keeps
    ''' the valuation row in dtTemp and the bill state in EstadoTitulo, which MostrarDividendo and
    ''' the checkbox handlers later read. Checking an installment box shows that installment alone,
    ''' and unchecking it recalculates the whole bill. Printing passes the label texts as they stand
    ''' to the report, so it reflects whatever mode was last shown.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_NumeroTitulos As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Presitio As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbl_Numero As System.Windows.Forms.Label
    Friend WithEvents lbl_Precalle_Nombre As System.Windows.Forms.Label
    Friend WithEvents lbl_Calle As System.Windows.Forms.Label
    Friend WithEvents lbl_preNumero As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label

    ''' <summary>
    ''' Título que tendría el predio rural de la clave con sus valores actuales.
    ''' </summary>
    Public Sub New(ByVal clave As String)
        MyBase.New()
        InitializeComponent()
        ' The code must be set before Load, because CargaDatos passes it as the @clave parameter
        ' of both queries.
        claveCatastral = clave
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Desde mayo el título se muestra para el cobro anual; antes, en dividendos.
    ''' </summary>
    Private Sub CatRep_TituloRural_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Setting either radio button raises its CheckedChanged handler before CargarTitulo
            ' runs here. For rbt_Anual that handler already calls CargarOtros.
            If Date.Now.Month >= 5 Then
                rbt_Anual.Checked = True
            Else
                rbt_Dividendos.Checked = True
            End If
            CargarTitulo()
            CargarOtros()
            lbl_Hora.Text = Format(Date.Now, "H:mm:ss")
            ' Ticks every 1000 ms. tmr_Hora_Tick then refreshes lbl_Hora, whose text is also
            ' printed on the report.
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()
        Catch ex As Exception
            ' Any exception from loading, including one thrown by CargarTitulo or by a handler
            ' raised above, ends with this message and the form closing.
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Dueño, ubicación y avalúo del predio; dtTemp queda con sus valores
    ''' (Bdd_TitulosPrevios.sp_ConsultaAvaluos: 10 impuesto, 12 tasa, 13 bomberos, 14 emitido).
    ''' </summary>
    Private Sub CargaDatos()
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.agregaParametro("@clave", OleDb.OleDbType.VarChar, claveCatastral)
        ' Both queries take the same @clave parameter added above. Each must return at least one
        ' row, because Rows(0) is read without a check.
        Dim dt As DataTable = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsDatosPrincipales("RURAL"))
        dtTemp = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsultaAvaluos)
        With dt.Rows(0)
            lbl_Procontribuyente.Text = DatoNulo(.Item(1))
            lbl_Proruc_ci.Text = DatoNulo(.Item(2))
            lbl_ProDir.Text = DatoNulo(.Item(3))
            lbl_Presitio.Text = DatoNulo(.Item(4))
            lbl_Precalle_Nombre.Text = DatoNulo(.Item(5))
            lbl_preNumero.Text = DatoNulo(.Item(6))
        End With
        With dtTemp.Rows(0)
            ' Item 0 is assigned without DatoNulo, unlike the other text fields.
            lbl_ClaveCatastral.Text = .Item(0)
            lbl_NumeroTitulo.Text = DatoNulo(.Item(1))
            lbl_ValorTerreno.Text = Format(CDbl(DatoACero(.Item(2))), "n2")
            lbl_ValorConstrucción.Text = Format(CDbl(DatoACero(.Item(3))), "n2")
            ' Other investments are the sum of columns 4 to 7. For example, 10 + 0 + 2.5 + 0 gives
            ' 12.50.
            lbl_ValorOInversiones.Text = Format(CDbl(DatoACero(.Item(4))) + CDbl(DatoACero(.Item(5))) + CDbl(DatoACero(.Item(6))) + CDbl(DatoACero(.Item(7))), "n2")
            lbl_ValorPropiedad.Text = Format(CDbl(DatoACero(.Item(8))), "n2")
            Label18.Text = lbl_ValorPropiedad.Text
            lbl_BaseImponible.Text = Format(CDbl(DatoACero(.Item(9))), "n2")
            lbl_IPU.Text = Format(CDbl(DatoACero(.Item(10))), "n2")
            lbl_SNEdificado.Text = Format(CDbl(DatoACero(.Item(11))), "n2")
            lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(.Item(12))), "n2")
            lbl_Bomberos.Text = Format(CDbl(DatoACero(.Item(13))), "n2")
            lbl_ValorEmitido.Text = Format(CDbl(DatoACero(.Item(14))), "n2")
            lbl_fechaEmision.Text = DatoNulo(.Item(15))
            ' "D" here makes CargarTitulo take its second-installment branch and makes
            ' chk_SegundoDividendo_CheckedChanged ignore changes.
            EstadoTitulo = DatoNulo(.Item(16))
            lbl_RebajaHip.Text = Format(CDbl(DatoACero(.Item(17))), "n2")
            lbl_ValConstObsoleta.Text = Format(CDbl(DatoACero(.Item(18))), "n2")
            lbl_ValRecargoSNE.Text = Format(CDbl(DatoACero(.Item(19))), "n2")
        End With
        lbl_Municipio.Text = NombreMunicipio
        lbl_FechaRecaudacion.Text = Date.Today.ToShortDateString
        lbl_Dividendo.Visible = False
        lbl_valor1Text.Text = valor1
        lbl_valor2Text.Text = valor2
        ' The value labels start empty, and the print button passes them to the report as they
        ' are.
        lbl_valor1Val.Text = ""
        lbl_valor2Val.Text = ""
    End Sub

    ''' <summary>
    ''' Los otros predios del mismo contribuyente (por nombre o RUC/CI) en la grilla, con su número
    ''' y el total de sus valores emitidos.
    ''' </summary>
    Private Sub CargarOtros()
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, lbl_Procontribuyente.Text)
        con.agregaParametro("@ruc", OleDb.OleDbType.VarChar, lbl_Proruc_ci.Text)
        Dim otros As DataTable = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsultaOtros("RURAL"))
        EstiloGrillaOtros(otros, dtg_OtrasProp)
        lbl_NumeroTitulos.Text = otros.Rows.Count
        ' The total comes from the ValPr_ValorEmitido column of the same result that fills the
        ' grid.
        lbl_TotalDeuda.Text = Format(CDbl(DatoACero(otros.Compute("sum(ValPr_ValorEmitido)", ""))), "n2")
    End Sub

    ''' <summary>
    ''' Un solo dividendo (0 el primero, 1 el segundo): la mitad de cada valor y el descuento o
    ''' recargo de ese dividendo a la fecha de recaudación.
    ''' </summary>
    Private Sub MostrarDividendo(ByVal n As Integer)
        Dim titulo As New Clas_Titulo
        ' CalcularDescRec gets the raw tax and emitted values from dtTemp, not the label texts,
        ' which may already hold divided amounts.
        Dim x(,) As Object = titulo.CalcularDescRec(dtTemp.Rows(0).Item(10), dtTemp.Rows(0).Item(14), "RURAL", lbl_FechaRecaudacion.Text, "")
        lbl_ServAdministrativos.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(12)))(n), "n2")
        lbl_IPU.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(10)))(n), "n2")
        lbl_Bomberos.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(13)))(n), "n2")
        lbl_ValorEmitido.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(14)))(n), "n2")
        ' Only one of discount or surcharge is nonzero, chosen by row n's flag. For example, with
        ' a divided emitted value of 60.00 and x(n,·) = (3, "D"), the discount is 3.00, the
        ' surcharge 0.00 and the total 57.00. Interest is not added to the total here.
        lbl_descuentos.Text = Format(If(x(n, 1) = "D", CDbl(x(n, 0)), 0.0), "n2")
        lbl_Recargos.Text = Format(If(x(n, 1) = "R", CDbl(x(n, 0)), 0.0), "n2")
        lbl_Interes.Text = Format(0.0, "n2")
        lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text), "n2")
        lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        ' n = 0 gives "-D1" and n = 1 gives "-D2". btn_imprimir appends this suffix to the bill
        ' number only while the label is visible.
        lbl_Dividendo.Text = "-D" & (n + 1)
        lbl_Dividendo.Visible = True
    End Sub

    Private Sub chk_Dividendo1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Dividendo1.CheckedChanged
        ' dtTemp is Nothing until CargaDatos has run, so changes raised during startup are
        ' ignored.
        If dtTemp Is Nothing Then Exit Sub
        If chk_Dividendo1.Checked Then
            MostrarDividendo(0)
        Else
            ' Unchecking rebuilds the full bill, replacing the single-installment values.
            CargarTitulo()
        End If
    End Sub

    Private Sub chk_SegundoDividendo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_SegundoDividendo.CheckedChanged
        ' When the state is "D", CargarTitulo checks this box itself. Exiting here stops that
        ' change from calling MostrarDividendo or CargarTitulo again.
        If dtTemp Is Nothing Or EstadoTitulo = "D" Then Exit Sub
        If chk_SegundoDividendo.Checked Then
            MostrarDividendo(1)
        Else
            CargarTitulo()
        End If
    End Sub

    Private Sub rbt_Dividendos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Dividendos.CheckedChanged
        ' The second-installment box can be used only in installment mode.
        chk_SegundoDividendo.Enabled = rbt_Dividendos.Checked
    End Sub

    ''' <summary>
    ''' Muestra el título con los valores de la pantalla en el visor de reportes.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim titulo As New Clas_Titulo
        Dim visor As New CatTes_VerReportes("", Nothing)
        titulo.tipoUR = "RURAL"
        ' The bill number gets the "-D1" or "-D2" suffix only while a single installment is shown.
        ' Every other field is the current label text, so the report matches the screen.
        visor.crv_Diario.ReportSource = titulo.EjecutaRepTitulo(lbl_NumeroTitulo.Text & If(lbl_Dividendo.Visible, lbl_Dividendo.Text, ""), lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, _
            lbl_Hora.Text, lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, lbl_preNumero.Text, lbl_ValorTerreno.Text, _
            lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, lbl_BaseImponible.Text, lbl_RebajaHip.Text, lbl_IPU.Text, _
            lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, lbl_Bomberos.Text, lbl_ValorEmitido.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, _
            lbl_TotalCobrado.Text, "", lbl_ValConstObsoleta.Text, lbl_ValRecargoSNE.Text, lbl_valor1Val.Text, lbl_valor2Val.Text, "")
        ' Like the exit path, the viewer opens inside the same MDI container as this form.
        visor.MdiParent = Me.MdiParent
        visor.WindowState = FormWindowState.Maximized
        visor.Show()
    End Sub

End Class
