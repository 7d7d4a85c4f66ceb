Imports ManipulaDatos
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

#Region " Carga de títulos y cartera "
    ''' <summary>
    ''' El criterio de la búsqueda según COMBINACION: 1 nombre, 2 cédula o RUC, 3 los dos, 4 clave.
    ''' </summary>
    Private Function Criterio() As String
        ' Choose is 1-based, so COMBINACION 2 gives "CEDULA". Outside 1 to 4 it returns Nothing,
        ' which matches no Case in NuevaConsulta and falls to Case Else.
        Return Choose(COMBINACION, "NOMBRE", "CEDULA", "AMBOS", "CLAVE")
    End Function

    Private Function NuevaConsulta() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Select Case Criterio()
            Case "NOMBRE"
                con.agregaParametro("@Nombre", OleDb.OleDbType.VarChar, CONTRIBUYENTE)
            Case "CEDULA"
                con.agregaParametro("@RucCi", OleDb.OleDbType.VarChar, RUC_CI)
            Case "AMBOS"
                con.agregaParametro("@RucCi", OleDb.OleDbType.VarChar, RUC_CI)
                con.agregaParametro("@Nombre", OleDb.OleDbType.VarChar, CONTRIBUYENTE)
            Case Else
                con.agregaParametro("@Clave", OleDb.OleDbType.VarChar, CLAVE)
        End Select
        Return con
    End Function

    ''' <summary>
    ''' Títulos del año de trabajo del contribuyente por cobrar (sp_ConsultaPropietario), con su
    ''' descuento, recargo e interés de hoy.
    ''' </summary>
    Private Sub CargarTitulos()
        Dim con As ado = NuevaConsulta()
        ' The same @Valor name is appended three times, in this order: the working year, then "E",
        ' then "N".
        For Each valor As String In New String() {AñoTrabajo, "E", "N"}
            con.agregaParametro("@Valor", OleDb.OleDbType.VarChar, valor)
        Next
        ' Preparar is called with cartera False, so interest is computed without the year argument
        ' that the portfolio uses.
        DT_TITULOS = Preparar(con.EjecutaDataTable(Objbdd.sp_ConsultaPropietario(Criterio(), PROPIETARIO)), False)
        DT_TITURB = SelectDataTable(DT_TITULOS, "tipoPredio = 'Urbano'", "")
        DT_TITRUR = SelectDataTable(DT_TITULOS, "tipoPredio = 'Rural'", "")
        EstiloGrillas("TITULOS", DT_TITULOS, dtg_OtrasProp)
    End Sub

    ''' <summary>
    ''' Cartera vencida del contribuyente (sp_ConsultaCartera) con el interés por mora de hoy.
    ''' </summary>
    Private Sub CargarCartera()
        Dim con As ado = NuevaConsulta()
        con.agregaParametro("@Estado1", OleDb.OleDbType.VarChar, "E")
        con.agregaParametro("@Estado2", OleDb.OleDbType.VarChar, "N")
        ' The portfolio procedure takes "PREDIO" where the title search uses "CLAVE". The other
        ' criteria pass through unchanged.
        DT_CARTERA = Preparar(con.EjecutaDataTable(Objbdd.sp_ConsultaCartera(If(Criterio() = "CLAVE", "PREDIO", Criterio()))), True)
        ' The _OR tables keep the full per-type portfolio. MarcarCartera filters from them each
        ' time the title marks change.
        DT_CARTURB_OR = SelectDataTable(DT_CARTERA, "tipoPredio = 'Urbano'", "CarVe_NumTitulo")
        DT_CARTRUR_OR = SelectDataTable(DT_CARTERA, "tipoPredio = 'Rural'", "CarVe_NumTitulo")
        ' Copy gives the working tables their own rows, so marks made on them do not touch the _OR
        ' tables.
        DT_CARTURB = DT_CARTURB_OR.Copy()
        DT_CARTRUR = DT_CARTRUR_OR.Copy()
        EstiloGrillas("CARTERA", DT_CARTERA, dtg_Cartera)
    End Sub

    ''' <summary>
    ''' Descuento, recargo e interés de hoy en las columnas 24 a 26 (la cartera, interés desde su
    ''' año) y el total en la 27; al final DescRec (recargo menos descuento), Dividendo, Seleccion
    ''' y Orden.
    ''' </summary>
    Private Function Preparar(ByVal dt As DataTable, ByVal cartera As Boolean) As DataTable
        ' The four columns are appended last, in this order. Seleccion therefore ends second to
        ' last and DescRec fourth from last, the positions that SumaSeleccionados,
        ' fnc_contarMarcados and rbt_Anual_CheckedChanged index by count.
        dt.Columns.Add("DescRec", GetType(Double))
        dt.Columns.Add("Dividendo", GetType(String))
        dt.Columns.Add("Seleccion", GetType(Boolean))
        dt.Columns.Add("Orden", GetType(Integer))
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim f As DataRow = dt.Rows(i)
            ' CalcularDescRec leaves its results in ObjTitulo's _descuento, _recargo and _interes
            ' fields. The reads below must follow this call for the same row.
            ObjTitulo.CalcularDescRec(f(16), f(22), DatoNulo(f(31)), Now, If(cartera, DatoNulo(f(32)), ""))
            f(24) = ObjTitulo._descuento
            f(25) = ObjTitulo._recargo
            f(26) = ObjTitulo._interes
            ' Emitted 100, discount 12, surcharge 5 and interest 3 give 96.00.
            f(27) = Math.Round(CDbl(DatoACero(f(22))) - ObjTitulo._descuento + ObjTitulo._recargo + ObjTitulo._interes, 2)
            ' This is negative when the discount is larger: 5 - 12 gives -7.
            f("DescRec") = ObjTitulo._recargo - ObjTitulo._descuento
            f("Dividendo") = ""
            f("Seleccion") = False
            ' Orden records the row's position as returned by the procedure.
            f("Orden") = i
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Los informes de los visores empiezan en blanco, hasta que se crean los títulos.
    ''' </summary>
    Private Sub CargarTituloVacio()
        ' UC_CarteraAnt is blanked here too, but btn_imprimir prints only the other two viewers.
        For Each visor As UC_VisorReporte In New UC_VisorReporte() {UC_Titulos, UC_Cartera, UC_CarteraAnt}
            visor.crp_Visor.ReportSource = New Crp_Blanco
        Next
    End Sub

    ''' <summary>
    ''' La grilla de títulos o de cartera: marca, número, clave, emitido, descuento o recargo,
    ''' interés y total.
    ''' </summary>
    Private Sub EstiloGrillas(ByVal tipo As String, ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid)
        Dim estilo As New DataGridTableStyle
        Dim cs As New Clas_ColumnStyle
        ' A DataGrid applies a table style only when MappingName equals the bound table's name.
        estilo.MappingName = dt.TableName
        estilo.GridColumnStyles.Add(cs.ColumnaBool("Seleccion", " ", 20, Brushes.WhiteSmoke, Brushes.Black, True))
        ' Columns are taken by position (9, 0, 22, 26, 27), so both procedures must return the
        ' same column layout.
        estilo.GridColumnStyles.Add(cs.Columna(dt.Columns(9).ColumnName, If(tipo = "CARTERA", "Título vencido", "Título"), 110, Brushes.WhiteSmoke, Brushes.Black, 2))
        estilo.GridColumnStyles.Add(cs.Columna(dt.Columns(0).ColumnName, "Cod.Catastral", 130, Brushes.WhiteSmoke, Brushes.Black, 2))
        estilo.GridColumnStyles.Add(cs.Columnaformat(dt.Columns(22).ColumnName, "Emitido", 70, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
        estilo.GridColumnStyles.Add(cs.Columnaformat("DescRec", "Desc./Rec.", 70, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
        estilo.GridColumnStyles.Add(cs.Columnaformat(dt.Columns(26).ColumnName, "Interés", 60, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
        estilo.GridColumnStyles.Add(cs.Columnaformat(dt.Columns(27).ColumnName, "Total", 70, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
        estilo.AllowSorting = False
        ' The grid is read-only. Marks change through the Click handlers, which toggle Seleccion
        ' in code.
        estilo.ReadOnly = True
        ' Clearing first leaves exactly one style per grid across repeated calls.
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(estilo)
        dtg.DataSource = dt
    End Sub
#End Region

#Region " Selección "
    ''' <summary>
    ''' Muestra los títulos y la cartera del impuesto elegido y su forma de cobro.
    ''' </summary>
    Private Sub cmb_TipoPredio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TipoPredio.SelectedIndexChanged
        ' Load sets SelectedIndex before the tables exist, and this guard skips that first call.
        If DT_TITULOS Is Nothing Or DT_CARTERA Is Nothing Then Exit Sub
        ' Any change of type makes reports that were already created stale.
        btn_imprimir.Enabled = False
        grp_FormaCobroUrbano.Visible = cmb_TipoPredio.Text = "Urbano"
        grp_FormaCobroRural.Visible = cmb_TipoPredio.Text = "Rural"
        btn_Crear.Enabled = cmb_TipoPredio.Text <> "Todos"
        Select Case cmb_TipoPredio.Text
            Case "Urbano"
                EstiloGrillas("TITULOS", DT_TITURB, dtg_OtrasProp)
                ' DT_CARTURB may already be filtered by an earlier MarcarCartera, so the portfolio
                ' grid can show fewer rows than the full set.
                EstiloGrillas("CARTERA", DT_CARTURB, dtg_Cartera)
            Case "Rural"
                EstiloGrillas("TITULOS", DT_TITRUR, dtg_OtrasProp)
                EstiloGrillas("CARTERA", DT_CARTRUR, dtg_Cartera)
            Case Else
                EstiloGrillas("TITULOS", DT_TITULOS, dtg_OtrasProp)
                EstiloGrillas("CARTERA", DT_CARTERA, dtg_Cartera)
        End Select
        SumaGeneral(cmb_TipoPredio.Text)
        SumaSeleccionados(cmb_TipoPredio.Text, "TC")
    End Sub

    ''' <summary>
    ''' Marca o desmarca la fila elegida; por dividendos se cobra un título a la vez.
    ''' </summary>
    Private Function Marcar(ByVal dtg As CustomGrid.CustomGrid, ByVal grilla As String) As DataTable
        Dim dt As DataTable = dtg.DataSource
        Dim i As Integer = dtg.CurrentRowIndex
        If cmb_TipoPredio.Text = "Todos" Then
            MessageBox.Show("Primero Seleccione el tipo de Impuesto", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        ' CurrentRowIndex can be -1 or point at the grid's blank new-row position. Neither is a
        ' real row.
        If i < 0 Or i >= dt.Rows.Count Then Return Nothing
        ' The new value is computed before any clearing. In rural dividend mode, marking leaves
        ' exactly that one row marked, and unmarking a marked row leaves none.
        Dim marca As Boolean = Not CBool(dt.Rows(i).Item("Seleccion"))
        If grilla = "T" And cmb_TipoPredio.Text = "Rural" And rbt_Dividendos.Checked Then DeseleccionarTodos(dt)
        dt.Rows(i).Item("Seleccion") = marca
        btn_imprimir.Enabled = False
        ' grilla "T" or "C" recounts only that grid's labels.
        SumaSeleccionados(cmb_TipoPredio.Text, grilla)
        Return dt
    End Function

    Private Sub dtg_OtrasProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        Dim dt As DataTable = Marcar(dtg_OtrasProp, "T")
        If dt Is Nothing Then Exit Sub
        ' La cartera muestra solo los predios de los títulos marcados.
        MarcarCartera(dt)
        SumaSeleccionados(cmb_TipoPredio.Text, "TC")
        ' Unified or individual titles only make sense with two or more marked.
        grp_UTitulos.Enabled = fnc_contarMarcados(dt) > 1
        pan_RAnual.Enabled = rbt_Anual.Checked And fnc_contarMarcados(dt) > 1
    End Sub

    Private Sub dtg_Cartera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Cartera.Click
        Dim dt As DataTable = Marcar(dtg_Cartera, "C")
        If dt Is Nothing Then Exit Sub
        ' Rural portfolio grouping follows the same two-or-more rule as urban.
        grp_UCartera.Enabled = fnc_contarMarcados(dt) > 1
        grp_RCartera.Enabled = grp_UCartera.Enabled
    End Sub

    ''' <summary>
    ''' One handler serves both grids. Reaching the blank row past the last row sends focus to
    ''' btn_Crear.
    ''' </summary>
    Private Sub dtg_OtrasProp_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.CurrentCellChanged, dtg_Cartera.CurrentCellChanged
        Dim dtg As CustomGrid.CustomGrid = sender
        ' The focus change keeps the cursor off that blank row.
        If dtg.DataSource IsNot Nothing AndAlso dtg.CurrentRowIndex >= CType(dtg.DataSource, DataTable).Rows.Count Then btn_Crear.Focus()
    End Sub
#End Region

#Region " Cobro "
    Private Function TitulosElegidos() As DataTable
        Return If(cmb_TipoPredio.Text = "Rural", DT_TITRUR, DT_TITURB)
    End Function

    Private Function CarteraElegida() As DataTable
        Return If(cmb_TipoPredio.Text = "Rural", DT_CARTRUR, DT_CARTURB)
    End Function

    ''' <summary>
    ''' Arma los títulos marcados del impuesto elegido; con títulos del año marcados también va su
    ''' cartera vencida. Solo el primer dividendo rural cobra la mitad del título ("-D1").
    ''' </summary>
    Private Sub btn_Crear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Crear.Click
        Dim dtTit As DataTable = TitulosElegidos()
        Dim dtCart As DataTable = CarteraElegida()
        ' At least one mark across titles and portfolio is required.
        If fnc_contarMarcados(dtTit) + fnc_contarMarcados(dtCart) = 0 Then
            MsgBox("Seleccione los títulos a cobrar", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The check fails if a marked title's property still has unmarked overdue portfolio rows.
        If Not ControlCartera(dtTit, dtCart) Then
            MsgBox("Seleccione también la cartera vencida de los predios de los títulos", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim tipo As String = cmb_TipoPredio.Text.ToUpper
        For Each f As DataRow In dtTit.Rows
            ' Only marked rural titles in single-dividend mode are recalculated. The other rows
            ' keep Preparar's values.
            If tipo = "RURAL" And rbt_Dividendos.Checked And rbt_RUnDividendo.Checked And CBool(f("Seleccion")) Then
                ' Here the array result is read, row 0 holding the amount and its kind, rather
                ' than ObjTitulo's fields.
                Dim res(,) As Object = ObjTitulo.CalcularDescRec(f(16), f(22), "RURAL", Now, "")
                f(24) = If(res(0, 1) = "D", res(0, 0), 0)
                f(25) = If(res(0, 1) = "R", res(0, 0), 0)
                ' Interest in column 26 is not added. If Division gives 50 for an emitted 100, a
                ' discount of 2 gives 48.00.
                f(27) = Math.Round(Division(DatoACero(f(22)))(0) - CDbl(f(24)) + CDbl(f(25)), 2)
                ' btn_imprimir reads this suffix for the state and the stored title number.
                f("Dividendo") = "-D1"
            End If
        Next
        ' Both reports get the same date and time strings.
        Dim fecha As String = Format(Now.Date, "d")
        Dim hora As String = Format(Now, "H:mm:ss")
        UC_Titulos.crp_Visor.ReportSource = ObjTitulo.EjecutaReporteTitulos(tipo, rbt_UTitUnif.Checked Or rbt_RTitUnif.Checked, dtTit, fecha, hora, lbl_Contribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, "")
        ' Portfolio reports are always built in non-unified form.
        UC_Cartera.crp_Visor.ReportSource = ObjTitulo.EjecutaReporteTitCartera(tipo, False, dtCart, fecha, hora, lbl_Contribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, "")
        ' Printing is enabled only once reports exist, and later selection or option changes
        ' disable it again.
        btn_imprimir.Enabled = True
    End Sub

    ''' <summary>
    ''' Imprime los títulos creados y registra su cobro (emitido E a C, N a Q; el primer dividendo
    ''' queda en D), auditado como "COBRO TITULO". En el título unificado todos llevan como título
    ''' general el número del primero.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        If MessageBox.Show("Se imprimirán los títulos y se registrará su cobro." & vbCrLf & "¿Desea continuar?", "Cobro de Títulos", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim auditoria As New Clas_Auditoria
        Dim fecha As String = Format(Now.Date, "d")
        Dim general As String = ""
        Try
            ' Disabling before printing stops a second click from registering the same charge
            ' twice.
            btn_imprimir.Enabled = False
            For Each visor As UC_VisorReporte In New UC_VisorReporte() {UC_Titulos, UC_Cartera}
                Dim rep As ReportDocument = visor.crp_Visor.ReportSource
                ' Blank viewers are skipped. Copies come from each viewer's text box, printing
                ' pages 1 to 9999.
                If Not TypeOf rep Is Crp_Blanco Then rep.PrintToPrinter(CInt(DatoACero(visor.txt_Copias.Text)), True, 1, 9999)
            Next
            ' This reads the same table that btn_Crear edited, so the -D1 rows store their
            ' recalculated amounts.
            For Each f As DataRow In TitulosElegidos().Rows
                If Not CBool(f("Seleccion")) Then Continue For
                ' In unified mode the first marked row fixes the general number for all rows.
                ' Otherwise it stays empty, and each row uses its own number plus its suffix, such
                ' as "T1-D1".
                If general = "" And (rbt_UTitUnif.Checked Or rbt_RTitUnif.Checked) Then general = f(9)
                Dim estado As String = If(f("Dividendo") = "-D1", "D", If(f(29) = "N", "Q", "C"))
                ObjTitulo.MarcarDesmarcaTitulo(f(0), f(24), f(25), f(26), f(27), fecha, estado, f(9), 0, , , , , , , , , , If(general = "", f(9) & f("Dividendo"), general))
                auditoria.PistaAuditoria("COBRO TITULO", f(0), f(9))
            Next
            Dim cartera As DataTable = CarteraElegida()
            For Each f As DataRow In cartera.Rows
                If Not CBool(f("Seleccion")) Then Continue For
                ' The whole portfolio table is passed together with this row's columns 0 and 9.
                ObjTitulo.fnc_CambioEstado(cartera, "C", "COBRO", "CARTERA", "", f(0), f(9), "")
                auditoria.PistaAuditoria("COBRO TITULO", f(0), f(9))
            Next
            MsgBox("El cobro de el(los) título(s) ha sido registrado", MsgBoxStyle.Information)
            ' The tables are reloaded after registering, and the combo handler is called directly
            ' to rebind the grids and totals to the new tables.
            CargarTitulos()
            CargarCartera()
            CargarTituloVacio()
            cmb_TipoPredio_SelectedIndexChanged(cmb_TipoPredio, EventArgs.Empty)
        Catch ex As Exception
            ' This catches a failure in printing or in registration alike. Steps completed before
            ' the failure are not undone here, and print stays disabled.
            MsgBox("No se ha podido imprimir el(los) título(s), consulte con su Administrador")
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Dim FrmAdd As New CatTes_Consulta
        FrmAdd.tipoReporte = "TITU"
        ' MdiParent is read before Close, and the new form is shown after this one closes.
        FrmAdd.MdiParent = Me.MdiParent
        FrmAdd.WindowState = FormWindowState.Maximized
        Me.Close()
        FrmAdd.Show()
    End Sub
#End Region

End Class
