Imports ManipulaDatos
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Títulos de crédito en tesorería: descuentos, recargos e intereses del cobro, marca, desmarca y
''' baja de títulos, y los títulos de Crystal que se imprimen.
''' </summary>
Public Class Clas_Titulo

    ''' <summary>
    ''' Lo que dio el último CalcularDescRec: descuento y recargo del pago de esa fecha (el rural,
    ''' los dos dividendos juntos hasta abril y el pago anual desde mayo) e interés por mora.
    ''' </summary>
    Public _descuento, _recargo, _interes As Double
    ''' <summary>
    ''' "URBANO" o "RURAL": cambia el informe y el texto del impuesto del título.
    ''' </summary>
    Public tipoUR As String = ""
    ''' <summary>
    ''' Nombres de los valores adicionales 1 y 2 del tipo de predio (CargaParam).
    ''' </summary>
    Public valor1, valor2 As String

    Private Objbdd As New Bdd_Tesoreria

    ''' <summary>
    ''' Descuento al impuesto por quincena de enero a junio (COOTAD, art. 512), en porcentaje.
    ''' </summary>
    Private Shared ReadOnly DescuentoQuincena() As Double = {10, 9, 8, 7, 6, 5, 4, 3, 3, 2, 2, 1}
    ''' <summary>
    ''' Recargo anual al impuesto desde julio, y el descuento del dividendo rural pagado hasta 15
    ''' días antes de su vencimiento (1 de marzo y 1 de septiembre), en porcentaje.
    ''' </summary>
    Private Const RecargoAnual As Double = 10
    Private Const DescuentoDividendo As Double = 10

    Private Function Conexion() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

    ''' <summary>
    ''' Carga en valor1 y valor2 los nombres de los valores adicionales: códigos 0213 y 0214 para
    ''' urbano, 0215 y 0216 para rural (tipo "Rural" o "RURAL").
    ''' </summary>
    Public Sub CargaParam(ByVal tipo As String)
        Dim codigo As Integer = If(tipo.ToUpper = "RURAL", 215, 213)
        valor1 = NombreParametro("0" & codigo)
        valor2 = NombreParametro("0" & (codigo + 1))
    End Sub

    Private Function NombreParametro(ByVal codigo As String) As String
        Dim con As ado = Conexion()
        con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, codigo)
        Dim dt As DataTable = con.EjecutaDataTable(Objbdd.sp_ConsultaImpuestos)
        If dt.Rows.Count = 0 Then Return ""
        Return DatoNulo(dt.Rows(0).Item(1))
    End Function

#Region " Descuentos, recargos e intereses "
    ''' <summary>
    ''' Descuento o recargo del título a la fecha de pago. Devuelve una matriz: la fila 0 es el pago
    ''' anual urbano o el primer dividendo rural, la fila 1 el segundo dividendo; en cada fila la
    ''' columna 0 es el valor y la 1 "D" (descuento), "R" (recargo) o "". El urbano descuenta por
    ''' quincena de enero a junio y recarga desde julio 10% anual por mes. El rural parte el impuesto
    ''' en dos dividendos (1 de marzo y 1 de septiembre): 10% de descuento si se paga hasta 15 días
    ''' antes, y recargo del 10% anual por mes o fracción de atraso; desde mayo se cobra anual, sin
    ''' descuento ni recargo (_descuento y _recargo en cero). Un título de un año anterior
    ''' (año, vacío es el año de trabajo) no tiene descuento ni recargo sino interés por mora.
    ''' </summary>
    Public Function CalcularDescRec(ByVal impuesto As Object, ByVal emitido As Object, ByVal tipo As String, ByVal fecha As Object, ByVal año As String) As Object(,)
        Dim res(2, 2) As Object
        Dim dia As Date = CDate(fecha)
        Dim ipu As Double = CDbl(DatoACero(impuesto))
        Dim i As Integer
        For i = 0 To 2
            res(i, 0) = 0.0
            res(i, 1) = ""
        Next
        _descuento = 0
        _recargo = 0
        _interes = 0
        If año = "" Then año = AñoTrabajo
        If CInt(año) < dia.Year Then
            _interes = InteresMora(CDbl(DatoACero(emitido)), CInt(año), dia)
            Return res
        End If
        If tipo.ToUpper = "RURAL" Then
            Dim mitades() As Double = Division(ipu)
            Dim vence() As Date = {New Date(dia.Year, 3, 1), New Date(dia.Year, 9, 1)}
            For i = 0 To 1
                If dia <= vence(i).AddDays(-15) Then
                    PonerValor(res, i, mitades(i) * DescuentoDividendo / 100, "D")
                ElseIf dia > vence(i) Then
                    Dim meses As Integer = (dia.Year - vence(i).Year) * 12 + dia.Month - vence(i).Month + If(dia.Day > 1, 1, 0)
                    PonerValor(res, i, mitades(i) * RecargoAnual / 12 * meses / 100, "R")
                End If
            Next
            If dia.Month >= 5 Then
                _descuento = 0
                _recargo = 0
            End If
        ElseIf dia.Month <= 6 Then
            PonerValor(res, 0, ipu * DescuentoQuincena((dia.Month - 1) * 2 + If(dia.Day > 15, 1, 0)) / 100, "D")
        Else
            PonerValor(res, 0, ipu * Math.Round(RecargoAnual / 12 * (dia.Month - 6), 2) / 100, "R")
        End If
        Return res
    End Function

    Private Sub PonerValor(ByVal res(,) As Object, ByVal fila As Integer, ByVal valor As Double, ByVal tipo As String)
        valor = Math.Round(valor, 2)
        res(fila, 0) = valor
        res(fila, 1) = tipo
        If tipo = "D" Then _descuento += valor Else _recargo += valor
    End Sub

    ''' <summary>
    ''' Interés por mora de un título del año dado: por cada mes o fracción desde enero del año
    ''' siguiente hasta la fecha de pago, el valor emitido por la tasa mensual del año de ese mes
    ''' (INTERES_MORA, mes '00'). Un año sin tasa no suma.
    ''' </summary>
    Private Function InteresMora(ByVal emitido As Double, ByVal año As Integer, ByVal dia As Date) As Double
        Dim tasas As DataTable = New Clas_IntMensual().cargar_tabla_mora()
        Dim porcentaje As Double = 0
        For Each fila As DataRow In tasas.Rows
            Dim añoTasa As Integer = CInt(fila.Item(0))
            If añoTasa > año And añoTasa < dia.Year Then
                porcentaje += CDbl(DatoACero(fila.Item(2))) * 12
            ElseIf añoTasa = dia.Year Then
                porcentaje += CDbl(DatoACero(fila.Item(2))) * dia.Month
            End If
        Next
        Return Math.Round(emitido * porcentaje / 100, 2)
    End Function
#End Region

#Region " Marca, desmarca y baja "
    ''' <summary>
    ''' Graba el estado y lo cobrado de un título (sp_MarcaDesmarcaTitulo): MD 1 graba además sus
    ''' nueve valores (base imponible a recargo del solar no edificado). La fecha vacía queda nula y
    ''' el título general vacío es el mismo número de título. El segundo dividendo rural (título
    ''' general terminado en "-D2") se suma a lo cobrado con el primero
    ''' (sp_MarcaDesmarcaTituloDividendos) y deja los nueve valores como están.
    ''' </summary>
    Public Sub MarcarDesmarcaTitulo(ByVal clave As String, ByVal descuento As String, ByVal recargo As String, ByVal interes As String, ByVal totalCobrado As String, ByVal fecha As String, ByVal estado As String, ByVal numTitulo As String, ByVal MD As Integer, _
                                    Optional ByVal baseImponible As String = "", Optional ByVal rebajaHipotec As String = "", Optional ByVal ipu As String = "", Optional ByVal solNoEdif As String = "", Optional ByVal tasaAdministrativa As String = "", _
                                    Optional ByVal constObsoleta As String = "", Optional ByVal bomberos As String = "", Optional ByVal valorEmitido As String = "", Optional ByVal sneRecargo As String = "", Optional ByVal tituloGral As String = "")
        Dim segundo As Boolean = tituloGral.EndsWith("-D2")
        If segundo Then
            For Each f As DataRow In CargaTituloPredio(clave).Rows
                If f(1) = numTitulo Then
                    baseImponible = DatoNulo(f(9)) : rebajaHipotec = DatoNulo(f(17)) : ipu = DatoNulo(f(10))
                    solNoEdif = DatoNulo(f(11)) : tasaAdministrativa = DatoNulo(f(12)) : constObsoleta = DatoNulo(f(18))
                    bomberos = DatoNulo(f(13)) : valorEmitido = DatoNulo(f(14)) : sneRecargo = DatoNulo(f(19))
                End If
            Next
        End If
        Dim con As ado = Conexion()
        con.agregaParametro("@Estado", OleDb.OleDbType.VarChar, estado)
        For Each valor As String In New String() {descuento, recargo, interes, totalCobrado}
            con.agregaParametro("@Valor", OleDb.OleDbType.Double, CDbl(DatoACero(valor)))
        Next
        con.agregaParametro("@Fecha", OleDb.OleDbType.Date, If(fecha = "", CObj(DBNull.Value), CDate(fecha)))
        If MD = 1 Or segundo Then
            For Each valor As String In New String() {baseImponible, rebajaHipotec, ipu, solNoEdif, tasaAdministrativa, constObsoleta, bomberos, valorEmitido, sneRecargo}
                con.agregaParametro("@Valor", OleDb.OleDbType.Double, CDbl(DatoACero(valor)))
            Next
        End If
        con.agregaParametro("@TituloGral", OleDb.OleDbType.VarChar, If(tituloGral = "", numTitulo, tituloGral))
        con.agregaParametro("@Clave", OleDb.OleDbType.VarChar, clave)
        con.agregaParametro("@NumTitulo", OleDb.OleDbType.VarChar, numTitulo)
        con.EjecutaNonQuery(If(segundo, Objbdd.sp_MarcaDesmarcaTituloDividendos, Objbdd.sp_MarcaDesmarcaTitulo(MD)))
    End Sub

    ''' <summary>
    ''' Títulos de una clave y un número en las columnas de sp_ConsultaTitulos: tipo 0 los títulos
    ''' del predio, 1 y 2 la cartera vencida. Sin estados busca los emitidos ("E" y "N").
    ''' </summary>
    Public Function fnc_CargarBaja(ByVal titulo As String, ByVal tipo As Integer, ByVal clave As String, ByVal estado1 As String, ByVal estado2 As String) As DataTable
        Dim con As ado = Conexion()
        Dim sql As String
        If tipo = 0 Then
            sql = Objbdd.sp_ConsultaTitulos("CLAVE", If(titulo.EndsWith("R"), "Rural", "Urbano"), "", Left(titulo, 4))
        Else
            sql = Objbdd.sp_ConsultaCartera("CLAVE")
        End If
        con.agregaParametro("@Clave", OleDb.OleDbType.VarChar, clave)
        con.agregaParametro("@Titulo", OleDb.OleDbType.VarChar, titulo)
        con.agregaParametro("@Estado1", OleDb.OleDbType.VarChar, If(estado1 = "", "E", estado1))
        con.agregaParametro("@Estado2", OleDb.OleDbType.VarChar, If(estado2 = "", "N", estado2))
        Return con.EjecutaDataTable(sql)
    End Function

    ''' <summary>
    ''' Cambia el estado de un título con sp_CambioEstadoTitPr, o con sp_CambioEstadoCarVe si es de
    ''' la cartera ("CARTERA" o "CARTERAANT"). Descuento, recargo, interés y total salen de las
    ''' columnas 24 a 27 de la fila del título en dt. tipoTransaccion: "BAJA" graba la observación,
    ''' "COBRO" la fecha y el título general, "DESMARCA" borra la fecha y lo cobrado.
    ''' </summary>
    Public Sub fnc_CambioEstado(ByVal dt As DataTable, ByVal nuevoEstado As String, ByVal tipoTransaccion As String, ByVal tipoReporte As String, ByVal observacion As String, ByVal clave As String, ByVal titulo As String, ByVal tituloGral As String)
        Dim fila As DataRow = dt.Rows(0)
        For Each f As DataRow In dt.Rows
            If DatoNulo(f.Item(9)) = titulo Then fila = f
        Next
        Dim cartera As Boolean = tipoReporte.StartsWith("CARTERA")
        Dim con As ado = Conexion()
        con.agregaParametro("@Estado", OleDb.OleDbType.VarChar, nuevoEstado)
        For i As Integer = If(cartera, 26, 24) To 27
            con.agregaParametro("@Valor", OleDb.OleDbType.Double, If(tipoTransaccion = "DESMARCA", 0.0, CDbl(DatoACero(fila.Item(i)))))
        Next
        If tipoTransaccion <> "DESMARCA" Then con.agregaParametro("@Fecha", OleDb.OleDbType.Date, Now)
        Select Case tipoTransaccion
            Case "BAJA"
                con.agregaParametro("@Observacion", OleDb.OleDbType.VarChar, observacion)
            Case Else
                con.agregaParametro("@TituloGral", OleDb.OleDbType.VarChar, If(tituloGral = "", titulo, tituloGral))
        End Select
        con.agregaParametro("@Clave", OleDb.OleDbType.VarChar, clave)
        con.agregaParametro("@Titulo", OleDb.OleDbType.VarChar, titulo)
        If cartera Then
            con.EjecutaNonQuery(Objbdd.sp_CambioEstadoCarVe(tipoTransaccion))
        Else
            con.EjecutaNonQuery(Objbdd.sp_CambioEstadoTitPr(tipoTransaccion))
        End If
    End Sub
#End Region

#Region " Pantallas de cobro "
    ''' <summary>
    ''' El título del año de trabajo de un predio (sp_ConsultaTituloPredio) que no está dado de baja
    ''' ("B" o "J").
    ''' </summary>
    Public Function CargaTituloPredio(ByVal clave As String) As DataTable
        Dim con As ado = Conexion()
        For Each valor As String In New String() {clave, AñoTrabajo, "B", "J"}
            con.agregaParametro("@Valor", OleDb.OleDbType.VarChar, valor)
        Next
        Return con.EjecutaDataTable(Objbdd.sp_ConsultaTituloPredio)
    End Function

    ''' <summary>
    ''' Llena las etiquetas de una pantalla de cobro (los nombres lbl_ que comparten) con la fila 0
    ''' de sp_ConsultaTituloPredio; la que la pantalla no tiene se salta.
    ''' </summary>
    Public Sub LlenaTitulo(ByVal frm As Form, ByVal dt As DataTable)
        Dim f As DataRow = dt.Rows(0)
        CargaParam(tipoUR)
        Dim textos() As String = {"lbl_Municipio", NombreMunicipio, "lbl_ClaveCatastral", f(0), "lbl_NumeroTitulo", f(1), _
            "lbl_FechaRecaudacion", Format(Now.Date, "d"), "lbl_fechaEmision", If(IsDate(f(15)), Format(CDate(f(15)), "d"), ""), _
            "lbl_Procontribuyente", DatoNulo(f(20)), "lbl_Proruc_ci", DatoNulo(f(21)), "lbl_ProDir", DatoNulo(f(22)), _
            "lbl_Presitio", DatoNulo(f(23)), "lbl_Precalle_Nombre", DatoNulo(f(24)), "lbl_preNumero", DatoNulo(f(25)), _
            "lbl_valor1Text", valor1, "lbl_valor2Text", valor2}
        For i As Integer = 0 To textos.Length - 1 Step 2
            Poner(frm, textos(i), textos(i + 1))
        Next
        Dim valores() As Object = {"lbl_ValorTerreno", f(2), "lbl_ValorConstrucción", f(3), _
            "lbl_ValorOInversiones", CDbl(DatoACero(f(4))) + CDbl(DatoACero(f(5))) + CDbl(DatoACero(f(6))) + CDbl(DatoACero(f(7))), _
            "lbl_ValorPropiedad", f(8), "lbl_BaseImponible", f(9), "lbl_IPU", f(10), "lbl_SNEdificado", f(11), _
            "lbl_ServAdministrativos", f(12), "lbl_Bomberos", f(13), "lbl_ValorEmitido", f(14), "lbl_RebajaHip", f(17), _
            "lbl_ValConstObsoleta", f(18), "lbl_ValRecargoSNE", f(19), "lbl_valor1Val", f(26), "lbl_valor2Val", f(27)}
        For i As Integer = 0 To valores.Length - 1 Step 2
            Poner(frm, valores(i), Format(CDbl(DatoACero(valores(i + 1))), "n2"))
        Next
    End Sub

    ''' <summary>
    ''' Un título cobrado ("C" o "Q") se muestra cancelado con lo que
    ''' se cobró, y no se vuelve a cobrar: devuelve True.
    ''' </summary>
    Public Function Cancelado(ByVal frm As Form, ByVal dt As DataTable) As Boolean
        Dim f As DataRow = dt.Rows(0)
        If f(16) <> "C" And f(16) <> "Q" Then Return False
        Dim valores() As Object = {"lbl_descuentos", f(28), "lbl_Recargos", f(29), "lbl_Interes", f(30), "lbl_TotalCobrado", f(31), "lbl_TotalPagar", f(31)}
        For i As Integer = 0 To valores.Length - 1 Step 2
            Poner(frm, valores(i), Format(CDbl(DatoACero(valores(i + 1))), "n2"))
        Next
        Poner(frm, "lbl_Total", "CANCELADO  $: ")
        Return True
    End Function

    Private Sub Poner(ByVal frm As Form, ByVal nombre As String, ByVal texto As String)
        For Each c As Control In frm.Controls.Find(nombre, True)
            c.Text = texto
        Next
    End Sub

    ''' <summary>
    ''' Títulos del año de trabajo del mismo contribuyente y tipo de predio
    ''' (sp_ConsultaOtrosTitulos), con descuento, recargo e interés a la fecha en las columnas 22 a
    ''' 24 y el total a pagar en la 3. El rural se cobra por dividendos hasta abril y anual después.
    ''' </summary>
    Public Function CargaOtros(ByVal nombre As String, ByVal rucCi As String, ByVal tipo As String, ByVal fecha As Date) As DataTable
        Dim con As ado = Conexion()
        For Each valor As String In New String() {nombre, rucCi, Left(tipo, 1), AñoTrabajo, "E", "N"}
            con.agregaParametro("@Valor", OleDb.OleDbType.VarChar, valor)
        Next
        Dim dt As DataTable = con.EjecutaDataTable(Objbdd.sp_ConsultaOtrosTitulos)
        For Each f As DataRow In dt.Rows
            CalcularDescRec(f(6), f(7), tipo, fecha, "")
            f(22) = _descuento
            f(23) = _recargo
            f(24) = _interes
            f(3) = Math.Round(CDbl(DatoACero(f(7))) - _descuento + _recargo + _interes, 2)
        Next
        Return dt
    End Function
#End Region

#Region " Informes de títulos "
    ''' <summary>
    ''' Tabla de datos de los títulos que reciben los informes: una fila por título.
    ''' </summary>
    Private Function TablaTitulos() As DataTable
        Dim dt As New DataTable("Titulos")
        For Each columna As String In New String() {"NumTitulo", "ClaveCatastral", "FechaEmision", "FechaRecaudacion", "Hora", "Contribuyente", "RUC_CI", _
                "Direccion", "Sitio", "Calle", "Numero", "ValorTerreno", "ValorConstruccion", "ValorOInversiones", "ValorPropiedad", "BaseImponible", _
                "RebajaHipotec", "IPU", "ServAdministrativos", "SNE", "Bomberos", "ValorEmitido", "Descuento", "Recargo", "Interes", "TotalCobrado", _
                "ConstObsoleta", "RecargoSNE", "Valor1", "Valor2"}
            dt.Columns.Add(columna)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' El informe del tipo de título con sus datos y parámetros: Crp_TituloCartera para la
    ''' cartera, si no el urbano o el rural según tipoUR.
    ''' </summary>
    Private Function Informe(ByVal dt As DataTable, ByVal sello As String, ByVal anulado As String, Optional ByVal cartera As Boolean = False) As ReportDocument
        Dim rep As ReportDocument
        If cartera Then
            rep = New Crp_TituloCartera
        ElseIf tipoUR.ToUpper = "RURAL" Then
            rep = New Crp_TituloRuralUnificado
        Else
            rep = New Crp_TituloUrbanoUnificado
        End If
        CargaParam(If(tipoUR = "", "URBANO", tipoUR))
        rep.SetDataSource(dt)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_TipoImpuesto", If(tipoUR.ToUpper = "RURAL", "IMPUESTO PREDIAL RURAL", "IMPUESTO PREDIAL URBANO"))
        rep.SetParameterValue("Param_Anulado", anulado)
        rep.SetParameterValue("Param_Imprimir", sello)
        rep.SetParameterValue("param_valor1", valor1)
        rep.SetParameterValue("param_valor2", valor2)
        Return rep
    End Function

    ''' <summary>
    ''' Título de un predio con los valores de la pantalla. sello va al parámetro Param_Imprimir y
    ''' anulado a Param_Anulado.
    ''' </summary>
    Public Function EjecutaRepTitulo(ByVal numTitulo As String, ByVal clave As String, ByVal fechaEmision As String, ByVal fechaRecaudacion As String, ByVal hora As String, _
                                     ByVal contribuyente As String, ByVal rucCi As String, ByVal direccion As String, ByVal sitio As String, ByVal calle As String, _
                                     ByVal numero As String, ByVal valorTerreno As String, ByVal valorConstruccion As String, ByVal valorOInversiones As String, ByVal valorPropiedad As String, _
                                     ByVal baseImponible As String, ByVal rebajaHipotec As String, ByVal ipu As String, ByVal servAdministrativos As String, ByVal sne As String, _
                                     ByVal bomberos As String, ByVal valorEmitido As String, ByVal descuento As String, ByVal recargo As String, ByVal interes As String, _
                                     ByVal totalCobrado As String, ByVal sello As String, ByVal constObsoleta As String, ByVal recargoSNE As String, ByVal valor1Val As String, _
                                     ByVal valor2Val As String, ByVal anulado As String) As Object
        Dim dt As DataTable = TablaTitulos()
        dt.Rows.Add(numTitulo, clave, fechaEmision, fechaRecaudacion, hora, contribuyente, rucCi, direccion, sitio, calle, numero, valorTerreno, valorConstruccion, _
                    valorOInversiones, valorPropiedad, baseImponible, rebajaHipotec, ipu, servAdministrativos, sne, bomberos, valorEmitido, descuento, recargo, _
                    interes, totalCobrado, constObsoleta, recargoSNE, valor1Val, valor2Val)
        Return Informe(dt, sello, anulado)
    End Function

    ''' <summary>
    ''' Un título por fila de DT_OTROS (las 28 columnas de sp_ConsultaOtrosTitulos) con el
    ''' contribuyente y la fecha de la pantalla.
    ''' </summary>
    Public Function EjecutaRepTituloVarios(ByVal DT_OTROS As DataTable, ByVal fechaRecaudacion As String, ByVal hora As String, ByVal contribuyente As String, ByVal rucCi As String, _
                                           ByVal direccion As String, ByVal sitio As String, ByVal calle As String, ByVal numero As String, ByVal sello As String, _
                                           ByVal anulado As String, ByVal tituloGral As String) As Object
        Dim dt As DataTable = TablaTitulos()
        For Each f As DataRow In DT_OTROS.Rows
            dt.Rows.Add(f(4), f(0), f(19), fechaRecaudacion, hora, contribuyente, rucCi, direccion, sitio, f(1), numero, f(8), f(9), _
                        CDbl(DatoACero(f(10))) + CDbl(DatoACero(f(11))) + CDbl(DatoACero(f(12))) + CDbl(DatoACero(f(13))), f(14), f(15), f(20), f(6), f(17), f(16), _
                        f(18), f(7), f(22), f(23), f(24), f(3), f(21), f(25), "", "")
        Next
        Dim rep As ReportDocument = Informe(dt, sello, anulado)
        rep.SetParameterValue("Param_TituloGral", tituloGral)
        Return rep
    End Function

    ''' <summary>
    ''' Título unificado: el detalle de los títulos de DT_OTROS bajo el número y los totales de la
    ''' pantalla.
    ''' </summary>
    Public Function EjecutaRepTituloUnificado(ByVal numTitulo As String, ByVal clave As String, ByVal fechaEmision As String, ByVal fechaRecaudacion As String, ByVal hora As String, _
                                              ByVal contribuyente As String, ByVal rucCi As String, ByVal direccion As String, ByVal sitio As String, ByVal calle As String, _
                                              ByVal numero As String, ByVal valorTerreno As String, ByVal valorConstruccion As String, ByVal valorOInversiones As String, ByVal valorPropiedad As String, _
                                              ByVal baseImponible As String, ByVal rebajaHipotec As String, ByVal ipu As String, ByVal servAdministrativos As String, ByVal sne As String, _
                                              ByVal bomberos As String, ByVal valorEmitido As String, ByVal descuento As String, ByVal recargo As String, ByVal interes As String, _
                                              ByVal totalCobrado As String, ByVal sello As String, ByVal constObsoleta As String, ByVal recargoSNE As String, ByVal anulado As String, _
                                              ByVal DT_OTROS As DataTable, ByVal tituloGral As String) As Object
        Dim rep As ReportDocument = EjecutaRepTituloVarios(DT_OTROS, fechaRecaudacion, hora, contribuyente, rucCi, direccion, sitio, calle, numero, sello, anulado, numTitulo)
        rep.SetParameterValue("Param_Impuesto", ipu)
        rep.SetParameterValue("Param_ValTotal", totalCobrado)
        Return rep
    End Function

    ''' <summary>
    ''' Títulos marcados (columna Seleccion) de una tabla con las columnas de sp_ConsultaTitulos.
    ''' </summary>
    Public Function EjecutaReporteTitulos(ByVal tipo As String, ByVal unificado As Boolean, ByVal dt As DataTable, ByVal fecha As String, ByVal hora As String, _
                                         ByVal contribuyente As String, ByVal rucCi As String, ByVal direccion As String, ByVal anulado As String) As ReportDocument
        tipoUR = tipo
        Return Informe(TitulosMarcados(dt, fecha, hora, contribuyente, rucCi, direccion), "", anulado)
    End Function

    ''' <summary>
    ''' Lo mismo para los títulos de la cartera vencida, con Crp_TituloCartera.
    ''' </summary>
    Public Function EjecutaReporteTitCartera(ByVal tipo As String, ByVal unificado As Boolean, ByVal dt As DataTable, ByVal fecha As String, ByVal hora As String, _
                                             ByVal contribuyente As String, ByVal rucCi As String, ByVal direccion As String, ByVal anulado As String) As ReportDocument
        tipoUR = tipo
        Return Informe(TitulosMarcados(dt, fecha, hora, contribuyente, rucCi, direccion), "", anulado, True)
    End Function

    Private Function TitulosMarcados(ByVal dt As DataTable, ByVal fecha As String, ByVal hora As String, ByVal contribuyente As String, ByVal rucCi As String, ByVal direccion As String) As DataTable
        Dim datos As DataTable = TablaTitulos()
        For Each f As DataRow In dt.Rows
            If dt.Columns.Contains("Seleccion") AndAlso Not CBool(DatoAValor(f("Seleccion"))) Then Continue For
            datos.Rows.Add(f(9), f(0), f(23), fecha, hora, contribuyente, rucCi, direccion, f(1), f(2), f(3), f(10), f(11), f(12), f(13), f(15), _
                           f(14), f(16), f(17), f(19), f(18), f(22), f(24), f(25), f(26), f(27), f(21), f(20), _
                           If(dt.Columns.Contains("valor1"), f("valor1"), ""), If(dt.Columns.Contains("valor2"), f("valor2"), ""))
        Next
        Return datos
    End Function
#End Region

#Region " Reportes diarios y de bajas "

    ''' <summary>
    ''' Reporte diario de todas las cajas (perfil Tesorería). "DIARIO_TDS_D" lista cada título
    ''' cobrado hoy; "DIARIO_TDS_G" resume por año lo cobrado hoy ('C' y 'Q') y la cartera vencida
    ''' cobrada hoy. predioUR "U" o "R" da solo ese tipo de predio; otro valor, los dos.
    ''' </summary>
    Public Function EjecutaRepDiarioTodos(ByVal predioUR As String, ByVal tipoRep As String) As ReportDocument
        Dim objRep As New Clas_RepTesoreria
        Dim ds As New DataSet
        Dim hoy As Date = Date.Today

        For Each tipo As String In TiposRepDiario(predioUR)
            If tipoRep = "DIARIO_TDS_D" Then
                ds.Tables.Add(objRep.ConsultaReporte(Objbdd.sp_ConsultaDiarioTodos(AñoTrabajo), "Titulos " & tipo, tipo.Substring(0, 1), hoy.Day, hoy.Month, hoy.Year))
            Else
                TablasResumenDiario(ds, tipo, "")
            End If
        Next
        Return objRep.CrearReporteCrystal(tipoRep, ds, hoy, hoy)
    End Function

    ''' <summary>
    ''' El mismo reporte diario, solo con los cobros del usuario que ingresó (perfil Recaudador),
    ''' según su pista 'COBRO TITULO'.
    ''' </summary>
    Public Function EjecutaRepDiarioTodosCaja(ByVal predioUR As String, ByVal tipoRep As String) As ReportDocument
        Dim objRep As New Clas_RepTesoreria
        Dim ds As New DataSet
        Dim hoy As Date = Date.Today

        For Each tipo As String In TiposRepDiario(predioUR)
            If tipoRep = "DIARIO_TDS_D" Then
                ds.Tables.Add(objRep.ConsultaReporte(Objbdd.sp_ConsultaDiarioTodosCaja(), "Titulos " & tipo, _
                    Usunombre, tipo, hoy.Day, hoy.Month, hoy.Year, Usunombre, tipo, hoy.Day, hoy.Month, hoy.Year))
            Else
                TablasResumenDiario(ds, tipo, Usunombre)
            End If
        Next
        Return objRep.CrearReporteCrystal(tipoRep, ds, hoy, hoy)
    End Function

    ''' <summary>
    ''' Totales de caja de un día de un usuario: fila 'HOY' con los títulos 'C' y 'NDIA' con los
    ''' 'Q'. Sin usuario o sin fecha toma el usuario que ingresó y hoy; codDivPo va como parámetro
    ''' del informe y bomberos pasa a la consulta.
    ''' </summary>
    Public Function fnc_EjecutaRepDiarioCaja(ByVal predioUR As String, ByVal codDivPo As String, ByVal usuario As Object, ByVal fecha As Object, ByVal bomberos As Object) As ReportDocument
        Dim objRep As New Clas_RepTesoreria
        Dim ds As New DataSet
        Dim rep As ReportDocument
        Dim dia As Date
        Dim letra As String

        If usuario Is Nothing Then usuario = Usunombre
        If fecha Is Nothing Then fecha = Date.Today
        dia = CDate(fecha)
        For Each tipo As String In TiposRepDiario(predioUR)
            letra = tipo.Substring(0, 1)
            ds.Tables.Add(objRep.ConsultaReporte(Objbdd.sp_ConsultaDiarioCaja(letra, bomberos), "Caja " & tipo, _
                usuario, dia.Day, dia.Month, dia.Year, letra, usuario, dia.Day, dia.Month, dia.Year, letra))
        Next
        rep = objRep.CrearReporteCrystal("DIARIO_IMP", ds, dia, dia)
        rep.SetParameterValue("Param_Division", codDivPo)
        Return rep
    End Function

    ''' <summary>
    ''' Títulos dados de baja ('B' o 'J'); "BAJAS_D" y "BAJAS_G" leen los mismos datos.
    ''' </summary>
    Public Function EjecutaBajas(ByVal predioUR As String, ByVal tipoRep As String) As ReportDocument
        Dim objRep As New Clas_RepTesoreria
        Dim ds As New DataSet

        For Each tipo As String In TiposRepDiario(predioUR)
            ds.Tables.Add(objRep.ConsultaReporte(Objbdd.sp_ConsultaBajas(), "Bajas " & tipo, tipo))
        Next
        Return objRep.CrearReporteCrystal(tipoRep, ds, Date.Today, Date.Today)
    End Function

    ''' <summary>
    ''' Tipos de predio del reporte: "U" Urbano, "R" Rural; otro valor, los dos.
    ''' </summary>
    Private Function TiposRepDiario(ByVal predioUR As String) As String()
        If predioUR = "U" Then Return New String() {"Urbano"}
        If predioUR = "R" Then Return New String() {"Rural"}
        Return New String() {"Urbano", "Rural"}
    End Function

    ''' <summary>
    ''' Agrega a ds el resumen por año de lo cobrado hoy de un tipo de predio: títulos 'C' (DIA) y
    ''' 'Q' (NDIA) en una tabla, cartera vencida 'C' en otra. Con usuario, solo sus cobros (los
    ''' rurales, por el título general que el cobro graba).
    ''' </summary>
    Private Sub TablasResumenDiario(ByVal ds As DataSet, ByVal tipo As String, ByVal usuario As String)
        Dim objRep As New Clas_RepTesoreria
        Dim hoy As Date = Date.Today
        Dim letra As String = tipo.Substring(0, 1)
        Dim dt As DataTable

        dt = objRep.ConsultaReporte(Objbdd.sp_ResumenDiarioTitulos(tipo, "DIA", DP, usuario, , tipo = "Rural"), "Resumen " & tipo, letra, "C", hoy.Day, hoy.Month, hoy.Year)
        dt.Merge(objRep.ConsultaReporte(Objbdd.sp_ResumenDiarioTitulos(tipo, "NDIA", DP, usuario, , tipo = "Rural"), "Resumen " & tipo, letra, "Q", hoy.Day, hoy.Month, hoy.Year))
        ds.Tables.Add(dt)
        ds.Tables.Add(objRep.ConsultaReporte(Objbdd.sp_ResumenDiarioCartera(tipo, "DIA", DP, usuario), "Cartera " & tipo, "C", hoy.Day, hoy.Month, hoy.Year, letra))
    End Sub
#End Region

#Region " Registro catastral general "
    ''' <summary>
    ''' Registro catastral de los títulos del año y tipo ("URBANO" o "RURAL"): los de la emisión
    ''' cerrada o los nuevos ingresos, de la parroquia entre las claves desde y hasta, o de todo el
    ''' cantón si codParroquia está vacío; con valorDesde o valorHasta, solo los de avalúo en ese
    ''' rango. orden: "ALFABETICO", "CLAVE" o "VALOR". Formato "A3" usa Crp_CatastroRA3, con los
    ''' nombres de los valores adicionales; otro, Crp_CatastroR.
    ''' </summary>
    Public Function EjecutaRegistroGeneral(ByVal tipo As String, ByVal orden As String, ByVal codParroquia As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar, _
                                           ByVal frm As Form, ByVal desde As String, ByVal hasta As String, ByVal nombre As String, ByVal año As String, _
                                           ByVal emisionCerrada As Boolean, ByVal valorDesde As String, ByVal valorHasta As String, ByVal formato As String) As ReportDocument
        Dim con As ado = Conexion()
        Dim rep As ReportDocument
        stb.Text = "Consultando títulos..."
        frm.Refresh()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, Left(tipo.ToUpper, 1))
        con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
        If codParroquia <> "" Then
            con.agregaParametro("@desde", OleDb.OleDbType.VarChar, desde)
            con.agregaParametro("@hasta", OleDb.OleDbType.VarChar, hasta)
        End If
        If valorDesde <> "" Then con.agregaParametro("@valorDesde", OleDb.OleDbType.Double, valorDesde)
        If valorHasta <> "" Then con.agregaParametro("@valorHasta", OleDb.OleDbType.Double, valorHasta)
        Dim dt As DataTable = con.EjecutaDataTable(New Bdd_Reportes().sp_RegistroGeneral(emisionCerrada, codParroquia <> "", valorDesde, valorHasta, orden))
        dt.TableName = "Registro"
        If formato = "A3" Then
            rep = New Crp_CatastroRA3
            CargaParam(tipo)
            rep.SetParameterValue("param_valor1", valor1)
            rep.SetParameterValue("param_valor2", valor2)
        Else
            rep = New Crp_CatastroR
        End If
        rep.SetDataSource(dt)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_Año", año)
        rep.SetParameterValue("Param_Titulo", If(orden = "VALOR", "VALORES PREDIALES ", "REGISTRO CATASTRAL ") & tipo.ToUpper & " - " & If(codParroquia = "", "TODAS LAS PARROQUIAS", nombre.ToUpper) & _
                              If(emisionCerrada, "", " (NUEVOS INGRESOS)"))
        stb.Text = dt.Rows.Count & " títulos"
        Return rep
    End Function
#End Region

End Class
