Imports ManipulaDatos

''' <summary>
''' Valoración de un predio rural con las tablas de la ficha (lotes de terreno, cultivos, obras
''' internas y otras inversiones) y los precios de Bdd_ValoracionRural. Las edificaciones se
''' valoran con objedif, la valoración urbana de los bloques.
''' </summary>
Public Class Clas_ValoracionRural

    Private con As New ado
    Private sp As New Bdd_ValoracionRural

    Public CodigoCatastral As String
    ''' <summary>
    ''' Superficie total del predio en hectáreas: escoge el rango de SUPERFICIE_RURAL.
    ''' </summary>
    Public superficieTerreno As Double
    Public Terrenos As DataTable
    Public Cultivos As DataTable
    Public ObrasInternas As DataTable
    Public OtrasInver As DataTable
    Public Dt_factoresRangos As DataTable
    Public objedif As New Clas_ValoracionU

    Private _terrenoAfectado, _cultivos, _forestales, _obrasInternas, _otrasInver, _edificacion As Double

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

#Region "Valores del predio"
    Public ReadOnly Property Val_TerrenoAfectado() As Double
        Get
            Return _terrenoAfectado
        End Get
    End Property

    Public ReadOnly Property Val_Cultivos() As Double
        Get
            Return _cultivos
        End Get
    End Property

    Public ReadOnly Property Val_Forestales() As Double
        Get
            Return _forestales
        End Get
    End Property

    Public ReadOnly Property Val_ObrasInternas() As Double
        Get
            Return _obrasInternas
        End Get
    End Property

    Public ReadOnly Property Val_OtrasInver() As Double
        Get
            Return _otrasInver
        End Get
    End Property

    Public ReadOnly Property Val_Edificacion() As Double
        Get
            Return _edificacion
        End Get
    End Property

    Public ReadOnly Property Val_PredioRural() As Double
        Get
            Return _terrenoAfectado + _cultivos + _forestales + _obrasInternas + _otrasInver + _edificacion
        End Get
    End Property

    ''' <summary>
    ''' Deja en cero los valores del predio antes de una nueva valoración.
    ''' </summary>
    Public Sub fnc_ConfigDTvaloresPredio()
        _terrenoAfectado = 0 : _cultivos = 0 : _forestales = 0
        _obrasInternas = 0 : _otrasInver = 0 : _edificacion = 0
    End Sub
#End Region

    ''' <summary>
    ''' Valora el predio: cada lote, cultivo y obra interna queda con su valor unitario (VU) y su
    ''' subtotal (VT) en su tabla.
    ''' </summary>
    Public Sub ValorPredioRural()
        _terrenoAfectado = ValorTerrenos() * CoeficienteAfectacion()
        ValorCultivos()
        _obrasInternas = ValorObrasInternas()
        _otrasInver = ValorOtrasInver()
        If CDbl(DatoACero(objedif.NumBloques)) > 0 Then
            objedif.Valoracion("ind", 2)
            _edificacion = objedif.ValorComercialEdificacion
        End If
    End Sub

    Private Function Consultar(ByVal sentencia As String, ByVal ParamArray valores() As Object) As DataTable
        con.LimpiarParametro()
        For Each valor As Object In valores
            con.agregaParametro("@p", If(TypeOf valor Is Double, OleDb.OleDbType.Double, OleDb.OleDbType.VarChar), valor)
        Next
        Return con.EjecutaDataTable(sentencia)
    End Function

    ''' <summary>
    ''' Primer dato de la consulta, o cero si no devuelve filas.
    ''' </summary>
    Private Function Dato(ByVal dt As DataTable, ByVal columna As Integer) As Double
        If dt.Rows.Count = 0 Then Return 0
        Return CDbl(DatoACero(dt.Rows(0).Item(columna)))
    End Function

    ''' <summary>
    ''' Cada lote vale, por hectárea, el valor de su clase de tierra en el rango de superficie del
    ''' predio por el coeficiente de su uso de suelo.
    ''' </summary>
    Private Function ValorTerrenos() As Double
        Dim total As Double = 0
        Dim rango As String = ""
        Dim usos As DataTable = Consultar(sp.sp_SacaUsoSUELORURAL)
        Dim dt As DataTable = Consultar(sp.sp_CodigoTerreno, superficieTerreno, superficieTerreno)
        If dt.Rows.Count > 0 Then rango = CStr(dt.Rows(0).Item(0))
        For Each fila As DataRow In Terrenos.Rows
            Dim uso() As DataRow = usos.Select("UsoSuR_Codigo = '" & Replace(CStr(fila("US_cod")), "'", "''") & "'")
            fila("VU") = Dato(Consultar(sp.sp_PrecioTerreno, fila("CS_cod"), rango), 0) * If(uso.Length > 0, CDbl(DatoACero(uso(0).Item(1))), 0)
            fila("VT") = fila("VU") * CDbl(DatoACero(fila("Superficie")))
            total += fila("VT")
        Next
        Return total
    End Function

    ''' <summary>
    ''' Producto de los coeficientes de la descripción del terreno y de la infraestructura y
    ''' servicios grabados del predio.
    ''' </summary>
    Private Function CoeficienteAfectacion() As Double
        Dim coeficiente As Double = 1
        For Each fila As DataRow In Consultar(sp.sp_TodoDescTerreno(CodigoCatastral)).Rows
            coeficiente *= CDbl(DatoACero(fila(3)))
        Next
        For Each fila As DataRow In Consultar(sp.sp_InfraServ, CodigoCatastral, "R").Rows
            coeficiente *= CDbl(DatoACero(fila(1)))
        Next
        Return coeficiente
    End Function

    ''' <summary>
    ''' Un cultivo con rangos de edad en FORESTALES es forestal y vale por planta el valor del
    ''' rango de su edad; los demás, el de CONSERV_CULTIVOS para su estado de conservación. El
    ''' valor por hectárea es ese valor por las plantas por hectárea.
    ''' </summary>
    Private Sub ValorCultivos()
        Dim forestales As DataTable = Consultar(sp.sp_PrecioCultivos("F"))
        Dim codigo As String
        Dim edad As Double
        For Each fila As DataRow In Cultivos.Rows
            codigo = Replace(CStr(fila("Codigo")), "'", "''")
            edad = CDbl(DatoACero(fila("Edad")))
            If forestales.Select("TipCu_Codigo = '" & codigo & "'").Length > 0 Then
                Dim rango() As DataRow = forestales.Select("TipCu_Codigo = '" & codigo & "' and For_EdadDesde < " & Str(edad) & " and For_EdadHasta >= " & Str(edad))
                fila("VU") = If(rango.Length > 0, CDbl(rango(0).Item("For_Valor")), 0) * CDbl(DatoACero(fila("NumPlantas")))
                fila("VT") = fila("VU") * CDbl(DatoACero(fila("Superficie")))
                _forestales += fila("VT")
            Else
                fila("VU") = Dato(Consultar(sp.sp_PrecioCultivos("P"), fila("Codigo"), Left(DatoNulo(fila("Conservacion_desc")), 3)), 0) * CDbl(DatoACero(fila("NumPlantas")))
                fila("VT") = fila("VU") * CDbl(DatoACero(fila("Superficie")))
                _cultivos += fila("VT")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Cada obra vale el valor de su tipo por el coeficiente de su conservación, por la cantidad.
    ''' </summary>
    Private Function ValorObrasInternas() As Double
        Dim total As Double = 0
        Dim conservacion As DataTable = Consultar(sp.sp_ConservObrasInternas)
        For Each fila As DataRow In ObrasInternas.Rows
            Dim estado() As DataRow = conservacion.Select("ConObI_Codigo = '" & Replace(DatoNulo(fila("Conservacion_cod")), "'", "''") & "'")
            fila("VU") = Dato(Consultar(sp.sp_ObrasInternas, fila("Codigo")), 0) * If(estado.Length > 0, CDbl(DatoACero(estado(0).Item(2))), 0)
            fila("VT") = fila("VU") * CDbl(DatoACero(fila("Cantidad")))
            total += fila("VT")
        Next
        Return total
    End Function

    ''' <summary>
    ''' Otras inversiones: el coeficiente rural del rubro (columna 3) por su número o área
    ''' (columna 2).
    ''' </summary>
    Private Function ValorOtrasInver() As Double
        Dim total As Double = 0
        For Each fila As DataRow In OtrasInver.Rows
            total += Dato(Consultar(sp.sp_PrecioOtrasInver("R"), fila(3)), 2) * CDbl(DatoACero(fila(2)))
        Next
        Return total
    End Function

End Class
