''' <summary>
''' Builds SQL for horizontal-property parcels: it finds parent parcels, lists the units under a
''' parent with their aliquots and values, updates aliquots, and reads one parcel's values. A parent
''' code is the first 15 characters of a unit's cadastral code followed by '000'. ConsultaPadre
''' derives parents from units this way, and the ConsultaCondominos queries select the units whose
''' first 15 characters equal codParcial. The global Nombrebdd picks the dialect: concat for MySQL,
''' Mid$ for ACCESS. Methods only return text, and callers bind any ? placeholders in order.
''' </summary>
Public Class Bdd_PropiedadHorizontal

    Public Function ConsultaPadre(ByVal tipoPH As String, ByVal tipo As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select C.codigo, N.Nombre ")
        sentencia.Append(" from ")
        ' MariaDB no une textos con +.
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" (select  distinct  concat(left(Pre_Codigocatastral,15), '000') as [codigo]")
        Else
            sentencia.Append(" (select  distinct  left(Pre_Codigocatastral,15) + '000' as [codigo]")
        End If
        sentencia.Append(" from PREDIO ")
        ' Rows whose code ends in '000' are parents themselves and are skipped. A unit whose first
        ' 15 characters are P and whose last three are 005 yields P000; DISTINCT collapses sibling
        ' units into one parent row.
        sentencia.Append(" where  right(Pre_Codigocatastral,3) <> '000' ")
        ' Single quotes in tipoPH and tipo are doubled, so each value stays inside its string
        ' literal.
        sentencia.Append(" and Pre_PropiedadHorizontal = '" + Replace(tipoPH, "'", "''") + "' ")
        sentencia.Append(" and Pre_Tipo = '" + Replace(tipo, "'", "''") + "') as C, ")
        sentencia.Append(" (select Pre_codigoCatastral, Nombre from VISTA_PREDIOS_N_J) as N ")
        sentencia.Append(" where ")
        ' The join keeps only derived parent codes that exist in VISTA_PREDIOS_N_J, and it
        ' supplies their Nombre.
        sentencia.Append(" C.codigo = N.Pre_Codigocatastral")
        Return sentencia.ToString

        End Function
    ''' <summary>
    ''' Same query as the overload above, but without the horizontal-property filter; the parcel
    ''' type binds to the single ? placeholder.
    ''' </summary>
    Public Function ConsultaPadre() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select C.codigo, N.Nombre ")
        sentencia.Append(" from ")
        ' MariaDB no une textos con +.
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" (select  distinct  concat(left(Pre_Codigocatastral,15), '000') as [codigo]")
        Else
            sentencia.Append(" (select  distinct  left(Pre_Codigocatastral,15) + '000' as [codigo]")
        End If
        sentencia.Append(" from PREDIO ")
        sentencia.Append(" where  right(Pre_Codigocatastral,3) <> '000' ")
        sentencia.Append(" and Pre_Tipo = ?) as C, ")
        sentencia.Append(" (select Pre_codigoCatastral, Nombre from VISTA_PREDIOS_N_J) as N ")
        sentencia.Append(" where ")
        sentencia.Append(" C.codigo = N.Pre_Codigocatastral")
        Return sentencia.ToString

    End Function
    Public Function ConsultaCondominos1(ByVal codParcial As String, ByVal Tipo As String) As String
        'condominio copropiedades


        Dim sentencia As New text.StringBuilder(String.Empty)

        ' Returns each unit's common and private aliquots for land and building, plus its general
        ' aliquot, alongside land and building totals and the owner name. The implicit joins keep
        ' only units present in all four sources.
        sentencia.Append(" select A.Pre_CodigoCatastral,AliPr_TerrCom,AliPr_TerrPriv, ")
        sentencia.Append(" AliPr_EdifCom, AliPr_EdifPriv, AliPr_General, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio, Nombre ")
        sentencia.Append(" from ALICUOTA_PREDIO A,VISTA_PREDIOS_N_J P, PREDIO PR, VALORES_PREDIO VP ")
        If Nombrebdd = "ACCESS" Then
            ' codParcial is appended without quotes, so the caller must pass it as a literal the
            ' engine can compare with the 15-character prefix.
            sentencia.Append(" where  Mid$(A.Pre_CodigoCatastral,1,15)= " + codParcial)
        Else
            sentencia.Append(" where  SUBSTRING(A.Pre_CodigoCatastral,1,15)=" + codParcial)
        End If
        sentencia.Append(" and A.Pre_CodigoCatastral=P.Pre_CodigoCatastral ")
        sentencia.Append(" and A.Pre_CodigoCatastral=PR.Pre_CodigoCatastral ")
        sentencia.Append(" and A.Pre_CodigoCatastral=VP.Pre_CodigoCatastral ")
        sentencia.Append(" AND pre_propiedadhorizontal = '" + Replace(Tipo, "'", "''") + "'")
        sentencia.Append(" order by P.Pre_CodigoCatastral")

        Return sentencia.ToString
    End Function

    Public Function ConsultaCondominos2(ByVal codParcial As String, ByVal Tipo As String) As String
        'condominio copropiedades

        Dim sentencia As New text.StringBuilder(String.Empty)

        sentencia.Append(" select P.Pre_CodigoCatastral, ")
        ' Skips ALICUOTA_PREDIO and returns two unnamed summed columns: land plus other
        ' investments, and building plus interior works.
        sentencia.Append(" Nombre, ValPr_ValTotalTerrPredio + ValPr_ValOtrasInver,  ValPr_ValTotalEdifPredio + ValPr_ValObrasInter")
        sentencia.Append(" from VISTA_PREDIOS_N_J P, PREDIO PR, VALORES_PREDIO VP ")

        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" where  Mid$(P.Pre_CodigoCatastral,1,15)= " + codParcial)
        Else
            sentencia.Append(" where  SUBSTRING(P.Pre_CodigoCatastral,1,15)=" + codParcial)

        End If
        sentencia.Append(" and VP.Pre_CodigoCatastral=P.Pre_CodigoCatastral ")
        sentencia.Append(" and P.Pre_CodigoCatastral=PR.Pre_CodigoCatastral ")
        sentencia.Append(" AND pre_propiedadhorizontal = '" + Replace(Tipo, "'", "''") + "'")
        sentencia.Append(" order by P.Pre_CodigoCatastral")

        Return sentencia.ToString

    End Function

    Public Function ConsultaCondominos3(ByVal codParcial As String, ByVal Tipo As String) As String
        'condominio copropiedades

        Dim sentencia As New text.StringBuilder(String.Empty)

        ' Keeps the nine-column shape of ConsultaCondominos1 but fills the other aliquot positions
        ' with 0 and adds interior works to the building total, so callers can read either result
        ' by position.
        sentencia.Append(" select A.Pre_CodigoCatastral,0,AliPr_TerrPriv,0,0,0, ")
        sentencia.Append(" ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio + ValPr_ValObrasInter, Nombre ")
        sentencia.Append(" from ALICUOTA_PREDIO A,VISTA_PREDIOS_N_J P, PREDIO PR, VALORES_PREDIO VP ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" where  Mid$(A.Pre_CodigoCatastral,1,15)= " + codParcial)
        Else
            sentencia.Append(" where  SUBSTRING(A.Pre_CodigoCatastral,1,15)=" + codParcial)

        End If
        sentencia.Append(" and A.Pre_CodigoCatastral=P.Pre_CodigoCatastral ")
        sentencia.Append(" and A.Pre_CodigoCatastral=PR.Pre_CodigoCatastral ")
        sentencia.Append(" and A.Pre_CodigoCatastral=VP.Pre_CodigoCatastral ")
        sentencia.Append(" AND pre_propiedadhorizontal = '" + Replace(Tipo, "'", "''") + "'")
        sentencia.Append(" order by P.Pre_CodigoCatastral")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' tipo 0 sets four aliquots, 1 sets the two private ones, and 2 sets the general one. The key
    ''' is always the last placeholder; for example, tipo 1 binds private land, then private
    ''' building, then the code. Any other value adds no assignments, leaving nothing between set
    ''' and where.
    ''' </summary>
    Public Function sp_AcualizarAlicuotas(ByVal tipo As Int16) As String
        Dim sentencia As New text.StringBuilder(String.Empty)
        sentencia.Append("update ALICUOTA_PREDIO set ")
        If tipo = 2 Then
            'general
            sentencia.Append("AliPr_General=? ")
        ElseIf tipo = 0 Then
            'comuneros
            sentencia.Append("AliPr_TerrCom=?,AliPr_TerrPriv=?,AliPr_EdifCom=?, AliPr_EdifPriv=? ")
        ElseIf tipo = 1 Then
            'copropiedad
            sentencia.Append("AliPr_TerrPriv=?, AliPr_EdifPriv=? ")
        End If

        sentencia.Append("where Pre_CodigoCatastral=?")

        Return sentencia.ToString()
    End Function

    ''' <summary>
    ''' Reads the six value columns of the single parcel whose cadastral code is bound to the
    ''' placeholder.
    ''' </summary>
    Public Function sp_ConsultaValoresPadre() As String
        Dim sentencia As New text.StringBuilder(String.Empty)
        sentencia.Append("select ValPr_ValTotalTerrPredio,ValPr_ValTotalEdifPredio, ValPr_ValOtrasInver,")
        sentencia.Append("ValPr_ValObrasInter,ValPr_ValCultivos,ValPr_ValComerPredio ")
        sentencia.Append("from VALORES_PREDIO ")
        sentencia.Append("where Pre_CodigoCatastral=? ")
        Return sentencia.ToString()
    End Function

End Class
