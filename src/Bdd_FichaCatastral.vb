''' <summary>
''' Returns SQL text for the reports that print property record forms: urban and rural property
''' details, legal representatives, owning organisations, construction types, land uses, building
''' blocks and other investments. Most statements take an inclusive low and high cadastral code as
''' their first ? parameters, and several add the property type after them, so callers bind values
''' by position in that order. Where an ORDER BY is present, rows come sorted by cadastral code, so
''' a report can walk the rows for one property at a time. Only sp_RubrosEdificacion uses the shared
''' sentencia builder; the others build a local one.
''' </summary>
Public Class Bdd_FichaCatastral

    ''' <summary>
    ''' Holds the statement built by sp_RubrosEdificacion, which replaces it with a new builder on
    ''' each call so earlier text never carries over.
    ''' </summary>
    Private sentencia As System.Text.StringBuilder


    Function sp_RubrosEdificacion() As String
        '============================================================
        'De la constante seleniona las descripciones de la ficha
        '============================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Three ? parameters in order: the code length, then the inclusive low and high bounds for
        ' the code's second character. For example, 4, '1', '3' keeps four-character codes whose
        ' second character is 1, 2 or 3. DISTINCT collapses repeats of the same form code and
        ' description.
        sentencia.Append("select distinct DesEd_CodigoFicha, DesEd_Descripcion ")
        sentencia.Append(" from  DESC_EDIFICACION ")
        sentencia.Append(" where len(DesEd_Codigo) = ? ")
        sentencia.Append(" and DesEd_Estado = 'A' ")
        ' Nombrebdd selects the dialect: mid when it is "ACCESS", substring otherwise. Both count
        ' from position 1, so each extracts the second character.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" and mid(DesEd_Codigo,2,1) between ? and ?  ")
        Else
            sentencia.Append(" and substring(DesEd_Codigo,2,1) between ? and ?   ")
        End If
        sentencia.Append(" order by DesEd_CodigoFicha ")

        Return sentencia.ToString
    End Function

    Function sp_ConsultaPredioUrbano() As String
        '============================================================================
        'Select de la consulta a predios urbanos para impresiones o reportes fichas
        '============================================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        sentSelect.Append("select  ")
        ' Parameters in order: the low and high cadastral code, both inclusive, then Pre_Tipo. The
        ' view and PREDIO are joined on cadastral code, so a property missing from either source
        ' is not returned.
        sentSelect.Append(" VP.Pre_CodigoCatastral, VP.Pre_CodigoAnterior,VP.Sitio, VP.Calle, VP.Pre_Numero, ")
        sentSelect.Append(" VP.Nombre, VP.RUC_CI,")
        sentSelect.Append(" VP.Pro_CiudadDomicilio, VP.Pro_DireccionDomicilio, VP.Pro_Telefono, VP.Pre_PropietarioAnterior, ")
        sentSelect.Append(" VP.LocPr_CartaTopografica,VP.LocPr_FotoAerea, VP.LocPr_Otros,  ")
        sentSelect.Append(" VP.LocPr_CoordEste, VP.LocPr_CoordNorte, ")
        sentSelect.Append(" VP.Pre_AreaTotalTer, VP.Pre_AreaTotalConst, vp.Pre_FrentePrincipal, ")
        sentSelect.Append(" VP.LocPr_ColindNorte, VP.LocPr_ColindSur, VP.LocPr_ColindEste, VP.LocPr_ColindOeste, ")
        sentSelect.Append(" VP.Domin, VP.DOM, VP.Pre_Escritura, VP.NESC, VP.Pre_Notaria, VP.Pre_FechaInscri, VP.Pre_LugarInscri, ")
        sentSelect.Append(" VP.Pre_RegProp,VP.Pre_FechaReg, ")
        sentSelect.Append(" VP.OCUP, VP.SUELO, VP.TOPOG, VP.LOC, VP.FORMA, ")
        sentSelect.Append(" Pre_Observaciones,Pre_DimTomadoPlanos,Pre_OtraFuenteInf,Pre_DescnPropietario, ")
        sentSelect.Append(" Pre_linderosDef,Pre_NumNuevoBloque,Pre_NumAmpliBloque ")
        sentSelect.Append(" from VISTA_PredioBDD Vp,predio Pre ")
        sentSelect.Append(" WHERE Pre.Pre_CODIGOCATASTRAL=VP.PRE_CODIGOCATASTRAL ")
        sentSelect.Append(" AND vp.Pre_CodigoCatastral>=? ")
        sentSelect.Append(" and vp.Pre_CodigoCatastral<=? ")
        sentSelect.Append(" AND pre.Pre_Tipo=? ")
        sentSelect.Append(" order by Vp.Pre_CodigoCatastral ")

        Return sentSelect.ToString()
    End Function

    Function sp_ConsultaPredioRural() As String
        '============================================================================
        'Select de la consulta a predios rurales para impresiones o reportes fichas
        '============================================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        sentSelect.Append("select  ")
        sentSelect.Append(" VP.Pre_CodigoCatastral, VP.Pre_CodigoAnterior,VP.Sitio, VP.Calle, VP.Pre_Numero, ")
        sentSelect.Append(" VP.Nombre, VP.RUC_CI,")
        sentSelect.Append(" VP.Pro_CiudadDomicilio, VP.Pro_DireccionDomicilio, VP.Pro_Telefono, VP.Pre_PropietarioAnterior, ")
        sentSelect.Append(" VP.LocPr_CartaTopografica,VP.LocPr_FotoAerea, VP.LocPr_Otros,  ")
        sentSelect.Append(" VP.LocPr_CoordEste, VP.LocPr_CoordNorte, ")
        ' Unlike the urban query, the constructed area comes from PREDIO rather than the view, and
        ' the main frontage is returned under the alias PB, so readers of the result must use that
        ' name.
        sentSelect.Append(" VP.Pre_AreaTotalTer, PRE.Pre_AreaTotalConst, vp.Pre_FrentePrincipal AS PB, ")
        sentSelect.Append(" VP.LocPr_ColindNorte, VP.LocPr_ColindSur, VP.LocPr_ColindEste, VP.LocPr_ColindOeste, ")
        sentSelect.Append(" VP.Domin, VP.DOM, VP.Pre_Escritura, VP.NESC, VP.Pre_Notaria, VP.Pre_FechaInscri, VP.Pre_LugarInscri, ")
        sentSelect.Append(" VP.Pre_RegProp,VP.Pre_FechaReg, ")
        ' Rural land attributes take the place of the urban OCUP, SUELO and LOC columns, so the
        ' two result shapes differ and a report must read the columns of the query it ran.
        sentSelect.Append(" VP.TOPOG,VP.RIESGO,VP.FORMA,VP.EROS,")
        sentSelect.Append("VP.DREN,VP.VIAS,VP.RIEGO,VP.POBL, ")
        sentSelect.Append(" Pre_Observaciones,Pre_DimTomadoPlanos,Pre_OtraFuenteInf,Pre_DescnPropietario, ")
        sentSelect.Append(" Pre_linderosDef,Pre_NumNuevoBloque,Pre_NumAmpliBloque ")
        ' Same parameter order as the urban query: low code, high code, Pre_Tipo.
        sentSelect.Append(" from VISTA_Predio_RURAL Vp,predio Pre ")
        sentSelect.Append(" WHERE Pre.Pre_CODIGOCATASTRAL=VP.PRE_CODIGOCATASTRAL ")
        sentSelect.Append(" AND vp.Pre_CodigoCatastral>=? ")
        sentSelect.Append(" and vp.Pre_CodigoCatastral<=? ")
        sentSelect.Append(" AND pre.Pre_Tipo=? ")
        sentSelect.Append(" order by Vp.Pre_CodigoCatastral ")

        Return sentSelect.ToString()
    End Function

    Function sp_ConsultaRepLegal() As String
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)
        '=============================================================================================
        '       SELECT PARA CONSULTAR EL REPRESENTANTE LEGAL DE LOS PREDIOS
        '=============================================================================================
        sentSelect.Append("select  ")
        ' Joins the legal representative recorded on PREDIO to that person's citizen and owner
        ' rows. It takes two parameters, the inclusive low and high cadastral code. A property
        ' with no matching representative yields no row.
        sentSelect.Append(" Pre_CodigoCatastral, C.Ciu_Cedula, Ciu_Apellidos, Ciu_Nombres, Pro_DireccionDomicilio ")
        sentSelect.Append(" FROM CIUDADANO C, PROPIETARIO P,PREDIO PR ")
        sentSelect.Append(" WHERE C.Ciu_Cedula = P.Ciu_Cedula ")
        sentSelect.Append(" AND P.Ins_Ruc='0000000000000' ")
        sentSelect.Append(" AND PR.Ciu_RepLegal=P.Ciu_Cedula ")
        sentSelect.Append(" AND Pre_CodigoCatastral>=? ")
        sentSelect.Append(" AND Pre_CodigoCatastral<=? ")
        sentSelect.Append(" ORDER BY Pre_CodigoCatastral")
        Return sentSelect.ToString()
    End Function
    Function sp_ConsultaOrganizacion() As String
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)
        '=============================================================================================
        '       SELECT PARA CONSULTAR ORGANIZACIONES DE LOS PREDIOS
        '=============================================================================================

        sentSelect.Append(" SELECT Pre_CodigoCatastral, ")
        ' Follows each property's owner RUC to its institution and then to that institution's
        ' organisation type, giving one row per property with the type code and description. Bind
        ' the inclusive code range.
        sentSelect.Append(" I.TipOr_Codigo, ORG.TipOr_Descripcion ")
        sentSelect.Append(" FROM PREDIO P, PROPIETARIO PR, INSTITUCION I,TIPO_ORGANIZACION ORG ")
        sentSelect.Append(" WHERE P.Pro_RucPropietario = PR.Ins_Ruc ")
        sentSelect.Append(" AND PR.Ins_Ruc=I.Ins_Ruc ")
        sentSelect.Append(" AND ORG.TipOr_Codigo=I.TipOr_Codigo ")
        sentSelect.Append(" AND P.CIU_CEDULA='0000000000' ")
        sentSelect.Append(" AND Pre_CodigoCatastral>=? ")
        sentSelect.Append(" AND Pre_CodigoCatastral<=? ")
        sentSelect.Append(" ORDER BY Pre_CodigoCatastral ")
        Return sentSelect.ToString()
    End Function
    Function sp_ConsultaTipoConstruccion() As String
        '=========================================================
        'SENTENCIA PARA CONSULTAR TIPO DE CONSTRUCCION
        '=========================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)
        ' Ordering by code and then block number keeps each property's blocks together in
        ' ascending block order. BETWEEN includes both bound codes.
        sentSelect.Append(" select Pre_CodigoCatastral,BloPr_Numero,BloPr_RTipoConstr ")
        sentSelect.Append(" from BLOQUES_PREDIO ")
        sentSelect.Append(" where Pre_CodigoCatastral between ? ")
        sentSelect.Append(" and ? ")
        sentSelect.Append(" order by Pre_CodigoCatastral,BloPr_Numero ")

        Return sentSelect.ToString()
    End Function
    Function sp_ConsultaUsoSuelo() As String
        '=========================================================
        'SENTENCIA PARA CONSULTAR USO DE SUELO
        '=========================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)
        ' Joins each land-use assignment to its catalogue description, giving one row per property
        ' and use code, ordered so that a property's uses are contiguous.
        sentSelect.Append(" select Pre_CodigoCatastral,USP.UsoSu_Codigo,UsuSu_Descripcion ")
        sentSelect.Append("from USO_SUELO US,USO_SUELO_PREDIO USP ")
        sentSelect.Append("where US.UsoSu_Codigo = USP.UsoSu_Codigo ")
        sentSelect.Append(" AND Pre_CodigoCatastral>=? ")
        sentSelect.Append(" AND Pre_CodigoCatastral<=? ")
        sentSelect.Append("order by Pre_CodigoCatastral,USP.UsoSu_Codigo ")

        Return sentSelect.ToString()
    End Function
    ''' <summary>
    ''' Declared without an As clause, so callers receive the statement string typed as Object.
    ''' </summary>
    Public Function sp_Consultar_Bloques()
        '=========================================================
        'SENTENCIA PARA CONSULTAR BLOQUES DE CONSTRUCCION
        '=========================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        ' Parameters: low code, high code, Pre_Tipo. The join with PREDIO is used only to filter
        ' blocks by property type.
        sentSelect.Append(" select BP.Pre_CodigoCatastral, BloPr_Numero as Bloque,BloPr_SuperfConstr as Area ")
        sentSelect.Append(" from BLOQUES_PREDIO BP, PREDIO P ")
        sentSelect.Append(" WHERE BP.Pre_CodigoCatastral=P.Pre_CodigoCatastral ")
        sentSelect.Append(" AND BP.Pre_CodigoCatastral>=? ")
        sentSelect.Append(" AND BP.Pre_CodigoCatastral<=? ")
        sentSelect.Append(" AND p.Pre_Tipo=? ")
        sentSelect.Append(" ORDER BY BP.Pre_CodigoCatastral ")
        Return sentSelect.ToString()
    End Function
    Public Function sp_Consultar_RubrosOtrasInver()
        '=========================================================
        'SENTENCIA PARA CONSULTAR RUBROS DE OTRAS INVERSIONES
        '=========================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        ' Takes no parameters. It lists the catalogue rows whose parent code starts with the
        ' literal prefix and that have a form code, ordered by form code.
        sentSelect.Append(" select DesEd_Codigo,DesEd_CodigoFicha,DesEd_CodigoPadre,DesEd_Descripcion ")
        sentSelect.Append(" from DESC_EDIFICACION ")
        sentSelect.Append(" where DesEd_CodigoPadre like '05%' ")
        sentSelect.Append(" and DesEd_CodigoFicha is not null ")
        sentSelect.Append(" order by DesEd_CodigoFicha ")

        Return sentSelect.ToString()
    End Function
    Public Function sp_Consultar_OtrasInversiones()
        '=========================================================
        'SENTENCIA PARA CONSULTAR OTRAS INVERSIONES DEL PREDIO
        '=========================================================
        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        ' Subquery H gathers each investment recorded for properties in the inclusive code range,
        ' the only two parameters, together with its catalogue entry. Subquery P holds the
        ' four-character catalogue codes. Joining H's parent code to P's code gives each detail
        ' its parent's description, form code and unit.
        sentSelect.Append("select H.Pre_CodigoCatastral,P.DesEd_Codigo as Inversion_cod,p.DesEd_CodigoFicha as codPadre, P.DesEd_Descripcion as Inversion_desc, ")
        sentSelect.Append("H.DesInP_NumeroArea as Cantidad,H.DesEd_Codigo as Codigos_cod, ")
        sentSelect.Append("H.DesEd_Descripcion as Codigos_desc, h.DesEd_CodigoFicha as CodigoFicha, P.DesEd_Unidad as Unidad from  ")
        sentSelect.Append("(select Pre_CodigoCatastral,E.DesEd_Codigo,DesEd_Descripcion,E.DesEd_CodigoPadre,  ")
        sentSelect.Append("DesInP_NumeroArea,DesEd_CodigoFicha from DESC_INVERSIONES_PREDIO I,DESC_EDIFICACION E  ")
        sentSelect.Append("where I.DesEd_Codigo = E.DesEd_Codigo  ")
        sentSelect.Append("and Pre_CodigoCatastral between ? and ? ) H,")
        sentSelect.Append("(select DesEd_Codigo,DesEd_Descripcion,DesEd_CodigoFicha,DesEd_Unidad from DESC_EDIFICACION  ")
        sentSelect.Append("where len(DesEd_Codigo)=4) P ")
        ' No ORDER BY is applied, so callers cannot rely on the order of the rows.
        sentSelect.Append("where H.DesEd_CodigoPadre = P.DesEd_Codigo")

        Return sentSelect.ToString()
    End Function
    Public Function sp_Consultar_ImpresionIndividual()

        Dim sentSelect As New System.Text.StringBuilder(String.Empty)

        ' Three parameters: a block-number threshold, then the inclusive low and high code. Each
        ' property code is returned once if any of its blocks is numbered strictly above the
        ' threshold. With threshold 1, a property with blocks 1 and 2 qualifies, and one with only
        ' block 1 does not.
        sentSelect.Append(" select distinct pre_codigocatastral ")
        sentSelect.Append(" from BLOQUES_PREDIO  ")
        sentSelect.Append(" where BloPr_Numero>?  ")
        sentSelect.Append(" and Pre_CodigoCatastral  ")
        sentSelect.Append(" between ? and ?  ")

        Return sentSelect.ToString()
    End Function


End Class
