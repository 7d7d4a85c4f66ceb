Imports ManipulaDatos

' Tesorería: cobro, desmarca, baja y copias de los títulos, interés por mora y nombres, sobre los
' títulos sembrados en db/seed.sql (sección Tesorería: cobro de títulos).
Public Class TesoreriaCobroTests

    Public Sub New()
        Modulo.CargarConfiguracion()
        Assert.True(New Frm_Ingreso().Ingresar("tesoreria", "tesoreria"))
        ' Lo que padre_Load lee de PARAMETROS_GENERALES y FICHA_MUNICIPAL.
        Modulo.AñoTrabajo = "2026"
        Modulo.NombreMunicipio = "MUNICIPIO DE QUITO"
    End Sub

    Private Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim con As New ado
        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor
        For Each v In valores
            con.agregaParametro("@v", OleDb.OleDbType.VarChar, v)
        Next
        Return con.EjecutaDataTable(sql)
    End Function

    Private Function Titulo(ByVal numero As String) As DataRow
        Return Consulta("select * from TITULOS_PREDIO where TitPr_NumTitulo = ?", numero).Rows(0)
    End Function

    Private Function Auditado(ByVal accion As String, ByVal titulo As String) As Boolean
        Return Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = ? and PisAu_Desc2 like ?", accion, "%" & titulo & "%").Rows.Count > 0
    End Function

    ' Los informes que el sustituto de Crystal imprimió desde un momento dado.
    Private Function Impresos(ByVal desde As Date) As String()
        Return IO.Directory.GetFiles(IO.Path.GetTempPath(), "Informe_*.txt").Where(Function(f) IO.File.GetLastWriteTime(f) >= desde.AddSeconds(-1)).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub Cobro_UrbanoMarcaElTituloPagadoConElTotalDeLaFecha()
        Dim desde = Now
        Dim esperado As New Clas_Titulo
        esperado.CalcularDescRec(100, 115, "URBANO", Now.Date, "")
        Responder(Sub()
                      Dim frm As New CatTes_TituloUrbano("170150019900100100")
                      frm.Show()
                      Assert.Equal("2026-990001-PU", Ctl(frm, "lbl_NumeroTitulo").Text)
                      Pulsar(frm, "btn_imprimir")
                      Pulsar(Abierto(Of CatTes_Titulo)(), "btn_imprimir")
                  End Sub, DialogResult.Yes, DialogResult.No)
        Dim fila = Titulo("2026-990001-PU")
        Assert.Equal("C", fila("TitPr_Estado"))
        Assert.Equal(Math.Round(115 - esperado._descuento + esperado._recargo, 2), CDbl(fila("TitPr_ValorTCobrado")), 2)
        Assert.Equal(Now.Date, CDate(fila("TitPr_FechaRecaudacion")).Date)
        Assert.True(Auditado("COBRO TITULO", "2026-990001-PU"))
        Assert.Contains(Impresos(desde), Function(t) t.Contains("2026-990001-PU"))
    End Sub

    ' Abre la consulta como el menú, busca la clave y acepta el título encontrado.
    Private Function Consultar(ByVal tipoReporte As String, ByVal clave As String) As CatTes_ConsultaUnica
        Dim frm As New CatTes_ConsultaUnica
        frm.tipoReporte = tipoReporte
        frm.PredioUR = "U"
        frm.Show()
        Ctl(frm, "txt_Buscar").Text = clave
        Pulsar(frm, "btn_Buscar")
        Pulsar(frm, "btn_Aceptar")
        Return frm
    End Function

    <Fact>
    Public Sub Desmarca_DevuelveElTituloCobradoAEmitido()
        Responder(Sub() Consultar("DESMARCA", "170150019900100300"), DialogResult.Yes, DialogResult.OK, DialogResult.OK)
        Dim fila = Titulo("2026-990003-PU")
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
                      Ctl(baja, "txt_Observaciones").Text = "TITULO DUPLICADO"
                      Pulsar(baja, "btn_imprimir")
                  End Sub, DialogResult.Yes, DialogResult.No)
        Dim fila = Titulo("2026-990002-PU")
        Assert.Equal("B", fila("TitPr_Estado"))
        Assert.Equal("TITULO DUPLICADO", fila("TitPr_Observaciones"))
        Assert.True(Auditado("Baja título", "2026-990002-PU"))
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
        Dim copia = Impresos(desde).Single(Function(t) t.Contains("2026-990004-PU"))
        Assert.Contains(vbTab & "65.0000" & vbTab, copia)
        Assert.True(Auditado("COPIA TITULO", "2026-990004-PU"))
        Assert.Equal("C", Titulo("2026-990004-PU")("TitPr_Estado"))
    End Sub

End Class
