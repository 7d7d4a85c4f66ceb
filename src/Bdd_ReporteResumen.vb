''' <summary>
''' Builds SQL text for a property summary report and returns it as a string without running it. The
''' methods before the EMISION marker read current values from PREDIO and Valores_predio, and those
''' after it read issued titles from solo_titulos or Titulos_predio. Each query narrows rows by a
''' catastral-code prefix that is inlined through Escapar. Most queries also leave "?" markers that
''' the caller must bind by position, in the order they appear in the text. The shared Nombrebdd
''' value picks dialect functions such as Mid versus SUBSTRING, and Bdd_Vistas supplies a view name
''' that is spliced in as a table source.
''' </summary>
Public Class Bdd_ReporteResumen

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal: a'b becomes a''b.
    ''' Percent and underscore are left as they are, so inside a LIKE pattern they still act as
    ''' wildcards.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Returns one row for the current-value summary: the number of properties and the sums of
    ''' ValPr_IPU, ValPr_Bomberos and a combined surcharge figure. The only "?" is the property type
    ''' in the final clause.
    ''' </summary>
    Function sp_ConsultaValoresIzq(ByVal codigo As String, ByVal tipo As String, ByVal ph As Int16 ) As String
        Dim Cadena As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select count(v.pre_codigoCatastral) as NumPredios, ")
        sql.Append(" sum(ValPr_IPU) as ValPredios, ")
        sql.Append(" sum(ValPr_Bomberos) as Bomb, ")
        ' The three columns are added per row before summing. Under standard SQL, a NULL in any
        ' one of them makes that row's sum NULL, and SUM then skips that row.
        sql.Append(" sum ( ValPr_ConstObsoleta + ValPr_SolNoEdif  + ValPr_SNERecargo ) as ImpRec ")
        sql.Append(" from ")
        sql.Append(" Valores_predio V, PREDIO P")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  = p.pre_codigoCatastral and ")
        ' The code is used as a prefix. For example, the code 0102 matches every catastral code
        ' starting with 0102, and an empty code matches all non-null codes.
        sql.Append(" V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        ' The explicit IS NULL test is needed because a comparison with <> on a NULL is not true.
        ' Without it, rows with no horizontal-property mark would be dropped along with the 'M'
        ' rows.
        sql.Append(" (Pre_PropiedadHorizontal <> 'M' or Pre_PropiedadHorizontal is null) and")
        sql.Append(" p.Pre_tipo = ? " & Cadena)
        Return sql.ToString

    End Function


    ''' <summary>
    ''' Counts rows in the ex-recargos view whose LeyA flag is 1, under the code prefix. The single
    ''' "?" is the property type.
    ''' </summary>
    Function sp_ConsultaLeyAncianos(ByVal codigo As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas

        sql.Append(" select count(LeyA) ")
        ' The view name comes from Bdd_Vistas at run time and is aliased v. Every column the query
        ' uses must therefore exist in whatever that call returns.
        sql.Append(" from " & bdd_vis.VISTA_EX_RECARGOS_AFECT() & " v")
        sql.Append(" where ")
        sql.Append(" v.LeyA = 1 and")
        sql.Append(" v.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        sql.Append(" v.Pre_tipo = ?")
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Counts PREDIO rows whose pre_dominio is '1', under the code prefix, excluding rows marked
    ''' 'M'. The one "?" is bound to the property type.
    ''' </summary>
    Function sp_ConsultaDominioPublico(ByVal codigo As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select count(p.pre_codigoCatastral) as NumPredios ")
        sql.Append(" from ")
        sql.Append(" PREDIO P")
        sql.Append(" where ")
        sql.Append(" pre_dominio = '1' and ")
        sql.Append(" pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        sql.Append(" p.Pre_tipo = ? ")
        sql.Append(" and (Pre_PropiedadHorizontal <> 'M' or Pre_PropiedadHorizontal is null)")
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Returns a single number: the outer count minus the scalar subquery's count. For example, 120
    ''' dominio-'2' properties at or under the threshold, minus 20 LeyA properties at or under it,
    ''' gives 100.
    ''' </summary>
    Function sp_ConsultaMenor25RBU(ByVal codigo As String) As String
        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas
        ' Four "?" markers appear, in this order: the inner threshold, the inner type, the outer
        ' threshold and the outer type. The caller passes the threshold and the type twice.
        sql.Append(" SELECT count(p.pre_codigoCatastral)-  ")
        sql.Append(" (select count(v.pre_codigoCatastral)  ")
        sql.Append("  from " & bdd_vis.VISTA_EX_RECARGOS_AFECT() & " v,Valores_predio vp ")
        sql.Append("  where")
        sql.Append("  v.pre_codigoCatastral = vp.pre_codigoCatastral ")
        sql.Append("  and  leyA = 1  ")
        ' The subquery filters neither by pre_dominio nor by the 'M' mark. Its count can therefore
        ' include rows the outer count does not, and the difference can fall below zero.
        sql.Append("  and ValPr_ValComerPredio <= ?  ")
        sql.Append("  and v.pre_codigoCatastral like '" & Escapar(codigo) & "%' ")
        sql.Append("  and pre_tipo = ?) ")
        sql.Append("  from ")
        sql.Append(" Valores_predio V, PREDIO P")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  = p.pre_codigoCatastral ")
        sql.Append(" and V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        sql.Append(" and ValPr_ValComerPredio <= ? ")
        ' Only dominio '2' rows enter the outer count. The subtraction above is taken from this
        ' count.
        sql.Append(" and p.Pre_dominio = '2' ")
        sql.Append(" and p.Pre_tipo = ? ")
        sql.Append(" and (Pre_PropiedadHorizontal <> 'M'  or Pre_PropiedadHorizontal is null)")
        Return sql.ToString
    End Function

    ''' <summary>
    ''' Counts properties whose ValPr_BaseImponible is zero or NULL, under the code prefix. The "?"
    ''' is the property type.
    ''' </summary>
    Function sp_ConsultaOtrasExenciones(ByVal codigo As String, ByVal tipo As String, ByVal ph As Int16) As String
        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas
        Dim Cad As String

        ' A positive ph excludes rows marked 'M'. A ph of zero or less adds no filter, so those
        ' rows are counted too.
        If ph > 0 Then
            Cad = "and (Pre_PropiedadHorizontal <> 'M'  or Pre_PropiedadHorizontal is null)"
        Else
            Cad = ""
        End If

        sql.Append(" SELECT count(p.pre_codigoCatastral) ")
        sql.Append("  from ")
        sql.Append(" Valores_predio V, PREDIO P")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  = p.pre_codigoCatastral ")
        sql.Append(" and V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        sql.Append(" and (ValPr_BaseImponible = 0 or ValPr_BaseImponible is null) ")
        sql.Append(" and p.Pre_tipo = ? " & Cad)
        Return sql.ToString
    End Function


    ''' <summary>
    ''' Builds a 15-bucket histogram of ValPr_IPU for one property type and code prefix. TIPO is
    ''' inlined into each bucket, while the outer "?" must be bound to a type as well.
    ''' </summary>
    Function sp_ConsultaRango(ByVal TIPO As String, ByVal codigo As String, ByVal ph As Int16) As String
        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim Cadena As String

        ' A positive ph appends the 'M' exclusion to every bucket. Otherwise all
        ' horizontal-property rows are counted.
        If ph > 0 Then
            Cadena = "and (Pre_PropiedadHorizontal <> 'M'  or Pre_PropiedadHorizontal is null)"
        Else
            Cadena = ""
        End If

        ' Each bucket subquery yields one row. The cross join with the filtered predio rows
        ' repeats that single row once per property, and DISTINCT folds the repeats back into one.
        sql.Append(" select distinct ")
        sql.Append(" Ran1.Val1,Ran2.Val2, ")
        sql.Append(" Ran3.Val3,Ran4.Val4, ")
        sql.Append(" Ran5.Val5,Ran6.Val6, ")
        sql.Append(" Ran7.Val7,Ran8.Val8, ")
        sql.Append(" Ran9.Val9,Ran10.Val10, ")
        sql.Append(" Ran11.Val11,Ran12.Val12, ")
        sql.Append(" Ran13.Val13,Ran14.Val14, ")
        sql.Append(" Ran15.Val15 ")
        sql.Append(" from ")
        ' The first bucket is closed at both ends, [0,5], and the following ones are half-open,
        ' (5,10], (10,20] and so on. A value of exactly 10 lands in Val2, not Val3. A negative IPU
        ' falls in no bucket.
        sql.Append(" (select Count(ValPr_IPU) as val1 from Valores_Predio,PREDIO where ValPr_IPU >= 0 and ValPr_IPU <=5 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & "  )  as Ran1, ")
        sql.Append(" (select Count(ValPr_IPU) as val2 from Valores_Predio,PREDIO where ValPr_IPU >5 and ValPr_IPU <=10 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )   as Ran2, ")
        sql.Append(" (select Count(ValPr_IPU) as val3 from Valores_Predio,PREDIO where ValPr_IPU >10 and ValPr_IPU <=20 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran3, ")
        sql.Append(" (select Count(ValPr_IPU) as val4 from Valores_Predio,PREDIO where ValPr_IPU >20 and ValPr_IPU <=30 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran4, ")
        sql.Append(" (select Count(ValPr_IPU) as val5 from Valores_Predio,PREDIO where ValPr_IPU >30 and ValPr_IPU <=40 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran5, ")
        sql.Append(" (select Count(ValPr_IPU) as val6 from Valores_Predio,PREDIO where ValPr_IPU >40 and ValPr_IPU <=50 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )   as Ran6, ")
        sql.Append(" (select Count(ValPr_IPU) as val7 from Valores_Predio,PREDIO where ValPr_IPU >50 and ValPr_IPU <=60 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran7, ")
        sql.Append(" (select Count(ValPr_IPU) as val8 from Valores_Predio,PREDIO where ValPr_IPU >60 and ValPr_IPU <=70 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran8, ")
        sql.Append(" (select Count(ValPr_IPU) as val9 from Valores_Predio,PREDIO where ValPr_IPU >70 and ValPr_IPU <=80 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )   as Ran9, ")
        sql.Append(" (select Count(ValPr_IPU) as val10 from Valores_Predio,PREDIO where ValPr_IPU >80 and ValPr_IPU <=90 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran10, ")
        sql.Append(" (select Count(ValPr_IPU) as val11 from Valores_Predio,PREDIO where ValPr_IPU >90 and ValPr_IPU <=100 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran11, ")
        ' The width changes here from 10 to 100. Val12 through Val14 cover (100,200], (200,300]
        ' and (300,400].
        sql.Append(" (select Count(ValPr_IPU) as val12 from Valores_Predio,PREDIO where ValPr_IPU >100 and ValPr_IPU <=200 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran12, ")
        sql.Append(" (select Count(ValPr_IPU) as val13 from Valores_Predio,PREDIO where ValPr_IPU >200 and ValPr_IPU <=300 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran13, ")
        sql.Append(" (select Count(ValPr_IPU) as val14 from Valores_Predio,PREDIO where ValPr_IPU >300 and ValPr_IPU <=400 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran14, ")
        ' The last bucket has no upper bound and takes every IPU above 400.
        sql.Append(" (select Count(ValPr_IPU) as val15 from Valores_Predio,PREDIO where ValPr_IPU >400 AND PRE_TIPO='" & Escapar(TIPO) & "' AND PREDIO.PRE_CODIGOCATASTRAL=VALORES_PREDIO.PRE_CODIGOCATASTRAL   and VALORES_PREDIO.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' " & Cadena & " )    as Ran15, ")
        ' If no predio row matches the outer "?" type, the cross join is empty. The query then
        ' returns no row at all instead of fifteen zeros.
        sql.Append(" predio ")
        sql.Append(" where pre_tipo = ? ")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Counts PREDIO rows with pre_dominio '2' under the code prefix, excluding rows marked 'M'.
    ''' The single "?" is the property type.
    ''' </summary>
    Function sp_ConsultaDominioTasaAdmi(ByVal codigo As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select count(pre_CodigoCatastral) ")
        sql.Append(" from predio ")
        sql.Append(" where ")
        sql.Append(" pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        sql.Append(" Pre_tipo = ? and")
        sql.Append(" pre_dominio = '2'")
        sql.Append(" and (Pre_PropiedadHorizontal <> 'M'  or Pre_PropiedadHorizontal is null)")
        Return sql.ToString
    End Function

    ''' <summary>
    ''' Lists distinct horizontal-property matrix codes found in alicuota_predio. A code whose first
    ''' 15 characters are X becomes X followed by 000. Several units of one building therefore
    ''' collapse to a single row.
    ''' </summary>
    Function sp_ConsultaMatricesPH(Optional ByVal codigo As String = "") As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' The check is case-insensitive, so the Mid form is used for any casing of ACCESS. Every
        ' other name gets the substring form with + concatenation.
        If Nombrebdd.ToUpper = "ACCESS" Then
            sql.Append(" SELECT DISTINCT Mid(Pre_codigoCatastral,1,15) + '000' as ph   ")
        Else
            sql.Append(" SELECT DISTINCT substring(Pre_codigoCatastral,1,15) + '000' as ph   ")
        End If

        sql.Append(" from ")
        sql.Append(" alicuota_predio")
        ' With no code, there is no WHERE clause and every matrix in alicuota_predio is listed.
        If codigo <> "" Then
            sql.Append(" where pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        End If
        Return sql.ToString
    End Function

    ''' <summary>
    ''' Sums valPr_valor1 and valPr_valor2 over the properties of one type. The "?" comes before the
    ''' optional prefix clause, so its position does not depend on whether a code is given.
    ''' </summary>
    Function sp_ConsultaValoresAdicionales(Optional ByVal codigo As String = "") As String

        Dim sql As New System.Text.StringBuilder(String.Empty)


        sql.Append(" select sum(valPr_valor1) as valor1, sum(valPr_valor2) as valor2   ")
        sql.Append(" from ")
        sql.Append(" valores_predio v, predio p")
        sql.Append(" where")
        sql.Append(" v.pre_codigocatastral = p.pre_codigocatastral")
        sql.Append(" and pre_tipo = ?")
        If codigo <> "" Then
            sql.Append(" and v.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        End If
        Return sql.ToString
    End Function

    ''' <summary>
    ''' Counts PREDIO rows flagged pre_Urbmarginal '1' under the code prefix. The single "?" is the
    ''' property type.
    ''' </summary>
    Function sp_ConsultaUrbMarginales(ByVal codigo As String) As String
        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas
        sql.Append(" select count(*) ")
        sql.Append(" from predio ")
        sql.Append(" where ")
        sql.Append(" pre_Urbmarginal = '1'")
        sql.Append(" and pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        sql.Append(" and Pre_tipo = ?")

        Return sql.ToString
    End Function


    '***********************************************************EMISION*****************************************************************************


    Function sp_ConsultaValoresIzqEmision(ByVal codigo As String, ByVal emis As String) As String
        ' Summarises issued titles from solo_titulos: the count, the IPU and Bomberos sums, the
        ' combined surcharge, and the two extra values. Two "?" markers are bound in order: the
        ' single character at position 14 of TitPr_Numtitulo, then its first four characters.
        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select count(v.pre_codigoCatastral) as NumPredios, ")
        sql.Append(" sum(TitPr_IPU) as ValPredios, ")
        sql.Append(" sum(TitPr_Bomberos) as Bomb, ")
        sql.Append(" sum ( TitPr_ConstObsoleta + TitPr_SolNoEdif  + TitPr_SNERecargo ) as ImpRec, ")
        sql.Append(" sum(TitPr_valor1) as valor1, ")
        sql.Append(" sum(TitPr_valor2) as valor2 ")
        sql.Append(" from ")
        sql.Append(" solo_titulos V")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        ' With emis "E" or "N", the query keeps titles whose state is in the listed three-letter
        ' set. Any other emis adds no state filter. Each block ends in "and" because the
        ' title-number test always follows it.
        If emis = "E" Then
            sql.Append(" (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') and")
        ElseIf emis = "N" Then
            sql.Append(" (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') and")
        End If

        ' This comparison is case-sensitive, unlike the ToUpper checks elsewhere. A value such as
        ' "access" takes the SUBSTRING branch.
        If Nombrebdd = "ACCESS" Then
            sql.Append(" mid$(TitPr_Numtitulo,14,1) = ?  ")
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" SUBSTRING(TitPr_Numtitulo,14,1) = ?  ")
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' Like sp_ConsultaMatricesPH, but it lists only matrices that have at least one title under
    ''' the code prefix. The code is not optional in practice, since the prefix clause is always
    ''' appended.
    ''' </summary>
    Function sp_ConsultaMatricesPHEmision(Optional ByVal codigo As String = "") As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        If Nombrebdd.ToUpper = "ACCESS" Then
            sql.Append(" SELECT DISTINCT Mid(p.Pre_codigoCatastral,1,15) + '000' as ph   ")
            sql.Append(" from ")
            ' Each p row is joined with its own titles, so only matrices with a title under the
            ' prefix are listed, once each thanks to DISTINCT.
            sql.Append(" alicuota_predio p, solo_titulos t")
            sql.Append(" where ")
            ' Keeps only rows whose own code already equals its first 15 characters followed by
            ' 000, which means the matrix rows themselves rather than their units.
            sql.Append(" Mid(p.Pre_codigoCatastral,1,15) + '000' = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        ElseIf Nombrebdd.ToUpper = "SQL" Or Nombrebdd.ToUpper = "DBAME" Then
            sql.Append(" SELECT DISTINCT substring(p.Pre_codigoCatastral,1,15) + '000' as ph   ")
            sql.Append(" from ")
            sql.Append(" alicuota_predio p, solo_titulos t")
            sql.Append(" where ")
            sql.Append(" substring(p.Pre_codigoCatastral,1,15) + '000' = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")

        ElseIf Nombrebdd.ToUpper = "MYSQL" Then
            ' This branch uses concat() for the same 15-character-plus-000 value, because the +
            ' operator is not used for string joining in this dialect.
            sql.Append(" SELECT DISTINCT concat(substring(p.Pre_codigoCatastral,1,15), '000') as ph   ")
            sql.Append(" from ")
            sql.Append(" alicuota_predio p, solo_titulos t")
            sql.Append(" where ")
            sql.Append(" concat(substring(p.Pre_codigoCatastral,1,15), '000') = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral = p.pre_codigoCatastral")
            sql.Append(" AND T.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")

        End If
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Counts LeyA titles under the code prefix, joining the view to solo_titulos on the catastral
    ''' code. Two "?" markers follow, in order: the property type from the view, then the
    ''' four-character start of the title number.
    ''' </summary>
    Function sp_ConsultaLeyAncianosEmision(ByVal codigo As String, ByVal emis As String) As String
        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas

        sql.Append(" select count(LeyA) ")
        sql.Append(" from " & bdd_vis.VISTA_EX_RECARGOS_AFECT() & " v, solo_titulos T")
        sql.Append(" where ")
        sql.Append(" T.pre_codigoCatastral  = v.pre_codigoCatastral and ")
        sql.Append(" LeyA = 1 and ")
        sql.Append(" T.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")

        If emis = "E" Then
            sql.Append(" (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') and")
        ElseIf emis = "N" Then
            sql.Append(" (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') and")
        End If

        sql.Append(" v.Pre_tipo = ?")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' Counts titles whose property has pre_dominio '1'. Its "?" markers are, in order, the
    ''' property type and then the first four characters of the title number.
    ''' </summary>
    Function sp_ConsultaDominioPublicoEmision(ByVal codigo As String, ByVal emis As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select count(t.pre_codigoCatastral) as NumPredios ")
        sql.Append(" from ")
        ' Although this is a LEFT JOIN, the WHERE tests on P columns are false or unknown for
        ' titles with no PREDIO row. Such titles are therefore not counted.
        sql.Append(" solo_titulos T left join PREDIO P")
        sql.Append(" on ")
        sql.Append(" T.pre_codigoCatastral  = p.pre_codigoCatastral  ")
        sql.Append(" where ")
        sql.Append(" pre_dominio = '1' and ")
        sql.Append(" T.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")

        If emis = "E" Then
            sql.Append(" (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') and")
        ElseIf emis = "N" Then
            sql.Append(" (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') and")
        End If

        sql.Append(" p.Pre_tipo = ? ")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' The title-based version of sp_ConsultaMenor25RBU. It takes six "?" markers in this order:
    ''' inner threshold, inner type, inner title year, then outer threshold, outer type, outer title
    ''' year.
    ''' </summary>
    Function sp_ConsultaMenor25RBUEmision(ByVal codigo As String, ByVal emis As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas
        sql.Append(" SELECT count(v.pre_codigoCatastral)-  ")
        sql.Append(" (select count(vp.pre_codigoCatastral)  ")
        ' The subquery starts from solo_titulos and joins the view. Its LeyA and pre_tipo tests
        ' discard titles with no row in the view.
        sql.Append(" from solo_titulos vp left join " & bdd_vis.VISTA_EX_RECARGOS_AFECT() & " v ")
        sql.Append(" on")
        sql.Append(" v.pre_codigoCatastral = vp.pre_codigoCatastral ")
        sql.Append(" where")
        sql.Append(" leyA = 1 and ")
        sql.Append(" TitPr_ValComerPredio <= ? ")
        If emis = "E" Then
            sql.Append(" AND (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') ")
        ElseIf emis = "N" Then
            sql.Append(" AND (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') ")
        End If
        sql.Append("  and vp.pre_codigoCatastral like '" & Escapar(codigo) & "%' ")
        sql.Append("  and pre_tipo = ? ")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If
        ' The closing parenthesis ends the scalar subquery. The outer FROM that follows is what
        ' the subtraction is taken from.
        sql.Append("  ) ")
        sql.Append("  from ")
        sql.Append(" solo_titulos V LEFT JOIN PREDIO P")
        sql.Append(" ON ")
        sql.Append(" V.pre_codigoCatastral  = p.pre_codigoCatastral ")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        sql.Append(" and TitPr_ValComerPredio <= ? ")
        ' Only titles whose property has pre_dominio '2' enter the outer count, which has the same
        ' state filter as the subquery.
        sql.Append(" and p.Pre_dominio = '2' ")
        If emis = "E" Then
            sql.Append(" and (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') ")
        ElseIf emis = "N" Then
            sql.Append(" and (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') ")
        End If

        sql.Append(" and p.Pre_tipo = ? ")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' Counts titles whose TitPr_BaseImponible is zero or NULL, filtered by state set when emis is
    ''' "E" or "N". Its "?" markers are the property type and then the four-character title start.
    ''' </summary>
    Function sp_ConsultaOtrasExencionesEmision(ByVal codigo As String, ByVal emis As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)
        Dim bdd_vis As New Bdd_Vistas

        sql.Append(" SELECT count(p.pre_codigoCatastral) ")
        sql.Append("  from ")
        ' The count is of p.pre_codigoCatastral, and the WHERE clause also tests p.Pre_tipo.
        ' Titles without a PREDIO row therefore add nothing.
        sql.Append(" solo_titulos V LEFT JOIN PREDIO P")
        sql.Append(" ON ")
        sql.Append(" V.pre_codigoCatastral  = p.pre_codigoCatastral ")
        sql.Append(" where ")
        sql.Append(" V.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        sql.Append(" and (TitPr_BaseImponible = 0 or TitPr_BaseImponible is null) ")
        If emis = "E" Then
            sql.Append(" and (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') ")
        ElseIf emis = "N" Then
            sql.Append(" and (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') ")
        End If

        sql.Append(" and p.Pre_tipo = ? ")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = ?  ")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = ?  ")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' The title-based IPU histogram, with the same 15 buckets as sp_ConsultaRango. Code, state,
    ''' type character and year are inlined into each bucket. Only the outer pre_tipo is a "?".
    ''' </summary>
    Function sp_ConsultaRangoEmision(ByVal TIPO As String, ByVal codigo As String, ByVal emis As String, ByVal año As String) As String
        Dim Cadena As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' Cadena is built once and appended to all fifteen buckets. It starts with "and" because
        ' each bucket's WHERE already holds its IPU range.
        Cadena = " and t.PRE_CODIGOCATASTRAL like '" & Escapar(codigo) & "%' AND "
        If emis = "E" Then
            Cadena += " (Titpr_Estado = 'C' OR Titpr_Estado = 'E' OR Titpr_Estado = 'B') AND"
        ElseIf emis = "N" Then
            Cadena += " (Titpr_Estado = 'Q' OR Titpr_Estado = 'N' OR Titpr_Estado = 'J') AND"
        End If

        If Nombrebdd = "ACCESS" Then
            ' Only the first character of TIPO is compared with position 14 of the title number.
            ' An empty TIPO throws from Substring before any SQL is built.
            Cadena += " mid$(TitPr_Numtitulo,14,1) = '" & Escapar(TIPO.Substring(0, 1)) & "'"
            Cadena += " and mid$(TitPr_Numtitulo,1,4) = '" & Escapar(año) & "'"
        Else
            Cadena += " SUBSTRING(TitPr_Numtitulo,14,1)= '" & Escapar(TIPO.Substring(0, 1)) & "'"
            Cadena += " and SUBSTRING(TitPr_Numtitulo,1,4)= '" & Escapar(año) & "'"
        End If

        sql.Append(" select distinct ")
        sql.Append(" Ran1.Val1,Ran2.Val2, ")
        sql.Append(" Ran3.Val3,Ran4.Val4, ")
        sql.Append(" Ran5.Val5,Ran6.Val6, ")
        sql.Append(" Ran7.Val7,Ran8.Val8, ")
        sql.Append(" Ran9.Val9,Ran10.Val10, ")
        sql.Append(" Ran11.Val11,Ran12.Val12, ")
        sql.Append(" Ran13.Val13,Ran14.Val14, ")
        sql.Append(" Ran15.Val15 ")
        sql.Append(" from ")
        ' Each bucket counts titles directly from its own solo_titulos alias t. It does not use
        ' the outer predio join, so a title with no PREDIO row still counts.
        sql.Append(" (select Count(TitPr_IPU) as val1 from solo_titulos t where TitPr_IPU >= 0 and TitPr_IPU <=5 " & Cadena & " )  as Ran1, ")
        sql.Append(" (select Count(TitPr_IPU) as val2 from solo_titulos t where TitPr_IPU >5 and TitPr_IPU <=10 " & Cadena & " )  as Ran2, ")
        sql.Append(" (select Count(TitPr_IPU) as val3 from solo_titulos t where TitPr_IPU >10 and TitPr_IPU <=20 " & Cadena & " )  as Ran3, ")
        sql.Append(" (select Count(TitPr_IPU) as val4 from solo_titulos t where TitPr_IPU >20 and TitPr_IPU <=30 " & Cadena & " )  as Ran4, ")
        sql.Append(" (select Count(TitPr_IPU) as val5 from solo_titulos t where TitPr_IPU >30 and TitPr_IPU <=40 " & Cadena & " )  as Ran5, ")
        sql.Append(" (select Count(TitPr_IPU) as val6 from solo_titulos t where TitPr_IPU >40 and TitPr_IPU <=50 " & Cadena & " )  as Ran6, ")
        sql.Append(" (select Count(TitPr_IPU) as val7 from solo_titulos t where TitPr_IPU >50 and TitPr_IPU <=60 " & Cadena & " )  as Ran7, ")
        sql.Append(" (select Count(TitPr_IPU) as val8 from solo_titulos t where TitPr_IPU >60 and TitPr_IPU <=70 " & Cadena & " )  as Ran8, ")
        sql.Append(" (select Count(TitPr_IPU) as val9 from solo_titulos t where TitPr_IPU >70 and TitPr_IPU <=80 " & Cadena & " )  as Ran9, ")
        sql.Append(" (select Count(TitPr_IPU) as val10 from solo_titulos t where TitPr_IPU >80 and TitPr_IPU <=90 " & Cadena & " )  as Ran10, ")
        sql.Append(" (select Count(TitPr_IPU) as val11 from solo_titulos t where TitPr_IPU >90 and TitPr_IPU <=100 " & Cadena & " )  as Ran11, ")
        sql.Append(" (select Count(TitPr_IPU) as val12 from solo_titulos t where TitPr_IPU >100 and TitPr_IPU <=200 " & Cadena & " )  as Ran12, ")
        sql.Append(" (select Count(TitPr_IPU) as val13 from solo_titulos t where TitPr_IPU >200 and TitPr_IPU <=300 " & Cadena & " )  as Ran13, ")
        sql.Append(" (select Count(TitPr_IPU) as val14 from solo_titulos t where TitPr_IPU >300 and TitPr_IPU <=400 " & Cadena & " )  as Ran14, ")
        sql.Append(" (select Count(TitPr_IPU) as val15 from solo_titulos t where TitPr_IPU >400 " & Cadena & " )  as Ran15, ")
        ' This join, filtered by the "?" type and by year, only decides whether a row comes back
        ' at all. With no matching title-property pair, the query returns no row, and DISTINCT
        ' folds any repeats to one.
        sql.Append(" predio p, solo_titulos t ")
        sql.Append(" where ")
        sql.Append(" t.pre_codigoCatastral  = p.pre_codigoCatastral ")
        sql.Append(" and pre_tipo = ? ")
        If Nombrebdd = "ACCESS" Then
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = '" & Escapar(año) & "'")
        Else
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = '" & Escapar(año) & "'")
        End If

        Return sql.ToString

    End Function

    ''' <summary>
    ''' Sums TitPr_TasaAdministrativa over matching titles. All values are inlined and there is no
    ''' "?". When no title matches, SQL's SUM returns NULL rather than 0.
    ''' </summary>
    Function sp_ConsultaDominioTasaAdmiEmision(ByVal codigo As String, ByVal TIPO As String, ByVal emis As String, ByVal año As String) As String

        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select Sum(t.TitPr_TasaAdministrativa) ")
        sql.Append(" from solo_titulos t LEFT JOIN  predio p")
        sql.Append(" ON ")
        sql.Append(" t.pre_codigoCatastral  = p.pre_codigoCatastral  ")
        sql.Append(" where ")
        sql.Append(" t.pre_codigoCatastral  like  '" & Escapar(codigo) & "%' and")
        ' The title number alone selects type and year: position 14 must equal TIPO's first
        ' character, and the first four characters must equal año. PREDIO columns are never
        ' tested, so the LEFT JOIN keeps titles without a property row.
        If Nombrebdd = "ACCESS" Then
            sql.Append(" mid$(TitPr_Numtitulo,14,1) = '" & Escapar(TIPO.Substring(0, 1)) & "'")
            sql.Append(" and mid$(TitPr_Numtitulo,1,4) = '" & Escapar(año) & "'")
        Else
            sql.Append(" SUBSTRING(TitPr_Numtitulo,14,1)= '" & Escapar(TIPO.Substring(0, 1)) & "'")
            sql.Append(" and SUBSTRING(TitPr_Numtitulo,1,4) = '" & Escapar(año) & "'")
        End If
        ' Here the state block comes last and begins with "and". The title-number tests above
        ' always end the earlier part of the WHERE clause.
        If emis = "E" Then
            sql.Append("  and (Titpr_Estado = 'C' OR")
            sql.Append(" Titpr_Estado = 'E' OR")
            sql.Append(" Titpr_Estado = 'B') ")
        ElseIf emis = "N" Then
            sql.Append("  and (Titpr_Estado = 'Q' OR")
            sql.Append(" Titpr_Estado = 'N' OR")
            sql.Append(" Titpr_Estado = 'J') ")
        End If
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Sums TitPr_valor1 and TitPr_valor2 from Titulos_predio rather than solo_titulos, filtered by
    ''' Titpr_tipo. The "?" precedes the optional prefix, so an empty code simply widens the sum to
    ''' every code.
    ''' </summary>
    Function sp_ConsultaValoresAdicionalesEmision(Optional ByVal codigo As String = "") As String
        Dim sql As New System.Text.StringBuilder(String.Empty)


        sql.Append(" select sum(TitPr_valor1) as valor1, sum(TitPr_valor2) as valor2   ")
        sql.Append(" from ")
        sql.Append(" Titulos_predio ")
        sql.Append(" where")
        sql.Append(" Titpr_tipo = ?")
        If codigo <> "" Then
            sql.Append(" and pre_codigoCatastral  like  '" & Escapar(codigo) & "%' ")
        End If
        Return sql.ToString
    End Function

End Class
