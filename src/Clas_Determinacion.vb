Imports ManipulaDatos
Imports System.Data.OleDb

''' <summary>
''' Determinación del impuesto predial: liquida cada predio con los parámetros generales ('02'),
''' sus exenciones, recargos y préstamos hipotecarios (Bdd_Determinacion), emite los títulos del año
''' y cierra la emisión.
''' Liquidación de un predio (valor comercial VC, RBU = parámetro 0205):
''' - Rebaja hipotecaria: la suma de sus préstamos por la base porcentual (0207), hasta la mitad de VC.
''' - Exención (porcentaje de la base): dominio público ('1'), urbano marginal, rural privado hasta
'''   25 RBU con exenciones rurales (0208), Ley del Anciano (01) si los predios del dueño suman hasta
'''   500 RBU, y las demás exenciones marcadas (ParDeP_valor es su porcentaje; sin él, 100, y 50 para
'''   la 14). Vale la mayor.
''' - Base imponible = (VC - rebaja) x (100 - exención) / 100; impuesto = base x tarifa por mil
'''   (0201 urbano, 0202 rural).
''' - Con regulación urbana (0206), recargos sobre la base: solar no edificado 1 por mil (08),
'''   recargo por solar no edificado 2 por mil (07), construcción obsoleta 2 por mil (09).
''' - Bomberos (0204 / 0210): 0,15 por mil de VC, salvo exentos del todo con 0212 / 0211.
''' - Tasa administrativa (0203 / 0209): solo dominio privado ('2').
''' - Valor emitido: impuesto, recargos, bomberos, tasa y los dos valores adicionales.
''' Todo se redondea a dos decimales.
''' El estado de la emisión de cada año queda en PARAMETROS_GENERALES bajo el padre '04': la
''' descripción es "Emitir Urbano" / "Emitir Rural" para el cantón o el código de la parroquia, el
''' estado 'U' o 'R' y el valor el año seguido de un dígito: 0 intacta, 1 liquidada, 2 cerrada.
''' </summary>
Public Class Clas_Determinacion

    ''' <summary>
    ''' "Urbano" o "Rural" (también en mayúsculas).
    ''' </summary>
    Public TipoPredio_ProcesoLiq As String
    ''' <summary>
    ''' Una fila por predio liquidado: 0 clave, 1 base imponible, 2 impuesto, 3 solar no edificado,
    ''' 4 bomberos, 5 valor emitido, 6 rebaja hipotecaria, 7 construcción obsoleta, 8 recargo SNE,
    ''' 9 terreno, 10 edificación, 11 otras inversiones, 12 valor comercial, 13 obras internas,
    ''' 14 cultivos, 15 tasa administrativa, 16 forestales, 17 y 18 valores adicionales.
    ''' </summary>
    Public DtValoresDeterminacion As DataTable

    Private con As New ado
    Private Objsp As New Bdd_Determinacion
    Private DtAvaluos As DataTable
    Private DtAfectaciones As DataTable
    Private DtAfectaciones2 As DataTable
    Private Acumulados As New Dictionary(Of String, Double)
    Private Urbano As Boolean
    Private Tarifa, TasaAdmin, RBU, BasePrestamos As Double
    Private Bomberos, ExcBomberos, Regulacion, ExcRurales As Boolean
    ' Año de los valores (PerCa_Codigo) que carga CargarDTs1.
    Private AñoValores As String

    ' Exenciones por código de PARAMETROS_DETERM_PREDIO y su columna en las vistas de Bdd_Vistas.
    Private Shared ReadOnly Exenciones1() As String = {"02 Culto", "03 Turismo", "04 Artesanos", "05 minusvalido", _
        "06 PatrimonioC", "11 ConstFondP", "12 DisminucionP", "13 EdificacionFP"}
    Private Shared ReadOnly Exenciones2() As String = {"14 LeyA50", "15 PTM", "16 terrAgrU", "17 Riesgo", "18 Desas"}

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

    Private Function Tipo() As String
        Return StrConv(Trim(TipoPredio_ProcesoLiq), VbStrConv.ProperCase)
    End Function

    Private Shared Function Redondear(ByVal valor As Double) As Double
        ' En decimal: 1,005 en double es 1,00499...
        Return CDbl(Math.Round(CDec(valor), 2, MidpointRounding.AwayFromZero))
    End Function

    Private Shared Function Marca(ByVal fila As DataRow, ByVal columna As String) As Boolean
        Return Not fila Is Nothing AndAlso CInt(DatoAValor(fila(columna))) = 1
    End Function

    Public Function ConsultarParametrogeneral(ByVal codigo As String) As Double
        Dim dt As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@codigo", OleDbType.VarChar, codigo)
        dt = con.EjecutaDataTable(Objsp.sp_SeleccionParametrosGenerales)
        If dt.Rows.Count = 0 Then Return 0
        Return CDbl(DatoACero(dt.Rows(0).Item(0)))
    End Function

    ''' <summary>
    ''' Carga los avalúos del año de los predios del tipo cuya clave empieza con codigo ("" todos),
    ''' sus exenciones y recargos, y los parámetros del tipo. Devuelve False si algo falla.
    ''' </summary>
    Public Function CargarDTs1(ByVal codigo As String, ByVal año As String) As Boolean
        Try
            Urbano = Tipo().StartsWith("U")
            AñoValores = año
            con.LimpiarParametro()
            con.agregaParametro("@tipo", OleDbType.VarChar, Tipo())
            con.agregaParametro("@año", OleDbType.Integer, año)
            DtAvaluos = SelectDataTable(con.EjecutaDataTable(Objsp.sp_ConsultaAvaluosAño), _
                "Pre_CodigoCatastral like '" & DatoComillaText(codigo) & "%'", "Pre_CodigoCatastral")
            con.LimpiarParametro()
            con.agregaParametro("@tipo", OleDbType.VarChar, Tipo())
            DtAfectaciones = con.EjecutaDataTable(Objsp.sp_ConsultaVistaDeterm)
            DtAfectaciones2 = con.EjecutaDataTable(Objsp.sp_ConsultaVistaDeterm2)
            con.agregaParametro("@valor", OleDbType.Double, 0)
            con.agregaParametro("@año", OleDbType.Integer, año)
            Acumulados.Clear()
            For Each fila As DataRow In con.EjecutaDataTable(Objsp.sp_ConsultaValoresAcumuladosAño).Rows
                Acumulados(DatoNulo(fila("RUC_CI"))) = CDbl(DatoAValor(fila("Valor")))
            Next

            RBU = ConsultarParametrogeneral("0205")
            BasePrestamos = ConsultarParametrogeneral("0207")
            Regulacion = ConsultarParametrogeneral("0206") = 1
            ExcRurales = ConsultarParametrogeneral("0208") = 1
            If Urbano Then
                Tarifa = ConsultarParametrogeneral("0201")
                TasaAdmin = ConsultarParametrogeneral("0203")
                Bomberos = ConsultarParametrogeneral("0204") = 1
                ExcBomberos = ConsultarParametrogeneral("0212") = 1
            Else
                Tarifa = ConsultarParametrogeneral("0202")
                TasaAdmin = ConsultarParametrogeneral("0209")
                Bomberos = ConsultarParametrogeneral("0210") = 1
                ExcBomberos = ConsultarParametrogeneral("0211") = 1
            End If

            DtValoresDeterminacion = New DataTable("ValoresDeterminacion")
            For Each columna As String In New String() {"BaseImponible", "IPU", "SolNoEdif", "Bomberos", "ValorEmitido", _
                    "RebajaHipotec", "ConstObsoleta", "SNERecargo", "ValTotalTerrPredio", "ValTotalEdifPredio", "ValOtrasInver", _
                    "ValComerPredio", "ValObrasInter", "ValCultivos", "TasaAdministrativa", "ValForestales", "Valor1", "Valor2"}
                If DtValoresDeterminacion.Columns.Count = 0 Then DtValoresDeterminacion.Columns.Add("Pre_CodigoCatastral", GetType(String))
                DtValoresDeterminacion.Columns.Add(columna, GetType(Double))
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liquida un predio cargado por CargarDTs1 y agrega su fila a DtValoresDeterminacion. Con un
    ''' modo distinto de "Emision" graba además los valores en su fila del año de VALORES_PREDIO.
    ''' </summary>
    Public Sub ProcesoLiquidar2(ByVal clave As Object, ByVal modo As String)
        Dim filas() As DataRow = DtAvaluos.Select("Pre_CodigoCatastral = '" & DatoComillaText(clave) & "'")
        If filas.Length = 0 Then Exit Sub
        Dim av As DataRow = filas(0)
        Dim afect As DataRow = Fila(DtAfectaciones, clave)
        Dim afect2 As DataRow = Fila(DtAfectaciones2, clave)
        Dim publico As Boolean = Not afect Is Nothing AndAlso DatoNulo(afect("pre_dominio")) = "1"
        Dim comercial As Double = CDbl(DatoAValor(av("ValPr_ValComerPredio")))
        Dim rebaja, exencion, baseImp, ipu, sne, recargo, obsoleta, bomb, tasa As Double

        If Marca(afect, "PrestamosH") Then
            Dim prestamos As Double = 0
            con.LimpiarParametro()
            con.agregaParametro("@clave", OleDbType.VarChar, clave)
            For Each p As DataRow In con.EjecutaDataTable(Objsp.sp_ConsultaPrestHipt).Rows
                prestamos += CDbl(DatoAValor(p("PreHi_Monto")))
            Next
            rebaja = Redondear(Math.Min(prestamos * BasePrestamos / 100, comercial / 2))
        End If

        exencion = PorcentajeExencion(CStr(clave), afect, afect2, comercial, publico)
        baseImp = Redondear((comercial - rebaja) * (100 - exencion) / 100)
        ipu = Redondear(baseImp * Tarifa / 1000)
        If Urbano And Regulacion Then
            If Marca(afect, "SNEImp") Then sne = Redondear(baseImp / 1000)
            If Marca(afect, "SolarNE") Then recargo = Redondear(baseImp * 2 / 1000)
            If Marca(afect, "ConsObs") Then obsoleta = Redondear(baseImp * 2 / 1000)
        End If
        If Bomberos And Not (exencion >= 100 And ExcBomberos) Then bomb = Redondear(comercial * 0.15 / 1000)
        If Not afect Is Nothing AndAlso DatoNulo(afect("pre_dominio")) = "2" Then tasa = TasaAdmin

        Dim v1 As Double = CDbl(DatoAValor(av("valor1")))
        Dim v2 As Double = CDbl(DatoAValor(av("valor2")))
        Dim emitido As Double = Redondear(ipu + sne + recargo + obsoleta + bomb + tasa + v1 + v2)

        DtValoresDeterminacion.Rows.Add(clave, baseImp, ipu, sne, bomb, emitido, rebaja, obsoleta, recargo, _
            DatoAValor(av("ValPr_ValTotalTerrPredio")), DatoAValor(av("ValPr_ValTotalEdifPredio")), DatoAValor(av("ValPr_ValOtrasInver")), _
            comercial, DatoAValor(av("ValPr_ValObrasInter")), DatoAValor(av("ValPr_ValCultivos")), tasa, _
            DatoAValor(av("ValPr_ValForestales")), v1, v2)

        If modo <> "Emision" Then
            con.LimpiarParametro()
            For Each valor As Double In New Double() {baseImp, ipu, sne, bomb, emitido, rebaja, obsoleta, recargo}
                con.agregaParametro("@valor", OleDbType.Double, valor)
            Next
            con.agregaParametro("@clave", OleDbType.VarChar, clave)
            con.agregaParametro("@año", OleDbType.Integer, AñoValores)
            con.EjecutaNonQuery(Objsp.sp_GrabarValoresDeterminacionAño)
        End If
    End Sub

    Private Shared Function Fila(ByVal dt As DataTable, ByVal clave As Object) As DataRow
        Dim filas() As DataRow = dt.Select("Pre_CodigoCatastral = '" & DatoComillaText(clave) & "'")
        If filas.Length = 0 Then Return Nothing
        Return filas(0)
    End Function

    Private Function PorcentajeExencion(ByVal clave As String, ByVal afect As DataRow, ByVal afect2 As DataRow, _
                                        ByVal comercial As Double, ByVal publico As Boolean) As Double
        Dim porcentaje As Double = 0
        If publico Then Return 100
        If afect Is Nothing Then Return 0
        If Urbano And DatoNulo(afect("pre_urbmarginal")) = "1" Then Return 100
        If Not Urbano And ExcRurales And comercial <= 25 * RBU Then Return 100
        If Marca(afect, "LeyA") Then
            Dim acumulado As Double
            If Not Acumulados.TryGetValue(DatoNulo(afect("RUC_CI")), acumulado) Then acumulado = comercial
            If acumulado <= 500 * RBU Then Return 100
        End If
        For Each exencion As String In Exenciones1
            If Marca(afect, exencion.Substring(3)) Then porcentaje = Math.Max(porcentaje, ValorExencion(clave, exencion.Substring(0, 2)))
        Next
        For Each exencion As String In Exenciones2
            If Marca(afect2, exencion.Substring(3)) Then porcentaje = Math.Max(porcentaje, ValorExencion(clave, exencion.Substring(0, 2)))
        Next
        Return Math.Min(porcentaje, 100)
    End Function

    ' Porcentaje guardado con la exención; sin él, 100 (50 para la Ley del Anciano al 50 %).
    Private Function ValorExencion(ByVal clave As String, ByVal codigo As String) As Double
        Dim dt As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@clave", OleDbType.VarChar, clave)
        con.agregaParametro("@codigo", OleDbType.VarChar, codigo)
        dt = con.EjecutaDataTable(Objsp.sp_SeleccionExcAfectaciones)
        If dt.Rows.Count > 0 AndAlso CDbl(DatoAValor(dt.Rows(0)("ParDeP_valor"))) > 0 Then Return CDbl(dt.Rows(0)("ParDeP_valor"))
        If codigo = "14" Then Return 50
        Return 100
    End Function

#Region "Estado de la emisión"

    ' Descripción de la fila '04': la del cantón o el código de la parroquia.
    Private Function DescripcionEmision(ByVal codigo As String, ByVal tipoP As String) As String
        If Len(codigo) <= 4 Then Return "Emitir " & StrConv(Trim(tipoP), VbStrConv.ProperCase)
        Return codigo
    End Function

    ''' <summary>
    ''' Estado de la emisión del año del cantón (su código, DP) o de una parroquia: "-1" sin
    ''' liquidar (el año no tiene fila), "1" liquidada, "2" cerrada.
    ''' </summary>
    Public Function BuscaCierre(ByVal codigo As String, ByVal año As String, ByVal tipoP As String) As String
        Dim dt As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@estado", OleDbType.VarChar, UCase(Left(Trim(tipoP), 1)))
        dt = con.EjecutaDataTable(Objsp.sp_consultaParqCierre(DescripcionEmision(codigo, tipoP), año))
        If dt.Rows.Count = 0 Then Return "-1"
        Return CStr(CLng(dt.Rows(0).Item(0)) Mod 10)
    End Function

    Private Sub GuardarEstado(ByVal codigo As String, ByVal año As String, ByVal estado As Integer)
        Dim valor As Double = CDbl(año) * 10 + estado
        Dim letra As String = UCase(Left(Tipo(), 1))
        Dim descripcion As String = DescripcionEmision(codigo, Tipo())
        con.LimpiarParametro()
        con.agregaParametro("@valor", OleDbType.Double, valor)
        con.agregaParametro("@estado", OleDbType.VarChar, letra)
        If con.EjecutaNonQuery(Objsp.sp_ModificaParametroYAemitido(descripcion, año)) = 0 Then
            con.LimpiarParametro()
            con.agregaParametro("@codigo", OleDbType.VarChar, GenerarCodigoParametrosGenreales("04"))
            con.agregaParametro("@padre", OleDbType.VarChar, "04")
            con.agregaParametro("@descripcion", OleDbType.VarChar, descripcion)
            con.agregaParametro("@estado", OleDbType.VarChar, letra)
            con.agregaParametro("@valor", OleDbType.Double, valor)
            con.EjecutaNonQuery(Objsp.sp_InsertaParametroYAemitidoparroquia)
        End If
    End Sub

    Private Function Cerrada(ByVal codigo As String, ByVal año As String) As Boolean
        If BuscaCierre(DP, año, Tipo()) = "2" Then Return True
        Return codigo <> "" AndAlso BuscaCierre(codigo, año, Tipo()) = "2"
    End Function

#End Region

#Region "Procesos"

    ' La barra de estado muestra el texto en su primer panel, si lo tiene.
    Private Shared Sub Mensaje(ByVal stb As StatusBar, ByVal texto As String)
        If stb.ShowPanels And stb.Panels.Count > 0 Then
            stb.Panels(0).Text = texto
        Else
            stb.Text = texto
        End If
    End Sub

    ''' <summary>
    ''' Liquida los predios del tipo cuya clave empieza con codigo ("" todo el cantón) y deja la
    ''' emisión del año lista para emitir. No liquida una emisión cerrada.
    ''' </summary>
    Public Function ProcesoLiquidar(ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal codigo As String, ByVal año As String) As Boolean
        If Cerrada(codigo, año) Then
            MsgBox("La emisión " & año & " está cerrada, no se puede liquidar", MsgBoxStyle.Information)
            Return False
        End If
        If Not CargarDTs1(codigo, año) Then Return False
        pgb.Minimum = 0
        pgb.Maximum = DtAvaluos.Rows.Count + 1
        pgb.Value = 0
        For Each av As DataRow In DtAvaluos.Rows
            ProcesoLiquidar2(av("Pre_CodigoCatastral"), "Liquidacion")
            pgb.Value += 1
            Mensaje(stb, "Liquidando: " & pgb.Value & " de " & DtAvaluos.Rows.Count)
        Next
        GuardarEstado(If(codigo = "", DP, codigo), año, 1)
        pgb.Value = pgb.Maximum
        Mensaje(stb, "Proceso Finalizado exitosamente")
        Return True
    End Function

    ''' <summary>
    ''' Emite un título por predio del tipo cuya clave empieza con codigo ("" todo el cantón) para el
    ''' año, con los valores liquidados en ese momento.
    ''' Un título ya emitido ('E') se actualiza; uno cobrado o dado de baja queda. No emite con la
    ''' emisión del cantón cerrada, ni en las parroquias cerradas. Número: año, secuencia del año y
    ''' del tipo, y tipo, como 2026-000001-PU (la letra 14 es U o R).
    ''' </summary>
    Public Function EmitirTitulos(ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal codigo As String, ByVal año As String) As Boolean
        Dim dtEmitidos, dtPropietarios, dt As DataTable
        Dim sufijo As String
        Dim numero As Long = 1
        If Cerrada(codigo, año) Then
            MsgBox("La emisión " & año & " está cerrada", MsgBoxStyle.Information)
            Return False
        End If
        If Not CargarDTs1(codigo, año) Then Return False
        sufijo = If(Urbano, "-PU", "-PR")
        con.LimpiarParametro()
        dt = con.EjecutaDataTable(Objsp.sp_generaClave(sufijo, año))
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then numero = CLng(dt.Rows(0)(0))
        con.agregaParametro("@tipo", OleDbType.VarChar, Tipo())
        con.agregaParametro("@año", OleDbType.VarChar, año)
        dtEmitidos = con.EjecutaDataTable(Objsp.sp_ConsultarPrediosEmitidosEstado)
        con.LimpiarParametro()
        dtPropietarios = con.EjecutaDataTable(Objsp.sp_COnsultaPropietarioTitulo)

        Dim cerradas As New Dictionary(Of String, Boolean)
        pgb.Minimum = 0
        pgb.Maximum = DtAvaluos.Rows.Count + 1
        pgb.Value = 0
        For Each av As DataRow In DtAvaluos.Rows
            Dim clave As String = av("Pre_CodigoCatastral")
            Dim parroquia As String = Left(clave, 6)
            If Not cerradas.ContainsKey(parroquia) Then cerradas(parroquia) = BuscaCierre(parroquia, año, Tipo()) = "2"
            Dim emitidos() As DataRow = dtEmitidos.Select("Pre_CodigoCatastral = '" & DatoComillaText(clave) & "'")
            If Not cerradas(parroquia) And (emitidos.Length = 0 OrElse DatoNulo(emitidos(0)("TitPr_Estado")) = "E") Then
                ProcesoLiquidar2(clave, "Emision")
                Dim v As DataRow = DtValoresDeterminacion.Rows(DtValoresDeterminacion.Rows.Count - 1)
                Dim prop As DataRow = Fila(dtPropietarios, clave)
                con.LimpiarParametro()
                If emitidos.Length = 0 Then
                    con.agregaParametro("@clave", OleDbType.VarChar, clave)
                    con.agregaParametro("@numero", OleDbType.VarChar, año & "-" & Format(numero, "000000") & sufijo)
                    numero += 1
                End If
                AgregarValoresTitulo(v, prop)
                If emitidos.Length = 0 Then
                    con.EjecutaNonQuery(Objsp.sp_GrabarValoresEmision)
                    dtEmitidos.Rows.Add(clave, "E")
                Else
                    con.agregaParametro("@clave", OleDbType.VarChar, clave)
                    con.agregaParametro("@estadoActual", OleDbType.VarChar, "E")
                    con.EjecutaNonQuery(Objsp.sp_ModificaValoresEmision)
                End If
            End If
            pgb.Value += 1
            Mensaje(stb, "Emitiendo: " & pgb.Value & " de " & DtAvaluos.Rows.Count)
        Next
        pgb.Value = pgb.Maximum
        Mensaje(stb, "Proceso Finalizado exitosamente")
        Return True
    End Function

    ' Los 25 valores del título en el orden de sp_GrabarValoresEmision (desde el terreno).
    Private Sub AgregarValoresTitulo(ByVal v As DataRow, ByVal prop As DataRow)
        For Each columna As String In New String() {"ValTotalTerrPredio", "ValTotalEdifPredio", "ValCultivos", "ValObrasInter", _
                "ValOtrasInver", "ValComerPredio", "IPU", "SolNoEdif", "Bomberos", "ValorEmitido"}
            con.agregaParametro("@" & columna, OleDbType.Double, v(columna))
        Next
        con.agregaParametro("@fecha", OleDbType.Date, Date.Now)
        con.agregaParametro("@estado", OleDbType.VarChar, "E")
        For Each columna As String In New String() {"TasaAdministrativa", "ValForestales", "RebajaHipotec", "BaseImponible", _
                "ConstObsoleta", "SNERecargo"}
            con.agregaParametro("@" & columna, OleDbType.Double, v(columna))
        Next
        If prop Is Nothing Then
            For i As Integer = 1 To 3
                con.agregaParametro("@propietario", OleDbType.VarChar, "")
            Next
        Else
            con.agregaParametro("@nombres", OleDbType.VarChar, prop("Nombre"))
            con.agregaParametro("@ruc", OleDbType.VarChar, prop("RUC_CI"))
            con.agregaParametro("@direccion", OleDbType.VarChar, prop("Pro_DireccionDomicilio"))
        End If
        con.agregaParametro("@tipo", OleDbType.VarChar, Tipo())
        con.agregaParametro("@propietario", OleDbType.VarChar, If(prop Is Nothing, "", prop("prop")))
        con.agregaParametro("@valor1", OleDbType.Double, v("Valor1"))
        con.agregaParametro("@valor2", OleDbType.Double, v("Valor2"))
    End Sub

    ''' <summary>
    ''' Cierra la emisión del año del cantón ("G", codigo es el cantón) o de una parroquia ("P") y
    ''' guarda sus totales por parroquia (y del cantón) en EMISION_DIVISION_PERIODO. Una emisión
    ''' cerrada no se vuelve a cerrar.
    ''' </summary>
    Public Function CierreEmision(ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal opcion As String, _
                                  ByVal codigo As String, ByVal año As String) As Boolean
        Dim divisiones As New List(Of String)
        Dim letra As String = UCase(Left(Tipo(), 1))
        If BuscaCierre(codigo, año, Tipo()) = "2" Or (opcion = "P" And BuscaCierre(DP, año, Tipo()) = "2") Then
            MsgBox("La emisión " & año & " ya está cerrada", MsgBoxStyle.Information)
            Return False
        End If
        If opcion = "G" Then
            con.LimpiarParametro()
            con.agregaParametro("@canton", OleDbType.VarChar, codigo)
            For Each parroquia As DataRow In con.EjecutaDataTable(Objsp.sp_consultaParq).Rows
                divisiones.Add(parroquia(0))
            Next
        End If
        divisiones.Add(codigo)
        pgb.Minimum = 0
        pgb.Maximum = divisiones.Count + 1
        pgb.Value = 0
        For Each division As String In divisiones
            Dim totales As DataTable
            con.LimpiarParametro()
            con.agregaParametro("@año", OleDbType.VarChar, año)
            con.agregaParametro("@tipo", OleDbType.VarChar, letra)
            con.agregaParametro("@division", OleDbType.VarChar, division & "%")
            totales = con.EjecutaDataTable(Objsp.sp_SumaTitulosEmision)
            con.LimpiarParametro()
            con.agregaParametro("@periodo", OleDbType.Integer, año)
            con.agregaParametro("@division", OleDbType.VarChar, division)
            con.agregaParametro("@tipo", OleDbType.VarChar, letra)
            Dim existe As Boolean = con.EjecutaDataTable(Objsp.sp_ConsultarTotalesEmision).Rows.Count > 0
            con.LimpiarParametro()
            If Not existe Then
                con.agregaParametro("@periodo", OleDbType.Integer, año)
                con.agregaParametro("@division", OleDbType.VarChar, division)
            End If
            For i As Integer = 0 To 6
                con.agregaParametro("@total", OleDbType.Double, DatoAValor(totales.Rows(0)(i)))
            Next
            If existe Then
                con.agregaParametro("@periodo", OleDbType.Integer, año)
                con.agregaParametro("@division", OleDbType.VarChar, division)
            End If
            con.agregaParametro("@tipo", OleDbType.VarChar, letra)
            con.EjecutaNonQuery(If(existe, Objsp.sp_ActualizarTotalesEmision, Objsp.sp_GrabarTotalesEmision))
            pgb.Value += 1
            Mensaje(stb, "Cerrando: " & division)
        Next
        GuardarEstado(codigo, año, 2)
        Mensaje(stb, "Emisión cerrada")
        Return True
    End Function

#End Region

End Class
