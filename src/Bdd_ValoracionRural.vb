Imports System.Text
Public Class Bdd_ValoracionRural
    ''' <summary>
    ''' Holds only the builder from the most recent call that uses it; each such method creates a
    ''' new builder first, so no text carries over between calls.
    ''' </summary>
    Private sentencia As StringBuilder

    '********************************* VAMOS SOLO CON EL SQL(MAESTRO-DETALLE) *******************************************
    'CONSULTAR INFRAESTRUCTURA Y SERVICIOS POR PREDIO OJO CON CADA TIPO DE PREDIO
    Public Function sp_InfraServ() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select I.InfSe_Codigo,I.InfSe_Coeficiente ")
        sentencia.Append("from INFRA_SERV I,INFRA_SERV_PREDIO IP ")
        sentencia.Append("where I.InfSe_Codigo = IP.InfSe_Codigo ")
        ' Two placeholders in order: the cadastral code first, then the property type that filters
        ' the coefficient rows.
        sentencia.Append("and Pre_CodigoCatastral=? ")
        sentencia.Append("and InfSe_TipoPredio=? ")
        Return sentencia.ToString
    End Function
    'CONSULTAR DESC TERRENOS POR PREDIO
    Public Function sp_CodigoTerreno() As String
        'Consultar de la superficie
        sentencia = New StringBuilder(String.Empty)
        ' The statement is wrapped in parentheses, so the text can also be placed inside another
        ' statement as a subquery.
        sentencia.Append("(select SupRu_Codigo from SUPERFICIE_RURAL ")
        ' The same value is bound to both placeholders. The band's lower bound is excluded and its
        ' upper bound is included; with bands 0–5 and 5–10, the value 5 matches only the first
        ' band.
        sentencia.Append("where ? > SupRu_ValorIni and ? <= SupRu_ValorFin")
        ' Only surface codes below 20 are considered.
        sentencia.Append(" and SupRu_Codigo < 20 )")
        Return sentencia.ToString
    End Function
    ' ''precio tierras
    Public Function sp_PrecioTerrenoMigracion() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select TabRu_valor from TABLAS_RURAL ")
        ' The value is bound twice with the same exclusive-lower, inclusive-upper rule as the
        ' surface bands, and the third placeholder is the land-use code.
        sentencia.Append("where ? > TabRu_ValorIni and ? <= TabRu_ValorFin")
        sentencia.Append(" and UsoSuR_Codigo = ?")
        Return sentencia.ToString
    End Function

    ' ''precio tierras
    Public Function sp_PrecioTerreno() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("Select ValApR_ValorTerreno ")
        sentencia.Append("from VALOR_APLIC_RURAL VA, CLASE_TIERRAS CT, ")
        sentencia.Append("SUPERFICIE_RURAL as SR ")
        sentencia.Append("where SR.SupRu_Codigo = VA.SupRu_Codigo ")
        sentencia.Append("and CT.ClaTi_Codigo=VA.ClaTi_Codigo ")
        ' The land class comes first and the surface code second; SR is joined in so the statement
        ' can apply the below-20 limit on the surface code.
        sentencia.Append("and CT.ClaTi_Codigo=? ")
        sentencia.Append("and SR.SupRu_Codigo=? ")
        sentencia.Append(" and SR.SupRu_Codigo < 20")
        Return sentencia.ToString
    End Function

    Public Function sp_ServBasicos() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select InfSe_Descripcion, InfSe_Coeficiente ")
        sentencia.Append(" from INFRA_SERV ")
        ' The parent code comes first and the property type second; each matching child row
        ' returns its description and coefficient.
        sentencia.Append(" where InfSe_CodigoPadre = ? ")
        sentencia.Append(" and InfSe_TipoPredio = ? ")
        Return sentencia.ToString
    End Function
    Public Function sp_PrecioOtrasInver(ByVal tipoPredio As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select DesEd_Codigo, DesEd_Descripcion, ")
        ' Only "U" selects the urban coefficient column. Any other value, including Nothing (which
        ' Visual Basic compares as an empty string), selects the rural column.
        If tipoPredio = "U" Then
            sentencia.Append(" DesEd_coefUrb ")
        Else
            sentencia.Append(" DesEd_coefRur ")
        End If
        sentencia.Append(" from DESC_EDIFICACION ")

        sentencia.Append("where DesEd_Codigo=? ")
        Return sentencia.ToString
    End Function

    Public Function sp_PrecioCultivos(ByVal tipo As String) As String
        sentencia = New StringBuilder(String.Empty)
        ' "P" builds a priced lookup for one crop type, and "F" builds an unfiltered list of
        ' forestry price bands. Any other value returns an empty string.
        If tipo = "P" Then
            sentencia.Append("select ConCu_Valor,TipCu_Porcentaje from CONSERV_CULTIVOS C, TIPO_CULTIVO T ")
            sentencia.Append("where T.TipCu_Codigo = C.TipCu_Codigo ")
            sentencia.Append("and T.TipCu_Codigo=? ")
            ' The second placeholder is compared with the first three characters of the stored
            ' conservation type.
            sentencia.Append("and left(ConCu_Tipo,3)=? ")
        ElseIf tipo = "F" Then
            ' This branch has no placeholders and returns every band with its age range, so the
            ' caller must pick the row whose age range fits.
            sentencia.Append(" select F.TipCu_Codigo, ")
            sentencia.Append("For_EdadDesde,For_EdadHasta, ")
            sentencia.Append("For_Valor,TipCu_Porcentaje from FORESTALES F, TIPO_CULTIVO TC ")
            sentencia.Append("WHERE F.TipCu_Codigo=TC.TipCu_Codigo")
        End If

        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' This parameterless overload builds the same statement as sp_FactorConserForestal: the parent
    ''' code first, then the description.
    ''' </summary>
    Public Function sp_PrecioCultivos() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select CoeDeE_Valor from PARAMETROS_GENERALES ")
        sentencia.Append("where CoeDeE_CodigoPadre=? ")
        sentencia.Append("and CoeDeE_Descripcion=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_FactorConserForestal() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select CoeDeE_Valor from PARAMETROS_GENERALES ")
        sentencia.Append(" where CoeDeE_CodigoPadre=? ")
        sentencia.Append(" and CoeDeE_Descripcion=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConservObrasInternas() As String
        sentencia = New StringBuilder(String.Empty)
        ' This statement has no filter and returns every conservation grade with its coefficient.
        sentencia.Append("SELECT ConObI_Codigo,ConObi_Descripcion,ConObI_Coeficiente ")
        sentencia.Append("from CONSERV_OBRAS_INTE ")
        Return sentencia.ToString
    End Function
    Public Function sp_ObrasInternas() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT TipObi_Valor from TIPO_OBRAS_INTER ")
        sentencia.Append(" WHERE TipObI_Codigo=?")
        Return sentencia.ToString
    End Function
    Public Function sp_Consultar_Valoracion() As String
        ' The local builder hides the sentencia field, so this method leaves the field untouched;
        ' the later methods that declare their own builder behave the same way.
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("select pre_codigocatastral  from VALORES_PREDIO ")
        ' The cadastral code comes first and the period second; a returned row means a valuation
        ' already exists for that pair.
        sentencia.Append("where pre_codigocatastral=? ")
        sentencia.Append("and PerCa_Codigo=? ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Consultar_ValoracionTotal() As String
        Dim sentencia As New StringBuilder(String.Empty)
        ' This statement has no filter and lists the cadastral code of every stored valuation.
        sentencia.Append("select pre_codigocatastral  from VALORES_PREDIO ")
        Return sentencia.ToString()
    End Function

    Public Function sp_Grabar_Valoracion()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO VALORES_PREDIO ")
        sentencia.Append("(PerCa_Codigo,Pre_CodigoCatastral, ValPr_CoefAfecTerr, ")
        sentencia.Append("ValPr_ValM2TerrAfec, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio, ")
        sentencia.Append("ValPr_ValCultivos, ValPr_ValForestales,ValPr_ValObrasInter, ValPr_ValOtrasInver, ")
        sentencia.Append("ValPr_ValComerPredio) ")
        ' There are eleven placeholders, bound in the column order listed above: the period, the
        ' cadastral code, then the nine valuation amounts.
        sentencia.Append("VALUES(?,?,?,?,?,?,?,?,?,?,?) ")
        Return sentencia.ToString()
    End Function
    Public Function sp_SacaUsoSUELORURAL()
        Dim sentencia As New StringBuilder(String.Empty)
        ' This statement has no filter and returns every land-use code with its coefficient.
        sentencia.Append("SELECT UsoSuR_Codigo,UsoSuR_Coeficiente ")
        sentencia.Append("from USO_SUELO_RURAL ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Actualizar_Valoracion()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("UPDATE VALORES_PREDIO ")
        ' The nine new values are bound first, in this order, followed by the cadastral code and
        ' the period that pick the row.
        sentencia.Append("SET ValPr_CoefAfecTerr=?,  ")
        sentencia.Append("ValPr_ValM2TerrAfec=?,  ")
        sentencia.Append("ValPr_ValTotalTerrPredio=?,  ")
        sentencia.Append("ValPr_ValTotalEdifPredio=?,  ")
        sentencia.Append("ValPr_ValCultivos=?,  ")
        sentencia.Append("ValPr_ValForestales=?,  ")
        sentencia.Append("ValPr_ValObrasInter=?, ")
        sentencia.Append("ValPr_ValOtrasInver=?,  ")
        sentencia.Append("ValPr_ValComerPredio=? ")
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("and PerCa_Codigo=? ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Actualizar_Tierras()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("UPDATE TERRENO_RURAL_PREDIO ")
        ' The subtotal comes first; the cadastral code, land class and land-use code together
        ' identify the terrain row.
        sentencia.Append("set TerRuP_ValSubTotal=?  ")
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("and ClaTi_Codigo=? ")
        sentencia.Append("and UsoSuR_Codigo=? ")
        Return sentencia.ToString()
    End Function

    Public Function sp_Actualizar_Cultivos()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append(" UPDATE CULTIVOS_INVER_PREDIO SET CulInP_Valor=? ")
        ' This update matches on the first two characters of the stored conservation type, so the
        ' last placeholder must be a two-character prefix.
        sentencia.Append(" WHERE Pre_CodigoCatastral=? AND TipCu_Codigo=? and left(ConCu_Tipo,2)=? ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Actualizar_Forestales()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append(" UPDATE CULTIVOS_INVER_PREDIO SET CulInP_Valor=? ")
        ' Unlike the crop update, this one compares the full conservation type.
        sentencia.Append(" WHERE Pre_CodigoCatastral=? AND TipCu_Codigo=? and ConCu_Tipo=? ")
        Return sentencia.ToString()
    End Function
    '****************************************************valoracion PH********************************************************************************************************
    Public Function sp_Consultar_ValoresPH()
        Dim sentencia As New StringBuilder(String.Empty)


        sentencia.Append("SELECT PerCa_Codigo, Pre_CodigoCatastral, ValPr_CoefAfecTerr, ")
        sentencia.Append("ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio, ")
        sentencia.Append("ValPr_ValComerPredio FROM VALORES_PREDIO ")
        ' Only the cadastral code filters the rows, so one row is returned for each period stored
        ' for that property.
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Grabar_ValoracionPH()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO VALORES_PREDIO ")
        sentencia.Append("(PerCa_Codigo,Pre_CodigoCatastral,ValPr_AlicuotaTerr,ValPr_AlicuotaEdif, ")
        sentencia.Append("ValPr_ValComerPredio) ")
        ' Five placeholders, in column order: the period, the cadastral code, the land share, the
        ' building share and the market value.
        sentencia.Append("VALUES(?,?,?,?,?) ")
        Return sentencia.ToString()
    End Function
    Public Function sp_Actualizar_ValoracionPH()
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("UPDATE VALORES_PREDIO ")
        sentencia.Append("SET ValPr_AlicuotaTerr=?,  ")
        sentencia.Append("ValPr_AlicuotaEdif=?,  ")
        sentencia.Append("ValPr_ValComerPredio=? ")
        ' The three values come first, then the cadastral code and the period, so only that
        ' period's row is updated.
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("and PerCa_Codigo=? ")
        Return sentencia.ToString()
    End Function

    Public Function sp_TodoTerrenos(ByVal CODIGO As String) As String
        sentencia = New StringBuilder(String.Empty)
        ' DISTINCT removes identical rows from the join, and each row carries a constant zero
        ' column named Total.
        sentencia.Append("SELECT distinct TP.Pre_CodigoCatastral, TerRup_Superficie, ")
        sentencia.Append("ValApR_ValorTerreno, UsoSuR_Coeficiente,TP.Clati_Codigo,0 as Total,TP.UsoSuR_Codigo  ")
        sentencia.Append(" FROM TERRENO_RURAL_PREDIO AS TP, SUPERFICIE_RURAL AS SR, ")
        sentencia.Append("VALOR_APLIC_RURAL AS VA, USO_SUELO_RURAL AS US, PREDIO P ")
        ' The surface band is chosen from the property's total land area in PREDIO, not from the
        ' surface of the individual terrain row. The lower bound is exclusive and the upper bound
        ' inclusive.
        sentencia.Append("WHERE Pre_AreaTotalTer > SupRu_ValorIni ")
        sentencia.Append("and Pre_AreaTotalTer <= SupRu_ValorFin ")
        sentencia.Append("and TP.ClaTi_Codigo=VA.ClaTi_Codigo ")
        sentencia.Append("AND VA.ClaTi_Codigo=TP.ClaTi_Codigo ")
        sentencia.Append("AND VA.SupRu_Codigo= SR.SupRu_Codigo ")
        sentencia.Append("and US.UsoSuR_Codigo=TP.UsoSuR_Codigo ")
        sentencia.Append("and P.Pre_CodigoCatastral=TP.Pre_CodigoCatastral ")
        ' Single quotes in CODIGO are doubled before the value is embedded as a literal, and % is
        ' appended so the code works as a prefix; for example, 01'2 becomes LIKE '01''2%'.
        sentencia.Append("AND TP.Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("order by TP.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function
    Public Function sp_TodoInfraServ(ByVal CODIGO As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select Pre_CodigoCatastral,I.InfSe_Codigo,InfSe_CodigoPadre,InfSe_Coeficiente  ")
        sentencia.Append("from INFRA_SERV I, INFRA_SERV_PREDIO IP ")
        sentencia.Append("WHERE I.InfSe_Codigo = IP.InfSe_Codigo ")
        ' Only rural infrastructure rows are returned, sorted by property and then by code, so
        ' each property's rows come out together.
        sentencia.Append("AND InfSe_TipoPredio = 'R'  ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral,I.InfSe_Codigo ")
        Return sentencia.ToString
    End Function


    Public Function sp_TodoDescTerreno(ByVal CODIGO As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("SELECT Pre_CodigoCatastral, D.DesTe_Codigo, Deste_CodigoPadre, DesTe_Coeficiente ")
        sentencia.Append("FROM DESC_TERRENO AS D, DESC_TERRENO_PREDIO AS DP ")
        sentencia.Append("WHERE D.DesTe_Codigo = DP.DesTe_Codigo ")
        ' Only rural terrain descriptors are returned, with their parent codes, so the caller can
        ' group them by parent.
        sentencia.Append("AND DesTe_TipoPredio = 'R' ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral, D.DesTe_Codigo ")
        Return sentencia.ToString
    End Function

    Public Function sp_TodoCultivos(ByVal CODIGO As String)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Pre_CodigoCatastral,CulInP_Superficie, ")
        ' The prefijo column exposes the first two characters of the property's conservation type,
        ' which is the same key used in the join below and in sp_Actualizar_Cultivos.
        sentencia.Append("CulInP_PlantasxHa, ConCu_Valor,TipCu_Porcentaje,TipCu_Indicador, CC.TipCu_Codigo,left(CP.ConCu_Tipo,2) as prefijo,0 as Total, CP.ConCu_Tipo, TipCu_Descripcion ")
        sentencia.Append("from CONSERV_CULTIVOS CC,CULTIVOS_INVER_PREDIO CP,TIPO_CULTIVO TC ")
        sentencia.Append(" WHERE CC.TipCu_Codigo = CP.TipCu_Codigo ")
        ' Conservation prices are matched on the two-character prefix rather than the full type.
        sentencia.Append("AND left(CC.ConCu_Tipo,2)=left(CP.ConCu_Tipo,2) ")
        sentencia.Append("AND CC.TipCu_Codigo=TC.TipCu_Codigo ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function
    Public Function sp_TodoForestales(ByVal CODIGO As String)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Pre_CodigoCatastral,CulInP_Superficie, ")
        sentencia.Append("CulInP_PlantasxHa, CulInP_Edad, For_Valor, ConCu_Tipo, ")
        sentencia.Append("TipCu_Porcentaje,TipCu_Indicador,0 as Total, CP.TipCu_Codigo, TipCu_Descripcion ")
        sentencia.Append("from FORESTALES F, ")
        sentencia.Append("CULTIVOS_INVER_PREDIO CP,TIPO_CULTIVO TC ")
        sentencia.Append("WHERE F.TipCu_Codigo = CP.TipCu_Codigo ")
        sentencia.Append("AND CP.TipCu_Codigo=TC.TipCu_Codigo ")
        ' The age bands follow the same exclusive-lower, inclusive-upper rule; a stand aged 10
        ' falls in a 5–10 band, not in a 10–15 band.
        sentencia.Append("AND CulInP_Edad > For_EdadDesde  ")
        sentencia.Append("AND CulInP_Edad <= For_EdadHasta ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function
    Public Function sp_TodoObrasInternas(ByVal CODIGO As String)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("SELECT Pre_CodigoCatastral,ObInIP_Valor AS Cant, ")
        ' Cant is the recorded quantity and Valor is the unit value from the work type; Total
        ' starts at zero.
        sentencia.Append("TipObi_Valor as Valor,ConObI_Coeficiente,0 as Total,ConObI_descripcion, TipObi_descripcion, OI.TipObI_Codigo ")
        sentencia.Append("from TIPO_OBRAS_INTER OI,OBRAS_INT_INVER_PREDIO OIP,CONSERV_OBRAS_INTE COI ")
        sentencia.Append("WHERE OI.TipObI_Codigo = OIP.TipObI_Codigo ")
        sentencia.Append("AND COI.ConObI_Codigo=OIP.ConObI_Codigo ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function
    Public Function sp_TodoOtrasInversiones(ByVal tipoPredio As String, ByVal CODIGO As String)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("SELECT Pre_CodigoCatastral,DP.DesEd_Codigo, DesInP_NumeroArea,  ")
        ' The same rule as sp_PrecioOtrasInver applies: only "U" selects the urban coefficient.
        If tipoPredio = "U" Then
            sentencia.Append(" DesEd_coefUrb, ")
        Else
            sentencia.Append(" DesEd_coefRur, ")
        End If
        sentencia.Append("0 as Total ")
        sentencia.Append("from DESC_EDIFICACION E,DESC_INVERSIONES_PREDIO DP ")
        sentencia.Append("WHERE E.DesEd_Codigo = DP.DesEd_Codigo ")
        sentencia.Append("AND Pre_CodigoCatastral LIKE '" & Replace(CODIGO, "'", "''") & "%'")
        sentencia.Append("ORDER BY Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function
    Public Function sp_ServBasic()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select InfSe_Codigo,InfSe_Descripcion,InfSe_Coeficiente ")
        sentencia.Append("  from INFRA_SERV ")
        ' The parent code is fixed to '12', so this returns only the children of that one group,
        ' with no placeholders.
        sentencia.Append("where InfSe_CodigoPadre='12' ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConserForestal() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select CoeDeE_Descripcion, CoeDeE_Valor from PARAMETROS_GENERALES ")
        ' One placeholder for the parent code; every child description is returned with its value.
        sentencia.Append(" where CoeDeE_CodigoPadre=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_SeleccionParametrosGenerales(ByVal codigo As String, ByVal tipo As String) As String
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append(" select CoeDeE_valor from PARAMETROS_GENERALES ")
        sentencia.Append(" where ")
        ' Only the first six characters of codigo are used; for example, ABCDEFGH becomes
        ' 'ABCDEF'. A shorter code is used whole. Quotes are doubled before the value is embedded.
        sentencia.Append(" CoeDeE_descripcion = '" & Replace(Left(codigo, 6), "'", "''") & "'")
        sentencia.Append(" and CoeDeE_estado = '" & Replace(tipo, "'", "''") & "'")
        ' The parent code is fixed to '08', so only parameters in that group are searched.
        sentencia.Append(" and CoeDeE_codigopadre = '08'")



        Return sentencia.ToString
    End Function
End Class
