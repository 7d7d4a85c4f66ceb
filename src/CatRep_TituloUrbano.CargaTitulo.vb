Imports ManipulaDatos

Partial Public Class CatRep_TituloUrbano
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_NumeroTitulos As System.Windows.Forms.Label
    Friend WithEvents tmr_Hora As System.Windows.Forms.Timer
    Friend WithEvents mnu_VerTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents ctm_Otros As System.Windows.Forms.ContextMenu
    Friend WithEvents lbl_Procontribuyente As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents dtg_OtrasProp As CustomGrid.CustomGrid
    Friend WithEvents lbl_TotalDeuda As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Municipio As System.Windows.Forms.Label
    Friend WithEvents lbl_Hora As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents lbl_TotalPagar As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grp_FormaCobro As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Todos As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Individual As System.Windows.Forms.RadioButton
    Friend WithEvents grp_FormaEmision As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_TitUnico As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_TitIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Presitio As System.Windows.Forms.Label

    Private claveCatastral As String
    ''' <summary>
    ''' Avalúo y valores del predio (Bdd_TitulosPrevios.sp_ConsultaAvaluos).
    ''' </summary>
    Private dtTemp As DataTable
    ''' <summary>
    ''' Point of the last mouse-down on the grid, in grid coordinates. dtg_OtrasProp_Click reads it
    ''' to decide whether to show the context menu and where.
    ''' </summary>
    Private p As Point

    ''' <summary>
    ''' Título que tendría el predio de la clave con sus valores actuales.
    ''' </summary>
    Public Sub New(ByVal clave As String)
        MyBase.New()
        InitializeComponent()
        ' The key is only stored here. Nothing is queried until the Load event calls CargarTitulo.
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

    Private Sub CatRep_TituloUrbano_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception while loading, such as a query that returns no rows so that Rows(0) fails,
        ' shows a generic message and closes the form before the timer starts.
        Try
            CargarTitulo()
            ' Sets the clock text at once, so the label is not blank during the second before the
            ' first Tick.
            lbl_Hora.Text = Format(Date.Now, "H:mm:ss")
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Carga el predio, los otros predios del mismo dueño, y el descuento o recargo del pago a la
    ''' fecha de hoy.
    ''' </summary>
    Private Sub CargarTitulo()
        Dim titulo As New Clas_Titulo
        Dim x(,) As Object
        ' A single ado object serves all three queries. The @clave parameter stays in place for
        ' the first two and is cleared before the owner search.
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.agregaParametro("@clave", OleDb.OleDbType.VarChar, claveCatastral)
        Dim dt As DataTable = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsDatosPrincipales("URBANO"))
        dtTemp = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsultaAvaluos)
        ' Only the first row of each result is read, and both reads need at least one row.
        With dt.Rows(0)
            lbl_Procontribuyente.Text = DatoNulo(.Item(1))
            lbl_Proruc_ci.Text = DatoNulo(.Item(2))
            lbl_ProDir.Text = DatoNulo(.Item(3))
            lbl_Presitio.Text = DatoNulo(.Item(4))
            lbl_Precalle_Nombre.Text = DatoNulo(.Item(5))
            lbl_preNumero.Text = DatoNulo(.Item(6))
        End With
        With dtTemp.Rows(0)
            lbl_ClaveCatastral.Text = .Item(0)
            lbl_NumeroTitulo.Text = DatoNulo(.Item(1))
            lbl_fechaEmision.Text = DatoNulo(.Item(15))
            lbl_ValorTerreno.Text = Format(CDbl(DatoACero(.Item(2))), "n2")
            lbl_ValorConstrucción.Text = Format(CDbl(DatoACero(.Item(3))), "n2")
            ' Otras inversiones is the sum of columns 4 to 7, with each null counted as zero. For
            ' example, 100 + null + 50.5 + 0 gives "150.50".
            lbl_ValorOInversiones.Text = Format(CDbl(DatoACero(.Item(4))) + CDbl(DatoACero(.Item(5))) + CDbl(DatoACero(.Item(6))) + CDbl(DatoACero(.Item(7))), "n2")
            lbl_ValorPropiedad.Text = Format(CDbl(DatoACero(.Item(8))), "n2")
            ' Label18 repeats the property value text shown in lbl_ValorPropiedad.
            Label18.Text = lbl_ValorPropiedad.Text
            lbl_BaseImponible.Text = Format(CDbl(DatoACero(.Item(9))), "n2")
            lbl_IPU.Text = Format(CDbl(DatoACero(.Item(10))), "n2")
            lbl_SNEdificado.Text = Format(CDbl(DatoACero(.Item(11))), "n2")
            lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(.Item(12))), "n2")
            lbl_Bomberos.Text = Format(CDbl(DatoACero(.Item(13))), "n2")
            lbl_ValorEmitido.Text = Format(CDbl(DatoACero(.Item(14))), "n2")
            lbl_RebajaHip.Text = Format(CDbl(DatoACero(.Item(17))), "n2")
            lbl_ValConstObsoleta.Text = Format(CDbl(DatoACero(.Item(18))), "n2")
            lbl_ValRecargoSNE.Text = Format(CDbl(DatoACero(.Item(19))), "n2")
        End With
        lbl_Municipio.Text = NombreMunicipio
        lbl_FechaRecaudacion.Text = Date.Today.ToShortDateString
        titulo.CargaParam("URBANO")
        lbl_valor1Text.Text = titulo.valor1
        lbl_valor2Text.Text = titulo.valor2
        ' The value labels are cleared while the captions come from CargaParam, so the report
        ' receives empty strings for both values.
        lbl_valor1Val.Text = ""
        lbl_valor2Val.Text = ""
        ' The formatted "n2" texts of IPU and valor emitido are passed in. Cell (0,0) is read as
        ' the amount and cell (0,1) as a flag, so at most one of descuentos and recargos is
        ' non-zero, and any other flag leaves both at 0.00.
        x = titulo.CalcularDescRec(lbl_IPU.Text, lbl_ValorEmitido.Text, "URBANO", Date.Today, "")
        lbl_descuentos.Text = Format(If(x(0, 1) = "D", CDbl(x(0, 0)), 0.0), "n2")
        lbl_Recargos.Text = Format(If(x(0, 1) = "R", CDbl(x(0, 0)), 0.0), "n2")
        lbl_Interes.Text = Format(titulo._interes, "n2")
        ' The total is emitido minus descuento plus recargo plus interés, parsed back from the
        ' label texts. For example, 120.00 - 6.00 + 0.00 + 1.50 = 115.50.
        lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + CDbl(lbl_Interes.Text), "n2")
        lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        ' Clearing the parameters removes @clave, so the owner query gets only @nombre and @ruc.
        con.LimpiarParametro()
        ' Other properties are looked up by the owner name and RUC/CI just placed on the labels
        ' from the first query.
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, lbl_Procontribuyente.Text)
        con.agregaParametro("@ruc", OleDb.OleDbType.VarChar, lbl_Proruc_ci.Text)
        Dim otros As DataTable = con.EjecutaDataTable(New Bdd_TitulosPrevios().sp_ConsultaOtros("URBANO"))
        dtg_OtrasProp.DataSource = otros
        lbl_NumeroTitulos.Text = otros.Rows.Count
        ' On an empty table, Compute's sum returns DBNull. That value goes through DatoACero
        ' before CDbl.
        lbl_TotalDeuda.Text = Format(CDbl(DatoACero(otros.Compute("sum(ValPr_ValorEmitido)", ""))), "n2")
    End Sub

    ''' <summary>
    ''' Muestra el título con los valores de la pantalla en el visor de reportes.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim titulo As New Clas_Titulo
        Dim visor As New CatTes_VerReportes("", Nothing)
        titulo.tipoUR = "URBANO"
        ' The report is built entirely from the label texts, including the clock time at the
        ' moment of the click, so it prints what the screen shows. Three slots are passed as empty
        ' strings.
        visor.crv_Diario.ReportSource = titulo.EjecutaRepTitulo(lbl_NumeroTitulo.Text, lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
            lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, lbl_preNumero.Text, lbl_ValorTerreno.Text, _
            lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, lbl_BaseImponible.Text, lbl_RebajaHip.Text, lbl_IPU.Text, _
            lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, lbl_Bomberos.Text, lbl_ValorEmitido.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, _
            lbl_TotalCobrado.Text, "", lbl_ValConstObsoleta.Text, lbl_ValRecargoSNE.Text, lbl_valor1Val.Text, lbl_valor2Val.Text, "")
        ' The viewer opens maximized in the same MDI parent, and this form stays open behind it.
        visor.MdiParent = Me.MdiParent
        visor.WindowState = FormWindowState.Maximized
        visor.Show()
    End Sub

    ''' <summary>
    ''' Vuelve a la búsqueda de predios en la misma ventana madre.
    ''' </summary>
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        ' The search screen is set to tipoReporte "TITU" and PredioUR "I". Its MDI parent is
        ' copied from this form before Close runs.
        Dim frm As New CatRep_Consulta
        frm.tipoReporte = "TITU"
        frm.PredioUR = "I"
        frm.MdiParent = Me.MdiParent
        frm.WindowState = FormWindowState.Maximized
        Me.Close()
        frm.Show()
    End Sub

    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        lbl_Hora.Text = Format(Date.Now, "H:mm:ss")
    End Sub

    Private Sub dtg_OtrasProp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_OtrasProp.MouseDown
        ' MouseDown records where the grid was pressed, because the Click event that follows
        ' carries no coordinates.
        p = New Point(e.X, e.Y)
    End Sub

    Private Sub dtg_OtrasProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        ' Clicks at Y 34 or less do nothing. Otherwise the menu opens at the pressed point.
        If p.Y > 34 Then ctm_Otros.Show(dtg_OtrasProp, p)
    End Sub

    ''' <summary>
    ''' Carga el título del otro predio elegido en la grilla.
    ''' </summary>
    Private Sub mnu_VerTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_VerTitulo.Click
        ' Column 0 of the current grid row is taken as the key. A null or empty cell leaves the
        ' screen unchanged.
        Dim clave As String = DatoNulo(dtg_OtrasProp.Item(dtg_OtrasProp.CurrentCell.RowNumber, 0))
        If clave <> "" Then
            claveCatastral = clave
            ' Reloading replaces dtTemp, every label and the grid's data source with the data for
            ' the chosen property.
            CargarTitulo()
        End If
    End Sub

End Class
