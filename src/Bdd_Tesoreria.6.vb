Imports System.Text

Partial Public Class Bdd_Tesoreria

    ''' <summary>
    ''' Builds a summary query over CARTERA_VENCIDA with one row per title year, and one row per
    ''' year and cashier when Usuario is given. Parameters are positional "?" marks, and the caller
    ''' binds them in the order they appear, which depends on tipoOpcion and Rango.
    ''' </summary>
    Public Function sp_ResumenDiarioCartera(ByVal tipoUR As String, ByVal tipoOpcion As String, ByVal codDivPo As String, Optional ByVal Usuario As String = "", Optional ByVal Rango As Boolean = False) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select LEFT(CarVe_NumTitulo,4) as AÑO, ")
        ' tipoOpcion is echoed back as the RUBRO literal, with quotes doubled so the value stays
        ' inside the string.
        sentencia.Append("'" & Replace(tipoOpcion, "'", "''") & "' as RUBRO, sum(CarVe_IPU)AS IPU, ")
        sentencia.Append(" sum(CarVe_TasaAdministrativa) as ADMI,  ")
        sentencia.Append(" sum(CarVe_Bomberos) as BOMB,  ")
        ' Only "URBANO" or "RURAL", in any case, add the VEM and AJEN totals. Any other value
        ' yields a query without them.
        If tipoUR.ToUpper = "URBANO" Then
            sentencia.Append(" sum(CarVe_SolNoEdif) as SNE,  ")
            sentencia.Append(" sum(CarVe_SNERecargo) as RSN,  ")
            sentencia.Append(" sum(CarVe_ConstObsoleta) as OBS,  ")
            sentencia.Append(" sum(CarVe_Magisterio) as MAG,  ")
            sentencia.Append(" sum(CarVe_MedicinaRural) as MRUR,  ")
            sentencia.Append(" sum(CarVe_EducacionElemental) as EDU,  ")
            sentencia.Append(" sum(CarVe_EstablecEducativos) as EST,  ")
            sentencia.Append(" sum(CarVe_ViviendaRural) as VIVR,  ")
            sentencia.Append(" sum(CarVe_RecoleccionBasura) as BAS,  ")
            sentencia.Append(" sum(CarVe_OtrosAdicionales) as OADI,  ")
            ' VEM sums the IPU and the local surcharges. Bomberos, ViviendaRural and
            ' EstablecEducativos go to AJEN instead, so no component is counted in both totals.
            sentencia.Append(" sum(CarVe_IPU+CarVe_TasaAdministrativa+CarVe_SolNoEdif+CarVe_SNERecargo+CarVe_ConstObsoleta ")
            sentencia.Append(" +CarVe_Magisterio+CarVe_MedicinaRural+CarVe_EducacionElemental ")
            sentencia.Append(" + CarVe_OtrosAdicionales+CarVe_RecoleccionBasura) AS VEM,  ")
            sentencia.Append(" sum(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as AJEN,  ")
        ElseIf tipoUR.ToUpper = "RURAL" Then
            sentencia.Append(" sum(CarVe_IPU+CarVe_TasaAdministrativa+CarVe_Magisterio+CarVe_MedicinaRural) AS VEM, ")
            sentencia.Append(" sum(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as AJEN,  ")
        End If
        sentencia.Append(" sum(CarVe_Valor1) as valor1,  ")
        sentencia.Append(" sum(CarVe_Valor2) as valor2,  ")
        sentencia.Append(" sum(CarVe_Valor1 + CarVe_Valor2) as VADC,  ")
        sentencia.Append(" sum(CarVe_Interes) as INTER,  ")
        sentencia.Append(" sum(CarVe_ValorTCobrado) as VCOB  ")
        ' usu_nombre must appear in both the select list and the GROUP BY, so keep this and the
        ' matching GROUP BY addition together.
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        sentencia.Append(" from CARTERA_VENCIDA ")
        If Usuario <> "" Then sentencia.Append(" ,PISTA_AUDITORIA PA ")
        ' tipoOpcion must be one of these codes, because only they open the WHERE clause that the
        ' title-suffix AND below continues. Marks added here are EMI 0, DIA 3 with Rango or 4
        ' without, BDIA 4, ANT/BANT 2 and SAL 1.
        Select Case tipoOpcion
            Case "EMI"
                sentencia.Append(" where CarVe_Estado <>'D' ")
            Case "DIA"
                sentencia.Append(" where CarVe_Estado=? ")
                If Rango Then
                    sentencia.Append(" and CarVe_FechaRecaudacion between ? and ? ")
                Else
                    ' Without Rango a single day is matched, bound as day, month and year in that
                    ' order.
                    sentencia.Append(" and DAY(CarVe_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=?  ")
                End If
                If Usuario <> "" Then
                    ' The audit row is linked by title number and must be a 'COBRO TITULO' action.
                    ' The cashier filter applies only under DIA.
                    sentencia.Append(" and CarVe_NumTitulo = pisau_desc2 ")
                    sentencia.Append("and usu_nombre='" & Replace(Usuario, "'", "''") & "' ")
                    sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
                End If
            Case "BDIA"
                sentencia.Append(" where CarVe_Estado=? ")
                sentencia.Append(" and DAY(CarVe_FechaRecaudacion)=?  ")
                sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=?  ")
                sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=?  ")
            Case "ANT", "BANT"
                sentencia.Append(" where CarVe_Estado=? ")
                sentencia.Append("and CarVe_FechaRecaudacion < ? ")
            Case "SAL"
                sentencia.Append(" where CarVe_Estado=? ")
        End Select
        ' The final mark is always the last character of the title number.
        sentencia.Append(" AND RIGHT(CarVe_NumTitulo,1)=? ")
        ' This is a prefix match, so codDivPo "01" selects every cadastral code starting with 01.
        sentencia.Append(" AND Pre_CodigoCatastral like '" & Replace(codDivPo, "'", "''") & "%' ")
        sentencia.Append(" GROUP BY LEFT(CarVe_NumTitulo,4) ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Builds the same summary over SOLO_TITULOS. Here the first mark is always the 14th character
    ''' of the title number, followed by the marks of the tipoOpcion branch. An unlisted code still
    ''' gives a valid query, only without a state filter.
    ''' </summary>
    Public Function sp_ResumenDiarioTitulos(ByVal tipoUR As String, ByVal tipoOpcion As String, ByVal codDivPo As String, Optional ByVal Usuario As String = "", Optional ByVal Rango As Boolean = False, Optional ByVal Rural As Boolean = False) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select LEFT(TitPr_NumTitulo,4) as AÑO, ")
        sentencia.Append("'" & Replace(tipoOpcion, "'", "''") & "' as RUBRO, sum(TitPr_IPU)AS IPU, ")
        sentencia.Append(" sum(TitPr_TasaAdministrativa) as ADMI,  ")
        sentencia.Append(" sum(TitPr_Bomberos) as BOMB,  ")
        sentencia.Append(" sum(TitPr_Valor1) as valor1,  ")
        sentencia.Append(" sum(TitPr_Valor2) as valor2,  ")
        ' Urban VEM here holds only IPU, admin fee, SNE, RSN and OBS, and AJEN holds only
        ' Bomberos.
        If tipoUR.ToUpper = "URBANO" Then
            sentencia.Append(" sum(TitPr_SolNoEdif) as SNE,  ")
            sentencia.Append(" sum(TitPr_SNERecargo) as RSN,  ")
            sentencia.Append(" sum(TitPr_ConstObsoleta) as OBS,  ")
            sentencia.Append(" sum(TitPr_IPU+TitPr_TasaAdministrativa+TitPr_SolNoEdif+TitPr_SNERecargo+TitPr_ConstObsoleta ")
            sentencia.Append(" ) AS VEM,  ")
            sentencia.Append(" sum(TitPr_Bomberos) as AJEN,  ")
        ElseIf tipoUR.ToUpper = "RURAL" Then
            sentencia.Append(" sum(TitPr_IPU+TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append(" sum(TitPr_Bomberos) as AJEN,  ")
        End If
        sentencia.Append(" sum(TitPr_Valor1 + TitPr_Valor2) as VADC,  ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        sentencia.Append("from SOLO_TITULOS ")
        If Usuario <> "" Then sentencia.Append(" ,PISTA_AUDITORIA PA ")
        ' Access needs mid$ and other engines use SUBSTRING. Both count from 1.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" where mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append(" where SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        Select Case tipoOpcion
            Case "EMI"
                sentencia.Append(" and TitPr_Estado <>'D' ")
            ' The N-prefixed codes share the branch of their plain counterpart. Marks after the
            ' first are EMI 0, DIA/NDIA 3 with Rango or 4 without, BDIA/NBD 4, the ANT group 2 and
            ' SAL/NSAL 1.
            Case "DIA", "NDIA"
                sentencia.Append(" and TitPr_Estado=? ")
                If Rango Then
                    sentencia.Append("and TitPr_FechaRecaudacion between ? and ? ")
                Else
                    sentencia.Append(" and DAY(TitPr_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=?  ")
                End If
                If Usuario <> "" Then
                    ' With Rural set, the audit row is matched by the general title. Otherwise it
                    ' is matched by title number, and rural titles are further limited to those
                    ' with no general title or one ending in 'DU'.
                    If Rural Then
                        sentencia.Append(" and TitPr_TituloGral = pisau_desc2 ")
                    Else
                        sentencia.Append(" and TitPr_NumTitulo = pisau_desc2 ")
                        If UCase(tipoUR) = "RURAL" Then sentencia.Append(" and (TitPr_TituloGral is null or TitPr_TituloGral  = '' or right(TitPr_TituloGral,2) = 'DU')")
                    End If

                    sentencia.Append("and usu_nombre='" & Replace(Usuario, "'", "''") & "' ")
                    sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
                End If
            Case "BDIA", "NBD"
                sentencia.Append(" and TitPr_Estado=? ")
                sentencia.Append(" and DAY(TitPr_FechaRecaudacion)=?  ")
                sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=?  ")
                sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=?  ")
            Case "ANT", "BANT", "NANT", "NBA"
                sentencia.Append(" and TitPr_Estado=? ")
                sentencia.Append("and TitPr_FechaRecaudacion < ? ")
            Case "SAL", "NSAL"
                sentencia.Append(" and TitPr_Estado=? ")
        End Select
        sentencia.Append("AND Pre_CodigoCatastral like '" & Replace(codDivPo, "'", "''") & "%' ")
        sentencia.Append(" GROUP BY LEFT(TitpR_NumTitulo,4) ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        Return sentencia.ToString

    End Function

End Class
