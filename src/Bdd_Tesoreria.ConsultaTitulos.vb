' Builds SQL command text for queries and updates on property titles, paid titles, locations and
' overdue portfolio rows, and returns it as a string for the caller to run. Every method replaces
' the shared `sentencia` builder, appends fragments and returns the finished text, so the returned
' string is the only lasting result of a call. Values the caller supplies later appear as `?`
' placeholders and are bound by position, so their order is part of each method's contract. Values
' embedded directly have single quotes doubled. Several methods pick string-concatenation syntax
' from `Nombrebdd`.
Imports ADODB
Imports System.Text

Partial Public Class Bdd_Tesoreria

    ''' <summary>
    ''' Parameters bind in placeholder order: the new state first, then the title number.
    ''' </summary>
    Public Function sp_ActualizaTitDiv() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update TITULOS_PREDIO set titpr_Estado = ? ")
        sentencia.Append(" where TitPa_NumTitulo=? ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Counts rows in TITULOS_PAGADOS for one title number whose state is Q or C. There is one
    ''' placeholder: the title number.
    ''' </summary>
    Public Function sp_ConsultaPagados(Optional ByVal FIN As String = "") As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select COUNT(PRE_CODIGOCATASTRAL) from  TITULOS_PAGADOS ")
        sentencia.Append(" where TitPa_NumTitulo=? ")
        ' Only the exact value "D2" adds a filter, and it keeps rows whose TitPa_TituloGral ends
        ' in D2. Any other value, including the default empty string, adds nothing, so FIN never
        ' puts arbitrary text into the SQL.
        If FIN = "D2" Then
            sentencia.Append(" And TitPa_TituloGral like '%" + FIN + "' ")
        End If
        sentencia.Append(" And (TitPa_Estado='Q' OR TitPa_Estado='C')  ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Same update as sp_ActualizaTitDiv, but it matches on TitPr_NumTitulo. The new state binds
    ''' first, then the title number.
    ''' </summary>
    Public Function sp_Actualiza() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update TITULOS_PREDIO set titpr_estado= ? ")
        sentencia.Append(" where TitPr_NumTitulo=? ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Reads the state of one title. The single placeholder is the title number.
    ''' </summary>
    Public Function sp_ConsultaEstado() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select titpr_estado from TITULOS_PREDIO ")
        sentencia.Append(" where TitPr_NumTitulo=? ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' TIPO picks one of four query shapes over SOLO_TITULOS, and any other TIPO leaves the builder
    ''' empty, so the method returns "". For N, J and PD, `principal` adds one placeholder (NOMBRE,
    ''' CEDULA, CLAVE), two (AMBOS: ID first, then name) or none (any other value). The year and
    ''' then two states always follow. For example, TIPO "N" with principal "AMBOS" binds ID, name,
    ''' year, state, state. S ignores `principal`.
    ''' </summary>
    Public Function sp_ConsultaPropietario(ByVal principal As String, ByVal TIPO As String) As String
        sentencia = New StringBuilder(String.Empty)
        Select Case TIPO
            Case "N"

                ' The blank literal columns keep the same column positions as the other title
                ' queries here. The name alias is Nombres in this branch but Nombre in J and PD,
                ' so code that reads columns by name sees a difference.
                sentencia.Append(" SELECT st.Pre_CodigoCatastral, '' as Sitio, '' as Calle, '' as Pre_Numero, TitPr_nombres AS [Nombres], TitPr_RUC_CI as RUC_CI, '' as Pro_CiudadDomicilio, Titpr_DireccionCont,'' as Domin,   TitPr_NumTitulo,  ")
                ' In SQL, a NULL in any of the four summed columns makes ValOtrasInversiones NULL.
                sentencia.Append(" TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
                sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
                sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
                ' Año is the first four characters of the title number, and the year placeholder
                ' below compares against that same expression.
                sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, Titpr_tipo AS tipoPredio, left(TitPr_NumTitulo,4) as Año, Titpr_valor1 as valor1, Titpr_valor2 as valor2")
                ' parq joins the title type to the cadastral code. Access uses &, MySQL needs
                ' concat(), and every other engine gets +. The Access check ignores case, but the
                ' MySQL check needs that exact spelling.
                If Nombrebdd.ToUpper = "ACCESS" Then
                    sentencia.Append(" , (Titpr_tipo & st.Pre_CodigoCatastral) as parq ")
                ElseIf Nombrebdd = "MySQL" Then
                    sentencia.Append(" , concat(Titpr_tipo, st.Pre_CodigoCatastral) as parq ")
                Else
                    sentencia.Append(" , (Titpr_tipo + st.Pre_CodigoCatastral) as parq ")
                End If
                sentencia.Append(" FROM  SOLO_TITULOS st ")
                ' N excludes the ID made of ten zeros. J excludes the thirteen-zero form, and PD
                ' keeps only those two forms.
                sentencia.Append(" WHERE TitPr_RUC_CI <> '0000000000' ")

                Select Case principal
                    Case "NOMBRE"
                        sentencia.Append(" AND TitPr_nombres=? ")
                    Case "CEDULA"
                        sentencia.Append(" AND TitPr_RUC_CI=? ")
                    Case "AMBOS"
                        sentencia.Append(" AND (TitPr_RUC_CI=? OR TitPr_nombres=?) ")
                    Case "CLAVE"
                        sentencia.Append(" AND st.Pre_CodigoCatastral=? ")
                End Select
                ' The year placeholder comes after any `principal` placeholders, and the two state
                ' placeholders come last.
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
                sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")

            Case "J"

                sentencia.Append(" SELECT Pre_CodigoCatastral, '' as Sitio, '' as Calle, '' as Pre_Numero,TitPr_nombres AS [Nombre] ,  TitPr_RUC_CI as RUC_CI, '' as Pro_CiudadDomicilio, Titpr_DireccionCont, '' as Domin,  TitPr_NumTitulo,  ")
                sentencia.Append(" TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
                sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
                sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
                sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, Titpr_tipo AS tipoPredio, left(TitPr_NumTitulo,4) as Año, Titpr_valor1 as valor1, Titpr_valor2  as valor2")
                If Nombrebdd.ToUpper = "ACCESS" Then
                    sentencia.Append(" , (Titpr_tipo & st.Pre_CodigoCatastral) as parq ")
                ElseIf Nombrebdd = "MySQL" Then
                    sentencia.Append(" , concat(Titpr_tipo, st.Pre_CodigoCatastral) as parq ")
                Else
                    sentencia.Append(" , (Titpr_tipo + st.Pre_CodigoCatastral) as parq ")
                End If
                sentencia.Append(" FROM   SOLO_TITULOS st ")
                sentencia.Append(" WHERE    ")
                ' The only difference from the N filter is the length of the excluded all-zero ID.
                sentencia.Append(" TitPr_RUC_CI <> '0000000000000' ")


                Select Case principal
                    Case "NOMBRE"
                        sentencia.Append(" AND TitPr_nombres=? ")
                    Case "CEDULA"
                        sentencia.Append(" AND TitPr_RUC_CI=? ")
                    Case "AMBOS"
                        sentencia.Append(" AND (TitPr_RUC_CI=? OR TitPr_nombres=?) ")
                    Case "CLAVE"
                        sentencia.Append(" AND Pre_CodigoCatastral=? ")
                End Select
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
                sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")
            Case "PD"

                sentencia.Append(" SELECT Pre_CodigoCatastral, '' as Sitio, '' as Calle,'' as Pre_Numero, TitPr_nombres AS [Nombre] , TitPr_RUC_CI as RUC_CI, '' as Pro_CiudadDomicilio, Titpr_DireccionCont, '' as Domin,  TitPr_NumTitulo,  ")
                sentencia.Append(" TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
                sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
                sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
                sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, Titpr_tipo AS tipoPredio, left(TitPr_NumTitulo,4) as Año, Titpr_valor1  as valor1, Titpr_valor2 as valor2 ")
                If Nombrebdd.ToUpper = "ACCESS" Then
                    sentencia.Append(" , (Titpr_tipo & st.Pre_CodigoCatastral) as parq ")
                ElseIf Nombrebdd = "MySQL" Then
                    sentencia.Append(" , concat(Titpr_tipo, st.Pre_CodigoCatastral) as parq ")
                Else
                    sentencia.Append(" , (Titpr_tipo + st.Pre_CodigoCatastral) as parq ")
                End If
                sentencia.Append(" FROM   SOLO_TITULOS st ")
                sentencia.Append(" WHERE  ")
                ' Selects only the titles whose ID is one of the two all-zero forms, so PD and N/J
                ' return disjoint sets for the same engine.
                sentencia.Append(" (TitPr_RUC_CI = '0000000000000' or TitPr_RUC_CI = '0000000000') ")


                Select Case principal
                    Case "NOMBRE"
                        sentencia.Append(" AND TitPr_nombres=? ")
                    Case "CEDULA"
                        sentencia.Append(" AND TitPr_RUC_CI=? ")
                    Case "AMBOS"
                        sentencia.Append(" AND (TitPr_RUC_CI=? OR TitPr_nombres=?) ")
                    Case "CLAVE"
                        sentencia.Append(" AND Pre_CodigoCatastral=? ")
                End Select
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
                sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")
            ' S returns constant blanks and a literal 2 in the person and Domin positions. It
            ' filters only by cadastral code, year and two states, so it binds exactly four values
            ' in that order.
            Case "S"
                sentencia.Append("  SELECT ST.Pre_CodigoCatastral, '' as Sitio, '' as Calle, '','' ,'', '', '', 2,  TitPr_NumTitulo,   ")
                sentencia.Append("   TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
                sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
                sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
                sentencia.Append("  TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, Titpr_Tipo AS tipoPredio, left(TitPr_NumTitulo,4) as Año, Titpr_valor1  as valor1, Titpr_valor2  as valor2 ")
                If Nombrebdd.ToUpper = "ACCESS" Then
                    ' Here parq uses the last character of the title number instead of Titpr_tipo.
                    sentencia.Append(" , (Right(TitPr_NumTitulo,1) & st.Pre_CodigoCatastral) as parq ")
                ElseIf Nombrebdd = "MySQL" Then
                    sentencia.Append(" , concat(Right(TitPr_NumTitulo,1), st.Pre_CodigoCatastral) as parq ")
                Else
                    sentencia.Append(" , (Right(TitPr_NumTitulo,1) + st.Pre_CodigoCatastral) as parq ")
                End If
                sentencia.Append("   FROM  SOLO_TITULOS st  WHERE  ")
                sentencia.Append(" St.Pre_CodigoCatastral=? ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
                sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")
        End Select


        ' An unmatched TIPO reaches this point with an empty builder.
        Return sentencia.ToString


    End Function

    ''' <summary>
    ''' Lists the paid-title rows for one title number, including each row's general title. There is
    ''' one placeholder.
    ''' </summary>
    Public Function sp_ConsultaDiv() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select pre_codigocatastral, titpa_numtitulo, titpa_titulogral ")
        sentencia.Append(" from TITULOS_PAGADOS ")
        sentencia.Append(" where titpa_numtitulo=? ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' `principal` is unused. The four placeholders are cadastral code, year, state, state. Person
    ''' columns come back blank, and there are no valor1, valor2 or parq columns, so this result has
    ''' fewer columns than sp_ConsultaPropietario.
    ''' </summary>
    Public Function sp_ConsultaSoloTitulos(ByVal principal As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT Pre_CodigoCatastral, '' as Sitio, '' as Calle, '' as Pre_Numero, '' as Nombre, '' as RUC_CI, '' as Pro_CiudadDomicilio, '' as Pro_DireccionDomicilio, '' as Domin, TitPr_NumTitulo,  ")
        sentencia.Append(" TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
        sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
        sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
        sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, '' AS tipoPredio, left(TitPr_NumTitulo,4) as Año ")
        sentencia.Append(" FROM SOLO_TITULOS ")
        sentencia.Append(" where Pre_CodigoCatastral=? ")
        sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
        sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Subquery C pairs each property with its location row. S holds the locations whose code is
    ''' four characters long. Joining C's parent code to S gives Sitio (the parent's description)
    ''' and Calle (the property's own). A property whose location's parent is not a four-character
    ''' code drops out. `principal` is unused, and the only placeholder is the cadastral code.
    ''' </summary>
    Public Function sp_ConsultaSoloUbicaciones(ByVal principal As String) As String
        sentencia = New StringBuilder(String.Empty)

        sentencia.Append(" select C.Pre_CodigoCatastral,  S.Ubi_Descripcion As Sitio, ")
        sentencia.Append("  C.Ubi_Descripcion As Calle,Pre_Numero ")
        sentencia.Append("  from ")
        sentencia.Append("  (select Pre_CodigoCatastral,Ubi_Descripcion , U.Ubi_CodigoPadre, U.Ubi_Codigo,Pre_Numero ")
        sentencia.Append("  from UBICACION U, PREDIO P ")
        sentencia.Append(" where U.Ubi_Codigo = P.Ubi_Codigo ) as C, ")
        sentencia.Append(" (select Ubi_Descripcion , U.Ubi_codigo ")
        sentencia.Append(" from UBICACION U where len(U.Ubi_Codigo) = 4) AS S ")
        sentencia.Append(" where C.Ubi_CodigoPadre = S.Ubi_Codigo ")
        sentencia.Append(" and pre_codigocatastral=? ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' TIPO is embedded twice: whole, as the tipoPredio label, and by its first character, as a
    ''' filter on the title number's last character. For example, TIPO "AB" labels rows 'AB' and
    ''' keeps titles ending in A. An empty TIPO makes Substring throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Function sp_ConsultaTitulosRapido(ByVal principal As String, ByVal TIPO As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT  TP.Pre_CodigoCatastral, Sitio, Calle, Pre_Numero, Nombre, RUC_CI, Pro_CiudadDomicilio, Pro_DireccionDomicilio, Domin, TitPr_NumTitulo,  ")
        sentencia.Append(" TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, (TitPr_ValCultivos + TitPr_ValForestales + TitPr_ValObrasInter + TitPr_ValOtrasInver) ")
        sentencia.Append(" AS ValOtrasInversiones, TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible, TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
        sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta, TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento, TitPr_Recargo, TitPr_Interes,  ")
        sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, '" + TIPO.Replace("'", "''") + "' AS tipoPredio, left(TitPr_NumTitulo,4) as Año ")
        sentencia.Append(" FROM ")
        sentencia.Append(" (SELECT T.*, RUC_CI,Nombre,pre_tipo,pre_dominio as Domin,Propietario  ")
        sentencia.Append(" FROM SOLO_TITULOS T LEFT JOIN  ")
        sentencia.Append(" VISTA_PREDIOS_N_J VP ON (T.Pre_CodigoCatastral = VP.Pre_CodigoCatastral)  ")
        sentencia.Append(" WHERE RIGHT(TitPr_NumTitulo, 1) = '" + TIPO.Substring(0, 1).Replace("'", "''") + "'  ")

        ' These filters sit inside subquery TP, after the WHERE already opened above, so each can
        ' start with AND. CLAVE matches the exact title number where the others match the year.
        ' For example, CLAVE binds code, title number, state, state, while AMBOS binds ID, name,
        ' year, state, state.
        Select Case principal
            Case "NOMBRE"
                sentencia.Append(" AND Nombre=? ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "CEDULA"
                sentencia.Append(" AND RUC_CI=? ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "AMBOS"
                sentencia.Append(" AND (RUC_CI=? OR Nombre=?) ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "CLAVE"
                sentencia.Append(" AND T.Pre_CodigoCatastral=? ")
                sentencia.Append(" and TitPr_NumTitulo=? ")
        End Select
        sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=?)  ")

        sentencia.Append(" ) TP ")

        ' The left join keeps titles that have no location match. Inside it, a property row needs
        ' its owner to match on both Ins_Ruc and Ciu_Cedula, and a missing match leaves Sitio,
        ' Calle and the owner address NULL.
        sentencia.Append(" Left Join ")
        sentencia.Append(" (select C.Pre_CodigoCatastral,  S.Ubi_Descripcion As Sitio,  ")
        sentencia.Append(" C.Ubi_Descripcion As Calle, C.Ubi_Codigo ,Pre_Numero,Pro_CiudadDomicilio, Pro_DireccionDomicilio  ")
        sentencia.Append(" from ")
        sentencia.Append(" (select Pre_CodigoCatastral,Ubi_Descripcion , U.Ubi_CodigoPadre, U.Ubi_Codigo,Pre_Numero, ")
        sentencia.Append(" Pro_CiudadDomicilio, Pro_DireccionDomicilio ")
        sentencia.Append(" from UBICACION U, PREDIO P,PROPIETARIO Pr  ")
        sentencia.Append(" where (p.Pro_RucPropietario = Pr.Ins_Ruc) AND (p.Ciu_Cedula = Pr.Ciu_Cedula)  ")
        sentencia.Append(" and U.Ubi_Codigo = P.Ubi_Codigo ) as C,   ")
        sentencia.Append(" (select Ubi_Descripcion , U.Ubi_codigo    ")
        sentencia.Append(" from UBICACION U where len(U.Ubi_Codigo) = 4) AS S ")
        sentencia.Append(" where C.Ubi_CodigoPadre = S.Ubi_Codigo) AS P ")
        sentencia.Append(" ON (TP.Pre_CodigoCatastral = P.Pre_CodigoCatastral) ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' All filters go in the outer WHERE after both left joins, unlike sp_ConsultaTitulosRapido,
    ''' which filters inside TP. tipoTitulos only labels the tipoPredio column and never filters.
    ''' The text from VISTA_PREDIOS_NJ_TESO(año) is inserted as the VP source, so it must read as a
    ''' table name or a parenthesized subquery.
    ''' </summary>
    Public Function sp_ConsultaTitulos(ByVal principal As String, ByVal tipoTitulos As String, Optional ByVal DIV As String = "", Optional ByVal año As String = "") As String
        sentencia = New StringBuilder(String.Empty)
        Dim BddVistas As New Bdd_Vistas
        sentencia.Append("  SELECT TP.Pre_CodigoCatastral, Sitio, Calle, Pre_Numero,  ")
        sentencia.Append(" Nombre , RUC_CI ,'' as Pro_CiudadDomicilio, Titpr_DireccionCont as Pro_DireccionDomicilio, ")
        sentencia.Append(" Domin, TitPr_NumTitulo, TitPr_ValTotalTerrPredio,  ")
        sentencia.Append(" TitPr_ValTotalEdifPredio, (TitPr_ValCultivos+TitPr_ValForestales+TitPr_ValObrasInter+TitPr_ValOtrasInver) as ValOtrasInversiones,  ")
        sentencia.Append(" TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible,  ")
        sentencia.Append(" TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
        sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta,  ")
        sentencia.Append(" TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento,  ")
        sentencia.Append(" TitPr_Recargo, TitPr_Interes, TitPr_ValorTCobrado,  ")
        sentencia.Append(" TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, '" + tipoTitulos.Replace("'", "''") + "' as tipoPredio,left(TitPr_NumTitulo,4) as Año, Titpr_valor1  as valor1, Titpr_valor2  as valor2 ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" (SELECT     T.*, RUC_CI,Nombre,pre_tipo,pre_dominio as Domin,Propietario ")
        sentencia.Append(" FROM SOLO_TITULOS T LEFT JOIN  ")
        ' VP is left-joined, so titles with no matching property row still appear with NULL Nombre
        ' and RUC_CI. That means NOMBRE or CEDULA searches cannot find them.
        sentencia.Append(BddVistas.VISTA_PREDIOS_NJ_TESO(año) + " VP ON (T.Pre_CodigoCatastral = VP.Pre_CodigoCatastral)) TP  ")

        sentencia.Append(" Left Join  ")
        sentencia.Append(" (select C.Pre_CodigoCatastral,  S.Ubi_Descripcion As Sitio,  ")
        sentencia.Append(" C.Ubi_Descripcion As Calle, C.Ubi_Codigo ,Pre_Numero  ")
        sentencia.Append(" from ")
        sentencia.Append(" (select Pre_CodigoCatastral,Ubi_Descripcion , U.Ubi_CodigoPadre, U.Ubi_Codigo,Pre_Numero ")
        sentencia.Append(" from UBICACION U, PREDIO P  ")
        sentencia.Append(" where  ")
        sentencia.Append(" U.Ubi_Codigo = P.Ubi_Codigo ) as C,   ")
        sentencia.Append(" (select Ubi_Descripcion , U.Ubi_codigo    ")
        sentencia.Append(" from UBICACION U where len(U.Ubi_Codigo) = 4) AS S    ")
        sentencia.Append(" where C.Ubi_CodigoPadre = S.Ubi_Codigo) AS P ")
        sentencia.Append(" ON (TP.Pre_CodigoCatastral = P.Pre_CodigoCatastral) ")

        ' Placeholder order: the `principal` values first (AMBOS binds ID, then name), then year
        ' or title number, then the two states.
        Select Case principal
            Case "NOMBRE"
                sentencia.Append(" where Nombre=? ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "CEDULA"
                sentencia.Append(" where RUC_CI=? ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "AMBOS"
                sentencia.Append(" where (RUC_CI=? OR Nombre=?) ")
                sentencia.Append(" and left(TitPr_NumTitulo,4)=? ")
            Case "CLAVE"
                sentencia.Append(" where TP.Pre_CodigoCatastral=? ")
                sentencia.Append(" and TitPr_NumTitulo=? ")
        End Select
        sentencia.Append(" and (TitPr_Estado=? or TitPr_Estado=? )")

        ' DIV's value is never embedded. A non-empty DIV with CLAVE only adds a fifth placeholder,
        ' bound last: code, title number, state, state, general title. With other `principal`
        ' values, DIV has no effect.
        If DIV <> "" And principal = "CLAVE" Then sentencia.Append(" and TitPr_TituloGral=? ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' The DP value is embedded as a LIKE prefix with quotes doubled, and rows must also have
    ''' divpo_ubicacion 'R'. There are no placeholders.
    ''' </summary>
    Public Function sp_ConsultaParroquias() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select DIVPO_CODIGO from division_politica ")
        sentencia.Append(" where divpo_codigo like '" + Replace(DP, "'", "''") + "%' ")
        sentencia.Append(" and divpo_ubicacion='R' ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Returns every row of VISTA_TITULOS with no filter or placeholders. The address column is
    ''' aliased Dirección.
    ''' </summary>
    Public Function sp_TodoTitulos() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("  SELECT Pre_CodigoCatastral, Sitio, Calle, Pre_Numero,  ")
        sentencia.Append(" Nombre , RUC_CI , Pro_CiudadDomicilio, Pro_DireccionDomicilio as [Dirección], ")
        sentencia.Append(" Domin, TitPr_NumTitulo, TitPr_ValTotalTerrPredio,  ")
        sentencia.Append(" TitPr_ValTotalEdifPredio, ValOtrasInversiones,  ")
        sentencia.Append(" TitPr_ValComerPredio, TitPr_RebajaHipotec, TitPr_BaseImponible,  ")
        sentencia.Append(" TitPr_IPU, TitPr_TasaAdministrativa, TitPr_Bomberos,  ")
        sentencia.Append(" TitPr_SolNoEdif, TitPr_SNERecargo, TitPr_ConstObsoleta,  ")
        sentencia.Append(" TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Descuento,  ")
        sentencia.Append(" TitPr_Recargo, TitPr_Interes, TitPr_ValorTCobrado,  ")
        sentencia.Append(" TitPr_FechaRecaudacion, TitPr_Estado, TitPr_TituloGral, tipoPredio,left(TitPr_NumTitulo,4) as Año ")
        sentencia.Append(" FROM VISTA_TITULOS ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Lists overdue-portfolio rows collected on one day. Ajenos sums three charge columns and
    ''' Propios sums eight, while Dscto and Rcgo are fixed zeros. The VISTA_CARTERA_N_J() text is
    ''' joined by comma and linked through NumTitulo. Placeholders bind in this order: state, last
    ''' character of the title number, day, month, year. codDivPo is embedded as a prefix, so "AB"
    ''' keeps codes that start with AB.
    ''' </summary>
    Public Function sp_ConsultaDetalleCartera(ByVal codDivPo As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT  CarVe_NumTitulo as TITULO, CV.Pre_CodigoCatastral, ")
        sentencia.Append("  Nombre, RUC_CI, ")
        sentencia.Append(" CarVe_IPU,CarVe_TasaAdministrativa ,(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as Ajenos ,(CarVe_SolNoEdif+CarVe_SNERecargo+CarVe_ConstObsoleta ")
        sentencia.Append(" +CarVe_Magisterio+CarVe_MedicinaRural+CarVe_EducacionElemental+CarVe_OtrosAdicionales +CarVe_RecoleccionBasura) as Propios, ")
        sentencia.Append(" CarVe_ValorEmitido, 0 as Dscto, 0 as Rcgo, CarVe_Interes, CarVe_ValorTCobrado,CarVe_Estado,CarVe_FechaRecaudacion,left(CarVe_NumTitulo,4) as Año, CarVe_valor1  as valor1, CarVe_valor2  as valor2  ")
        sentencia.Append(" FROM  CARTERA_VENCIDA AS CV ," + VISTA_CARTERA_N_J() + " AS VC ")
        sentencia.Append(" WHERE  CarVe_Estado=?  ")
        sentencia.Append(" AND CarVe_NumTitulo=NumTitulo ")
        sentencia.Append(" AND RIGHT(CarVe_NumTitulo,1)=? ")
        sentencia.Append(" AND CV.Pre_CodigoCatastral like '" + Replace(codDivPo, "'", "''") + "%' ")
        ' Splitting the date into day, month and year compares only the calendar date, so any time
        ' of day stored in CarVe_FechaRecaudacion does not affect the match.
        sentencia.Append(" AND DAY(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=? ")
        ' Ordering by title number keeps repeated runs for the same day in a stable sequence.
        sentencia.Append(" ORDER BY CarVe_NumTitulo ")

        Return sentencia.ToString
    End Function

End Class
