' Builds SQL text for the treasury reports: daily collections per cashier, written-off and
' unmarked titles, uncollected titles, the next general title number, and property listings. It
' works over property titles (TITULOS_PREDIO, SOLO_TITULOS), past-due titles (CARTERA_VENCIDA) and
' the PISTA_AUDITORIA audit trail. Every method replaces the shared sentencia builder, appends
' clauses and returns the finished string without running it. Each ? is a positional parameter, so
' the caller must bind values in exactly the order the placeholders appear. Because sentencia is
' instance state, one instance should build one statement at a time.
Imports SisCatastro.Modulo

Partial Public Class Bdd_Tesoreria

#Region " CARTERA DE TITULOS "

    ''' <summary>
    ''' Lists the titles one cashier collected on one calendar day, taking the user name, property
    ''' type, day, month and year as placeholders. The ten placeholders are bound as those five
    ''' values twice, once for each half of the UNION.
    ''' </summary>
    Function sp_ConsultaDiarioTodosCaja() As String

        sentencia = New System.Text.StringBuilder(String.Empty)

        ' First half covers titles in state C or Q under their own title number. The user name
        ' comes from the joined audit row, not from the title.
        sentencia.Append(" (SELECT VP.TitPr_NumTitulo as TITULO,VP.Pre_CodigoCatastral, ")
        sentencia.Append(" VP.Nombre,VP.RUC_CI, ")
        sentencia.Append(" TP.TitPr_IPU,TP.TitPr_TasaAdministrativa ,TP.TitPr_Bomberos ,TP.TitPr_SolNoEdif ,TitPr_SNERecargo,TitPr_ConstObsoleta, ")
        sentencia.Append(" TP.TitPr_ValorEmitido,TP.TitPr_Descuento, TP.TitPr_Recargo,TP.TitPr_Interes, TP.TitPr_ValorTCobrado,TP.TITPR_FechaRecaudacion,TP.TitPr_Estado ")
        sentencia.Append(" FROM VISTA_VALORES VP,TITULOS_PREDIO TP,PISTA_AUDITORIA PA  ")
        sentencia.Append(" WHERE (TP.TitPr_Estado='C' ")
        sentencia.Append(" OR TP.TitPr_Estado='Q') ")
        sentencia.Append(" AND TP.TitPr_NumTitulo=VP.TitPr_NumTitulo ")
        ' The audit description's first 14 characters must equal the title number, which is how a
        ' collection is tied to the user who recorded it.
        sentencia.Append(" AND TP.TitPr_NumTitulo=left(pisau_desc2,14) ")
        sentencia.Append(" and usu_nombre=? ")
        sentencia.Append(" AND Pre_Tipo=? ")
        sentencia.Append(" AND DAY(TP.TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TP.TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TP.TitPr_FechaRecaudacion)=? ) ")

        sentencia.Append(" UNION ")

        ' Second half covers states D and V and reports them under the general title number. Each
        ' tax component and the emitted value are divided by two, while discount, surcharge,
        ' interest and collected amount are left whole. For example, an IPU of 40.00 shows as
        ' 20.00.
        sentencia.Append(" (SELECT TP.TitPr_TituloGral AS TITULO,VP.Pre_CodigoCatastral, ")
        sentencia.Append(" VP.Nombre,VP.RUC_CI,")
        sentencia.Append(" TP.TitPr_IPU/2,TP.TitPr_TasaAdministrativa/2 ,TP.TitPr_Bomberos/2 ,TP.TitPr_SolNoEdif/2 , TitPr_SNERecargo/2,TitPr_ConstObsoleta/2, ")
        sentencia.Append(" TP.TitPr_ValorEmitido/2,TP.TitPr_Descuento, TP.TitPr_Recargo,TP.TitPr_Interes, TP.TitPr_ValorTCobrado,TP.TITPR_FechaRecaudacion,TP.TitPr_Estado ")
        sentencia.Append(" FROM VISTA_VALORES VP,TITULOS_PREDIO TP,PISTA_AUDITORIA PA  ")
        sentencia.Append(" WHERE (TP.TitPr_Estado='D' ")
        sentencia.Append(" OR TP.TitPr_Estado='V') ")
        sentencia.Append(" AND TP.TitPr_NumTitulo=VP.TitPr_NumTitulo ")
        sentencia.Append(" AND TP.TitPr_NumTitulo=left(pisau_desc2,14) ")
        sentencia.Append(" and usu_nombre=? ")
        sentencia.Append(" AND TP.TitPr_NumTitulo=VP.TitPr_NumTitulo ")
        sentencia.Append(" AND Pre_Tipo=? ")
        sentencia.Append(" AND DAY(TP.TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TP.TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TP.TitPr_FechaRecaudacion)=? ) ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Lists titles in state B or J for one property type, bound to the single placeholder, ordered
    ''' by title number.
    ''' </summary>
    Function sp_ConsultaBajas() As String

        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT VP.TitPr_NumTitulo,VP.Pre_CodigoCatastral, ")
        sentencia.Append(" VP.Nombre,VP.RUC_CI,TP.TitPr_ValorEmitido, ")
        sentencia.Append(" TP.TitPr_Descuento, TP.TitPr_Recargo,TP.TitPr_Interes, TP.TitPr_ValorTCobrado,TP.TITPR_FechaRecaudacion, TP.TitPr_Estado ")
        sentencia.Append(" FROM VISTA_VALORES VP,TITULOS_PREDIO TP  ")
        sentencia.Append(" WHERE (TP.TitPr_Estado='B' or  TP.TitPr_Estado='J') ")
        sentencia.Append(" AND TP.TitPr_NumTitulo=VP.TitPr_NumTitulo ")
        sentencia.Append(" AND Pre_Tipo=? ")
        sentencia.Append(" ORDER BY TP.TitPr_NumTitulo ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Returns a query for the next sequence number of a general title for one year. It takes the
    ''' six characters starting at position 6 of matching titles, takes the highest and adds one. If
    ''' the highest segment is 000041, the engine converts it and yields 42. When no title matches,
    ''' MAX gives NULL, so the result is NULL rather than 1.
    ''' </summary>
    Function sp_generaClaveGlobal(ByVal ANIO As String, Optional ByVal TIPO As String = "PG") As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        If TIPO = "PG" Then
            sentencia.Append(" select ")
            ' Access needs MID, while other engines get SUBSTRING; both read the same
            ' six-character segment.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append(" (max(MID(TitPr_TituloGral,6,6)) + 1)  as codigo   ")
            Else
                sentencia.Append(" (max(SUBSTRING(TitPr_TituloGral,6,6)) + 1)  as codigo   ")
            End If
            sentencia.Append(" from TITULOS_PREDIO ")
            sentencia.Append(" where ")
            ' The year is inlined with single quotes doubled. TIPO can only be PG or CV here,
            ' because the If branches guard it.
            sentencia.Append(" LEFT(TitPr_TituloGral,4) = '" + Replace(ANIO, "'", "''") + "' ")
            sentencia.Append(" AND RIGHT(TitPr_TituloGral,2) = '" + TIPO + "' ")

        ElseIf TIPO = "CV" Then
            sentencia.Append(" select ")
            If Nombrebdd = "ACCESS" Then
                sentencia.Append(" (max(MID(CarVe_TituloGral,6,6)) + 1)  as codigo   ")
            Else
                sentencia.Append(" (max(SUBSTRING(CarVe_TituloGral,6,6)) + 1)  as codigo   ")
            End If
            sentencia.Append(" from CARTERA_VENCIDA ")
            sentencia.Append(" where ")
            sentencia.Append(" LEFT(CarVe_TituloGral,4) = '" + Replace(ANIO, "'", "''") + "' ")
            sentencia.Append(" AND RIGHT(CarVe_TituloGral,2) = '" + TIPO + "' ")
        End If

        ' Any TIPO other than PG or CV leaves the builder empty, so an empty string is returned.
        Return sentencia.ToString
    End Function

#End Region
#Region " TASAS "
    ''' <summary>
    ''' Reads one general parameter value by its code, bound to the single placeholder.
    ''' </summary>
    Function sp_ConsultaTasa() As String

        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append("select CoeDeE_Valor from PARAMETROS_GENERALES")
        sentencia.Append(" WHERE CoeDeE_Codigo=?")

        Return sentencia.ToString

    End Function
#End Region

    'INDIVIDUAL O POR DIVISION
    Function sp_ConsultaRegistro(ByVal orden As String, ByVal TABLA As String, Optional ByVal TIPO As Int16 = 0, Optional ByVal emisionCerrada As Boolean = False, Optional ByVal VALDESDE As String = "", Optional ByVal VALHASTA As String = "", Optional ByVal año As String = "") As String
        ' Builds a listing of titles (TABLA TP) or of property valuations (TABLA VP), one row per
        ' property. Optional filters are appended only when requested, so the placeholder count
        ' changes with TIPO, orden, VALDESDE and VALHASTA, and the caller must bind to match.
        ' VALDESDE and VALHASTA only switch their filters on; their values are bound separately.
        ' Any other TABLA yields an empty string.
        sentencia = New System.Text.StringBuilder(String.Empty)

        Dim bddV As New Bdd_Vistas

        ' TP branch placeholder order: the character at position 14 of the title number, then the
        ' 6-character cadastral prefix if TIPO is 1, then from and to codes if orden is CLAVE,
        ' then the title year, then the minimum and maximum IPU if requested.
        If TABLA = "TP" Then

            sentencia.Append(" SELECT  TP.Pre_Codigocatastral , ")
            sentencia.Append(" TitPr_Numtitulo as NumTitulo, ")
            sentencia.Append(" VP.Nombre,  ")
            sentencia.Append(" P.Pre_NombrePredio, ")
            sentencia.Append(" P.Pre_AreaTotalTer,")
            sentencia.Append(" TP.TitPr_ValTotalTerrPredio,  ")
            sentencia.Append(" P.Pre_AreaTotalConst, ")
            sentencia.Append(" TP.TitPr_ValTotalEdifPredio, ")
            sentencia.Append(" TP.TitPr_ValCultivos, ")
            sentencia.Append(" TP.TitPr_ValForestales,")
            sentencia.Append(" TP.TitPr_ValObrasInter,")
            sentencia.Append(" TP.TitPr_ValOtrasInver, ")
            sentencia.Append(" TP.TitPr_ValComerPredio,")
            sentencia.Append(" TP.TitPr_IPU, ")
            sentencia.Append(" TP.TitPr_Bomberos, ")
            sentencia.Append(" TP.TitPr_SolNoEdif, ")
            sentencia.Append(" TP.TitPr_SNERecargo, ")
            sentencia.Append(" TP.TitPr_ConstObsoleta, ")
            sentencia.Append(" TitPr_TasaAdministrativa as TasaAdmin, ")
            sentencia.Append(" TP.TitPr_ValorEmitido,TP.TitPr_BaseImponible,VP.pre_dominio,TP.TitPr_Estado,TP.Titpr_titulogral, ")
            sentencia.Append(" TitPr_Valor1 as valor1, ")
            sentencia.Append(" TitPr_Valor2 as valor2 ")
            sentencia.Append(" FROM solo_titulos AS TP LEFT JOIN ")
            ' The owner source is text from VISTA_PREDIOS_NJ_TESO for the given year, spliced in
            ' as a joined source, with PREDIO right-joined inside it.
            sentencia.Append(" (PREDIO AS P RIGHT JOIN " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " AS VP ")
            sentencia.Append(" ON P.Pre_CodigoCatastral=VP.Pre_CodigoCatastral)")
            sentencia.Append(" ON TP.Pre_CodigoCatastral=VP.Pre_CodigoCatastral")

            ' Access uses mid$ and other engines SUBSTRING to read the single character at
            ' position 14 of the title number.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append(" WHERE mid$(TitPr_Numtitulo,14,1)=? ")
            Else
                sentencia.Append(" WHERE SUBSTRING(TitPr_Numtitulo,14,1)=? ")
            End If

            ' TIPO 1 narrows the listing to cadastral codes sharing a 6-character prefix.
            If TIPO = 1 Then
                sentencia.Append(" AND LEFT(TP.Pre_Codigocatastral,6) = ? ")
            End If

            ' The cadastral range is only added for CLAVE ordering, so other orders take no range
            ' placeholders.
            If orden = "CLAVE" Then
                sentencia.Append(" AND TP.Pre_CodigoCatastral>=? ")
                sentencia.Append(" AND TP.Pre_CodigoCatastral<=? ")
            End If

            ' Matches the first four characters of the title number against the bound year.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,1,4) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,1,4) ")
            End If
            sentencia.Append(" =? ")

            ' The two state sets do not overlap: B, E and C when the emission is closed, otherwise
            ' N, J and Q.
            If emisionCerrada = True Then
                sentencia.Append("AND (TitPr_ESTADO = 'B' ")
                sentencia.Append("OR TitPr_ESTADO = 'E' ")
                sentencia.Append("OR TitPr_ESTADO = 'C')")
            Else
                sentencia.Append("AND (TitPr_ESTADO = 'N' ")
                sentencia.Append("OR TitPr_ESTADO = 'J' ")
                sentencia.Append("OR TitPr_ESTADO = 'Q')")
            End If

            ' In this branch the value limits apply to IPU, not to the emitted value used for
            ' VALOR ordering.
            If VALDESDE <> "" Then
                sentencia.Append("AND TP.TitPr_IPU >= ? ")
            End If

            If VALHASTA <> "" Then
                sentencia.Append("AND TP.TitPr_IPU <= ? ")
            End If

            ' An orden other than CLAVE, ALFABETICO or VALOR leaves the rows unordered.
            If orden = "CLAVE" Then
                sentencia.Append(" ORDER BY VP.Pre_CodigoCatastral ")
            ElseIf orden = "ALFABETICO" Then
                sentencia.Append(" ORDER BY VP.Nombre ")
            ElseIf orden = "VALOR" Then
                sentencia.Append(" ORDER BY TP.TitPr_ValorEmitido ")
            End If

        ElseIf TABLA = "VP" Then

            ' The VP branch reads valuations instead of titles and fills in constants so its
            ' columns line up with the TP branch: NumTitulo is 1, TasaAdmin is 0, the state is L
            ' and the general title is empty. Placeholder order: property type, division code if
            ' TIPO is 1, the CLAVE range, then the minimum and maximum emitted value.
            sentencia.Append(" SELECT  TP.Pre_Codigocatastral , ")
            sentencia.Append(" 1 as NumTitulo, ")
            sentencia.Append(" VP.Nombre,  ")
            sentencia.Append(" P.Pre_NombrePredio, ")
            sentencia.Append(" P.Pre_AreaTotalTer,")
            sentencia.Append(" TP.ValPr_ValTotalTerrPredio,  ")
            sentencia.Append(" P.Pre_AreaTotalConst, ")
            sentencia.Append(" TP.ValPr_ValTotalEdifPredio, ")
            sentencia.Append(" TP.ValPr_ValCultivos, ")
            sentencia.Append(" TP.ValPr_ValForestales,")
            sentencia.Append(" TP.ValPr_ValObrasInter,")
            sentencia.Append(" TP.ValPr_ValOtrasInver, ")
            sentencia.Append(" TP.ValPr_ValComerPredio,")
            sentencia.Append(" TP.ValPr_IPU, ")
            sentencia.Append(" TP.ValPr_Bomberos, ")
            sentencia.Append(" TP.ValPr_SolNoEdif, ")
            sentencia.Append(" TP.ValPr_SNERecargo, ")
            sentencia.Append(" TP.ValPr_ConstObsoleta, ")
            sentencia.Append(" 0 as TasaAdmin, ")
            sentencia.Append(" TP.ValPr_ValorEmitido,TP.ValPr_BaseImponible,VP.pre_dominio,'L','',")
            sentencia.Append(" ValPr_Valor1 as valor1, ")
            sentencia.Append(" ValPr_Valor2 as valor2 ")
            sentencia.Append(" FROM valores_PREDIO AS TP RIGHT JOIN ")
            sentencia.Append(" (PREDIO AS P RIGHT JOIN VISTA_PREDIOS_N_J AS VP ")
            sentencia.Append(" ON P.Pre_CodigoCatastral=VP.Pre_CodigoCatastral)")
            sentencia.Append(" ON TP.Pre_CodigoCatastral=VP.Pre_CodigoCatastral")
            sentencia.Append(" WHERE P.Pre_Tipo=? ")
            ' The explicit IS NULL check keeps properties without a horizontal-property mark. A
            ' plain <> 'M' comparison would drop them, because it is unknown on NULL.
            sentencia.Append(" and (Pre_PropiedadHorizontal <> 'M' or Pre_PropiedadHorizontal is null)")

            If TIPO = 1 Then
                sentencia.Append(" AND P.DivPo_Codigo=? ")
            End If

            If orden = "CLAVE" Then
                sentencia.Append(" AND TP.Pre_CodigoCatastral>=? ")
                sentencia.Append(" AND TP.Pre_CodigoCatastral<=? ")
            End If

            ' The cadastral period is concatenated into the text rather than bound, so it adds no
            ' placeholder.
            sentencia.Append(" and TP.PERCA_CODIGO=" & CodigoPeriodoCatastral)

            ' Unlike the TP branch, the value limits here filter the emitted value.
            If VALDESDE <> "" Then
                sentencia.Append(" AND TP.ValPr_ValorEmitido >= ? ")
            End If

            If VALHASTA <> "" Then
                sentencia.Append(" AND TP.ValPr_ValorEmitido <= ? ")
            End If

            If orden = "CLAVE" Then
                sentencia.Append(" ORDER BY VP.Pre_CodigoCatastral ")
            ElseIf orden = "ALFABETICO" Then
                sentencia.Append(" ORDER BY VP.Nombre ")
            ElseIf orden = "VALOR" Then
                sentencia.Append(" ORDER BY TP.ValPr_ValorEmitido ")
            End If
        End If

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Lists titles for one year that were still uncollected as of a date. These are titles whose
    ''' collection date is on or after fecha, together with titles in state E or N regardless of
    ''' date. The UNION removes a title that meets both conditions.
    ''' </summary>
    Function sp_NoCobrados(ByVal año As String, ByVal fecha As String) As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim bddV As New Bdd_Vistas

        sentencia.Append(" SELECT TP.TitPr_NumTitulo as TITULO,TP.Pre_CodigoCatastral, ")
        sentencia.Append(" VP.Nombre,VP.RUC_CI, ")
        sentencia.Append(" TP.TitPr_IPU,TP.TitPr_TasaAdministrativa ,TP.TitPr_Bomberos ,TP.TitPr_SolNoEdif ,TitPr_SNERecargo,TitPr_ConstObsoleta, ")
        sentencia.Append(" TP.TitPr_ValorEmitido,TP.TitPr_Estado, TitPr_FechaRecaudacion, titPr_valor1 as valor1, titPr_valor2 as valor2  ")
        sentencia.Append(" FROM SOLO_TITULOS TP  left join " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " VP ")
        sentencia.Append(" ON (TP.Pre_CodigoCatastral=vp.Pre_CodigoCatastral) ")
        sentencia.Append(" WHERE ")
        ' The nested conditions express collection date >= fecha field by field. For 15/03/2024
        ' this reads year > 2024, or year = 2024 and (month > 03, or month = 03 and day >= 15).
        ' fecha is parsed with CDate under the current culture, and rows with no collection date
        ' never match.
        sentencia.Append(" (year(TitPr_FechaRecaudacion) >" & Format(CDate(fecha), "yyyy") & " or (year(TitPr_FechaRecaudacion) =" & Format(CDate(fecha), "yyyy"))
        sentencia.Append(" and (month(TitPr_FechaRecaudacion) >" & Format(CDate(fecha), "MM") & " or (month(TitPr_FechaRecaudacion) =" & Format(CDate(fecha), "MM"))
        sentencia.Append(" and day(TitPr_FechaRecaudacion) >=" & Format(CDate(fecha), "dd") & "))))")
        ' Each half binds the last character of the title number, then its first four characters,
        ' so four placeholders in total.
        sentencia.Append(" AND right(TP.TitPr_NumTitulo,1)=?  ")
        sentencia.Append(" AND left(TP.TitPr_NumTitulo,4)=?  ")
        sentencia.Append(" union ")
        sentencia.Append(" SELECT TP.TitPr_NumTitulo as TITULO,TP.Pre_CodigoCatastral, ")
        sentencia.Append(" VP.Nombre,VP.RUC_CI, ")
        sentencia.Append(" TP.TitPr_IPU,TP.TitPr_TasaAdministrativa ,TP.TitPr_Bomberos ,TP.TitPr_SolNoEdif ,TitPr_SNERecargo,TitPr_ConstObsoleta, ")
        sentencia.Append(" TP.TitPr_ValorEmitido,TP.TitPr_Estado, TitPr_FechaRecaudacion, titPr_valor1 as valor1, titPr_valor2 as valor2  ")
        sentencia.Append(" FROM SOLO_TITULOS TP  left join " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " VP ")
        sentencia.Append(" ON (TP.Pre_CodigoCatastral=vp.Pre_CodigoCatastral) ")
        sentencia.Append(" WHERE  ")
        ' The second half ignores the date entirely.
        sentencia.Append(" (TP.TitPr_Estado='E'  OR TP.TitPr_Estado='N') ")
        sentencia.Append(" AND right(TP.TitPr_NumTitulo,1)=?  ")
        sentencia.Append(" AND left(TP.TitPr_NumTitulo,4)=?  ")
        Return sentencia.ToString

    End Function
    ''' <summary>
    ''' Applies the same date-or-state logic as sp_NoCobrados to CARTERA_VENCIDA, using owner names
    ''' stored on the row. The second half keeps only state E, and placeholders are last character
    ''' then year, twice.
    ''' </summary>
    Function sp_NoCobradosCARTERA_VENCIDA(ByVal fecha As String) As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" SELECT Carve_NumTitulo as TITULO,Pre_CodigoCatastral, Carve_Nombres as Nombre, Carve_CI as RUC_CI, Carve_IPU,Carve_TasaAdministrativa , ")
        sentencia.Append(" Carve_Bomberos ,Carve_SolNoEdif ,Carve_SNERecargo,CArve_ConstObsoleta,  Carve_ValorEmitido,Carve_Estado, Carve_valor1 as valor1, Carve_valor2 as valor2  ")
        sentencia.Append(" from Cartera_vencida ")
        sentencia.Append(" WHERE ")
        sentencia.Append(" (year(CarVe_FechaRecaudacion) >" & Format(CDate(fecha), "yyyy") & " or (year(CarVe_FechaRecaudacion) =" & Format(CDate(fecha), "yyyy"))
        sentencia.Append(" and (month(CarVe_FechaRecaudacion) >" & Format(CDate(fecha), "MM") & " or (month(CarVe_FechaRecaudacion) =" & Format(CDate(fecha), "MM"))
        sentencia.Append(" and day(CarVe_FechaRecaudacion) >=" & Format(CDate(fecha), "dd") & "))))")
        sentencia.Append(" AND (right(Carve_NumTitulo,1)=? ")
        sentencia.Append(" AND left(Carve_NumTitulo,4)=?) ")
        sentencia.Append(" UNION ")
        sentencia.Append(" SELECT Carve_NumTitulo as TITULO,Pre_CodigoCatastral, Carve_Nombres as Nombre, Carve_CI as RUC_CI, Carve_IPU,Carve_TasaAdministrativa , ")
        sentencia.Append(" Carve_Bomberos ,Carve_SolNoEdif ,Carve_SNERecargo,CArve_ConstObsoleta,  Carve_ValorEmitido,Carve_Estado, Carve_valor1 as valor1, Carve_valor2 as valor2 ")
        sentencia.Append(" from Cartera_vencida ")
        sentencia.Append(" WHERE ")
        ' Only E here, whereas the title version also accepts N.
        sentencia.Append(" CARVE_Estado='E' ")
        sentencia.Append(" AND (right(Carve_NumTitulo,1)=? ")
        sentencia.Append(" AND left(Carve_NumTitulo,4)=?) ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Lists title unmarkings recorded in the audit trail within a date range, for both property
    ''' titles and past-due titles. The audit's right 18 characters identify the cadastral code, and
    ''' its left-trimmed second description gives the title number. Four placeholders: from and to,
    ''' twice.
    ''' </summary>
    Function sp_ConsultaDesmarcadoRango(ByVal año As String) As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim bddV As New Bdd_Vistas
        ' DISTINCT drops repeated audit rows that carry the same code, title, name, value, user
        ' and date.
        sentencia.Append(" (SELECT DISTINCT right(PisAu_Desc,18),PisAu_Desc2,Nombre, ")
        sentencia.Append(" TitPr_ValorEmitido,Usu_Nombre,PisAu_Fecha ")
        sentencia.Append(" FROM PISTA_AUDITORIA,SOLO_TITULOS ST, " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " VP")
        sentencia.Append(" WHERE ST.Pre_CodigoCatastral=VP.Pre_CodigoCatastral ")
        sentencia.Append(" AND ST.Pre_CodigoCatastral=right(PisAu_Desc,18) ")
        sentencia.Append(" AND TitPr_NumTitulo=LTRIM(PisAu_Desc2) ")
        sentencia.Append(" AND PisAu_Acciones='Desmarca título' ")
        ' BETWEEN includes both ends, so both the from and the to dates are included.
        sentencia.Append(" AND PisAu_Fecha BETWEEN ? AND ? )")
        sentencia.Append("union")
        sentencia.Append(" (SELECT DISTINCT right(PisAu_Desc,18),PisAu_Desc2,CarVe_Nombres AS Nombre, ")
        sentencia.Append(" CarVe_ValorEmitido,Usu_Nombre,PisAu_Fecha ")
        sentencia.Append(" FROM PISTA_AUDITORIA, CARTERA_VENCIDA ")
        sentencia.Append(" WHERE Pre_CodigoCatastral=right(PisAu_Desc,18) ")
        sentencia.Append(" AND CarVe_NumTitulo=LTRIM(PisAu_Desc2) ")
        sentencia.Append(" AND PisAu_Acciones='Desmarca título' ")
        sentencia.Append(" AND PisAu_Fecha BETWEEN ? AND ? )")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Lists written-off titles in a collection date range: states B or J from SOLO_TITULOS, and B
    ''' only from CARTERA_VENCIDA. Placeholders per half are the last character of the title number,
    ''' then from and to dates, six in total. Column names come from the first SELECT.
    ''' </summary>
    Function sp_ConsultaBajasRango(ByVal año As String) As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim bddV As New Bdd_Vistas
        sentencia.Append(" (SELECT TitPr_NumTitulo, ST.Pre_CodigoCatastral, ")
        sentencia.Append(" Nombre,RUC_CI,TitPr_ValorEmitido, ")
        sentencia.Append(" TitPr_Descuento, TitPr_Recargo,TitPr_Interes, TitPr_ValorTCobrado,TitPr_FechaRecaudacion,TitPr_EStado, ")
        sentencia.Append(" TitPr_IPU,TitPr_TasaAdministrativa,(TitPr_SolNoEdif+TitPr_SNERecargo+TitPr_ConstObsoleta) AS Otros, ")
        sentencia.Append(" TitPr_Bomberos,left(TitPr_NumTitulo,4) as Año, TitPr_Observaciones")
        sentencia.Append(" , titPr_valor1 as valor1, titPr_valor2 as valor2  ")
        sentencia.Append(" FROM SOLO_TITULOS ST LEFT JOIN " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " VP  ")
        sentencia.Append(" ON (ST.Pre_CodigoCatastral = VP.Pre_CodigoCatastral)  ")
        sentencia.Append(" WHERE (TitPr_Estado='B' OR TitPr_EStado='J') ")
        sentencia.Append(" AND RIGHT(TitPr_NumTitulo,1)=? ")
        sentencia.Append(" AND TitPr_FechaRecaudacion>=? ")
        sentencia.Append(" AND TitPr_FechaRecaudacion<=?) ")
        sentencia.Append(" UNION ")
        sentencia.Append(" (SELECT CarVe_NumTitulo, CV.Pre_CodigoCatastral, ")
        sentencia.Append(" VC.Nombre,RUC_CI,CarVe_ValorEmitido, ")
        ' Literal zeros stand in for discount and surcharge so both halves have the same column
        ' count. The Otros and Ajenos sums become NULL if any addend is NULL.
        sentencia.Append(" 0, 0,CarVe_Interes, CarVe_ValorTCobrado,CarVe_FechaRecaudacion,CarVe_EStado, ")
        sentencia.Append(" CarVe_IPU,CarVe_TasaAdministrativa,(CarVe_SolNoEdif+CarVe_SNERecargo+")
        sentencia.Append(" CarVe_ConstObsoleta+CarVe_Magisterio+CarVe_MedicinaRural+CarVe_EducacionElemental")
        sentencia.Append(" +CarVe_RecoleccionBasura+CarVe_OtrosAdicionales) AS Otros, ")
        ' In the UNION this Ajenos sum lands in the TitPr_Bomberos column of the first half.
        sentencia.Append(" (CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as Ajenos,left(CarVe_NumTitulo,4) as Año,CarVe_Observaciones ")
        sentencia.Append(" , CarVe_valor1 as valor1, CarVe_valor2 as valor2  ")
        ' The text returned by VISTA_CARTERA_N_J is spliced in as a source and joined on its
        ' NumTitulo column for name and identity.
        sentencia.Append(" FROM CARTERA_VENCIDA CV, " + VISTA_CARTERA_N_J() + " AS VC ")
        sentencia.Append(" WHERE CarVe_Estado='B' ")
        sentencia.Append(" AND CarVe_NumTitulo=NumTitulo")
        sentencia.Append(" AND RIGHT(CarVe_NumTitulo,1)=? ")
        sentencia.Append(" AND CarVe_FechaRecaudacion>=? ")
        sentencia.Append(" AND CarVe_FechaRecaudacion<=?) ")

        Return sentencia.ToString

    End Function


    ''' <summary>
    ''' Predios ingresados entre dos fechas, con su propietario. Toma desde y hasta.
    ''' </summary>
    Function sp_PrediosIngresadosRango() As String
        ' The LEFT JOIN keeps properties with no owner row, leaving Nombre and RUC_CI empty. The
        ' two placeholders are bound as inclusive from and to entry dates.
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" SELECT P.Pre_CodigoCatastral, P.Pre_Tipo, VP.Nombre, VP.RUC_CI, P.Pre_FechaIngreso ")
        sentencia.Append(" FROM PREDIO P LEFT JOIN VISTA_PREDIOS_N_J VP ON (P.Pre_CodigoCatastral=VP.Pre_CodigoCatastral) ")
        sentencia.Append(" WHERE P.Pre_FechaIngreso BETWEEN ? AND ? ")
        sentencia.Append(" ORDER BY P.Pre_FechaIngreso ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Títulos emitidos entre dos fechas, vigentes o pagados. Toma desde y hasta.
    ''' </summary>
    Function sp_TitulosEmitidosRango() As String
        ' The query itself adds no state condition, so every SOLO_TITULOS row with an emission
        ' date between the two bound dates is returned.
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" SELECT TitPr_NumTitulo, Pre_CodigoCatastral, TitPr_Nombres, TitPr_RUC_CI, TitPr_ValorEmitido, TitPr_FechaEmision ")
        sentencia.Append(" FROM SOLO_TITULOS ")
        sentencia.Append(" WHERE TitPr_FechaEmision BETWEEN ? AND ? ")
        sentencia.Append(" ORDER BY TitPr_NumTitulo ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Lists one day's collections by the current user: titles in state C or Q, and past-due titles
    ''' in state C. Each half binds the last character of the title number, then day, month and
    ''' year, eight placeholders in all. Column names Ajenos, Otros and Año come from the first
    ''' half.
    ''' </summary>
    Function sp_CobradosCaja(ByVal año As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim bddV As New Bdd_Vistas
        sentencia.Append(" (SELECT  TitPr_NumTitulo as TITULO, ST.Pre_CodigoCatastral, ")
        sentencia.Append("  Nombre,RUC_CI, ")
        sentencia.Append(" TitPr_IPU,TitPr_TasaAdministrativa ,TitPr_Bomberos as Ajenos ,(TitPr_SolNoEdif+TitPr_SNERecargo+TitPr_ConstObsoleta) as Otros, ")
        sentencia.Append(" TitPr_ValorEmitido,TitPr_Descuento, TitPr_Recargo,TitPr_Interes, TitPr_ValorTCobrado,TitPr_FechaRecaudacion,TitPr_Estado,left(TitPr_NumTitulo,4) as Año ")
        ' The view and the audit trail are joined as a group, then left-joined to titles on both
        ' the 14-character audit prefix and the cadastral code.
        sentencia.Append(" FROM SOLO_TITULOS ST LEFT JOIN ( " + bddV.VISTA_PREDIOS_NJ_TESO(año) + " VP JOIN PISTA_AUDITORIA ) ")
        sentencia.Append(" ON (TitPr_NumTitulo=left(pisau_desc2,14)) ")
        sentencia.Append(" AND (ST.Pre_CodigoCatastral=VP.Pre_CodigoCatastral)  ")
        sentencia.Append(" WHERE (TitPr_Estado='C' ")
        sentencia.Append(" OR TitPr_Estado='Q') ")
        sentencia.Append(" AND RIGHT(TitPr_NumTitulo,1)=? ")
        sentencia.Append(" AND DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=? ")
        ' The user name comes from Usunombre with quotes doubled and is inlined, so it takes no
        ' placeholder.
        sentencia.Append(" and usu_nombre='" & Replace(Usunombre, "'", "''") & "'")
        sentencia.Append(" AND TitPr_NumTitulo=TitPr_NumTitulo ")
        sentencia.Append(" )UNION ")

        sentencia.Append(" (SELECT Carve_NumTitulo AS TITULO,Pre_CodigoCatastral, ")
        sentencia.Append(" Nombre,RUC_CI,")
        sentencia.Append(" CarVe_IPU,CarVe_TasaAdministrativa ,(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as Ajenos ,(CarVe_SolNoEdif+CarVe_SNERecargo+")
        sentencia.Append("CarVe_ConstObsoleta+CarVe_Magisterio+CarVe_MedicinaRural+CarVe_EducacionElemental")
        sentencia.Append("+CarVe_RecoleccionBasura+CarVe_OtrosAdicionales) as Otros, ")
        ' Zeros fill discount and surcharge so the past-due half matches the first half's columns.
        sentencia.Append(" CarVe_ValorEmitido,0, 0,CarVe_Interes, CarVe_ValorTCobrado,CarVe_FechaRecaudacion,CarVe_Estado,left(CarVE_NumTitulo,4) as Año  ")
        sentencia.Append(" FROM CARTERA_VENCIDA CV, " + VISTA_CARTERA_N_J() + " AS VC ")
        sentencia.Append(" ,PISTA_AUDITORIA  ")
        sentencia.Append(" WHERE CarVe_Estado='C' ")
        sentencia.Append(" AND RIGHT(CarVe_NumTitulo,1)=? ")
        sentencia.Append(" AND DAY(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND CarVe_NumTitulo=left(pisau_desc2,14) ")
        sentencia.Append(" and usu_nombre='" & Replace(Usunombre, "'", "''") & "'")
        sentencia.Append(" AND CarVE_NumTitulo=NumTitulo ")
        sentencia.Append(")")


        Return sentencia.ToString

    End Function


End Class
