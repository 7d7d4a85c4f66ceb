Imports System.Text

''' <summary>
''' Consultas de los reportes de catastro. Los ? son posicionales: el llamador agrega los
''' parámetros en el orden en que aparecen en el texto.
''' </summary>
Public Class Bdd_Reportes
    Dim sentencia As StringBuilder

    ''' <summary>
    ''' Dueño de cada predio: una fila por predio con el nombre y el RUC/CI de VISTA_PREDIOS_N_J.
    ''' </summary>
    Private Const PropietarioPredio As String = " left join (select Pre_CodigoCatastral, max(Nombre) as Nombre, max(RUC_CI) as RUC_CI" & _
        " from VISTA_PREDIOS_N_J group by Pre_CodigoCatastral) N on N.Pre_CodigoCatastral = P.Pre_CodigoCatastral "

    ''' <summary>
    ''' Predios con su RUC/CI y nombre (columnas 0, 1 y 2) para la prueba de tarifas. La clave es
    ''' un prefijo; "TODOS" no filtra el tipo ni el dominio ('1' público, '2' privado). Marcas: la
    ''' clave seguida de %, y el tipo y el dominio cuando filtran.
    ''' </summary>
    Public Function sp_PrediosNJ(ByVal clave As String, ByVal tipo As String, ByVal dominio As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Pre_CodigoCatastral, RUC_CI, Nombre from VISTA_PREDIOS_N_J ")
        sentencia.Append(" where Pre_CodigoCatastral like ? ")
        If tipo <> "TODOS" Then sentencia.Append(" and pre_tipo = ? ")
        If dominio <> "TODOS" Then sentencia.Append(" and pre_dominio = ? ")
        sentencia.Append(" order by Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Predios ingresados por parroquia, zona y sector, con las áreas de terreno y construcción.
    ''' Marcas: tipo de predio y prefijo de la clave (la parroquia, vacío todas) seguido de %.
    ''' </summary>
    Public Function sp_RepDigitacion() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select left(P.Pre_CodigoCatastral,6) as Parroquia, D.DivPo_Nombre as NombreParroquia, ")
        sentencia.Append(" substring(P.Pre_CodigoCatastral,7,2) as Zona, substring(P.Pre_CodigoCatastral,9,2) as Sector, ")
        sentencia.Append(" count(*) as Predios, sum(case when P.Pre_AreaTotalConst > 0 then 1 else 0 end) as Edificados, ")
        sentencia.Append(" sum(P.Pre_AreaTotalTer) as AreaTerreno, sum(P.Pre_AreaTotalConst) as AreaConstruccion ")
        sentencia.Append(" from PREDIO P left join DIVISION_POLITICA D on D.DivPo_Codigo = left(P.Pre_CodigoCatastral,6) ")
        sentencia.Append(" where P.Pre_Tipo = ? and P.Pre_CodigoCatastral like ? ")
        sentencia.Append(" group by left(P.Pre_CodigoCatastral,6), D.DivPo_Nombre, substring(P.Pre_CodigoCatastral,7,2), substring(P.Pre_CodigoCatastral,9,2) ")
        sentencia.Append(" order by 1, 3, 4 ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Datos que valida el reporte de validación, predio por predio. Marcas: tipo, clave desde y
    ''' clave hasta. El urbano cuenta sus bloques; el rural trae cultivos y forestales.
    ''' </summary>
    Public Function sp_Validacion(ByVal tipo As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select P.Pre_CodigoCatastral, N.Nombre, N.RUC_CI, P.Pre_AreaTotalTer, P.Pre_AreaTotalConst, ")
        If tipo = "URBANO" Then
            sentencia.Append(" P.Pre_FrentePrincipal, (select count(*) from BLOQUES_PREDIO B where B.Pre_CodigoCatastral = P.Pre_CodigoCatastral) as Bloques, ")
        Else
            sentencia.Append(" V.ValPr_ValCultivos, V.ValPr_ValForestales, ")
        End If
        sentencia.Append(" V.ValPr_ValTotalTerrPredio, V.ValPr_ValTotalEdifPredio, V.ValPr_ValComerPredio ")
        sentencia.Append(" from PREDIO P " & PropietarioPredio)
        sentencia.Append(" left join VALORES_PREDIO V on V.Pre_CodigoCatastral = P.Pre_CodigoCatastral ")
        sentencia.Append(" where P.Pre_Tipo = ? and P.Pre_CodigoCatastral between ? and ? ")
        sentencia.Append(" order by P.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Datos de la notificación de cada predio valorado: dueño, domicilio, ubicación, áreas y
    ''' avalúos. Marcas: tipo, clave desde y clave hasta.
    ''' </summary>
    Public Function sp_Notificacion() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select G.Pre_CodigoCatastral, G.Nombre, G.RUC_CI, G.Pro_DireccionDomicilio, G.Sitio, G.Calle, G.Pre_Numero, ")
        sentencia.Append(" G.Pre_AreaTotalTer, G.Pre_AreaTotalConst, V.ValPr_ValTotalTerrPredio, V.ValPr_ValTotalEdifPredio, ")
        sentencia.Append(" V.ValPr_ValComerPredio, V.ValPr_BaseImponible, V.ValPr_IPU ")
        sentencia.Append(" from VISTA_PREDIO_GENERAL G inner join PREDIO P on P.Pre_CodigoCatastral = G.Pre_CodigoCatastral ")
        sentencia.Append(" inner join VALORES_PREDIO V on V.Pre_CodigoCatastral = G.Pre_CodigoCatastral ")
        sentencia.Append(" where P.Pre_Tipo = ? and G.Pre_CodigoCatastral between ? and ? ")
        sentencia.Append(" order by G.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Predios marcados con una exención, afectación o recargo (columna de la vista, 1 = tiene) y
    ''' sus valores. Una marca: el tipo de predio. orden "N" ordena por nombre, otro por clave.
    ''' </summary>
    Public Function sp_Exenciones(ByVal vista As String, ByVal columna As String, ByVal orden As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select v.Pre_CodigoCatastral, v.Nombre, v.RUC_CI, V2.ValPr_ValComerPredio, V2.ValPr_BaseImponible, V2.ValPr_IPU ")
        sentencia.Append(" from " & vista & " v left join VALORES_PREDIO V2 on V2.Pre_CodigoCatastral = v.Pre_CodigoCatastral ")
        sentencia.Append(" where v." & columna & " = 1 and v.pre_tipo = ? ")
        If orden = "N" Then
            sentencia.Append(" order by v.Nombre, v.Pre_CodigoCatastral ")
        Else
            sentencia.Append(" order by v.Pre_CodigoCatastral ")
        End If
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Registro catastral: un título por fila, del año y tipo dados (marcas: letra del tipo 'U' o
    ''' 'R' y año). cerrada toma los títulos de la emisión (estados C, E y B); si no, los nuevos
    ''' ingresos (Q, N y J). Con rango se agregan las marcas clave desde y clave hasta; con
    ''' valorDesde o valorHasta, el avalúo mínimo y máximo, en ese orden. orden: "ALFABETICO",
    ''' "CLAVE" o "VALOR" (avalúo).
    ''' </summary>
    Public Function sp_RegistroGeneral(ByVal cerrada As Boolean, ByVal conRango As Boolean, ByVal valorDesde As String, ByVal valorHasta As String, ByVal orden As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select T.Pre_CodigoCatastral as Clave, T.TitPr_NumTitulo as Titulo, T.TitPr_Nombres as Nombre, T.TitPr_RUC_CI as RUC_CI, ")
        sentencia.Append(" T.TitPr_ValTotalTerrPredio as Terreno, T.TitPr_ValTotalEdifPredio as Edificacion, ")
        sentencia.Append(" coalesce(T.TitPr_ValCultivos,0) + coalesce(T.TitPr_ValForestales,0) + coalesce(T.TitPr_ValObrasInter,0) + coalesce(T.TitPr_ValOtrasInver,0) as OtrasInversiones, ")
        sentencia.Append(" T.TitPr_ValComerPredio as Avaluo, T.TitPr_RebajaHipotec as RebajaHipotec, T.TitPr_BaseImponible as BaseImponible, ")
        sentencia.Append(" T.TitPr_IPU as Impuesto, T.TitPr_TasaAdministrativa as TasaAdministrativa, T.TitPr_Bomberos as Bomberos, ")
        sentencia.Append(" T.TitPr_SolNoEdif as SolarNoEdificado, T.TitPr_ConstObsoleta as ConstObsoleta, T.TitPr_SNERecargo as RecargoSNE, ")
        sentencia.Append(" T.TitPr_Valor1 as Valor1, T.TitPr_Valor2 as Valor2, T.TitPr_ValorEmitido as ValorEmitido ")
        sentencia.Append(" from SOLO_TITULOS T ")
        sentencia.Append(" where substring(T.TitPr_NumTitulo,14,1) = ? and left(T.TitPr_NumTitulo,4) = ? ")
        If cerrada Then
            sentencia.Append(" and T.TitPr_Estado in ('C','E','B') ")
        Else
            sentencia.Append(" and T.TitPr_Estado in ('Q','N','J') ")
        End If
        If conRango Then sentencia.Append(" and T.Pre_CodigoCatastral between ? and ? ")
        If valorDesde <> "" Then sentencia.Append(" and T.TitPr_ValComerPredio >= ? ")
        If valorHasta <> "" Then sentencia.Append(" and T.TitPr_ValComerPredio <= ? ")
        Select Case orden
            Case "ALFABETICO"
                sentencia.Append(" order by T.TitPr_Nombres, T.Pre_CodigoCatastral ")
            Case "VALOR"
                sentencia.Append(" order by T.TitPr_ValComerPredio, T.Pre_CodigoCatastral ")
            Case Else
                sentencia.Append(" order by T.Pre_CodigoCatastral ")
        End Select
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Predios de un dueño (marca: su cédula o RUC) con su tipo, dominio y avalúo.
    ''' </summary>
    Public Function sp_PrediosPropietario() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select N.Pre_CodigoCatastral, N.pre_tipo, N.pre_dominio, V.ValPr_ValComerPredio, V.ValPr_IPU ")
        sentencia.Append(" from VISTA_PREDIOS_N_J N left join VALORES_PREDIO V on V.Pre_CodigoCatastral = N.Pre_CodigoCatastral ")
        sentencia.Append(" where N.RUC_CI = ? ")
        sentencia.Append(" order by N.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Predios valorados del tipo (primera marca) cuya clave empieza con la segunda marca o cuyo
    ''' dueño contiene la tercera.
    ''' </summary>
    Public Function sp_BuscaPredios() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select distinct N.Pre_CodigoCatastral, N.Nombre, N.RUC_CI, V.ValPr_ValComerPredio ")
        sentencia.Append(" from VISTA_PREDIOS_N_J N inner join VALORES_PREDIO V on V.Pre_CodigoCatastral = N.Pre_CodigoCatastral ")
        sentencia.Append(" where N.pre_tipo = ? and (N.Pre_CodigoCatastral like ? or N.Nombre like ?) ")
        sentencia.Append(" order by N.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

End Class
