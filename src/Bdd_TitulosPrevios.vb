' Builds SQL text for properties from VALORES_PREDIO and the predio views, shaping rows in the
' same column positions as the TITULOS_PREDIO queries in the treasury class. Each method replaces
' the sentencia field and returns its text. The caller binds the ? placeholders, except in
' sp_ConsultaPH, which inlines its key prefix. Columns that VALORES_PREDIO does not supply are
' filled with constants such as 'E' for the state and 0 for collected amounts and charges, and the
' administrative fee is derived from the emitted value.
Imports System.Text

Public Class Bdd_TitulosPrevios
    Dim sentencia As StringBuilder

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Binds one placeholder, the cadastral key. tipo is compared exactly, so only upper-case
    ''' URBANO or RURAL selects a view. The join to VISTA_PREDIOS_N_J adds Propietario.
    ''' </summary>
    Public Function sp_ConsDatosPrincipales(ByVal tipo As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT VP.Pre_CodigoCatastral,")
        sentencia.Append(" VP.Nombre,VP.RUC_CI,VP.Pro_DireccionDomicilio, ")
        sentencia.Append(" VP.Sitio,VP.Calle,VP.Pre_Numero, NJ.Propietario ")
        If tipo = "URBANO" Then
            sentencia.Append(" FROM VISTA_PredioBDD AS VP,")
        ElseIf tipo = "RURAL" Then
            sentencia.Append(" FROM VISTA_PREDIO_RURAL AS VP,")
        End If
        sentencia.Append(" VISTA_PREDIOS_N_J AS NJ  ")
        sentencia.Append(" where  VP.Pre_CodigoCatastral=NJ.Pre_CodigoCatastral  ")
        sentencia.Append(" AND VP.Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Rows follow the column order of sp_ConsultaOtrosTitulos up to the '0' selection column (27
    ''' columns, with no general title), and Tipo is fixed at 'U'. There are no placeholders: cod is
    ''' inlined as a prefix with quotes doubled, so '0102' matches every key starting with 0102.
    ''' </summary>
    Public Function sp_ConsultaPH(ByVal TIPOUR As String, ByVal cod As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT VP.Pre_CodigoCatastral,Calle,'U'as Tipo, ")
        sentencia.Append(" ValPr_ValorTCobrado,TitPr_NumTitulo,TitPr_Estado, TitPr_IPU, TitPr_ValorEmitido, ")
        sentencia.Append(" ValPr_ValTotalTerrPredio,  ")
        sentencia.Append(" ValPr_ValTotalEdifPredio,")
        sentencia.Append(" ValPr_ValCultivos, ")
        sentencia.Append(" ValPr_ValForestales,")
        sentencia.Append(" ValPr_ValOtrasInver,")
        sentencia.Append(" ValPr_ValObrasInter, ")
        sentencia.Append(" ValPr_ValComerPredio,  ")
        sentencia.Append(" ValPr_BaseImponible, ")
        sentencia.Append(" ValPr_SolNoEdif,")
        ' The administrative fee is not stored here; it is the emitted value minus the other
        ' rubros. For example, 120 - 80 - 10 - 5 - 0 - 0 - 3 - 2 = 20.
        sentencia.Append(" (ValPr_ValorEmitido-ValPr_IPU-ValPr_SolNoEdif-ValPr_Bomberos-ValPr_ConstObsoleta-ValPr_SNERecargo-ValPr_Valor1-ValPr_Valor2)as ValPr_TasaAdministrativa,")
        sentencia.Append(" ValPr_Bomberos, ")
        sentencia.Append(" 1 as ValPr_FechaEmision,")
        sentencia.Append(" ValPr_RebajaHipotec, ")
        sentencia.Append(" ValPr_ConstObsoleta,0 as ValPr_Descuento, 0 as ValPr_Recargo,0 as ValPr_Interes,ValPr_SNERecargo,'0' ")
        If TIPOUR = "URBANO" Then
            sentencia.Append(" FROM VISTA_PredioBDD VP, ")
        Else
            sentencia.Append(" FROM VISTA_PREDIO_RURAL VP, ")
        End If
        sentencia.Append(" VALORES_PREDIO TP ")
        sentencia.Append(" WHERE VP.Pre_CodigoCatastral = TP.Pre_CodigoCatastral ")
        sentencia.Append(" AND VP.Pre_CodigoCatastral like '" & Replace(cod, "'", "''") & "%' ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Returns columns 0 to 19 in the same order as sp_ConsultaTituloPredio, with title number 1,
    ''' an empty emission date and state 'E'. Binds one placeholder, the key.
    ''' </summary>
    Public Function sp_ConsultaAvaluos() As String

        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select")
        sentencia.Append(" Pre_CodigoCatastral, 1 as titulo, ")
        sentencia.Append(" ValPr_ValTotalTerrPredio,  ")
        sentencia.Append(" ValPr_ValTotalEdifPredio,")
        sentencia.Append(" ValPr_ValCultivos, ")
        sentencia.Append(" ValPr_ValForestales,")
        sentencia.Append(" ValPr_ValOtrasInver,")
        sentencia.Append(" ValPr_ValObrasInter, ")
        sentencia.Append(" ValPr_ValComerPredio,  ")
        sentencia.Append(" ValPr_BaseImponible, ")
        sentencia.Append(" ValPr_IPU,")
        sentencia.Append(" ValPr_SolNoEdif,")
        ' Derived the same way as in sp_ConsultaPH.
        sentencia.Append(" (ValPr_ValorEmitido-ValPr_IPU-ValPr_SolNoEdif-ValPr_Bomberos-ValPr_ConstObsoleta-ValPr_SNERecargo-ValPr_Valor1-ValPr_Valor2)as ValPr_TasaAdministrativa,")
        sentencia.Append(" ValPr_Bomberos, ")
        sentencia.Append(" ValPr_ValorEmitido,")
        sentencia.Append(" '' AS ValPr_FechaEmision,")
        sentencia.Append(" 'E' AS ValPr_Estado, ValPr_RebajaHipotec,ValPr_ConstObsoleta")
        sentencia.Append(", ValPr_SNERecargo ")
        sentencia.Append(" from VALORES_PREDIO ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")
        Return sentencia.ToString

    End Function
    ''' <summary>
    ''' The whole SELECT sits inside parentheses that close after the WHERE, so the text is a
    ''' parenthesized query. Its 28 columns match sp_ConsultaOtrosTitulos position by position, with
    ''' zeros for collected value, title number, fee and charges, 'E' as the state and 'a' as the
    ''' general title. Placeholders: name, then RUC/CI.
    ''' </summary>
    Public Function sp_ConsultaOtros(ByVal TIPOUR As String) As String
        sentencia = New StringBuilder(String.Empty)
        ' Concatenation differs by engine: & for Access, concat for MySQL and + otherwise. ACCESS
        ' is compared as written, while MYSQL is compared after upper-casing.
        If Nombrebdd = "ACCESS" Then
            ' Urban addresses end with the house number; the other type stops at a trailing dash,
            ' as in Calle-Sitio-.
            If TIPOUR = "URBANO" Then
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,(Calle & '-' & Sitio & '-' & Pre_Numero) as Calles,'U'as Tipo, ")
            Else
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,(Calle & '-' & Sitio & '-' ) as Calles,'U'as Tipo, ")
            End If
        ElseIf Nombrebdd.ToUpper = "MYSQL" Then
            If TIPOUR = "URBANO" Then
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,concat(Calle, '-', Sitio, '-', Pre_Numero) as Calles,'U'as Tipo, ")
            Else
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,concat(Calle, '-', Sitio, '-') as Calles,'U'as Tipo, ")
            End If
        Else
            If TIPOUR = "URBANO" Then
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,(Calle + '-' + Sitio + '-' + Pre_Numero) as Calles,'U'as Tipo, ")
            Else
                sentencia.Append(" (SELECT VP.Pre_CodigoCatastral,(Calle + '-' + Sitio + '-') as Calles,'U'as Tipo, ")
            End If
        End If
        sentencia.Append(" 0 as ValPr_ValorTCobrado, 0 as ValPr_NumTitulo,'E' AS ValPr_Estado, ValPr_IPU, ValPr_ValorEmitido, ")
        sentencia.Append(" ValPr_ValTotalTerrPredio,  ")
        sentencia.Append(" ValPr_ValTotalEdifPredio,")
        sentencia.Append(" ValPr_ValCultivos, ")
        sentencia.Append(" ValPr_ValForestales,")
        sentencia.Append(" ValPr_ValOtrasInver,")
        sentencia.Append(" ValPr_ValObrasInter, ")
        sentencia.Append(" ValPr_ValComerPredio,  ")
        sentencia.Append(" ValPr_BaseImponible, ")
        sentencia.Append(" ValPr_SolNoEdif,")
        sentencia.Append(" 0 as ValPr_TasaAdministrativa,")
        sentencia.Append(" ValPr_Bomberos, ")
        sentencia.Append(" 1 as ValPr_FechaEmision,")
        sentencia.Append(" ValPr_RebajaHipotec, ")
        sentencia.Append(" ValPr_ConstObsoleta,0 as ValPr_Descuento, 0 as ValPr_Recargo, 0 as ValPr_Interes,ValPr_SNERecargo,'0', 'a' as ValPr_TituloGral ")
        If TIPOUR = "URBANO" Then
            sentencia.Append(" FROM VISTA_PredioBDD VP, ")
        Else
            sentencia.Append(" FROM VISTA_PREDIO_RURAL VP, ")
        End If
        sentencia.Append(" VALORES_PREDIO TP ")
        sentencia.Append(" WHERE VP.Pre_CodigoCatastral = TP.Pre_CodigoCatastral ")
        sentencia.Append(" AND  (Nombre=? ")
        sentencia.Append(" OR RUC_CI=?)")
        sentencia.Append(")")
        Return sentencia.ToString

    End Function

End Class
