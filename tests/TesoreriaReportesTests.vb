Imports System.Globalization

' Reportes de tesorería y rentas, estado de títulos y cierre contable del día, sobre los cobros
' sembrados en db/seed.sql (títulos 2026-9130nn: del 2 al 10 de marzo de 2026 y de hoy).
Public Class TesoreriaReportesTests
    Inherits Prueba

    ''' <summary>
    ''' Each test's MDI parent. The report viewers open inside it and are found as its last MDI
    ''' child.
    ''' </summary>
    Private ventana As padre

    Public Sub New()
        ' Como padre_Load: fechas día/mes/año (su Application.CurrentCulture no llega al hilo bajo
        ' Mono) y año de trabajo.
        Dim cultura As New CultureInfo("en-US")
        cultura.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        cultura.DateTimeFormat.LongDatePattern = "dd/MM/yyyy"
        ' With dd/MM/yyyy as both date patterns on the test thread, report parameters such as
        ' Param_Desde come out day first, as the contable summary test expects.
        Threading.Thread.CurrentThread.CurrentCulture = cultura
        Modulo.AñoTrabajo = "2026"
        Modulo.NombreMunicipio = "MUNICIPIO DE QUITO"
        RecargarDatos()
        Ingresar("tesoreria")
        ventana = New padre
        ' The window is created after the login, and the tests that later switch to recaudador
        ' keep using it.
        ventana.Show()
    End Sub

    ' Vuelve a cargar los datos de esta área desde db/seed.sql: otras pruebas los cambian (el
    ' asistente de cambio de año vacía la pista y pasa los títulos del año a la cartera).
    Private Shared Sub RecargarDatos()
        ' Removes parameters 0601 and 0602, which the contable closing test expects to hold
        ' today's date as yyyyMMdd after closing.
        Consulta("delete from PARAMETROS_GENERALES where CoeDeE_Codigo in ('0601', '0602')")
        Consulta("delete from PREDIO where Pre_CodigoCatastral like '17015_9130%'")
        Consulta("delete from TITULOS_PREDIO where TitPr_NumTitulo like '%-9130%'")
        Consulta("delete from CARTERA_VENCIDA where CarVe_NumTitulo like '%-9130%'")
        ' The seeded audit rows for this section use ids 91300 to 91399, so only those are
        ' cleared.
        Consulta("delete from PISTA_AUDITORIA where PisAu_id between 91300 and 91399")
        CargarSeccion("Tesorería: reportes y cierres")
    End Sub

    Private Shared Sub Ingresar(ByVal usuario As String)
        ' The password equals the user name. Tests call this again midway to switch between
        ' tesoreria and recaudador.
        Assert.True(New Frm_Ingreso().Ingresar(usuario, usuario))
    End Sub

    ' Lo que el visor muestra: las tablas del informe y la de sus parámetros.
    Friend Shared Function Datos(ByVal visor As Form) As DataSet
        ' The viewer's crv_Diario control holds a DataGrid as its first child, and that grid's
        ' DataSource is the DataSet with the report tables plus Parametros. It is Friend Shared so
        ' the cobro tests can read the closing reports too.
        Dim crv As Control = visor.Controls("crv_Diario")
        Return CType(CType(crv.Controls(0), DataGrid).DataSource, DataSet)
    End Function

    Private Shared Function Columna(ByVal dt As DataTable, ByVal col As Integer) As List(Of String)
        ' Cells are converted to strings so that Contains checks work on mixed column types.
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r(col))).ToList()
    End Function

    ' Abre el reporte por fechas como los menús: diálogo de fechas y visor dentro de padre.
    Private Function ReporteFechas(ByVal codigo As String, ByVal desde As Date, ByVal hasta As Date) As DataSet
        Dim frm As New CatTes_SeleccionFechas(codigo)
        ' FormaLlama makes the viewer open inside ventana, where the following lines look for it.
        frm.FormaLlama = ventana
        frm.Show()
        CType(Ctl(frm, "dtp_desde"), DateTimePicker).Value = desde
        CType(Ctl(frm, "dtp_hasta"), DateTimePicker).Value = hasta
        ' Accepting must raise no message box and must hide the date dialog.
        Assert.Empty(ConMensajes(Sub() Clic(frm, "btn_aceptar")))
        Assert.False(frm.Visible)
        Dim visor As Form = ventana.MdiChildren.Last()
        Assert.IsType(Of CatTes_VerReportes)(visor)
        Return Datos(visor)
    End Function

    Private Function ReporteDiario(ByVal tipoRep As String) As DataSet
        ' Daily reports open the viewer directly without a date dialog: DIARIO_TDS_D gives the
        ' detail and DIARIO_TDS_G the summary.
        Dim visor As New CatTes_VerReportes(tipoRep)
        visor.MdiParent = ventana
        visor.Show()
        Return Datos(visor)
    End Function

    <Fact>
    Public Sub PrediosIngresadosPorFecha_IncluyeLosDiasExtremosEnteros()
        Dim dt = ReporteFechas("INGRESOS", #3/2/2026#, #3/9/2026#).Tables("Predios")
        Dim claves = Columna(dt, 0)
        Assert.Contains("170150913000010000", claves)    ' 02/03 a las 00:00
        ' Registered at 16:45 on the last day, so the end date must cover the whole day and not
        ' stop at its midnight.
        Assert.Contains("170150913000020000", claves)    ' 09/03 a las 16:45
        Assert.DoesNotContain("170150913000030000", claves)
        Assert.DoesNotContain("170150913000040000", claves)
        ' InRange is inclusive, so the check allows anything up to midnight of 10 March, the end
        ' of the last day.
        Assert.All(dt.Rows.Cast(Of DataRow), Sub(r) Assert.InRange(CDate(r("Pre_FechaIngreso")), #3/2/2026#, #3/10/2026#))
    End Sub

    <Fact>
    Public Sub ReportesDeTesoreriaPorFecha_ListanSoloLosTitulosDelPeriodo()
        Dim bajas = ReporteFechas("BAJAS_RANGO", #3/2/2026#, #3/9/2026#)
        Assert.Contains("2026-913004-PU", Columna(bajas.Tables("Bajas U"), 0))
        Assert.All(bajas.Tables("Bajas U").Rows.Cast(Of DataRow), Sub(r) Assert.InRange(CDate(r("TitPr_FechaRecaudacion")), #3/2/2026#, #3/10/2026#))
        Assert.Equal("TITULO EMITIDO POR ERROR", bajas.Tables("Bajas U").Select("TitPr_NumTitulo = '2026-913004-PU'")(0)("TitPr_Observaciones"))

        ' In the Desmarcados table the title number is in column 1, not column 0.
        Dim desmarcados = Columna(ReporteFechas("DESMARCADOS", #3/2/2026#, #3/9/2026#).Tables("Desmarcados"), 1)
        Assert.Contains("2026-913007-PU", desmarcados)
        Assert.DoesNotContain("2026-913003-PU", desmarcados)  ' desmarcado el 12/03

        Dim emitidos = Columna(ReporteFechas("EMITIDOS", #3/2/2026#, #3/9/2026#).Tables("Titulos"), 0)
        Assert.Contains("2026-913007-PU", emitidos)           ' emitido el 09/03 a las 18:00
        Assert.DoesNotContain("2026-913001-PU", emitidos)

        ' No cobrados al 03/03: los aún emitidos y los cobrados después.
        Dim noCobrados = Columna(ReporteFechas("NO_COBRADOS", #3/3/2026#, #3/3/2026#).Tables("No cobrados U"), 0)
        Assert.Contains("2026-913007-PU", noCobrados)
        Assert.Contains("2026-913002-PU", noCobrados)
        Assert.DoesNotContain("2026-913001-PU", noCobrados)

        ' Desde el 15/02 entran los cobrados el 02/03 (mes posterior, día menor), también en la
        ' cartera (el asistente de cambio de año pasa a ella los títulos del año).
        Consulta("insert into CARTERA_VENCIDA (Pre_CodigoCatastral, CarVe_NumTitulo, CarVe_Estado, CarVe_FechaRecaudacion) values ('170150913000010000', '2026-913011-PU', 'C', '2026-03-02')")
        Dim desdeFebrero = ReporteFechas("NO_COBRADOS", #2/15/2026#, #2/15/2026#)
        ' Deleted right after the report is read and before the assertions, so a failed assertion
        ' does not leave the extra row behind.
        Consulta("delete from CARTERA_VENCIDA where CarVe_NumTitulo = '2026-913011-PU'")
        Assert.Contains("2026-913001-PU", Columna(desdeFebrero.Tables("No cobrados U"), 0))
        Assert.Contains("2026-913011-PU", Columna(desdeFebrero.Tables("Cartera no cobrada U"), 0))
    End Sub

    <Fact>
    Public Sub ValoresCobradosPorFecha_SonLosDeLaCajaDelUsuario()
        Ingresar("recaudador")
        Dim ds = ReporteFechas("COBRO_RANGO", Date.Today.AddDays(-1), Date.Today)
        ' Only the -9130 titles are compared, ignoring rows from other sections. The recaudador's
        ' range from yesterday to today covers the 2025 portfolio title and the two current
        ' titles.
        Assert.Equal({"2025-913010-PU", "2026-913006-PU"}, Columna(ds.Tables("Cobrados U"), 0).Where(Function(t) t.Contains("-9130")).OrderBy(Function(t) t))
        Assert.Equal({"2026-913005-PR"}, Columna(ds.Tables("Cobrados R"), 0).Where(Function(t) t.Contains("-9130")))
        Ingresar("tesoreria")
        Dim tesoreria = Columna(ReporteFechas("COBRO_RANGO", Date.Today, Date.Today).Tables("Cobrados U"), 0)
        Assert.Contains("2026-913008-PU", tesoreria)
        ' Today's tesoreria report lists only tesoreria's own collection, 2026-913008-PU, and not
        ' the one the recaudador made.
        Assert.DoesNotContain("2026-913006-PU", tesoreria)
    End Sub

    <Fact>
    Public Sub EstadoTitulos_MuestraElEstadoDelNumeroIngresado()
        Dim frm As New CatTes_EstadoTitulos
        frm.Show()
        Dim txt = Ctl(frm, "txt_NumTitulo")
        Dim lbl = Ctl(frm, "lbl_estado")
        txt.Text = "2026-913004-PU"
        ' No query may raise a message box; even an unknown number only changes the label.
        Assert.Empty(ConMensajes(Sub() Clic(frm, "btn_consultar")))
        Assert.Equal("DADO DE BAJA", lbl.Text)
        txt.Text = "2026-913006-PU"
        Assert.Empty(ConMensajes(Sub() Clic(frm, "btn_consultar")))
        Assert.Equal("COBRADO", lbl.Text)
        txt.Text = "2026-999999-PU"
        Assert.Empty(ConMensajes(Sub() Clic(frm, "btn_consultar")))
        Assert.StartsWith("No existe", lbl.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ResumenContable_TotalizaLoCobradoHoyPorAnio()
        Dim detalle = ReporteDiario("DIARIO_TDS_D").Tables("Titulos Urbano")
        Dim titulos = Columna(detalle, 0)
        Assert.Contains("2026-913006-PU", titulos)
        Assert.DoesNotContain("2026-913001-PU", titulos)
        Assert.Contains("2026-913008-PU", titulos)
        ' The expected day total is summed from the detail's collected 2026 rows, in Decimal to
        ' match the summary's VCOB exactly.
        Dim cobrado = detalle.Select("TITPR_Estado = 'C' AND TITULO LIKE '2026%'").Sum(Function(r) CDec(r("TitPr_ValorTCobrado")))

        Dim resumen = ReporteDiario("DIARIO_TDS_G")
        Dim fila = resumen.Tables("Resumen Urbano").Select("AÑO = '2026' AND RUBRO = 'DIA'")(0)
        Assert.Equal(cobrado, CDec(fila("VCOB")))
        Assert.True(CDec(fila("IPU")) >= 40D)
        Dim cartera = resumen.Tables("Cartera Urbano").Select("AÑO = '2025'")(0)
        ' Uses a lower bound because other collections may add to the 2025 portfolio total.
        Assert.True(CDec(cartera("VCOB")) >= 11.9D)
        ' Relies on the thread culture set in the constructor.
        Assert.Equal(Format(Date.Today, "dd/MM/yyyy"), resumen.Tables("Parametros").Select("Nombre = 'Param_Desde'")(0)("Valor"))
    End Sub

    <Fact>
    Public Sub CierreDeCaja_MuestraSoloLosCobrosDelRecaudador()
        Ingresar("recaudador")
        Dim detalle = ReporteDiario("DIARIO_TDS_D")
        Assert.Contains("2026-913006-PU", Columna(detalle.Tables("Titulos Urbano"), 0))
        Assert.DoesNotContain("2026-913008-PU", Columna(detalle.Tables("Titulos Urbano"), 0))  ' lo cobró tesorería
        Assert.Contains("2026-913005-PR", Columna(detalle.Tables("Titulos Rural"), 0))
        Dim resumen = ReporteDiario("DIARIO_TDS_G").Tables("Resumen Rural")
        Assert.All(resumen.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("RECAUDADOR", r("usu_nombre")))
        Assert.True(CDec(resumen.Select("AÑO = '2026' AND RUBRO = 'DIA'")(0)("VCOB")) >= 11D)
    End Sub

    <Fact>
    Public Sub CierreContable_GrabaElDiaUnaVezPorRubroYNoRepite()
        ' Set before the closing form is created. The day's earlier entries are deleted so the
        ' first close runs as the first of the day.
        Modulo.IntegradoArchivo = "B"
        Consulta("delete from PARTE_DIARIO where pardi_fecha = CURDATE()")
        ' Runs one close and expects exactly two messages. The second one reports each part, so
        ' counting a phrase in it gives the number of parts that reached that outcome.
        Dim cerrar = Function()
                         Dim frm As New CatTes_CierreContable(Modulo.tipoPredialArchivo)
                         frm.Show()
                         Dim mensajes = ConMensajes(Sub() Clic(frm, "btn_cierre"))
                         frm.Close()
                         Assert.Equal(2, mensajes.Count)
                         Return mensajes(1)
                     End Function
        ' Split produces one more piece than there are matches, so Length - 1 counts the phrase;
        ' two successes are expected.
        Assert.Equal(2, Split(cerrar(), "ejecutado exitosamente").Length - 1)
        Dim hoy = Format(Date.Today, "yyyyMMdd")
        ' CLng then ToString normalises the stored value before comparing it with today as
        ' yyyyMMdd, for example 20260310.
        Assert.Equal(hoy, CLng(Consulta("select CoeDeE_Valor from PARAMETROS_GENERALES where CoeDeE_Codigo = '0601'").Rows(0)(0)).ToString)
        Assert.Equal(hoy, CLng(Consulta("select CoeDeE_Valor from PARAMETROS_GENERALES where CoeDeE_Codigo = '0602'").Rows(0)(0)).ToString)

        ' Un rubro por columna del título: impuesto 12, solar no edificado 13, recargo 14, tasa 16,
        ' bomberos 17, descuento 21, interés 25; rurales 18 a 20; la cartera vencida, los mismos.
        Dim totales = Consulta("select pardi_numtitulo, rub_codigo, sum(pardi_valor), count(*), min(pardi_fecha), min(pardi_estado) from PARTE_DIARIO where pardi_numtitulo like '%-9130%' group by pardi_numtitulo, rub_codigo")
        ' Column 2 of the grouped query is the sum for the title and rubro; an absent pair makes
        ' (0) throw.
        Dim valor = Function(titulo As String, rubro As Integer) CDec(totales.Select("pardi_numtitulo = '" & titulo & "' AND rub_codigo = " & rubro)(0)(2))
        Assert.Equal(40D, valor("2026-913006-PU", 12))
        Assert.Equal(5D, valor("2026-913006-PU", 13))
        Assert.Equal(1D, valor("2026-913006-PU", 14))
        Assert.Equal(2D, valor("2026-913006-PU", 16))
        Assert.Equal(4D, valor("2026-913006-PU", 17))
        Assert.Equal(2D, valor("2026-913006-PU", 21))
        Assert.Equal(9D, valor("2025-913010-PU", 12))
        Assert.Equal(0.9D, valor("2025-913010-PU", 25))
        Assert.Equal(8D, valor("2026-913005-PR", 18))
        Assert.Equal(2D, valor("2026-913005-PR", 19))
        Assert.Equal(1D, valor("2026-913005-PR", 20))
        ' Each title and rubro pair must have exactly one row, dated today and in state I, so one
        ' close writes each rubro once.
        Assert.All(totales.Rows.Cast(Of DataRow), Sub(r)
                                                      Assert.Equal(1L, CLng(r(3)))
                                                      Assert.Equal(Date.Today, CDate(r(4)))
                                                      Assert.Equal("I", r(5))
                                                  End Sub)
        Dim filas = Consulta("select count(*) from PARTE_DIARIO where pardi_fecha = CURDATE()").Rows(0)(0)

        ' Segundo cierre del mismo día: se rechaza y no graba nada.
        Assert.Equal(2, Split(cerrar(), "ya ha sido cerrado").Length - 1)
        ' The rejected second close must leave the day's row count unchanged.
        Assert.Equal(filas, Consulta("select count(*) from PARTE_DIARIO where pardi_fecha = CURDATE()").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CierreEmisionIntegrado_PasaLoEmitidoAlParteDiarioPorRubro()
        ' CatDet_CierreEmision, con IntegradoArchivo "B", tras cerrar la emisión urbana.
        Dim cierre As New Clas_CierreContable
        Dim emision As DataTable = Nothing
        ' ConsultarEmision("U") must return the urban emission table without raising any message.
        Assert.Empty(ConMensajes(Sub() emision = cierre.ConsultarEmision("U")))
        Assert.NotNull(emision)
        ' Previous emission rows (state E) are deleted so the rows checked below come only from
        ' this GrabarEmision call.
        Consulta("delete from PARTE_DIARIO where pardi_estado = 'E'")
        Assert.Empty(ConMensajes(Sub() cierre.GrabarEmision(emision)))
        ' Character 14 of a title number such as 2026-990001-PU is its U/R letter, so this sums
        ' IPU over the urban titles.
        Dim ipu = Consulta("select sum(TitPr_IPU) from TITULOS_PREDIO where substring(TitPr_NumTitulo,14,1) = 'U'").Rows(0)(0)
        Dim filas = Consulta("select rub_codigo, pardi_valor from PARTE_DIARIO where pardi_estado = 'E' order by rub_codigo")
        Assert.Equal("12 13 14 15 16 17", String.Join(" ", Columna(filas, 0)))
        ' The first row, rubro 12, must equal that IPU sum rounded to two decimals.
        Assert.Equal(Math.Round(CDec(ipu), 2), CDec(filas.Rows(0)(1)))
    End Sub
End Class
