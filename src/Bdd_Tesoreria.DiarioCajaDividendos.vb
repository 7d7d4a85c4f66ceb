' Builds SQL text for the treasury daily cash and dividend reports over property titles, returning
' strings with positional ? placeholders that the caller must bind in the order they appear. Each
' method resets the shared sentencia builder, appends one or more SELECT blocks and returns the
' text without running it. Most blocks sum title amounts into one labelled row, filtered by title
' state, usually by collection date, and by the character at position 14 of the title number. The
' two cash methods also match titles to 'COBRO TITULO' audit-trail entries of one user. The
' Nombrebdd setting picks Access mid$ or SUBSTRING to read that character, the only dialect switch
' made here.
Imports System.Text

Partial Public Class Bdd_Tesoreria

#Region "Consultas de Modulo de Reportes"

    ''' <summary>
    ''' Returns the query text as an untyped value. Callers bind ten parameters, five per block in
    ''' this order: user name, day, month and year of collection, then the character expected at
    ''' position 14 of the title number. The result has two rows: 'HOY' sums titles in state 'C' and
    ''' 'NDIA' sums titles in state 'Q', both collected by that user on that date. predioUR equal to
    ''' "U" adds the SNE, RSN and OBS columns; any other value leaves them out.
    ''' </summary>
    Public Function sp_ConsultaDiarioCaja(ByVal predioUR As String, ByVal bomberos As String)


        ' Replacing the shared builder on each call keeps text from an earlier query out of this
        ' one; the builder keeps this query until the next call to any of these methods.
        sentencia = New StringBuilder(String.Empty)
        If predioUR = "U" Then
            sentencia.Append("(select 'HOY',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            ' VEM adds five amount columns per title before summing, so under SQL NULL rules a
            ' title where any of the five is NULL contributes nothing to VEM. Example: IPU 100,
            ' admin 5, SNE 20, RSN 2 and OBS 0 add 127 for that title. AJEN repeats the BOMB sum
            ' under a second alias, so both columns carry the same total.
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
            sentencia.Append("from TITULOS_PREDIO,PISTA_AUDITORIA PA ")
            ' Titles are linked to audit entries by comparing the first 14 characters of
            ' pisau_desc2 with the title number, and only 'COBRO TITULO' entries count, so a title
            ' is credited to the user on its collection entry. If several such entries match one
            ' title, its amounts are summed once per entry.
            sentencia.Append("where TitPr_NumTitulo=left(pisau_desc2,14) ")
            sentencia.Append("and usu_nombre=? ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
            sentencia.Append("and TitPr_Estado='C' ")
            ' Day, month and year are compared separately rather than as one value, so the time
            ' part of TitPr_FechaRecaudacion does not matter and the caller passes three numbers.
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
            ' Access SQL has no SUBSTRING, so mid$ is used there; both read one character starting
            ' at position 14 (1-based), and the value bound to the following ? must be that single
            ' character.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If
            sentencia.Append("=? ")
            ' Both blocks are aggregates without GROUP BY, so each yields exactly one row even
            ' when no title matches, with NULL sums in that case; the literal label keeps the two
            ' rows distinct under UNION.
            sentencia.Append(") UNION (select 'NDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
            sentencia.Append("from TITULOS_PREDIO,PISTA_AUDITORIA PA ")
            sentencia.Append("where TitPr_NumTitulo=left(pisau_desc2,14) ")
            sentencia.Append("and usu_nombre=? ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
            ' Same filters and parameter order as the 'HOY' block except the state, so a given
            ' title falls in at most one of the two rows.
            sentencia.Append("and TitPr_Estado='Q' ")
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If
            sentencia.Append("=?) ")
        Else
            ' Same filters, labels and ten-parameter order as the "U" branch, with three fewer
            ' columns in each block.
            sentencia.Append("(select 'HOY',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            ' VEM still includes SolNoEdif, SNERecargo and ConstObsoleta although they are not
            ' returned separately, so VEM can exceed IPU plus ADMI when those amounts are set.
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
            sentencia.Append("from TITULOS_PREDIO,PISTA_AUDITORIA PA ")
            sentencia.Append("where TitPr_NumTitulo=left(pisau_desc2,14) ")
            sentencia.Append("and usu_nombre=? ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
            sentencia.Append("and TitPr_Estado='C' ")
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If
            sentencia.Append("=? ")
            sentencia.Append(") UNION (select 'NDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
            sentencia.Append("from TITULOS_PREDIO,PISTA_AUDITORIA PA ")
            sentencia.Append("where TitPr_NumTitulo=left(pisau_desc2,14) ")
            sentencia.Append("and usu_nombre=? ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
            sentencia.Append("and TitPr_Estado='Q' ")
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If
            sentencia.Append("=?) ")
        End If

        ' Only the text is returned; executing it and binding parameters is left to the caller.
        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Returns a single 'HOY' row over titles in state 'D' or 'W' collected by one user on one
    ''' date; the caller binds five parameters in the same order as sp_ConsultaDiarioCaja: user
    ''' name, day, month, year and the 14th character of the title number.
    ''' </summary>
    Public Function sp_DiarioDividendosCaja()

        sentencia = New StringBuilder(String.Empty)

        ' IPU, the administrative fee and bomberos are each halved per title before summing, while
        ' discount, surcharge, interest and collected value are summed whole. Example: a title
        ' with IPU 100, admin 4 and bomberos 10 adds 50 to IPU, 2 to ADMI, 5 to BOMB and AJEN, and
        ' 52 to VEM.
        sentencia.Append("select 'HOY',sum(TitPr_IPU/2)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa/2) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos/2) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU/2 + TitPr_TasaAdministrativa/2) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos/2) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO,PISTA_AUDITORIA PA ")
        sentencia.Append("where TitPr_NumTitulo=left(pisau_desc2,14) ")
        sentencia.Append("and usu_nombre=? ")
        sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
        ' The parentheses confine the OR to the state test, so the user, date and character
        ' filters apply to both states.
        sentencia.Append("and (TitPr_Estado='D' OR TitPr_Estado='W') ")
        sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Builds twelve labelled aggregate rows from TITULOS_PREDIO alone, with no user or audit-trail
    ''' filter, each limited to one character at position 14 of the title number. Same-day blocks
    ''' take day, month, year and the character; blocks using &lt; take a cutoff value and the
    ''' character; state-only blocks take just the character. The caller binds 28 parameters in
    ''' block order: HOY, ANT, SAL, EMI, BDIA, BANT, NEMI, NDIA, NANT, NSAL, NBD, NBA.
    ''' </summary>
    Public Function sp_DiarioDividendos()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("(select 'HOY',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        ' VEM here covers only IPU and the administrative fee, unlike sp_ConsultaDiarioCaja where
        ' it also adds SolNoEdif, SNERecargo and ConstObsoleta.
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        ' 'HOY' sums state 'D' titles collected on the given day; parameters 1 to 4 are day,
        ' month, year and the character.
        sentencia.Append("where TitPr_Estado='D' ")
        sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")
        sentencia.Append("select 'ANT',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("FROM TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='C' ")
        ' 'ANT' sums state 'C' titles collected strictly before the value bound here, so a title
        ' stamped exactly at the cutoff is excluded; this is parameter 5 and the character is 6.
        sentencia.Append("and TitPr_FechaRecaudacion < ? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")UNION ( ")

        sentencia.Append("select 'SAL',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        ' 'SAL' sums every state 'E' title regardless of collection date; its only parameter,
        ' number 7, is the character.
        sentencia.Append("where TitPr_Estado='E' ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")UNION ( ")

        sentencia.Append("select 'EMI',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        ' 'EMI' covers every title whose state is not Q, N or J, whatever its date; a NULL state
        ' fails the <> tests under SQL rules and is left out. Parameter 8 is the character.
        sentencia.Append("where (TitPr_Estado<>'Q'AND TitPr_Estado<>'N' AND TitPr_Estado<>'J') ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")UNION ( ")

        ' 'BDIA' and 'BANT' split state 'B' titles into those collected on the given day
        ' (parameters 9 to 12) and those collected before the cutoff (parameters 13 and 14).
        sentencia.Append(" select 'BDIA',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='B' ")
        sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")

        sentencia.Append("select 'BANT',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("FROM TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='B' ")
        sentencia.Append("and TitPr_FechaRecaudacion < ? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")
        ' 'NEMI' groups states N, Q and J, exactly the set 'EMI' excludes, so EMI and NEMI
        ' together cover every title with a non-NULL state for that character, bound as parameter
        ' 15.
        sentencia.Append("select 'NEMI',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        sentencia.Append("where (TitPr_Estado='N' OR TitPr_Estado='Q' OR TitPr_Estado='J')")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")
        ' 'NDIA' and 'NANT' split state 'Q' titles the same way as BDIA and BANT: collected on the
        ' given day (parameters 16 to 19) and collected before the cutoff (parameters 20 and 21).
        sentencia.Append("select 'NDIA',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='Q' ")
        sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")
        sentencia.Append("select 'NANT',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("FROM TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='Q' ")
        sentencia.Append("and TitPr_FechaRecaudacion < ? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")UNION ( ")
        ' 'NSAL' sums all state 'N' titles with no date test; parameter 22 is the character.
        sentencia.Append("select 'NSAL',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='N' ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")
        ' 'NBD' and 'NBA' repeat the same-day and before-cutoff split for state 'J', taking
        ' parameters 23 to 26 and 27 to 28.
        sentencia.Append(" select 'NBD',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("from TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='J' ")
        sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        sentencia.Append(")union( ")

        sentencia.Append("select 'NBA',sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
        sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_Interes) as INTER, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        sentencia.Append("FROM TITULOS_PREDIO ")
        sentencia.Append("where TitPr_Estado='J' ")
        sentencia.Append("and TitPr_FechaRecaudacion < ? ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        ' Closes the last block; since each block is an aggregate without GROUP BY and carries its
        ' own label, the result always has twelve rows, with NULL sums where nothing matches.
        sentencia.Append(")")


        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Unlike the other methods, returns one row per title rather than sums, ordered by title
    ''' number, and declares String as its result. The caller binds four parameters: the last
    ''' character of the title number, then day, month and year of collection; only states 'C' and
    ''' 'Q' are included.
    ''' </summary>
    Public Function sp_ConsultaDiarioTodos(ByVal año As String) As String
        sentencia = New StringBuilder(String.Empty)

        ' The view helper only supplies the text of a year-specific property source spliced into
        ' the FROM clause; año goes into that text, not into a ? parameter.
        Dim rVistas As Bdd_Vistas = New Bdd_Vistas

        sentencia.Append(" SELECT  TitPr_NumTitulo as TITULO, ST.Pre_CodigoCatastral, ")
        sentencia.Append("  TitPr_Nombres as nombre, Titpr_RUC_CI as RUC_CI, ")
        sentencia.Append("  TitPr_IPU, TitPr_TasaAdministrativa , TitPr_Bomberos , TitPr_SolNoEdif ,TitPr_SNERecargo,TitPr_ConstObsoleta, ")
        sentencia.Append(" TitPr_ValorEmitido,TitPr_Descuento, TitPr_Recargo,TitPr_Interes,  TitPr_ValorTCobrado, TITPR_Estado,TITPR_FechaRecaudacion, TitPr_TituloGral, titPr_valor1 as valor1, titPr_valor2 as valor2 ")
        ' LEFT JOIN keeps each matching title from SOLO_TITULOS even when the property source has
        ' no row for its catastral code; since no VP column is selected, the join changes the
        ' result only by repeating a title when that source holds several rows for one code.
        sentencia.Append(" FROM SOLO_TITULOS ST LEFT JOIN " & rVistas.VISTA_PREDIOS_NJ_TESO(año) & " VP ")
        sentencia.Append(" ON (ST.Pre_CodigoCatastral=VP.Pre_CodigoCatastral) ")
        sentencia.Append(" WHERE (TitPr_Estado='C' OR TITPR_Estado='Q') ")
        ' This query filters on the last character of the title number, whereas the aggregate
        ' queries test position 14; RIGHT needs no dialect switch because Access and SQL Server
        ' both provide it.
        sentencia.Append(" AND RIGHT(TitPr_NumTitulo,1)=? ")
        sentencia.Append(" AND DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" ORDER BY  TitPr_NumTitulo ")

        Return sentencia.ToString

    End Function

#End Region

End Class
