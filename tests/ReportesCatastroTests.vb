Imports ManipulaDatos
Imports CrystalDecisions.CrystalReports.Engine

' Reportes de catastro, sobre los predios sembrados en la zona 09 de la parroquia urbana 170150 y
' en la parroquia rural 170152, y sus títulos de la emisión 2027.
Public Class ReportesCatastroTests

    Public Sub New()
        Modulo.CargarConfiguracion()
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
    End Sub

    ' Filas del informe como las escribe al imprimirse: los parámetros "Nombre = valor" y, por
    ' cada tabla, su nombre, los encabezados y una línea por fila con los valores separados por tabs.
    Private Function Informe(ByVal rep As Object) As List(Of String())
        CType(rep, ReportDocument).PrintToPrinter(1, False, 0, 0)
        Dim archivo = New IO.DirectoryInfo(IO.Path.GetTempPath).GetFiles("Informe_*.txt").OrderBy(Function(f) f.LastWriteTimeUtc).Last
        Return IO.File.ReadAllLines(archivo.FullName).Select(Function(l) l.Split(ControlChars.Tab)).ToList
    End Function

    ' Filas de datos de una tabla del informe (las que siguen a su nombre y sus encabezados).
    Private Function Tabla(ByVal filas As List(Of String()), ByVal nombre As String) As List(Of String())
        Return filas.SkipWhile(Function(f) f(0) <> nombre).Skip(2).TakeWhile(Function(f) f(0) <> "").ToList
    End Function

    ' Claves de las filas de datos de los predios sembrados, en el orden del informe.
    Private Function Claves(ByVal filas As List(Of String())) As String()
        Return filas.Where(Function(f) f(0).StartsWith("17015009") Or f(0).StartsWith("17015251")).Select(Function(f) f(0)).ToArray
    End Function

    ' Filas de la última hoja de Excel escrita, desde la 6 (la primera de datos).
    Private Function HojaExcel() As List(Of String())
        Dim archivo = New IO.DirectoryInfo(IO.Path.GetTempPath).GetFiles("Excel_*.csv").OrderBy(Function(f) f.LastWriteTimeUtc).Last
        Return IO.File.ReadAllLines(archivo.FullName).Skip(5).Select(Function(l) l.Split(","c)).ToList
    End Function

    ' Lo que muestra el visor de informes de la ventana.
    Private Function Mostrado(ByVal frm As Form) As Object
        Return frm.Controls.Cast(Of Control).SelectMany(Function(c) Todos(c)).OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).First.ReportSource
    End Function

    Private Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control).SelectMany(Function(h) Todos(h)))
    End Function

    <Fact>
    Public Sub Digitacion_CuentaLosPrediosDeLaParroquiaPorZonaYSector()
        Dim filas = Informe(New Clas_RepDigitacion().RepDigitacion("RURAL", "170152"))
        Dim zona = Tabla(filas, "Digitacion").Single(Function(f) f(0) = "170152" And f(2) = "51")
        Assert.Equal({"170152", "AMAGUAÑA", "51", "01", "2", "1"}, zona.Take(6).ToArray)
        Assert.Equal(70000D, CDec(zona(6)))
        Dim total = Consulta("select count(*) from PREDIO where Pre_Tipo = 'Rural' and Pre_CodigoCatastral like '170152%'").Rows(0).Item(0)
        Assert.Equal("Param_Total = " & total, filas.Single(Function(f) f(0).StartsWith("Param_Total"))(0))
    End Sub


    <Fact>
    Public Sub ValidacionUrbana_SenalaLoQueLeFaltaACadaPredio()
        Dim frm As New Form
        Dim clase As New Clas_RepValidacion
        clase.NombreParroquia = "QUITO"
        clase.CrearReporteValidacionUrbano("170150090000000000", "170150099999999999", New ProgressBar, New StatusBar, frm)
        Dim hoja = HojaExcel()
        Assert.Equal({"170150090101001000", "170150090101002000", "170150090201001000", "170150090301001000"}, hoja.Select(Function(f) f(0)).ToArray)
        Assert.Equal("", hoja(0).Last)
        Assert.Equal("""Sin área de terreno, Sin avalúo, Área construida sin bloques""", String.Join(",", hoja(2).Skip(10)))
    End Sub

    <Fact>
    Public Sub ValidacionRural_EscribeLosPrediosDelRangoOAvisaQueNoHay()
        Dim clase As New Clas_ValidacionRural
        clase.DivPoNombre = "AMAGUAÑA"
        Assert.False(clase.ConsultarDatos("170152520000000000", "170152529999999999"))
        Assert.True(clase.ConsultarDatos("170152510000000000", "170152519999999999"))
        clase.CrearReporte(New ProgressBar, New StatusBar, New Form)
        Dim hoja = HojaExcel()
        Assert.Equal({"170152510101001000", "170152510101002000"}, hoja.Select(Function(f) f(0)).ToArray)
        Assert.Equal("CORDERO PAZ - ROSA", hoja(1)(1))
    End Sub

    <Fact>
    Public Sub Notificacion_MuestraUnaPorPredioValoradoDelRango()
        Dim frm As New Form
        Dim clase As New Clas_RepNotificacion
        clase.CargaDatos("URBANO", "170150090000000000", "170150099999999999", New ProgressBar, New StatusBar)
        frm.Show()
        clase.CreaReporte(New ProgressBar, New StatusBar, frm)
        Dim visor = Abierto(Of CatRep_Notificacion)()
        Dim filas = Informe(Mostrado(visor))
        Assert.Equal({"170150090101001000", "170150090101002000", "170150090301001000"}, Claves(filas))
        Assert.Equal("ZAMBRANO RUIZ - ANA", Tabla(filas, "Notificacion")(0)(1))
        Assert.True(frm.IsDisposed)
        visor.Close()
    End Sub

    <Fact>
    Public Sub Exenciones_ListaLosPrediosDelTipoConLaExencionPorNombreOClave()
        Dim clase As New Clas_RepExenciones
        Dim porNombre = Informe(clase.reporteExenciones("URBANO", "Ley de Anciano", New StatusBar, New ProgressBar, New Form, "N"))
        Assert.Equal({"170150090101002000", "170150090101001000"}, Claves(porNombre))
        Dim porClave = Informe(clase.reporteExenciones("URBANO", "Ley de Anciano", New StatusBar, New ProgressBar, New Form, "C"))
        Assert.Equal({"170150090101001000", "170150090101002000"}, Claves(porClave))
        Dim rep As Object = Nothing
        Dim mensajes = ConMensajes(Sub() rep = clase.reporteExenciones("URBANO", " Seleccione...", New StatusBar, New ProgressBar, New Form, "C"))
        Assert.Null(rep)
        Assert.Single(mensajes)
    End Sub

    <Fact>
    Public Sub Ficha_LlenaLosPrediosDelRangoConSusBloques()
        Dim clase As New Clas_FichaCatastral
        clase.tipoPredio = "URBANO"
        Dim filas = Informe(clase.CrearFicha("170150090000000000", "170150099999999999", New ProgressBar, New StatusBar, New Form))
        Dim predios = Tabla(filas, "PREDIO")
        Assert.Equal(4, predios.Count)
        Assert.Equal({"170150090101001000", "", "CALLE SUCRE", "10", "CENTRO", "ZAMBRANO RUIZ", "ANA", "1700000091"}, predios(0).Take(8).ToArray)
        Assert.Equal({"170150090101001000", "1", "120.0000"}, Tabla(filas, "BLOQUES_PREDIO").Single)
        Dim rep As Object = 0
        clase.tipoPredio = "RURAL"
        ConMensajes(Sub() rep = clase.CrearFicha("170150090000000000", "170150099999999999", New ProgressBar, New StatusBar, New Form))
        Assert.Null(rep)
    End Sub

    <Fact>
    Public Sub RegistroGeneral_TomaLaEmisionCerradaOLosNuevosIngresosDelAño()
        Dim titulo As New Clas_Titulo
        Dim cerrada = Informe(titulo.EjecutaRegistroGeneral("URBANO", "CLAVE", "170150", New ProgressBar, New StatusBar, New Form, "1701500900000000000", _
                                                            "1701500999999999999", "QUITO", "2027", True, "", "", "A4"))
        Assert.Equal({"170150090101001000", "170150090101002000"}, Claves(cerrada))
        Assert.Contains({"Param_Titulo = REGISTRO CATASTRAL URBANO - QUITO"}, cerrada)
        Dim nuevos = Informe(titulo.EjecutaRegistroGeneral("URBANO", "CLAVE", "170150", New ProgressBar, New StatusBar, New Form, "1701500900000000000", _
                                                           "1701500999999999999", "QUITO", "2027", False, "", "", "A3"))
        Assert.Equal({"170150090301001000"}, Claves(nuevos))
        Assert.Equal("Informe: Crp_CatastroRA3.rpt", nuevos(0)(0))
    End Sub

    <Fact>
    Public Sub RegistroGeneral_OrdenaPorNombreYLimitaElRangoDeValores()
        Dim titulo As New Clas_Titulo
        Dim alfabetico = Informe(titulo.EjecutaRegistroGeneral("URBANO", "ALFABETICO", "", New ProgressBar, New StatusBar, New Form, "", "", "", "2027", True, "", "", "A4"))
        Assert.Equal({"170150090101002000", "170150090101001000"}, Claves(alfabetico))
        Dim rango = Informe(titulo.EjecutaRegistroGeneral("URBANO", "VALOR", "", New ProgressBar, New StatusBar, New Form, "", "", "QUITO", "2027", True, "10000", "12500", "A4"))
        Assert.Equal({"170150090101002000"}, Claves(rango))
        Dim desde = Informe(titulo.EjecutaRegistroGeneral("RURAL", "VALOR", "", New ProgressBar, New StatusBar, New Form, "", "", "QUITO", "2027", True, "14000", "", "A4"))
        Assert.Equal({"170152510101002000", "170152510101001000"}, Claves(desde))
    End Sub

    <Fact>
    Public Sub Consultas_MuestraLosPrediosDelPropietarioElegido()
        Dim frm As New Cat_ConsultasReportes
        frm.Show()
        CType(Ctl(frm, "lst_Propietarios"), ListBox).SelectedItem = "ALVAREZ MORA  LUIS"
        Assert.Equal("1700000092", Ctl(frm, "txt_Codigo").Text)
        Dim predios As DataTable = CType(Ctl(frm, "dtg_Predios"), DataGrid).DataSource
        Assert.Equal({"170150090101002000", "170152510101001000"}, predios.Rows.Cast(Of DataRow).Select(Function(f) CStr(f(0))).ToArray)
        frm.Close()
    End Sub

End Class
