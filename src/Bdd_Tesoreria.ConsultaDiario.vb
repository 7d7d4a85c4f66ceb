' Builds, but does not run, one SQL text that sums the amount columns of SOLO_TITULOS into twelve
' rows, each tagged by a literal such as 'HOY', 'ANT' or 'NBA' in its first column. predioUR picks
' one of two column layouts: "U" yields fourteen sums per row and filters by a Pre_CodigoCatastral
' prefix, while "R" yields eleven sums and has no such filter. The code reads three members of the
' partial class, Nombrebdd, AñoTrabajo and sentencia, and rebuilds the sentencia builder on every
' call. The text holds 28 positional '?' markers, so the caller must bind its values in exactly
' the order the SELECT blocks appear before executing it.
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb
Imports ADODB

Partial Public Class Bdd_Tesoreria

    ''' <summary>
    ''' Returns the finished SQL string. Each of the twelve SELECT blocks pairs a TitPr_Estado
    ''' condition with an optional date condition, then adds the same three tail filters: the 14th
    ''' character of TitPr_Numtitulo, the first four characters against AñoTrabajo, and, for "U"
    ''' only, the catastral prefix. Marker order for both layouts is HOY 1-4 (day, month, year,
    ''' character), ANT 5-6 (date, character), SAL 7, EMI 8, BDIA 9-12, BANT 13-14, NEMI 15, NDIA
    ''' 16-19, NANT 20-21, NSAL 22, NBD 23-26, NBA 27-28.
    ''' </summary>
    Public Function sp_ConsultaDiario(ByVal predioUR As String, _
    ByVal bomberos As String, ByVal codDivPo As String)
        ' sentencia is a class-level builder, not a local. Replacing it here keeps text from an
        ' earlier call from leaking into this query.
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Doubling each single quote keeps a quote inside codDivPo from ending the SQL literal it
        ' is pasted into. For example, O'X becomes O''X, which the database reads back as O'X.
        codDivPo = Replace(codDivPo, "'", "''")

        ' In the "U" layout every block selects IPU, ADMI, BOMB, SNE, RSN, OBS, VEM, AJEN, DSCTO,
        ' RCGO, INTER, VCOB, valor1 and valor2 after the tag. UNION requires every block to have
        ' the same column count and order, so a column added to one block must be added to all
        ' twelve.
        If predioUR = "U" Then
            ' HOY block: rows in state 'C' whose TitPr_FechaRecaudacion falls on the day given by
            ' markers 1-3. The first column is an unaliased literal, so callers tell the rows
            ' apart by its value rather than by a column name.
            sentencia.Append("(select 'HOY',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            ' VEM sums the five charge columns per row before aggregating. A row with IPU 10, ADMI
            ' 2, SNE 3, RSN 1 and OBS 4 adds 20. If any of the five is NULL in a row, that row's
            ' addition is NULL and SUM skips it, so VEM can be smaller than the total of the
            ' separate sums.
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            ' AJEN aggregates the same column as BOMB, so both fields always carry equal values in
            ' every row.
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='C' ")
            ' Comparing DAY, MONTH and YEAR separately matches the whole calendar day whatever
            ' time of day is stored. The caller binds the day number first, then the month, then
            ' the year.
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")
            ' Both functions are 1-based and take one character starting at position 14. mid$ is
            ' chosen when Nombrebdd is exactly "ACCESS", and SUBSTRING for any other value. For a
            ' TitPr_Numtitulo of ABCD123456789XYZ the character compared is X.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            ' This marker receives the value that the 14th character must equal; every block has
            ' one, and it is the last marker of its block.
            sentencia.Append("=? ")
            ' AñoTrabajo is pasted directly into a quoted literal, so only titles whose first four
            ' characters equal it are counted. In the ABCD123456789XYZ example, ABCD is compared.
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            ' LIKE with a trailing % makes this a prefix match. With codDivPo 0103, a code of
            ' 010305 is counted and 0203 is not. An empty codDivPo becomes LIKE '%', which matches
            ' every non-NULL code.
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")
            ' Each aggregate SELECT without GROUP BY returns exactly one row even when no title
            ' matches, with NULL sums in that case, so the full query yields twelve rows. Because
            ' every tag is distinct, UNION's duplicate removal never merges two of them.
            sentencia.Append(")union( ")
            ' ANT block: state 'C' rows collected strictly before the date bound at marker 5.
            sentencia.Append("select 'ANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='C' ")
            ' The comparison is strict. If the caller binds midnight of the report day, ANT covers
            ' everything before that day, and nothing overlaps with HOY.
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")UNION ( ")
            ' SAL block: every state 'E' row for the working year, with no date condition, so it
            ' takes only one marker, number 7.
            sentencia.Append("select 'SAL',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='E' ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")UNION ( ")
            ' EMI block: every row whose state is not 'Q', 'N' or 'J', with no date condition.
            ' This includes the 'C', 'E' and 'B' rows that other blocks split out, so EMI overlaps
            ' HOY, ANT, SAL, BDIA and BANT.
            sentencia.Append("select 'EMI',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            ' A NULL TitPr_Estado makes each <> test unknown, so such a row is left out here, as
            ' it is from every other block.
            sentencia.Append("where (TitPr_Estado<>'Q'AND TitPr_Estado<>'N' AND " _
            & "TitPr_Estado<>'J') ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")UNION ( ")
            ' BDIA block: same day test as HOY, but for state 'B'; it takes markers 9-12 in day,
            ' month, year, character order.
            sentencia.Append("select 'BDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")union( ")
            ' BANT block: state 'B' rows collected strictly before the date at marker 13, with the
            ' character at 14.
            sentencia.Append("select 'BANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='B' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")union( ")
            ' NEMI block: states 'N', 'Q' or 'J' with no date condition. For non-NULL states this
            ' is exactly the set EMI leaves out, so in this layout EMI plus NEMI covers every
            ' title that passes the tail filters.
            sentencia.Append("select 'NEMI',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            ' The closing parenthesis has no trailing space, but the following text starts with
            ' AND, so the tokens still separate.
            sentencia.Append("where (TitPr_Estado='N' OR " _
            & "TitPr_Estado='Q' OR TitPr_Estado='J')")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")union( ")
            ' NDIA block: state 'Q' rows collected on the day bound at markers 16-18.
            sentencia.Append("select 'NDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")union( ")
            ' NANT block: state 'Q' rows collected strictly before the date at marker 20.
            sentencia.Append("select 'NANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='Q' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")UNION ( ")
            ' NSAL block: every state 'N' row for the working year, with no date condition, taking
            ' marker 22 only.
            sentencia.Append("select 'NSAL',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='N' ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")UNION ( ")
            ' NBD block: state 'J' rows collected on the day bound at markers 23-25, with the
            ' character at 26.
            sentencia.Append("select 'NBD',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            sentencia.Append(")union( ")
            ' NBA block: state 'J' rows collected strictly before the date at marker 27. It is the
            ' last block, so its character marker is number 28.
            sentencia.Append("select 'NBA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
            sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
            sentencia.Append("sum(TitPr_ConstObsoleta) as OBS, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa + TitPr_SolNoEdif + TitPr_SNERecargo + " _
            & "TitPr_ConstObsoleta) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='J' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append("AND Pre_CodigoCatastral like '" & codDivPo & "%'")

            ' Closes the final parenthesised SELECT. The "U" text is complete here with twelve
            ' blocks and 28 markers.
            sentencia.Append(")")

        ElseIf predioUR = "R" Then
            ' In the "R" layout the SNE, RSN and OBS columns are absent, leaving eleven sums after
            ' the tag. Code reading the result by column name must not ask for those three. No
            ' block here filters on Pre_CodigoCatastral, so codDivPo has no effect in this branch.
            sentencia.Append("(select 'HOY',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            ' Here VEM adds only IPU and ADMI per row. A row with IPU 10 and ADMI 2 contributes
            ' 12, and a row where either is NULL is skipped by SUM.
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='C' ")
            sentencia.Append("and DAY(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND MONTH(TitPr_FechaRecaudacion)=? ")
            sentencia.Append("AND YEAR(TitPr_FechaRecaudacion)=? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            ' Unlike the "U" branch, the block ends after the year test, so its marker count per
            ' block is the same in both layouts.
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append(")union( ")
            ' ANT block for this layout: state 'C' before the date at marker 5, with the same tail
            ' filters minus the catastral prefix.
            sentencia.Append("select 'ANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='C' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")UNION ( ")
            ' SAL block: all state 'E' rows for the working year, with one marker, number 7.
            sentencia.Append("select 'SAL',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='E' ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")UNION ( ")
            ' EMI block: this layout also excludes states 'D' and 'V', so those titles are counted
            ' in neither EMI nor NEMI.
            sentencia.Append("select 'EMI',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where (TitPr_Estado<>'Q' AND TitPr_Estado<>'N' AND" _
            & " TitPr_Estado<>'J' AND TitPr_Estado<>'D' AND " _
            & " TitPr_Estado<>'V') ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append(")UNION ( ")
            ' BDIA block: state 'B' on the day bound at markers 9-11.
            sentencia.Append(" select 'BDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")
            sentencia.Append(")union( ")
            ' BANT block: state 'B' strictly before the date at marker 13.
            sentencia.Append("select 'BANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='B' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")union( ")
            ' NEMI block: defined by exclusion, not by listing 'N', 'Q' and 'J' as in the "U"
            ' branch. Every state other than 'E', 'C', 'B', 'D' and 'V' counts, so a state letter
            ' not named anywhere would fall in both EMI and NEMI.
            sentencia.Append("select 'NEMI',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where (TitPr_Estado<>'E' AND TitPr_Estado<>'C' AND TitPr_Estado<>'B' " _
            & "AND TitPr_Estado<>'D' AND  TitPr_Estado<>'V') ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")union( ")
            ' NDIA block: state 'Q' on the day bound at markers 16-18.
            sentencia.Append("select 'NDIA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")union( ")
            ' NANT block: state 'Q' strictly before the date at marker 20.
            sentencia.Append("select 'NANT',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='Q' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")UNION ( ")
            ' NSAL block: all state 'N' rows for the working year, with marker 22 only.
            sentencia.Append("select 'NSAL',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='N' ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")union( ")
            ' NBD block: state 'J' on the day bound at markers 23-25.
            sentencia.Append(" select 'NBD',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa ) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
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
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            sentencia.Append(")union( ")
            ' NBA block: state 'J' strictly before the date at marker 27, with the character at
            ' 28.
            sentencia.Append("select 'NBA',sum(TitPr_IPU)AS IPU, ")
            sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
            sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
            sentencia.Append("sum(TitPr_IPU + TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append("sum(TitPr_Bomberos) as AJEN, ")
            sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
            sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
            sentencia.Append("sum(TitPr_Interes) as INTER, ")
            sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB, ")
            sentencia.Append("sum(TitPr_Valor1) as valor1, ")
            sentencia.Append("sum(TitPr_Valor2) as valor2 ")
            sentencia.Append("from SOLO_TITULOS ")
            sentencia.Append("where TitPr_Estado='J' ")
            sentencia.Append("and TitPr_FechaRecaudacion < ? ")

            If Nombrebdd = "ACCESS" Then
                sentencia.Append("AND mid$(TitPr_Numtitulo,14,1) ")
            Else
                sentencia.Append("AND SUBSTRING(TitPr_Numtitulo,14,1) ")
            End If

            sentencia.Append("=? ")
            sentencia.Append(" AND LEFT(TitPr_Numtitulo,4)= '" & AñoTrabajo & "' ")

            ' Closes the last SELECT of the "R" text, which also carries 28 markers in the same
            ' positions as the "U" text.
            sentencia.Append(")")
        End If

        ' When predioUR is neither "U" nor "R", no branch runs and the builder's initial empty
        ' text is returned. A caller that executes that result gets a failure or an empty command
        ' rather than twelve rows.
        Return sentencia.ToString
    End Function

End Class
