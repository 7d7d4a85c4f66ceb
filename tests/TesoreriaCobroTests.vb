Imports ManipulaDatos

' Tesorería: cobro, desmarca, baja y copias de los títulos, interés por mora y nombres, sobre los
' títulos sembrados en db/seed.sql (sección Tesorería: cobro de títulos).
Public Class TesoreriaCobroTests
    Inherits Prueba

    Public Sub New()
        ' Each test runs on a new instance, so every test first logs in as tesoreria, sets the
        ' working year and municipality, and reseeds this area's rows; a refused login fails the
        ' test at once.
        Assert.True(New Frm_Ingreso().Ingresar("tesoreria", "tesoreria"))
        ' Lo que padre_Load lee de PARAMETROS_GENERALES y FICHA_MUNICIPAL.
        Modulo.AñoTrabajo = "2026"
        Modulo.NombreMunicipio = "MUNICIPIO DE QUITO"
        RecargarDatos()
    End Sub

    ' Vuelve a cargar los datos de esta área desde db/seed.sql: las pruebas los cambian, y las de
    ' otras áreas también (el asistente de cambio de año pasa los títulos del año a la cartera).
    Private Shared Sub RecargarDatos()
        ' The deletes match the rows that the seed section creates through the reserved 9900 codes
        ' (`1701500` urban and `1701515` rural keys, titles `-9900nn`). Reloading the section
        ' afterwards therefore starts from the seeded states, not from states left by earlier
        ' tests.
        Consulta("delete from UBICACION where Ubi_Codigo in ('9901', '990101')")
        Consulta("delete from PREDIO where Pre_CodigoCatastral like '17015___99001%'")
        Consulta("delete from TITULOS_PREDIO where TitPr_NumTitulo like '%-9900%'")
        Consulta("delete from CARTERA_VENCIDA where CarVe_NumTitulo like '%-9900%'")
        ' Only interest-rate rows with month '00' are removed here; rates for other months are
        ' left untouched.
        Consulta("delete from INTERES_MORA where IntMo_Mes = '00'")
        CargarSeccion("Tesorería: cobro de títulos")
    End Sub

    ''' <summary>
    ''' Takes the first row for the title number. An unknown number makes Rows(0) throw, which fails
    ''' the calling test instead of returning Nothing.
    ''' </summary>
    Private Function Titulo(ByVal numero As String) As DataRow
        Return Consulta("select * from TITULOS_PREDIO where TitPr_NumTitulo = ?", numero).Rows(0)
    End Function

    ''' <summary>
    ''' True when at least one audit row has exactly this action text and a description containing
    ''' the title number anywhere, since the number is wrapped in % on both sides.
    ''' </summary>
    Private Function Auditado(ByVal accion As String, ByVal titulo As String) As Boolean
        Return Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = ? and PisAu_Desc2 like ?", accion, "%" & titulo & "%").Rows.Count > 0
    End Function

    ' Los informes que el sustituto de Crystal imprimió desde un momento dado.
    Private Function Impresos(ByVal desde As Date) As String()
        ' Returns the contents, not the names, of the Informe_*.txt files in the temp folder
        ' written since desde. The one-second margin keeps a report written in the same second as
        ' desde from being dropped when its timestamp is rounded down. Tests then search the text
        ' for tab-delimited values.
        Return IO.Directory.GetFiles(IO.Path.GetTempPath(), "Informe_*.txt").Where(Function(f) IO.File.GetLastWriteTime(f) >= desde.AddSeconds(-1)).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub Cobro_UrbanoMarcaElTituloPagadoConElTotalDeLaFecha()
        ' Taken before any action so that Impresos only returns reports printed during this test.
        Dim desde = Now
        Dim esperado As New Clas_Titulo
        ' The expected discount and recargo come from Clas_Titulo for today's date, so the check
        ' follows the calendar instead of a fixed amount. For example, a discount of 10 and no
        ' recargo means the stored total must be 115 - 10 = 105.
        esperado.CalcularDescRec(100, 115, "URBANO", Now.Date, "")
        Responder(Sub()
                      ' CatTes_Consulta is passed instead of the default CatTes_ConsultaUnica,
                      ' because this flow must lead to the CatTes_TituloUrbano window found next.
                      Consultar("TITU", "170150019900100100", New CatTes_Consulta)
                      Dim frm = Abierto(Of CatTes_TituloUrbano)()
                      Assert.Equal("2026-990001-PU", Ctl(frm, "lbl_NumeroTitulo").Text)
                      ' Printing takes two steps: the urban title's print button opens the
                      ' CatTes_Titulo preview, and that window's print button completes the
                      ' charge.
                      Pulsar(frm, "btn_imprimir")
                      Pulsar(Abierto(Of CatTes_Titulo)(), "btn_imprimir")
                  End Sub, DialogResult.Yes, DialogResult.No)
        Dim fila = Titulo("2026-990001-PU")
        Assert.Equal("C", fila("TitPr_Estado"))
        ' Rounded to two decimals because the stored value is compared against emitted minus
        ' discount plus recargo.
        Assert.Equal(Math.Round(115 - esperado._descuento + esperado._recargo, 2), CDbl(fila("TitPr_ValorTCobrado")), 2)
        Assert.Equal(Now.Date, CDate(fila("TitPr_FechaRecaudacion")).Date)
        Assert.True(Auditado("COBRO TITULO", "2026-990001-PU"))
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990001-PU"))
    End Sub

    ' Abre la consulta como el menú (padre.Menus), busca la clave (o lo que elija buscarPor) y acepta
    ' el título encontrado.
    Private Function Consultar(ByVal tipoReporte As String, ByVal clave As String, Optional ByVal frm As CatTes_Consulta = Nothing, Optional ByVal predioUR As String = "U", Optional ByVal buscarPor As String = "rbt_Clave") As CatTes_Consulta
        ' Without a form, the single-result query CatTes_ConsultaUnica is used. Callers that later
        ' expect a title window from Abierto pass a CatTes_Consulta.
        If frm Is Nothing Then frm = New CatTes_ConsultaUnica
        frm.tipoReporte = tipoReporte
        ' PredioUR defaults to "U". Rural keys pass "R", and the taxpayer searches pass their own
        ' value together with rbt_Cedula.
        frm.PredioUR = predioUR
        frm.Show()
        ' buscarPor names the radio button ticked before the search text is typed, for example
        ' rbt_Cedula to search by taxpayer ID instead of cadastral key.
        CType(Ctl(frm, buscarPor), RadioButton).Checked = True
        Ctl(frm, "txt_Buscar").Text = clave
        Pulsar(frm, "btn_Buscar")
        Pulsar(frm, "btn_Aceptar")
        ' The form is returned still open, so the caller's later Abierto lookups can find the
        ' windows it opened.
        Return frm
    End Function

    <Fact>
    Public Sub Desmarca_DevuelveElTituloCobradoAEmitido()
        ' The desmarca flow is given three answers (Yes, OK, OK) and needs no further UI steps
        ' after the title is accepted.
        Responder(Sub() Consultar("DESMARCA", "170150019900100300"), DialogResult.Yes, DialogResult.OK, DialogResult.OK)
        Dim fila = Titulo("2026-990003-PU")
        ' Undoing the charge must clear all of its traces: state back to E, collected value 0,
        ' collection date null, and an audit entry.
        Assert.Equal("E", fila("TitPr_Estado"))
        Assert.Equal(0, CDbl(fila("TitPr_ValorTCobrado")))
        Assert.True(IsDBNull(fila("TitPr_FechaRecaudacion")))
        Assert.True(Auditado("Desmarca título", "2026-990003-PU"))
    End Sub

    <Fact>
    Public Sub Baja_ImprimeElTituloAnuladoYLoDaDeBaja()
        Dim desde = Now
        Responder(Sub()
                      Consultar("BAJA", "170150019900100200")
                      Dim baja = Abierto(Of CatTes_BajaTitulo)()
                      ' The observation is typed before printing because the printed baja is what
                      ' saves it as TitPr_Observaciones.
                      Ctl(baja, "txt_Observaciones").Text = "TITULO DUPLICADO"
                      Pulsar(baja, "btn_imprimir")
                  End Sub, DialogResult.Yes, DialogResult.No)
        Dim fila = Titulo("2026-990002-PU")
        Assert.Equal("B", fila("TitPr_Estado"))
        Assert.Equal("TITULO DUPLICADO", fila("TitPr_Observaciones"))
        Assert.True(Auditado("Baja título", "2026-990002-PU"))
        ' The anulled print must mention both the title number and ANULADO, so finding either
        ' alone is not enough.
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990002-PU") And t.Contains("ANULADO"))
    End Sub

    ' La copia se imprime desde la vista previa que abre la consulta.
    Private Sub Copiar(ByVal tipoReporte As String, ByVal clave As String)
        Consultar(tipoReporte, clave)
        Pulsar(Abierto(Of CatTes_Titulo)(), "btn_imprimir")
    End Sub

    <Fact>
    Public Sub CopiaBaja_ImprimeElTituloAnuladoYLaAudita()
        Dim desde = Now
        Responder(Sub() Copiar("COPIABAJA", "170150019900100500"), DialogResult.Yes)
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990005-PU") And t.Contains("ANULADO"))
        Assert.True(Auditado("COPIA BAJA", "2026-990005-PU"))
    End Sub

    <Fact>
    Public Sub CopiaTitulo_ImprimeElTituloCobradoConLoCobrado()
        Dim desde = Now
        Responder(Sub() Copiar("COPIA", "170150019900100400"), DialogResult.Yes)
        ' The copy shows the stored collected value as a tab-delimited field with four decimals,
        ' 65.0000. The state check after it shows that printing a copy leaves the title collected
        ' (C).
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990004-PU") And t.Contains(vbTab & "65.0000" & vbTab))
        Assert.True(Auditado("COPIA TITULO", "2026-990004-PU"))
        Assert.Equal("C", Titulo("2026-990004-PU")("TitPr_Estado"))
    End Sub

    ' Elige la fila de la grilla como el usuario (clic en ella).
    Private Sub Elegir(ByVal frm As Form, ByVal grilla As String, ByVal fila As Integer)
        ' CurrentRowIndex only moves the grid cursor. Pulsar on the grid afterwards triggers the
        ' form's row-click handling, which the cobro form needs in order to load the selection.
        CType(Ctl(frm, grilla), DataGrid).CurrentRowIndex = fila
        Pulsar(frm, grilla)
    End Sub

    <Fact>
    Public Sub IntMora_LaTasaNuevaEntraEnElInteresDeLaCarteraCobrada()
        Responder(Sub()
                      Dim tasas As New CatTes_IntMora
                      tasas.Show()
                      ' Saves an interest rate of 2 for 2026 and closes the rates form before the
                      ' charge, so the charge reads the new rate.
                      Ctl(tasas, "txt_Año").Text = "2026"
                      Ctl(tasas, "txt_Valor").Text = "2"
                      Pulsar(tasas, "btn_grabar")
                      tasas.Close()
                      ' The search by cédula 1799999991 opens CatTes_CobroTitulos with all of that
                      ' taxpayer's titles and overdue portfolio.
                      Consultar("TITU", "1799999991", New CatTes_Consulta, "", "rbt_Cedula")
                      Dim cobro = Abierto(Of CatTes_CobroTitulos)()
                      CType(Ctl(cobro, "cmb_TipoPredio"), ComboBox).SelectedItem = "Urbano"
                      ' Selects row 0 of the other-properties grid and row 0 of the portfolio
                      ' before btn_Crear builds the charge.
                      Elegir(cobro, "dtg_OtrasProp", 0)
                      Elegir(cobro, "dtg_Cartera", 0)
                      Pulsar(cobro, "btn_Crear")
                      Pulsar(cobro, "btn_imprimir")
                  End Sub, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
        ' Expected interest is 115 × 2 % × current month number, rounded. In March this is 115 × 2
        ' × 3 / 100 = 6.90, so the portfolio's collected value must be 121.90.
        Dim interes = Math.Round(115 * 2 * Now.Month / 100, 2)
        Dim cartera = Consulta("select * from CARTERA_VENCIDA where CarVe_NumTitulo = '2025-990001-PU'").Rows(0)
        Assert.Equal("C", cartera("CarVe_Estado"))
        Assert.Equal(interes, CDbl(cartera("CarVe_Interes")), 2)
        Assert.Equal(115 + interes, CDbl(cartera("CarVe_ValorTCobrado")), 2)
        ' Only the selected property title 2026-990001-PU is charged with the portfolio; the
        ' taxpayer's other title 2026-990002-PU stays emitted.
        Assert.Equal("C", Titulo("2026-990001-PU")("TitPr_Estado"))
        Assert.Equal("E", Titulo("2026-990002-PU")("TitPr_Estado"))
    End Sub

    <Fact>
    Public Sub Nombres_ElContribuyenteCorregidoQuedaEnSusTitulos()
        Responder(Sub()
                      Dim frm As New CatTes_ConsultaUnica
                      frm.tipoReporte = "NOMBRES"
                      frm.Show()
                      CType(Ctl(frm, "rbt_Cedula"), RadioButton).Checked = True
                      Ctl(frm, "txt_Buscar").Text = "1799999992"
                      Pulsar(frm, "btn_Buscar")
                      Pulsar(frm, "btn_Aceptar")
                  End Sub, CType(Sub(dialogo As Form)
                                     Ctl(dialogo, "txt_Nombres").Text = "GOMEZ RUIZ - ANA MARIA"
                                     Pulsar(dialogo, "btn_grabar")
                                 End Sub, Action(Of Form)), DialogResult.Yes, DialogResult.OK)
        ' Both titles of cédula 1799999992 must carry the corrected name.
        For Each numero In {"2026-990003-PU", "2026-990004-PU"}
            Assert.Equal("GOMEZ RUIZ - ANA MARIA", Titulo(numero)("TitPr_Nombres"))
        Next
        ' Title 2026-990001-PU belongs to the other taxpayer, 1799999991, so its seeded address
        ' must be unchanged.
        Assert.Equal("AV. AMAZONAS 100", Titulo("2026-990001-PU")("TitPr_DireccionCont"))
    End Sub

    ' Descuento (D) o recargo (R) de la fila del resultado: valor con signo, + recargo.
    Private Function DescRec(ByVal res(,) As Object, ByVal fila As Integer) As Double
        Return If(res(fila, 1) = "D", -1, If(res(fila, 1) = "R", 1, 0)) * CDbl(res(fila, 0))
    End Function

    <Fact>
    Public Sub Urbano_DescuentaPorQuincenaHastaJunioYRecargaDesdeJulio()
        Dim titulo As New Clas_Titulo
        ' Urban tax 100: discount falls one point per fortnight, 10 for 1–15 January, 9 for 16–31
        ' January, down to 1 for 16–30 June. From July the recargo is 10 % a year per month or
        ' fraction: 100 × 0.10 / 12 = 0.83 in July, and six months by December gives 5.00.
        For Each caso In {({"2026-01-10", -10.0}), ({"2026-01-20", -9.0}), ({"2026-03-31", -5.0}), ({"2026-06-16", -1.0}), ({"2026-07-01", 0.83}), ({"2026-12-31", 5.0})}
            Assert.Equal(caso(1), DescRec(titulo.CalcularDescRec(100, 115, "URBANO", CDate(caso(0)), "2026"), 0), 2)
            ' Urban titles use only the first result row; the second must always be zero.
            Assert.Equal(0, DescRec(titulo.CalcularDescRec(100, 115, "URBANO", CDate(caso(0)), "2026"), 1))
        Next
        titulo.CalcularDescRec(100, 115, "URBANO", CDate("2026-02-01"), "2026")
        Assert.Equal(8, titulo._descuento, 2)
        ' The 1 February case gives a discount of 8 (first February fortnight) and no interest on
        ' a current-year urban title.
        Assert.Equal(0, titulo._interes)
    End Sub

    <Fact>
    Public Sub Rural_CadaDividendoTieneSuDescuentoOSuRecargo()
        Dim titulo As New Clas_Titulo
        ' Vencen el 1 de marzo y el 1 de septiembre: 10 % de descuento hasta 15 días antes, después
        ' 10 % anual por mes o fracción de atraso, sobre la mitad del impuesto (50 y 50).
        Dim res = titulo.CalcularDescRec(100, 115, "RURAL", CDate("2026-02-10"), "2026")
        ' 10 February: both halves of 50 get the 10 % discount, -5 each.
        Assert.Equal({-5.0, -5.0}, {DescRec(res, 0), DescRec(res, 1)})
        res = titulo.CalcularDescRec(100, 115, "RURAL", CDate("2026-02-20"), "2026")
        ' 20 February is within 15 days of the 1 March due date, so the first dividend has neither
        ' discount nor recargo yet, while the second still gets -5.
        Assert.Equal({0.0, -5.0}, {DescRec(res, 0), DescRec(res, 1)})
        res = titulo.CalcularDescRec(100, 115, "RURAL", CDate("2026-04-10"), "2026")
        ' 10 April is one month and some days past 1 March, so it counts as two months: 50 × 0.10
        ' × 2 / 12 = 0.83.
        Assert.Equal({0.83, -5.0}, {DescRec(res, 0), DescRec(res, 1)})
        res = titulo.CalcularDescRec(100, 115, "RURAL", CDate("2026-09-15"), "2026")
        ' 15 September: the first dividend is 6 months 14 days late, counted as 7, so 50 × 0.10 ×
        ' 7 / 12 = 2.92. The second is 14 days late, counted as 1 month, so 50 × 0.10 / 12 = 0.42.
        Assert.Equal({2.92, 0.42}, {DescRec(res, 0), DescRec(res, 1)})
    End Sub

    ' El título rural cuesta lo mismo el mismo día por su clave (CatTes_TituloRural) y por el
    ' contribuyente (CatTes_CobroTitulos): hasta abril los dos dividendos con su descuento o recargo,
    ' desde mayo el pago anual sin ninguno.
    <Fact>
    Public Sub Rural_ElMismoTotalPorClaveYPorContribuyente()
        Dim titulo As New Clas_Titulo
        titulo.CalcularDescRec(40, 47, "RURAL", CDate("2026-04-10"), "2026")
        ' Tax 40 gives halves of 20. On 10 April the second half's discount is 2, and the first
        ' half's recargo is 20 × 0.10 × 2 / 12 = 0.33.
        Assert.Equal({2.0, 0.33}, {titulo._descuento, titulo._recargo})
        titulo.CalcularDescRec(40, 47, "RURAL", CDate("2026-12-15"), "2026")
        Assert.Equal({0.0, 0.0}, {titulo._descuento, titulo._recargo})
        Dim porClave, porContribuyente As Double
        Responder(Sub()
                      Consultar("TITU", "170151519900100100", New CatTes_Consulta, "R")
                      porClave = CDbl(Ctl(Abierto(Of CatTes_TituloRural)(), "lbl_TotalPagar").Text)
                      Consultar("TITU", "1799999991", New CatTes_Consulta, "", "rbt_Cedula")
                      Dim titulos As DataTable = CType(Ctl(Abierto(Of CatTes_CobroTitulos)(), "dtg_OtrasProp"), DataGrid).DataSource
                      ' Reads the grid's DataTable by position: column 9 holds the title number
                      ' and column 27 the amount to pay, so reordering the query's columns breaks
                      ' this lookup.
                      porContribuyente = titulos.Rows.Cast(Of DataRow).First(Function(f) f(9) = "2026-990006-PR")(27)
                  End Sub)
        Assert.Equal(porClave, porContribuyente, 2)
    End Sub

    <Fact>
    Public Sub Rural_ElSegundoDividendoSeSumaAlPrimero()
        Dim cobro As New Clas_Titulo
        ' The first dividend of 21.50, with a discount of 2, leaves the title in state D.
        cobro.MarcarDesmarcaTitulo("170151519900100100", "2", "0", "0", "21.50", "2026-02-10", "D", "2026-990006-PR", 0, , , , , , , , , , "2026-990006-PR-D1")
        Assert.Equal("D", Titulo("2026-990006-PR")("TitPr_Estado"))
        cobro.MarcarDesmarcaTitulo("170151519900100100", "0", "1", "0", "24.50", "2026-10-10", "C", "2026-990006-PR", 0, , , , , , , , , , "2026-990006-PR-D2")
        Dim fila = Titulo("2026-990006-PR")
        Assert.Equal("C", fila("TitPr_Estado"))
        ' The second dividend adds to the first rather than replacing it: 21.50 + 24.50 = 46
        ' collected, discount 2 from the first call and recargo 1 from the second. IPU and emitted
        ' value stay 40 and 47, and the general title number becomes the last sub-number.
        Assert.Equal(46, CDbl(fila("TitPr_ValorTCobrado")), 2)
        Assert.Equal({2.0, 1.0}, {CDbl(fila("TitPr_Descuento")), CDbl(fila("TitPr_Recargo"))})
        Assert.Equal({40.0, 47.0}, {CDbl(fila("TitPr_IPU")), CDbl(fila("TitPr_ValorEmitido"))})
        Assert.Equal("2026-990006-PR-D2", fila("TitPr_TituloGral"))
    End Sub

    <Fact>
    Public Sub TituloCobrado_SeMuestraCanceladoYNoSeVuelveACobrar()
        ' Opening the collected title 2026-990004-PU directly by its key must show it as cancelled
        ' with its stored 65.00 and the print button disabled, so it cannot be charged again.
        Dim frm As New CatTes_TituloUrbano("170150019900100400")
        frm.Show()
        Assert.Equal("CANCELADO  $: ", Ctl(frm, "lbl_Total").Text)
        Assert.Equal("65.00", Ctl(frm, "lbl_TotalPagar").Text)
        Assert.False(Ctl(frm, "btn_imprimir").Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CertificadoAvaluo_MuestraEImprimeElAvaluoYElImpuestoDelTitulo()
        Dim desde = Now
        Dim frm As New CatDet_TituloAvaluo("170150019900100100")
        frm.Show()
        Assert.Equal("2026-990001-PU", Ctl(frm, "lbl_NumeroTitulo").Text)
        Dim valores = {Ctl(frm, "lbl_ValorPropiedad").Text, Ctl(frm, "lbl_IPU").Text, Ctl(frm, "lbl_ValorEmitido").Text, Ctl(frm, "lbl_TotalCobrado").Text}
        ' All four amounts are shown with two decimals. The values read here are reused to check
        ' the print.
        Assert.Equal({"50000.00", "100.00", "115.00", "115.00"}, valores)
        Pulsar(frm, "btn_imprimir")
        ' The print must contain the title number followed by a tab and its key, and each label
        ' value as its own tab-delimited field.
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990001-PU" & vbTab & "170150019900100100") And valores.All(Function(v) t.Contains(vbTab & v & vbTab)))
    End Sub

    ' Tesorería › Cobro de Títulos de Crédito en el sistema integrado (tipoPredialArchivo "I"): la
    ' clave urbana o rural abre CatTes_SeleccionTitulo, que cobra con el descuento o recargo del día,
    ' imprime el título y lo deja en el cierre de caja del recaudador.
    <Fact>
    Public Sub SeleccionTitulo_CobraElTituloUrbanoORuralDeLaClave()
        Dim desde = Now
        Dim esperado As New Clas_Titulo
        ' Logs in as recaudador after the constructor's tesoreria login, so these charges land in
        ' the recaudador's cash closing checked at the end of each case.
        Assert.True(New Frm_Ingreso().Ingresar("recaudador", "recaudador"))
        Dim ventana As New padre
        ventana.Show()
        ' Each case holds the key, title number, type for CalcularDescRec, tax, emitted value, and
        ' the suffix used in the closing report's table names.
        For Each caso In {({"170150019900100200", "2026-990002-PU", "URBANO", 60.0, 71.0, "Urbano"}), ({"170151519900100100", "2026-990006-PR", "RURAL", 40.0, 47.0, "Rural"})}
            ' Recomputed for each case, so the interest label and the expected total both use this
            ' case's amounts and today's date.
            esperado.CalcularDescRec(caso(3), caso(4), caso(2), Now.Date, "")
            Responder(Sub()
                          Opcion(ventana, "mnu_RepTitulo").PerformClick()
                          Dim consulta = Abierto(Of CatTes_Consulta)()
                          Ctl(consulta, "txt_Buscar").Text = caso(0)
                          Pulsar(consulta, "btn_Buscar")
                          Pulsar(consulta, "btn_Aceptar")
                          Dim sel = Abierto(Of CatTes_SeleccionTitulo)()
                          If caso(2) = "RURAL" Then
                              ' Por dividendos: con el primero marcado se paga su mitad; al quitarlo,
                              ' el interés es el del título (el recargo es otro) y se vuelve al modo inicial.
                              Dim inicial = If(Ctl(Of RadioButton)(sel, "rbt_Anual").Checked, "rbt_Anual", "rbt_Dividendos")
                              Pulsar(sel, "rbt_Dividendos")
                              Pulsar(sel, "chk_Dividendo1")
                              ' With only dividend 1 ticked, the amount to pay must equal the
                              ' amount shown as collected.
                              Assert.Equal(Ctl(sel, "lbl_TotalCobrado").Text, Ctl(sel, "lbl_TotalPagar").Text)
                              Pulsar(sel, "chk_Dividendo1")
                              Assert.Equal(Format(esperado._interes, "n2"), Ctl(sel, "lbl_Interes").Text)
                              Pulsar(sel, inicial)
                          End If
                          Pulsar(sel, "btn_imprimir")
                      End Sub, DialogResult.Yes, DialogResult.OK)
            Dim fila = Titulo(caso(1))
            Dim total = Math.Round(caso(4) - esperado._descuento + esperado._recargo, 2)
            Assert.Equal("C", fila("TitPr_Estado"))
            Assert.Equal(total, CDbl(fila("TitPr_ValorTCobrado")), 2)
            ' The printed title must contain the number followed by a tab and the key, and the
            ' total in n2 format as a tab-delimited field.
            Assert.Contains(Impresos(desde), Function(t) t.Contains(caso(1) & vbTab & caso(0)) And t.Contains(vbTab & Format(total, "n2") & vbTab))
            Opcion(ventana, "mnu_CajaDetalleCobro").PerformClick()
            ' The detail closing report opens as the last MDI child. The title must appear there
            ' exactly once, with the charged total.
            Dim detalle As DataRow() = TesoreriaReportesTests.Datos(ventana.MdiChildren.Last()).Tables("Titulos " & caso(5)).Select("TITULO = '" & caso(1) & "'")
            Assert.Equal(total, CDbl(Assert.Single(detalle)("TitPr_ValorTCobrado")), 2)
            Opcion(ventana, "mnu_CajaResumenCobro").PerformClick()
            Dim resumen = TesoreriaReportesTests.Datos(ventana.MdiChildren.Last()).Tables("Resumen " & caso(5))
            ' Uses >= because the day's 2026 total in the summary also includes other collections.
            Assert.True(CDbl(resumen.Select("AÑO = '2026' AND RUBRO = 'DIA'")(0)("VCOB")) >= total)
        Next
    End Sub

    <Fact>
    Public Sub Cobro_RuralAnualODosDividendosSegunElMes()
        Dim esperado As New Clas_Titulo
        esperado.CalcularDescRec(40, 47, "RURAL", Now.Date, "")
        ' Hasta abril se cobra por dividendos (los dos, con su descuento o recargo); desde mayo, anual.
        Dim total = If(Now.Month >= 5, 47, Math.Round(47 - esperado._descuento + esperado._recargo, 2))
        Responder(Sub()
                      ' The "R" predio type makes the key search open CatTes_TituloRural. Printing
                      ' there and then in the preview completes the charge.
                      Consultar("TITU", "170151519900100100", New CatTes_Consulta, "R")
                      Pulsar(Abierto(Of CatTes_TituloRural)(), "btn_imprimir")
                      Pulsar(Abierto(Of CatTes_Titulo)(), "btn_imprimir")
                  End Sub, DialogResult.Yes, DialogResult.No)
        Dim fila = Titulo("2026-990006-PR")
        Assert.Equal("C", fila("TitPr_Estado"))
        Assert.Equal(total, CDbl(fila("TitPr_ValorTCobrado")), 2)
    End Sub

End Class
