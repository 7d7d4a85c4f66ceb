Imports ManipulaDatos

''' <summary>
''' Valoración de un predio urbano con los datos de la ficha y las tablas de valoración.
''' Terreno: precio base de la manzana × factor frente/fondo × producto de los coeficientes del
''' terreno y de la infraestructura y servicios = valor del m2; por la superficie, el valor del
''' terreno. Cada bloque: la suma de los coeficientes de estructura, acabados e instalaciones da
''' el valor del m2 de reposición (FACTORES_RANGOS); por la depreciación de su edad y el
''' coeficiente de su estado de conservación, el valor comercial del m2; por su área, el del
''' bloque. Otras inversiones: cantidad × valor unitario del rubro. El avalúo es la suma.
''' </summary>
Public Class Clas_ValoracionU

    ' Entradas que pone la ficha.
    Public ClaveCatastral As String = ""
    Public DtValTerreno As DataTable                ' Orden, Codigo, Factor (5 filas)
    Public DtvalInfraestServ As DataTable           ' Orden, Codigo, Factor (5 filas)
    Public IS_Otros As Array                        ' (i, 0) código, (i, 1) coeficiente
    Public DT_FrenteFondo As DataSet
    Public Dt_PrecioBaseTotal As DataSet
    Public Dt_factoresRangos As DataTable
    Public DT_DepreciacionT As DataTable
    Public SuperficieTerreno As Double
    Public CantFrenteFondo As Double                ' relación frente/fondo
    Public NumBloques As String = "0"
    Public DTvalEdificacion As DataTable            ' rubros de los bloques
    Public DtEdBloque As DataTable                  ' Bloque, Area
    Public DTOtrasInver As DataTable
    ' Valoración general (Cat_ValoracionBloque): tipoVal "Bl" empieza un bienio; el año que se valora.
    Public tipoVal As String = ""
    Public añoValoracionCombo As String = ""

    ' Resultados.
    Public PrecioBase As Double
    Public FactorFrentefondo As Double
    Public CoefAfectacion As Double
    Public Valorm2Terreno As Double
    Public ValorTerreno As Double
    Public DtValoresEdBloque As DataTable
    Public ValorComercialEdificacion As Double
    Public Val_OtrasInver As Double
    Public ValorPredial As Double
    Public DtValoresPredio As DataTable

    ''' <summary>
    ''' Cinco filas (Orden 1 a 5) con código y factor vacíos, que llenan las listas de la ficha.
    ''' </summary>
    Public Sub Ed_llenar_grillaInicial_TerrenoIS(ByVal dt As DataTable)
        For i As Integer = 1 To 5
            dt.Rows.Add(i, "", "")
        Next
    End Sub

    ''' <summary>
    ''' Deja vacía la tabla de valores del predio (una fila por predio valorado) y los resultados.
    ''' </summary>
    Public Sub fnc_ConfigDTvaloresPredio()
        DtValoresPredio = New DataTable("VALORES_PREDIO")
        For Each columna As String In New String() {"Pre_CodigoCatastral", "ValPr_CoefAfecTerr", "ValPr_ValM2TerrAfec", _
                "ValPr_ValTotalTerrPredio", "ValPr_ValTotalEdifPredio", "ValPr_ValOtrasInver", "ValPr_ValComerPredio"}
            DtValoresPredio.Columns.Add(columna)
        Next
        PrecioBase = 0 : FactorFrentefondo = 1 : CoefAfectacion = 1 : Valorm2Terreno = 0 : ValorTerreno = 0
        ValorComercialEdificacion = 0 : Val_OtrasInver = 0 : ValorPredial = 0
    End Sub

    ''' <summary>
    ''' Calcula los valores; tipo "ind" es la valoración de una ficha. Los valores se redondean a
    ''' decimales. Las tablas que no se pusieron no entran en el cálculo.
    ''' </summary>
    Public Sub Valoracion(ByVal tipo As String, ByVal decimales As Integer)
        ' Terreno
        PrecioBase = 0
        If Not Dt_PrecioBaseTotal Is Nothing AndAlso Dt_PrecioBaseTotal.Tables.Count > 0 Then
            For Each fila As DataRow In Dt_PrecioBaseTotal.Tables(0).Rows
                If CStr(fila(0)) = Mid(ClaveCatastral, 7, 2) And CStr(fila(1)) = Mid(ClaveCatastral, 9, 2) And CStr(fila(2)) = Mid(ClaveCatastral, 11, 2) Then
                    PrecioBase = CDbl(fila(3))
                End If
            Next
        End If
        FactorFrentefondo = 1
        If Not DT_FrenteFondo Is Nothing AndAlso DT_FrenteFondo.Tables.Count > 0 Then
            FactorFrentefondo = Rango(DT_FrenteFondo.Tables(0), CantFrenteFondo, 1)
        End If
        CoefAfectacion = Producto(DtValTerreno) * Producto(DtvalInfraestServ)
        If Not IS_Otros Is Nothing Then
            For i As Integer = 0 To IS_Otros.GetLength(0) - 1
                If IsNumeric(IS_Otros.GetValue(i, 1)) Then CoefAfectacion *= CDbl(IS_Otros.GetValue(i, 1))
            Next
        End If
        Valorm2Terreno = Math.Round(PrecioBase * FactorFrentefondo * CoefAfectacion, decimales)
        ValorTerreno = Math.Round(Valorm2Terreno * SuperficieTerreno, decimales)

        ' Edificación
        DtValoresEdBloque = New DataTable("ValoresBloque")
        For Each columna As String In New String() {"Numbloque", "SumaIndices", "Valorm2Reposicion", "Valorm2Comercial", "Superficie", "ValorComercialbloque"}
            DtValoresEdBloque.Columns.Add(columna, GetType(Double))
        Next
        ' El bloque como texto: la columna 6 que muestra CatR_valoracion.
        DtValoresEdBloque.Columns.Add("Bloque")
        ValorComercialEdificacion = 0
        If Not DtEdBloque Is Nothing And Not DTvalEdificacion Is Nothing Then
            For Each bloque As DataRow In DtEdBloque.Rows
                Dim numero As String = CStr(bloque(0))
                Dim suma As Double = 0, edad As Double = 0, conservacion As Double = 1
                For Each rubro As DataRow In DTvalEdificacion.Rows
                    If CStr(rubro(3)) <> numero Then Continue For
                    Dim codigo As String = CStr(rubro(0))
                    If codigo.StartsWith("02") Or codigo.StartsWith("03") Or codigo.StartsWith("04") Then suma += CDbl(DatoACero(rubro(2)))
                    If codigo.StartsWith("0102") And edad = 0 Then edad = Val(rubro(4))
                    If codigo.StartsWith("0104") And Val(rubro(4)) > 0 Then edad = Val(rubro(4))
                    If codigo.StartsWith("0103") Then conservacion = CDbl(DatoACero(rubro(2)))
                Next
                Dim reposicion As Double = Rango(Dt_factoresRangos, suma, 0)
                Dim m2 As Double = Math.Round(reposicion * Depreciacion(edad) * conservacion, decimales)
                Dim area As Double = CDbl(DatoACero(bloque(1)))
                Dim valor As Double = Math.Round(m2 * area, decimales)
                DtValoresEdBloque.Rows.Add(CDbl(numero), suma, reposicion, m2, area, valor, numero)
                ValorComercialEdificacion += valor
            Next
        End If

        ' Otras inversiones
        Val_OtrasInver = 0
        If Not DTOtrasInver Is Nothing Then
            Dim con As New ado
            con.TipoBDD = Nombrebdd
            con.DataSource = servidor
            For Each fila As DataRow In DTOtrasInver.Rows
                If fila.RowState = DataRowState.Deleted Then Continue For
                con.LimpiarParametro()
                con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, fila("Codigos_cod"))
                Dim precio As DataTable = con.EjecutaDataTable(New Bdd_ValoracionRural().sp_PrecioOtrasInver("U"))
                If precio.Rows.Count = 0 Then Continue For
                fila("VU") = CDbl(DatoACero(precio.Rows(0)(2)))
                fila("VT") = Math.Round(CDbl(fila("VU")) * CDbl(DatoACero(fila("Unidad"))), decimales)
                Val_OtrasInver += CDbl(fila("VT"))
            Next
        End If
        ValorPredial = ValorTerreno + ValorComercialEdificacion + Val_OtrasInver
    End Sub

    ''' <summary>
    ''' Agrega la fila del predio valorado a la tabla de valores del predio.
    ''' </summary>
    Public Sub Insertar_ValoresPredioA_DT()
        DtValoresPredio.Rows.Add(ClaveCatastral, CoefAfectacion, Valorm2Terreno, ValorTerreno, ValorComercialEdificacion, Val_OtrasInver, ValorPredial)
    End Sub

    ' Valor (tercera columna) de la fila cuyo rango (mayor que la primera, hasta la segunda)
    ' contiene x; sinRango si ninguna.
    Private Function Rango(ByVal dt As DataTable, ByVal x As Double, ByVal sinRango As Double) As Double
        If dt Is Nothing Then Return sinRango
        For Each fila As DataRow In dt.Rows
            If x > CDbl(fila(0)) And x <= CDbl(fila(1)) Then Return CDbl(fila(2))
        Next
        Return sinRango
    End Function

    ' Factor de la tabla de depreciación para la edad (de Desde a Hasta inclusive); 1 sin tabla.
    Private Function Depreciacion(ByVal edad As Double) As Double
        If DT_DepreciacionT Is Nothing Then Return 1
        For Each fila As DataRow In DT_DepreciacionT.Rows
            If edad >= CDbl(fila(0)) And edad <= CDbl(fila(1)) Then Return CDbl(fila(2))
        Next
        Return 1
    End Function

    ' Producto de los factores (columna 2) que tienen valor.
    Private Function Producto(ByVal dt As DataTable) As Double
        Dim p As Double = 1
        If dt Is Nothing Then Return p
        For Each fila As DataRow In dt.Rows
            If IsNumeric(fila(2)) Then p *= CDbl(fila(2))
        Next
        Return p
    End Function
End Class
