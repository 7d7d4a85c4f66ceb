''' <summary>
''' Builds the SQL command text used to save, clear and read a rural property's records, all keyed
''' by pre_codigocatastral. Each method only assembles and returns a string with positional ?
''' placeholders, and nothing here runs a query. The caller must bind values in the order the
''' placeholders appear. The insert builders write one table each. The delete builders in the region
''' below each take the cadastral code as their only parameter. The select builders join the
''' property tables to their lookup tables to produce display columns. Methods declared without As
''' String return the string as Object.
''' </summary>
Public Class Bdd_Rural
    'PROCEDIMIENTO PARA GRABAR BLOQUES
    Public Function sp_Grabar_Bloques()
        ' Seven placeholders, bound in column order: the cadastral code, then block number, built
        ' area, indicator sum, replacement value per m2, commercial value per m2 and the block's
        ' commercial value.
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("insert into bloques_predio(pre_codigocatastral,")
        Sentencia.Append("blopr_numero,blopr_SuperfConstr,BloPr_SumatIndic,")
        Sentencia.Append("BloPr_ValM2Reps, BloPr_ValComerM2, BloPr_ValComerEdifBlo) ")
        Sentencia.Append("values(?,?,?,?,?,?,?)")
        Return Sentencia.ToString
    End Function
    'PROCEDIMIENTO PARA GRABAR LOCALIZACION PREDIO
    Public Function sp_Grabar_LocPredio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' Append adds no separator, so each fragment must keep its comma or space at the join;
        ' here the comma opens the next fragment. Ten placeholders follow the column list,
        ' cadastral code first.
        Sentencia.Append("insert into localizacion_predio(pre_codigocatastral,LocPr_CartaTopografica")
        Sentencia.Append(",LocPr_FotoAerea,LocPr_Otros,LocPr_CoordEste,LocPr_CoordNorte,LocPr_ColindNorte,")
        Sentencia.Append("LocPr_Colindsur, LocPr_ColindEste,")
        Sentencia.Append("LocPr_ColindOeste) values(?,?,?,?,?,?,?,?,?,?)")
        Return Sentencia.ToString

    End Function

    ''' <summary>
    ''' Two placeholders: cadastral code, then the ownership-transfer code. Each call inserts one
    ''' link row.
    ''' </summary>
    Public Function sp_Grabar_TrasDominio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("insert into TRAS_DOMINIO_PREDIO(pre_codigocatastral,trado_codigo) values(?,?)")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Two placeholders: cadastral code, then one land-description code per row.
    ''' </summary>
    Public Function sp_Grabar_DescTerreno()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("insert into DESC_TERRENO_PREDIO(pre_codigocatastral,DesTe_codigo) values(?,?)")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Two placeholders: cadastral code, then one infrastructure/service code per row.
    ''' </summary>
    Public Function sp_Grabar_InfraServ()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("insert into INFRA_SERV_PREDIO(pre_codigocatastral,InfSe_codigo) values(?,?)")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Four placeholders in this order: code, conservation code, work type code, value. The select
    ''' for this table reads the type code before the conservation code.
    ''' </summary>
    Public Function sp_Grabar_ObrasInter()
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        sentencia.Append("insert into OBRAS_INT_INVER_PREDIO(pre_codigocatastral,ConObI_Codigo,TipObI_Codigo,ObInIP_Valor) values(?,?,?,?)")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Four placeholders: code, land class code, soil use code, surface.
    ''' </summary>
    Public Function sp_Grabar_Terrenos()
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        sentencia.Append("insert into TERRENO_RURAL_PREDIO(pre_codigocatastral,ClaTi_Codigo,UsoSur_Codigo,TerRuP_Superficie) values(?,?,?,?)")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Six placeholders: code, crop type, conservation type, surface, plants per hectare, age.
    ''' </summary>
    Public Function sp_Grabar_Cultivos()
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        sentencia.Append("insert into CULTIVOS_INVER_PREDIO(pre_codigocatastral,TipCu_Codigo,ConCu_Tipo,CulInP_Superficie,CulInP_PlantasxHa,CulInP_Edad) values(?,?,?,?,?,?)")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Three placeholders: code, building-description code, number or area.
    ''' </summary>
    Public Function sp_Grabar_OtrasInver()
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        sentencia.Append("insert into DESC_INVERSIONES_PREDIO(pre_codigocatastral,desEd_Codigo,desInP_NumeroArea) values(?,?,?)")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Six placeholders: code, then the common land, private land, common building, private
    ''' building and general shares.
    ''' </summary>
    Public Function sp_Grabar_Alicuotas()
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        sentencia.Append("insert into ALICUOTA_PREDIO(pre_codigocatastral,AliPr_TerrCom,AliPr_TerrPriv,AliPr_EdifCom,AliPr_EdifPriv,AliPr_General) values(?,?,?,?,?,?)")
        Return sentencia.ToString
    End Function

#Region "BORRAR REGISTROS POR ACTUALIZACION"
    ''' <summary>
    ''' Each delete builder in this region removes every row of one table for the cadastral code
    ''' passed as its single parameter. The main predio row and each child table have separate
    ''' builders, so the caller chooses which tables to clear and in what order.
    ''' </summary>
    Public Function sp_BorrarPredio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete from predio where pre_codigocatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarAlicuotas()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete from alicuota_predio where pre_codigocatastral= ?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarBloque()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete from bloques_predio where pre_codigocatastral= ?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarDescTerreno()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM DESC_TERRENO_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarInfraServ()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM INFRA_SERV_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarTerrenos()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM TERRENO_RURAL_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarOtrasInver()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM DESC_INVERSIONES_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarObrasInter()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM OBRAS_INT_INVER_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarCultivos()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete FROM CULTIVOS_INVER_PREDIO where Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarTrasDominio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete from tras_dominio_predio where pre_codigocatastral= ?")
        Return Sentencia.ToString
    End Function

    Public Function sp_BorrarLocalizacion()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("delete from localizacion_predio where pre_codigocatastral= ?")
        Return Sentencia.ToString
    End Function
#End Region

    ''' <summary>
    ''' Nine columns in the same order as the localization insert, without the code.
    ''' </summary>
    Public Function sp_Consultar_Localizacion()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("select LocPr_CartaTopografica,LocPr_FotoAerea,")
        Sentencia.Append("LocPr_Otros,LocPr_CoordEste,LocPr_CoordNorte,LocPr_ColindNorte,LocPr_ColindSur,")
        Sentencia.Append("LocPr_ColindEste,LocPr_ColindOeste from LOCALIZACION_predio where pre_codigocatastral= ?")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Reads the area and frontage columns from the main predio row for one code.
    ''' </summary>
    Public Function sp_Consultar_Areas()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("select Pre_AreaTotalTer,Pre_AreaTotalConst,Pre_FrentePrincipal,Pre_FondoRelativo,")
        Sentencia.Append("Pre_FrenteFondo from Predio where Pre_codigoCatastral=?")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Reads the observations and the dimensions-taken-from-plans field from predio.
    ''' </summary>
    Public Function sp_Consultar_Obser()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("select Pre_Observaciones,Pre_DimTomadoPlanos ")
        Sentencia.Append("from Predio where Pre_codigoCatastral=?")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Aliases the columns to Bloque and Area and sorts by block number, so blocks come back in
    ''' numeric order whatever order they were inserted in.
    ''' </summary>
    Public Function sp_Consultar_Bloques()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append(" select BloPr_Numero as Bloque,BloPr_SuperfConstr as Area from BLOQUES_PREDIO where ")
        Sentencia.Append(" Pre_codigoCatastral=?")
        Sentencia.Append(" order by BloPr_Numero")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_Dominio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("select Pre_Dominio, Pre_Escritura,")
        Sentencia.Append("Pre_Notaria,Pre_FechaInscri,Pre_LugarInscri,")
        Sentencia.Append("Pre_RegProp,Pre_Fechareg ")
        Sentencia.Append("from Predio where ")
        Sentencia.Append("Pre_codigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_TrasDominio()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' The two branches build the same display column A: the ficha code, two spaces, then the
        ' description. When Nombrebdd equals "MySQL" the text uses concat; otherwise it uses + to
        ' join the strings.
        If Nombrebdd = "MySQL" Then
            Sentencia.Append("SELECT concat(TraDo_CodigoFicha, '  ', TraDo_Descripcion) as A from TRAS_DOMINIO_PREDIO TP, TRAS_DOMINIO T ")
        Else
            Sentencia.Append("SELECT (TraDo_CodigoFicha + '  ' + TraDo_Descripcion) as A from TRAS_DOMINIO_PREDIO TP, TRAS_DOMINIO T ")
        End If
        ' The join is written in the WHERE clause. Two placeholders are bound in order: the
        ' cadastral code, then TraDo_Tipo.
        Sentencia.Append("where TP.TraDo_Codigo = T.TraDo_Codigo ")
        Sentencia.Append("and Pre_CodigoCatastral=? ")
        Sentencia.Append("and  TraDo_Tipo=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_Terrenos()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' Joins four tables by equality in WHERE, so a land row whose class, zone or soil use has
        ' no matching lookup row is dropped. The output adds the homogeneous-zone name (SH),
        ' code/description pairs for class and use, and the stored unit and subtotal values.
        Sentencia.Append("select ZonHo_Descripcion as SH,CT.ClaTi_Codigo as CS_cod,ClaTi_Descripcion as CS_desc,")
        Sentencia.Append("TerRup_Superficie as Superficie, T.UsoSuR_Codigo as US_cod, ")
        Sentencia.Append("UsoSuR_Descripcion as US_desc, TerRuP_ValUniHect as VU, TerRuP_ValSubTotal as VT ")
        Sentencia.Append("from CLASE_TIERRAS CT,ZONA_HOMOGENEA ZH,TERRENO_RURAL_PREDIO T,USO_SUELO_RURAL U ")
        Sentencia.Append("where ZH.ZonHo_Codigo=CT.ZonHo_Codigo and ")
        Sentencia.Append("CT.ClaTi_Codigo=T.ClaTi_Codigo and ")
        Sentencia.Append("T.UsoSuR_Codigo=U.UsoSuR_Codigo ")
        Sentencia.Append("and Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_ObrasInternas()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' The outer select pairs each recorded work (H) with its parent type (P). The parent
        ' supplies the concept and unit, and the child supplies the material description. VU and
        ' VT are constant zero columns.
        Sentencia.Append("select H.TipObI_Codigo as Codigo, P.TipObI_Descripcion as Concepto,")
        Sentencia.Append("H.TipObI_Descripcion as Materiales,H.ObInIP_Valor as Cantidad,")
        Sentencia.Append("P.TipObI_Unidad as Unidad, h.ConObI_Codigo as Conservacion_cod,")
        Sentencia.Append("H.ConObi_Descripcion as Conservacion_desc, 0 as VU, 0 as VT from ")
        ' H is the property's works joined to their type and conservation rows; its only
        ' placeholder is the cadastral code.
        Sentencia.Append("(select OI.TipObI_Codigo,TipObI_CodPadre,TipObI_Descripcion,")
        Sentencia.Append("CO.ConObI_Codigo, ConObi_Descripcion, ObInIP_Valor ")
        Sentencia.Append("from TIPO_OBRAS_INTER OI, OBRAS_INT_INVER_PREDIO OP,")
        Sentencia.Append("CONSERV_OBRAS_INTE CO ")
        Sentencia.Append("WHERE OI.TipObI_Codigo = OP.TipObI_Codigo ")
        Sentencia.Append("and CO.ConObI_Codigo=OP.ConObI_Codigo ")
        Sentencia.Append("and Pre_CodigoCatastral=?) H,")
        ' P keeps only type codes exactly two characters long; these act as the parent types.
        Sentencia.Append("(select TipObI_Codigo,TipObI_Descripcion,TipObI_Unidad ")
        Sentencia.Append("FROM TIPO_OBRAS_INTER where len(TipObI_Codigo)=2) P ")
        ' Inner join on the parent code. A work whose TipObI_CodPadre matches no two-character
        ' type code is left out of the result.
        Sentencia.Append("where H.TipObI_CodPadre = P.TipObI_Codigo")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_Cultivos()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' Joins crops to their type for the code. VU and VT are returned as constant 0. Percentage
        ' and indicator come from the crop type, not from the property row.
        Sentencia.Append("select TC.TipCu_Codigo as Codigo, TipCu_Descripcion as Cultivo, CulInP_Superficie as Superficie,")
        Sentencia.Append("CulInP_PlantasxHa as NumPlantas, CulInP_Edad as Edad, ")
        Sentencia.Append("ConCu_Tipo as Conservacion_desc, 0 as VU, 0 as VT,TipCu_Porcentaje AS Porcentaje,TipCu_Indicador AS Indicador ")
        Sentencia.Append("from TIPO_CULTIVO TC, CULTIVOS_INVER_PREDIO CP ")
        Sentencia.Append("where TC.TipCu_Codigo = CP.TipCu_Codigo ")
        Sentencia.Append("and Pre_CodigoCatastral=?")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_OtrasInversiones()
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        Sentencia.Append("select P.DesEd_Codigo as Inversion_cod, P.DesEd_Descripcion as Inversion_desc, ")
        Sentencia.Append("H.DesInP_NumeroArea as Unidad,H.DesEd_Codigo as Codigos_cod,  ")
        Sentencia.Append("H.DesEd_Descripcion as Codigos_desc, 0 as VU, 0 as VT from ")
        ' H holds the property's investments with their description and parent code, filtered by
        ' the single cadastral-code placeholder.
        Sentencia.Append("(select E.DesEd_Codigo,DesEd_Descripcion,E.DesEd_CodigoPadre, ")
        Sentencia.Append("DesInP_NumeroArea from DESC_INVERSIONES_PREDIO I,DESC_EDIFICACION E ")
        Sentencia.Append("where I.DesEd_Codigo = E.DesEd_Codigo ")
        Sentencia.Append("and Pre_CodigoCatastral=?) H,")
        ' P keeps only descriptions whose code is exactly four characters long. Each investment is
        ' shown under its four-character parent, and rows whose parent is not such a code are
        ' dropped.
        Sentencia.Append("(select DesEd_Codigo,DesEd_Descripcion from DESC_EDIFICACION ")
        Sentencia.Append("where len(DesEd_Codigo)=4) P ")
        Sentencia.Append("where H.DesEd_CodigoPadre = P.DesEd_Codigo")
        Return Sentencia.ToString
    End Function

    Public Function sp_Consultar_DescTerrenos() As String
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        ' Same two branches as the transfer query: code, two spaces, description, built with
        ' concat for "MySQL" and with + otherwise. Two placeholders: cadastral code, then property
        ' type.
        If Nombrebdd = "MySQL" Then
            Sentencia.Append("select  D.DesTe_Codigo, concat(DesTe_CodigoFicha, '  ', DesTe_Descripcion) as Nombre ")
        Else
            Sentencia.Append("select  D.DesTe_Codigo, (DesTe_CodigoFicha + '  ' + DesTe_Descripcion) as Nombre ")
        End If
        Sentencia.Append("from DESC_TERRENO D, DESC_TERRENO_PREDIO DP ")
        Sentencia.Append("where ")
        Sentencia.Append("D.DesTe_Codigo = DP.DesTe_Codigo and ")
        Sentencia.Append("Pre_CodigoCatastral = ? ")
        Sentencia.Append("and DesTe_TipoPredio = ? ")
        Return Sentencia.ToString
    End Function

    ''' <summary>
    ''' Same pattern for infrastructure/services: two placeholders, cadastral code then property
    ''' type, with the name built by concat or +.
    ''' </summary>
    Public Function sp_Consultar_InfraServ() As String
        Dim Sentencia As New System.Text.StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            Sentencia.Append("select  I.InfSe_Codigo, concat(InfSe_CodigoFicha, '  ', InfSe_Descripcion) as Nombre ")
        Else
            Sentencia.Append("select  I.InfSe_Codigo, (InfSe_CodigoFicha + '  ' + InfSe_Descripcion) as Nombre ")
        End If
        Sentencia.Append(" from INFRA_SERV I, INFRA_SERV_PREDIO IP  ")
        Sentencia.Append("where ")
        Sentencia.Append("I.InfSe_Codigo = IP.InfSe_Codigo and ")
        Sentencia.Append("Pre_CodigoCatastral = ? ")
        Sentencia.Append("and InfSe_TipoPredio = ? ")
        Return Sentencia.ToString
    End Function



    Public Function sp_Consultar_Alicuotas() As String
        Dim sentencia As New System.Text.StringBuilder(String.Empty)
        ' Five share columns in the same order as the insert, without the code.
        sentencia.Append("select alipr_terrcom, alipr_terrpriv, alipr_edifcom, ")
        sentencia.Append("alipr_edifpriv, alipr_general from alicuota_predio ")
        sentencia.Append("where pre_codigocatastral=?")
        Return sentencia.ToString
    End Function

End Class
