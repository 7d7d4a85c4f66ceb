Imports ManipulaDatos
Imports CrystalDecisions.CrystalReports.Engine

' Reportes de catastro, sobre los predios sembrados en la zona 09 de la parroquia urbana 170150 y
' en la zona 51 de la parroquia rural 170152, y los títulos urbanos de la emisión 2027.
Public Class ReportesCatastroTests
    Inherits Prueba

    Public Sub New()
        ' Every test needs a login first. The assertion stops the constructor if it fails.
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        ' El año de trabajo sembrado, que padre_Load lee al arrancar.
        Modulo.AñoTrabajo = "2026"
    End Sub

    ' Filas del informe como las escribe al imprimirse: los parámetros "Nombre = valor" y, por
    ' cada tabla, su nombre, los encabezados y una línea por fila con los valores separados por tabs.
    Private Function Informe(ByVal rep As Object) As List(Of String())
        ' One copy, uncollated. In the Crystal API, 0 and 0 as page bounds mean every page.
        CType(rep, ReportDocument).PrintToPrinter(1, False, 0, 0)
        ' The newest Informe_*.txt in the temp folder is taken by write time. If none exists, Last
        ' throws InvalidOperationException.
        Dim archivo = New IO.DirectoryInfo(IO.Path.GetTempPath).GetFiles("Informe_*.txt").OrderBy(Function(f) f.LastWriteTimeUtc).Last
        Return IO.File.ReadAllLines(archivo.FullName).Select(Function(l) l.Split(ControlChars.Tab)).ToList
    End Function

    ' Filas de datos de una tabla del informe (las que siguen a su nombre y sus encabezados).
    Private Function Tabla(ByVal filas As List(Of String()), ByVal nombre As String) As List(Of String())
        ' Skips to the row holding the table's name, steps over that row and the headers, and
        ' stops at the first row whose first cell is empty. A blank line splits to {""}, so f(0)
        ' always exists. A missing name gives an empty list.
        Return filas.SkipWhile(Function(f) f(0) <> nombre).Skip(2).TakeWhile(Function(f) f(0) <> "").ToList
    End Function

    ' Claves de las filas de datos de los predios sembrados, en el orden del informe.
    Private Function Claves(ByVal filas As List(Of String())) As String()
        ' Keeps only keys starting with parish 170150 and zone 09, or parish 170152 and zone 51,
        ' and leaves their order unchanged.
        Return filas.Where(Function(f) f(0).StartsWith("17015009") Or f(0).StartsWith("17015251")).Select(Function(f) f(0)).ToArray
    End Function

    ' Filas de la última hoja de Excel escrita, desde la 6 (la primera de datos).
    Private Function HojaExcel() As List(Of String())
        Dim archivo = New IO.DirectoryInfo(IO.Path.GetTempPath).GetFiles("Excel_*.csv").OrderBy(Function(f) f.LastWriteTimeUtc).Last
        ' Skip(5) makes index 0 the sixth line. A quoted field that contains commas is split into
        ' several cells.
        Return IO.File.ReadAllLines(archivo.FullName).Skip(5).Select(Function(l) l.Split(","c)).ToList
    End Function

    ' Lo que muestra el visor de informes de la ventana.
    Private Function Mostrado(ByVal frm As Form, ByVal visor As String) As Object
        ' The viewer's ReportSource is the report object that Informe prints.
        Return CType(Ctl(frm, visor), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource
    End Function

    ' El selector de parroquia de un reporte, abierto como lo abren los menús de padre, con el
    ' tipo de predio, la parroquia y la zona desde y hasta.
    Private Function Selector(ByVal reporte As String, ByVal tipo As String, ByVal parroquia As String, Optional ByVal zona As String = "") As Cat_SelecParroquia
        ' The report code is passed as both constructor arguments.
        Dim frm As New Cat_SelecParroquia(reporte, reporte)
        frm.Show()
        CType(Ctl(frm, "cmb_TipoPredio"), ComboBox).SelectedItem = tipo
        Ctl(frm, "txt_parrq").Text = parroquia
        Ctl(frm, "txt_zonaDsd").Text = zona
        ' The same zone is used as the start and end of the range. The default "" leaves both
        ' boxes empty.
        Ctl(frm, "txt_zonaHst").Text = zona
        Return frm
    End Function

    Private Sub Marcar(ByVal frm As Form, ByVal nombre As String)
        ' The Checked property is set late-bound, so the same call works for RadioButton and
        ' CheckBox controls.
        CType(Ctl(frm, nombre), Object).Checked = True
    End Sub

    <Fact>
    Public Sub Digitacion_CuentaLosPrediosDeLaParroquiaPorZonaYSector()
        ' Rural parish 170152 with no zone range.
        Clic(Selector("DIG", "RURAL", "170152"), "btn_excel")
        Dim visor = Abierto(Of CatRep_ReporteDigitacion)()
        Dim filas = Informe(Mostrado(visor, "CrystalReportViewer1"))
        visor.Close()
        ' Single fails unless exactly one row matches the parish and zone 51.
        Dim zona = Tabla(filas, "Digitacion").Single(Function(f) f(0) = "170152" And f(2) = "51")
        Assert.Equal({"170152", "AMAGUAÑA", "51", "01", "2", "1"}, zona.Take(6).ToArray)
        ' The seventh cell is parsed as Decimal, so its formatting does not affect the comparison.
        Assert.Equal(70000D, CDec(zona(6)))
        ' The expected total is counted straight from PREDIO and must equal the report's
        ' Param_Total line.
        Dim total = Consulta("select count(*) from PREDIO where Pre_Tipo = 'Rural' and Pre_CodigoCatastral like '170152%'").Rows(0).Item(0)
        Assert.Contains({"Param_Total = " & total}, filas)
        ' Running the report must have left at least one audit row for this action.
        Assert.NotEqual(0, CInt(Consulta("select count(*) from PISTA_AUDITORIA where PisAu_Acciones = 'Reporte Digitación RURAL'").Rows(0).Item(0)))
    End Sub

    <Fact>
    Public Sub ValidacionUrbana_SenalaLoQueLeFaltaACadaPredioDelRango()
        Dim frm = Selector("VAL", "URBANO", "170150", "09")
        ' Exactly one message is shown while the sheet is written.
        Assert.Single(ConMensajes(Sub() Clic(frm, "btn_excel")))
        frm.Close()
        Dim hoja = HojaExcel()
        ' The four seeded keys of zone 09, in key order.
        Assert.Equal({"170150090101001000", "170150090101002000", "170150090201001000", "170150090301001000"}, hoja.Select(Function(f) f(0)).ToArray)
        ' An empty last cell means nothing is missing for the first predio.
        Assert.Equal("", hoja(0).Last)
        ' The missing-data list is one quoted field, which HojaExcel split on its commas. Joining
        ' cells 10 onward with "," restores the original field.
        Assert.Equal("""Sin área de terreno, Sin avalúo, Área construida sin bloques""", String.Join(",", hoja(2).Skip(10)))
    End Sub

    <Fact>
    Public Sub ValidacionRural_EscribeLosPrediosDelRangoOAvisaQueNoHay()
        Dim frm = Selector("VAL", "RURAL", "170152", "52")
        ' Zone 52 has no predios, so only the warning appears.
        Assert.Contains("No existen predios ingresados en esta parroquia", ConMensajes(Sub() Clic(frm, "btn_excel")))
        ' With the range set to zone 51, the same form writes the two seeded rural predios.
        Ctl(frm, "txt_zonaDsd").Text = "51"
        Ctl(frm, "txt_zonaHst").Text = "51"
        ConMensajes(Sub() Clic(frm, "btn_excel"))
        frm.Close()
        Dim hoja = HojaExcel()
        Assert.Equal({"170152510101001000", "170152510101002000"}, hoja.Select(Function(f) f(0)).ToArray)
        Assert.Equal("CORDERO PAZ - ROSA", hoja(1)(1))
    End Sub

    <Fact>
    Public Sub Notificacion_MuestraUnaPorPredioValoradoDelRango()
        Dim frm = Selector("NOT", "URBANO", "170150", "09")
        ConMensajes(Sub() Clic(frm, "btn_excel"))
        ' The selector closes itself once the notification viewer opens.
        Assert.True(frm.IsDisposed)
        Dim visor = Abierto(Of CatRep_Notificacion)()
        Dim filas = Informe(Mostrado(visor, "crv_Notificacion"))
        visor.Close()
        ' The 090201 predio is absent. Validation reports it as lacking an avalúo, and only valued
        ' predios get a notification.
        Assert.Equal({"170150090101001000", "170150090101002000", "170150090301001000"}, Claves(filas))
        Assert.Equal("ZAMBRANO RUIZ - ANA", Tabla(filas, "Notificacion")(0)(1))
    End Sub

    <Fact>
    Public Sub RegistroGeneral_ConLaEmisionCerradaDaLaEmisionOLosNuevosIngresos()
        ' This row makes the emission closed for this test, and Finally removes it.
        Consulta("insert into PARAMETROS_GENERALES values ('0497', '04', 'Emitir Urbano', 'U', 20272)")
        Try
            Dim frm = Selector("GEN", "URBANO", "170150", "09")
            Marcar(frm, "rbt_Clave")
            ' Index 1 in the year list is the emission year. The closing panel must appear for it.
            CType(Ctl(frm, "cmb_AñoEmision"), ComboBox).SelectedIndex = 1
            Assert.True(Ctl(frm, "pan_Cierre").Visible)
            ConMensajes(Sub() Clic(frm, "btn_excel"))
            Dim visor = Abierto(Of CatTes_VerReportes)()
            Dim cerrada = Informe(Mostrado(visor, "crv_Diario"))
            visor.Close()
            ' Only the two predios in the closed emission are listed.
            Assert.Equal({"170150090101001000", "170150090101002000"}, Claves(cerrada))
            Assert.Contains({"Param_Titulo = REGISTRO CATASTRAL URBANO - QUITO"}, cerrada)
            frm = Selector("GEN", "URBANO", "170150", "09")
            Marcar(frm, "rbt_Clave")
            CType(Ctl(frm, "cmb_AñoEmision"), ComboBox).SelectedIndex = 1
            ' "Nuevos" lists predios outside that emission, leaving only 090301.
            Marcar(frm, "rbt_Nuevos")
            ConMensajes(Sub() Clic(frm, "btn_excel"))
            visor = Abierto(Of CatTes_VerReportes)()
            Assert.Equal({"170150090301001000"}, Claves(Informe(Mostrado(visor, "crv_Diario"))))
            visor.Close()
        Finally
            Consulta("delete from PARAMETROS_GENERALES where CoeDeE_Codigo = '0497'")
        End Try
    End Sub

    ' El registro de todas las parroquias de 2027. Con todas, el estado que cuenta es el del
    ' cantón en el año de trabajo: sin liquidar, avisa; liquidado, da el registro.
    Private Function RegistroDeTodas() As List(Of String)
        ' No zone range, because chk_TodasParrq covers every parish.
        Dim frm = Selector("GEN", "URBANO", "170150")
        CType(Ctl(frm, "cmb_AñoEmision"), ComboBox).SelectedIndex = 1
        Marcar(frm, "chk_TodasParrq")
        Return ConMensajes(Sub() Clic(frm, "btn_excel"))
    End Function

    <Fact>
    Public Sub RegistroGeneral_DeTodasLasParroquiasLiquidadasVaEnOrdenAlfabetico()
        Dim aviso = "Para visualizar este reporte, primero debe ejecutar el proceso de Liquidación"
        Assert.Equal({aviso}, RegistroDeTodas())
        ' After the warning the selector is still open and not disposed.
        Assert.False(Abierto(Of Cat_SelecParroquia)().IsDisposed)
        ' With this row the canton counts as liquidated, so the second call gives no warning.
        Consulta("insert into PARAMETROS_GENERALES values ('0499', '04', 'Emitir Urbano', 'U', 20261)")
        Try
            Assert.DoesNotContain(aviso, RegistroDeTodas())
        Finally
            Consulta("delete from PARAMETROS_GENERALES where CoeDeE_Codigo = '0499'")
        End Try
        ' The viewer opened by the second call is read after the row is removed, because the
        ' report was already built.
        Dim visor = Abierto(Of CatTes_VerReportes)()
        Dim filas = Informe(Mostrado(visor, "crv_Diario"))
        visor.Close()
        ' The order follows owner names, not keys, which puts 002000 first.
        Assert.Equal({"170150090101002000", "170150090101001000"}, Claves(filas))
        Assert.Contains({"Param_Titulo = REGISTRO CATASTRAL URBANO - TODAS LAS PARROQUIAS"}, filas)
    End Sub

    <Fact>
    Public Sub ValoresPorRango_ListaLosAvaluosDentroDeLosLimitesDeMenorAMayor()
        Dim frm As New Cat_SelecParroquia("RVAL", "Valores Prediales por Rango")
        frm.Show()
        CType(Ctl(frm, "cmb_AñoEmision"), ComboBox).SelectedIndex = 1
        Marcar(frm, "chk_TodasParrq")
        ' With every parish and a lower bound of 12000, two predios qualify, lower avalúo first.
        Ctl(frm, "txt_valorDesde").Text = "12000"
        ConMensajes(Sub() Clic(frm, "btn_excel"))
        Dim visor = Abierto(Of CatTes_VerReportes)()
        Assert.Equal({"170150090101002000", "170150090101001000"}, Claves(Informe(Mostrado(visor, "crv_Diario"))))
        visor.Close()
        frm = New Cat_SelecParroquia("RVAL", "Valores Prediales por Rango")
        frm.Show()
        CType(Ctl(frm, "cmb_AñoEmision"), ComboBox).SelectedIndex = 1
        Ctl(frm, "txt_parrq").Text = "170150"
        Ctl(frm, "txt_valorDesde").Text = "10000"
        Ctl(frm, "txt_valorHasta").Text = "12500"
        ConMensajes(Sub() Clic(frm, "btn_excel"))
        visor = Abierto(Of CatTes_VerReportes)()
        ' Only 002000 falls between 10000 and 12500. Combined with the first query, its avalúo is
        ' between 12000 and 12500, and 001000's is above 12500.
        Assert.Equal({"170150090101002000"}, Claves(Informe(Mostrado(visor, "crv_Diario"))))
        visor.Close()
    End Sub

    <Fact>
    Public Sub Exenciones_ListaLosPrediosDelTipoConLaExencionPorNombreOClave()
        Dim frm = Selector("EXEN", "URBANO", "170150")
        CType(Ctl(frm, "cmb_rentas"), ComboBox).SelectedItem = "Ley de Anciano"
        Clic(frm, "btn_excel")
        Dim visor = Abierto(Of CatTes_VerReportes)()
        Assert.Equal({"170150090101002000", "170150090101001000"}, Claves(Informe(Mostrado(visor, "crv_Diario"))))
        visor.Close()
        frm = Selector("EXEN", "URBANO", "170150")
        CType(Ctl(frm, "cmb_rentas"), ComboBox).SelectedItem = "Ley de Anciano"
        ' Ordering by key reverses the name order of the first run.
        Marcar(frm, "rbt_Clave")
        Clic(frm, "btn_excel")
        visor = Abierto(Of CatTes_VerReportes)()
        Assert.Equal({"170150090101001000", "170150090101002000"}, Claves(Informe(Mostrado(visor, "crv_Diario"))))
        visor.Close()
        frm = Selector("EXEN", "URBANO", "170150")
        ' Without an exemption chosen, one message appears and the selector stays open.
        Assert.Single(ConMensajes(Sub() Clic(frm, "btn_excel")))
        Assert.False(frm.IsDisposed)
        frm.Close()
    End Sub

    ' Filas del informe de las fichas del tipo, la parroquia y la zona.
    Private Function Fichas(ByVal tipo As String, ByVal parroquia As String, ByVal zona As String) As List(Of String())
        ' The selector opens the ficha viewer, whose report Informe prints.
        ConMensajes(Sub() Clic(Selector("FICHA", tipo, parroquia, zona), "btn_excel"))
        Dim visor = Abierto(Of CatRep_FichaCatastral)()
        Dim filas = Informe(Mostrado(visor, "crpv_Ficha"))
        visor.Close()
        Return filas
    End Function

    <Fact>
    Public Sub Fichas_LlenanLosPrediosDelRangoConSusBloquesInfraestructuraLotesCultivosYObras()
        Dim filas = Fichas("URBANO", "170150", "09")
        Dim predios = Tabla(filas, "PREDIO")
        ' All four zone-09 predios are included, even the one without an avalúo.
        Assert.Equal(4, predios.Count)
        Assert.Equal({"170150090101001000", "", "CALLE SUCRE", "10", "CENTRO", "ZAMBRANO RUIZ", "ANA", "1700000091"}, predios(0).Take(8).ToArray)
        ' The single block of the first predio, with 120 m2.
        Assert.Equal({"170150090101001000", "1", "120.0000"}, Tabla(filas, "BLOQUES_PREDIO").Single)
        Assert.Equal({"170150090101001000 010101 01  Vehicular", "170150090101001000 0201 01  Red pública"}, _
                     Tabla(filas, "INFRA_SERV").Select(Function(f) String.Join(" ", f)).OrderBy(Function(f) f).ToArray)
        Dim rural = Fichas("RURAL", "170152", "51")
        Dim clave = "170152510101001000"
        ' The class value per ha × 5 ha gives the 7500 in the last cell.
        Assert.Equal({clave, "ZONA 2 LADERA", "0201", "CLASE I", "5.0000", "1500.0000", "7500.0000"}, Tabla(rural, "SECTORES_HOMOGENEOS").Single)
        Assert.Equal({clave, "01", "AGRÍCOLA", "5.0000"}, Tabla(rural, "USO_SUELO_RURAL").Single)
        Assert.Equal({clave, "03FR01", "AGUACATE", "2.0000", "100.0000", "5.0000", "Produccion"}, Tabla(rural, "CULTIVOS").Single)
        Assert.Equal({clave, "0101", "CERCAS", "ALAMBRE DE PÚAS", "200.0000", "ml", "BUENO"}, Tabla(rural, "OBRAS_INTERNAS").Single)
    End Sub

    <Fact>
    Public Sub Consultas_MuestraLosPrediosDelPropietarioElegido()
        Dim frm As New Cat_ConsultasReportes
        frm.Show()
        ' Choosing the owner fills the code box and the grid with that owner's predios, one urban
        ' and one rural.
        CType(Ctl(frm, "lst_Propietarios"), ListBox).SelectedItem = "ALVAREZ MORA  LUIS"
        Assert.Equal("1700000092", Ctl(frm, "txt_Codigo").Text)
        Dim predios As DataTable = CType(Ctl(frm, "dtg_Predios"), DataGrid).DataSource
        Assert.Equal({"170150090101002000", "170152510101001000"}, predios.Rows.Cast(Of DataRow).Select(Function(f) CStr(f(0))).ToArray)
        frm.Close()
    End Sub

    ' Filas de datos de la hoja de la prueba de tarifas (desde la 8): Nº, clave, ... avalúo, BI.
    Private Function Tarifas(ByVal tipo As String, ByVal clave As String, ByVal baseImponible As Integer) As String()()
        Dim frm As New CatRep_RepTarifas
        frm.Show()
        CType(Ctl(frm, "cmb_TipoPredio"), ComboBox).SelectedItem = tipo
        CType(Ctl(frm, "cmb_BI"), ComboBox).SelectedIndex = baseImponible
        Ctl(frm, "txt_Clave").Text = clave
        Clic(frm, "btn_imprimir")
        frm.Close()
        ' Skips two more lines after HojaExcel's five, so the data starts at the eighth line.
        Return HojaExcel().Skip(2).ToArray
    End Function

    <Fact>
    Public Sub PruebaTarifas_LiquidaLosPrediosDeLaClaveYFiltraPorBaseImponible()
        Dim todos = Tarifas("RURAL", "17015251", 0)
        Assert.Equal({"170152510101001000", "170152510101002000"}, todos.Select(Function(f) f(1)).ToArray)
        ' Cells 9 and 10 are avalúo and taxable base. The first predio has a base of 0.
        Assert.Equal({"26000.00", "0.00"}, {todos(0)(9), todos(0)(10)})
        Assert.Equal({"14000.00", "14000.00"}, {todos(1)(9), todos(1)(10)})
        Dim conBase = Tarifas("RURAL", "17015251", 2)
        ' Index 2 of cmb_BI drops the predio whose base is 0.
        Assert.Equal({"170152510101002000"}, conBase.Select(Function(f) f(1)).ToArray)
    End Sub

    <Fact>
    Public Sub Resumen_CuentaLaParroquiaSinEmisionOConLaEmisionCerrada()
        Dim frm As New CatRep_ResumenResultados
        frm.Show()
        CType(Ctl(frm, "rbt_Parroq"), RadioButton).Checked = True
        Ctl(frm, "txt_parrq").Text = "170150"
        Dim año = CType(Ctl(frm, "CMB_AñoEmision"), ComboBox)
        ' Index 1 is the emission year. With no closing row, counts come from VALORES_PREDIO.
        año.SelectedIndex = 1
        ' Horizontal-property rows marked 'M' are excluded, as in the form's count.
        Dim valores = Consulta("select count(*), sum(ValPr_IPU) from VALORES_PREDIO V, PREDIO P where V.Pre_CodigoCatastral = P.Pre_CodigoCatastral " & _
                               "and P.Pre_Tipo = 'Urbano' and P.Pre_CodigoCatastral like '170150%' and (Pre_PropiedadHorizontal <> 'M' or Pre_PropiedadHorizontal is null)").Rows(0)
        Assert.Equal("Emisión NO cerrada para: 170150", Ctl(frm, "lbl_MsgEmision").Text)
        Assert.Equal({CDbl(valores(0)), CDbl(valores(1))}, {CDbl(Ctl(frm, "lbl_NumPredios").Text), CDbl(Ctl(frm, "lbl_ValoresPredios").Text)})
        ' This row closes the emission for parish 170150.
        Consulta("insert into PARAMETROS_GENERALES values ('0498', '04', '170150', 'U', 20272)")
        Try
            año.SelectedIndex = 0
            ' Setting the same index again does not raise SelectedIndexChanged, so switching away
            ' and back forces the form to reload.
            año.SelectedIndex = 1
            ' With the emission closed, the form counts issued titles in these states, for the
            ' year and the urban type.
            Dim titulos = Consulta("select count(*), sum(TitPr_IPU) from SOLO_TITULOS where Pre_CodigoCatastral like '170150%' and TitPr_Estado in ('C','E','B') " & _
                                   "and left(TitPr_NumTitulo,4) = '2027' and substring(TitPr_NumTitulo,14,1) = 'U'").Rows(0)
            Assert.Equal("Emisión cerrada para: 170150", Ctl(frm, "lbl_MsgEmision").Text)
            Assert.Equal({CDbl(titulos(0)), CDbl(titulos(1))}, {CDbl(Ctl(frm, "lbl_NumPredios").Text), CDbl(Ctl(frm, "lbl_ValoresPredios").Text)})
            ConMensajes(Sub() Clic(frm, "btn_imprimir"))
            Dim filas = Informe(Mostrado(frm, "crv_ResumenResultados"))
            Assert.Equal(CStr(titulos(0)), Tabla(filas, "Resumen")(0)(0))
            ' Column 6 of the summary row must match the exempt count shown on the form.
            Assert.Equal(Ctl(frm, "lbl_ExentosIP").Text, Tabla(filas, "Resumen")(0)(6))
            Assert.Contains({"Param_anio = 2027"}, filas)
        Finally
            Consulta("delete from PARAMETROS_GENERALES where CoeDeE_Codigo = '0498'")
            frm.Close()
        End Try
        ' Sistema solo rural: la primera carga ya cuenta como exentos los predios de hasta 15 RBU.
        Modulo.tipoPredialArchivo = "R"
        Dim rural As New CatRep_ResumenResultados
        rural.Show()
        ' Example: a stored value of 450 under code '0205' sets the limit at 15 × 450 = 6750.
        Dim menores = Consulta("select count(*) from VALORES_PREDIO V, PREDIO P where V.Pre_CodigoCatastral = P.Pre_CodigoCatastral and P.Pre_Tipo = 'Rural' and P.Pre_Dominio = '2' " & _
                               "and V.ValPr_ValComerPredio <= 15 * (select CoeDeE_Valor from PARAMETROS_GENERALES where CoeDeE_Codigo = '0205')").Rows(0)(0)
        ' At least one predio must be under the limit, or the check proves nothing.
        Assert.NotEqual(0, CInt(menores))
        Assert.Equal(CStr(menores), Ctl(rural, "lbl_ExentosIP").Text)
        ' Los de la tercera edad que se restan son los de la parroquia, no los de otra.
        Consulta("insert into PARAMETROS_DETERM_PREDIO (Pre_CodigoCatastral, ParDe_Codigo) values ('170154111001002000', '01')")
        Try
            CType(Ctl(rural, "rbt_Parroq"), RadioButton).Checked = True
            Ctl(rural, "txt_parrq").Text = "170152"
            CType(Ctl(rural, "CMB_AñoEmision"), ComboBox).SelectedIndex = 0
            ' Switching the year away and back reloads the counts for parish 170152.
            CType(Ctl(rural, "CMB_AñoEmision"), ComboBox).SelectedIndex = 1
            Assert.Equal("0", Ctl(rural, "lbl_ExentosIP").Text)
        Finally
            Consulta("delete from PARAMETROS_DETERM_PREDIO where Pre_CodigoCatastral = '170154111001002000'")
            rural.Close()
        End Try
    End Sub

    ' Impuesto y valor emitido del predio, como los dejó la última liquidación.
    Private Function Valores(ByVal clave As String) As Double()
        Dim fila = Consulta("select ValPr_IPU, ValPr_ValorEmitido from VALORES_PREDIO where Pre_CodigoCatastral = ?", clave).Rows(0)
        ' Rounded to two decimals to match the labels' cent values.
        Return {Math.Round(CDbl(fila(0)), 2), Math.Round(CDbl(fila(1)), 2)}
    End Function

    <Fact>
    Public Sub VisualizacionTitulos_BuscaElPredioYMuestraSuTituloUrbano()
        Dim frm As New CatRep_Consulta
        ' Both properties are set before Show, so the form's load sees them.
        frm.tipoReporte = "TITU"
        frm.PredioUR = "I"
        frm.Show()
        Ctl(frm, "txt_Buscar").Text = "ZAMBRANO"
        Clic(frm, "btn_buscar")
        ' Accepting the found predio opens its urban title.
        Clic(frm, "btn_aceptar")
        Dim titulo = Abierto(Of CatRep_TituloUrbano)()
        Assert.Equal("170150090101001000", Ctl(titulo, "lbl_ClaveCatastral").Text)
        Assert.Equal("ZAMBRANO RUIZ - ANA", Ctl(titulo, "lbl_Procontribuyente").Text)
        Assert.Equal(Valores("170150090101001000"), {CDbl(Ctl(titulo, "lbl_IPU").Text), CDbl(Ctl(titulo, "lbl_ValorEmitido").Text)})
        Clic(titulo, "btn_imprimir")
        Dim visor = Abierto(Of CatTes_VerReportes)()
        Dim filas = Informe(Mostrado(visor, "crv_Diario"))
        visor.Close()
        titulo.Close()
        Assert.Contains({"Param_TipoImpuesto = IMPUESTO PREDIAL URBANO"}, filas)
        ' Parameter lines hold a single cell, so AndAlso checks the length before reading cell 1.
        Assert.Equal("170150090101001000", filas.First(Function(f) f.Length > 1 AndAlso f(1) = "170150090101001000")(1))
    End Sub

    <Fact>
    Public Sub TituloRural_UnSoloDividendoEsLaMitadDeLosValores()
        Dim titulo As New CatRep_TituloRural("170152510101001000")
        titulo.Show()
        Dim v = Valores("170152510101001000")
        Assert.Equal(v, {CDbl(Ctl(titulo, "lbl_IPU").Text), CDbl(Ctl(titulo, "lbl_ValorEmitido").Text)})
        CType(Ctl(titulo, "chk_Dividendo1"), CheckBox).Checked = True
        ' The first dividend is half of each value, rounded to cents.
        Assert.Equal({Math.Round(v(0) / 2, 2), Math.Round(v(1) / 2, 2)}, {CDbl(Ctl(titulo, "lbl_IPU").Text), CDbl(Ctl(titulo, "lbl_ValorEmitido").Text)})
        Assert.Equal("-D1", Ctl(titulo, "lbl_Dividendo").Text)
        CType(Ctl(titulo, "chk_Dividendo1"), CheckBox).Checked = False
        Assert.Equal(v(0), CDbl(Ctl(titulo, "lbl_IPU").Text))
        CType(Ctl(titulo, "chk_SegundoDividendo"), CheckBox).Checked = True
        ' The second dividend is the total minus the rounded first half, so the two halves add up
        ' to the full value.
        Assert.Equal({Math.Round(v(0) - Math.Round(v(0) / 2, 2), 2), Math.Round(v(1) - Math.Round(v(1) / 2, 2), 2)}, {CDbl(Ctl(titulo, "lbl_IPU").Text), CDbl(Ctl(titulo, "lbl_ValorEmitido").Text)})
        Assert.Equal("-D2", Ctl(titulo, "lbl_Dividendo").Text)
        titulo.Close()
    End Sub

    <Fact>
    Public Sub TituloRural_ImprimeElSolarNoEdificadoLaConstruccionObsoletaYElRecargo()
        Dim clave = "170152510101002000"
        ' Distinct values 3, 2 and 1 show which printed cell carries each amount.
        Consulta("update VALORES_PREDIO set ValPr_SolNoEdif = 3, ValPr_ConstObsoleta = 2, ValPr_SNERecargo = 1 where Pre_CodigoCatastral = ?", clave)
        Try
            Dim titulo As New CatRep_TituloRural(clave)
            titulo.Show()
            Clic(titulo, "btn_imprimir")
            Dim visor = Abierto(Of CatTes_VerReportes)()
            Dim fila = Tabla(Informe(Mostrado(visor, "crv_Diario")), "Titulos").Single
            visor.Close()
            titulo.Close()
            ' Cells 19, 26 and 27 of the title row hold the three amounts set above.
            Assert.Equal({3.0, 2.0, 1.0}, {CDbl(fila(19)), CDbl(fila(26)), CDbl(fila(27))})
        Finally
            ' All three columns are reset to 0 after the test.
            Consulta("update VALORES_PREDIO set ValPr_SolNoEdif = 0, ValPr_ConstObsoleta = 0, ValPr_SNERecargo = 0 where Pre_CodigoCatastral = ?", clave)
        End Try
    End Sub

    <Fact>
    Public Sub Logo_PadreHallaJuntoAlProgramaElDeOmisionQueLeenLosReportes()
        ' padre is shown and disposed, so its start-up runs before the logo file is opened.
        Using ventana As New padre
            ventana.Show()
        End Using
        Using logo = IO.File.OpenRead(Modulo.ModuloPath)
            ' FromStream throws if the file is not a readable image.
            Assert.NotNull(Drawing.Image.FromStream(logo))
        End Using
    End Sub

End Class
