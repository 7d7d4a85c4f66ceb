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

End Class
