' Builds the SQL text for property valuation, exemptions and surcharges, mortgage loans, tax
' titles and emission totals. No method here runs a query: each returns the text, and the caller
' runs it and binds each ? by position in the order the text shows. Most inputs are bound through
' placeholders, and the few free-text values spliced into the text pass through EscapaTexto, or
' CInt in one case. Several methods switch on Nombrebdd to choose between MID for ACCESS and
' SUBSTRING otherwise, and one returns a view query for MySQL. The per-year variants change their
' base method's text by appending to it or by Replace, so they depend on that text staying exactly
' as written.
Imports ManipulaDatos
Public Class Bdd_Determinacion
#Region "DECLARACION DE VARIABLES Y OBJETOS"
    ''' <summary>
    ''' Scratch builder shared by many methods below. Each of them assigns a fresh StringBuilder
    ''' before appending, so no text carries over from an earlier call, and the field afterwards
    ''' holds only the last builder used. Methods that declare a local builder leave it untouched.
    ''' </summary>
    Private sentencia As System.Text.StringBuilder
#End Region

#Region "METODOS"

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, so ab'c becomes
    ''' ab''c. Nothing is returned unchanged. Only quotes are touched, so a % or _ in the value
    ''' still acts as a wildcard when the caller places it inside a like pattern.
    ''' </summary>
    Private Function EscapaTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns valuation rows joined to their predio for one predio type, bound to the single ? in
    ''' the WHERE. sp_ConsultaAvaluosAño edits this text rather than copying it.
    ''' </summary>
    Public Function sp_ConsultaAvaluos() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select  ")
        sentencia.Append(" V.Pre_CodigoCatastral, ValPr_ValTotalTerrPredio,  ")
        sentencia.Append(" ValPr_ValTotalEdifPredio,ValPr_ValOtrasInver, ValPr_ValComerPredio,  ")
        sentencia.Append(" ValPr_ValObrasInter, ValPr_ValCultivos, ValPr_BaseImponible, ValPr_ValForestales, Pre_AreaTotalTer,  ")
        ' The two extra values come back under the lowercase aliases valor1 and valor2, so code
        ' reading the result must use those names, not the column names.
        sentencia.Append(" ValPr_Valor1 as valor1, ValPr_Valor2 as valor2  ")
        sentencia.Append(" from VALORES_PREDIO V,PREDIO Pr")
        sentencia.Append(" WHERE ")
        sentencia.Append(" PR.Pre_CodigoCatastral = V.Pre_CodigoCatastral  ")
        sentencia.Append(" and pr.pre_tipo = ? ")
        ' In SQL, NULL <> 'M' is not true, so the explicit "is null" test is what keeps predios
        ' with no horizontal-property mark. Only rows marked 'M' drop out.
        sentencia.Append(" and (pr.pre_PropiedadHorizontal <> 'M' or pre_PropiedadHorizontal is null) ")
        ' sp_ConsultaAvaluosAño searches for this exact text, without the trailing space, to
        ' insert its year filter. If the spacing or the alias changes here, its Replace finds
        ' nothing and returns the query without the year filter.
        sentencia.Append(" order by V.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Los avalúos de sp_ConsultaAvaluos de un solo año. Parámetros: el tipo de predio y el año.
    ''' </summary>
    Public Function sp_ConsultaAvaluosAño() As String
        ' Replace puts the year condition just before the order by, so the ? for pre_tipo stays
        ' first and the year ? comes second. The search text occurs once in the base query, so
        ' only one insertion happens.
        Return sp_ConsultaAvaluos().Replace(" order by V.Pre_CodigoCatastral", " and V.PerCa_Codigo = ? order by V.Pre_CodigoCatastral")
    End Function

    ''' <summary>
    ''' Takes no parameters and lists every row of the exemptions view named by Bdd_Vistas, ordered
    ''' by clave. It uses a local builder, so the shared field is not touched.
    ''' </summary>
    Function sp_BuscaTodos() As String
        Dim SQL As New System.Text.StringBuilder(String.Empty)
        Dim objVista As New Bdd_Vistas

        SQL.Append("select Propietario, Pre_CodigoCatastral, RUC_CI, Nombre, LeyA, Culto, PrestamosH ")
        SQL.Append(" from " + objVista.VISTA_EX_RECARGOS_AFECT + " v")
        SQL.Append(" order by Pre_CodigoCatastral")

        Return SQL.ToString
    End Function

    ''' <summary>
    ''' Consulta de predios según el tipo, dominio, propietario, 
    ''' numero de la cedula o ruc del propietario y nombre del propietario
    ''' </summary>
    Public Function sp_Consultar(Optional ByVal TipoPredio As String = "TODOS", _
                                        Optional ByVal dominio As String = "TODOS", _
                                        Optional ByVal Propietario As String = "0", _
                                        Optional ByVal CLAVE As String = "", _
                                        Optional ByVal txt_prop As String = "", _
                                        Optional ByVal txt_CI As String = "", _
                                        Optional ByVal SNE As String = "", _
                                        Optional ByVal otros As String = "") As String
        Dim ado As New ado
        Dim dtConsulta As DataTable
        Dim numRegistros As Boolean = True
        Dim Vista As New Bdd_Vistas

        Dim sp_Vista As String


        sentencia = New System.Text.StringBuilder(String.Empty)


        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor

        ' The clave is qualified with v because the SNE derived table also exposes
        ' Pre_CodigoCatastral. The other columns exist only in the view, so they need no alias.
        ' DISTINCT drops repeated rows, for instance when the SNE join matches a clave more than
        ' once.
        sentencia.Append("select distinct Propietario, v.Pre_CodigoCatastral, RUC_CI, Nombre, LeyA, Culto, PrestamosH")
        sentencia.Append(" ,Turismo, Artesanos, minusvalido, PatrimonioC, SolarNE, " & _
                                    " SNEImp, ConsObs,exencionesR ")
        sentencia.Append(" from " + Vista.VISTA_EX_RECARGOS_AFECT + " v")
        ' When SNE = "1", a derived table aliased SNE is comma-joined into the FROM. Its join
        ' condition is added further down under the same test, and the two must stay paired, or
        ' every view row would be combined with every SNE row. Any other SNE value, empty
        ' included, leaves both parts out.
        If SNE = "1" Then
            sentencia.Append(" ,(")
            sentencia.Append(" select NE.Pre_CodigoCatastral ")
            sentencia.Append(" FROM ")
            ' NE holds the claves that have the terrain description '0101'.
            sentencia.Append(" (select  Pre_CodigoCatastral, DesTe_Codigo ")
            sentencia.Append("  from DESC_TERRENO_PREDIO DT ")
            sentencia.Append("  where  ")
            sentencia.Append("  DesTe_Codigo = '0101') NE, ")
            ' SB keeps the claves that appear in all three of A, B and C. Each clave needs an
            ' INFRA_SERV_PREDIO row in the '02' family other than '0201', one in '03' other than
            ' '0301', and one in '04' other than '0401'. A clave missing any of the three drops
            ' out.
            sentencia.Append(" (SELECT DISTINCT A.Pre_CodigoCatastral ")
            sentencia.Append(" FROM ")
            ' Access has no SUBSTRING, so MID is used there. Both take a 1-based start and a
            ' length, so MID(x,1,2) and SUBSTRING(x,1,2) give the same first two characters, and
            ' the two branches must be edited together.
            If Nombrebdd = "ACCESS" Then
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0201' AND MID(ISP.InfSe_Codigo,1,2) = '02' ) A, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <>'0301' AND MID(ISP.InfSe_Codigo,1,2) = '03') B, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0401' AND MID(ISP.InfSe_Codigo,1,2) = '04') C ")
            Else
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0201' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '02' ) A, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <>'0301' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '03') B, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0401' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '04') C ")
            End If
            sentencia.Append(" WHERE ")
            sentencia.Append(" A.Pre_CodigoCatastral =B.Pre_CodigoCatastral AND ")
            sentencia.Append(" A.Pre_CodigoCatastral =C.Pre_CodigoCatastral) SB ")
            ' The final SNE set is the intersection of NE and SB on the clave.
            sentencia.Append(" WHERE ")
            sentencia.Append(" NE.Pre_CodigoCatastral= SB.Pre_CodigoCatastral ")
            sentencia.Append(" ) SNE ")

        End If


        ' This condition is always emitted, so every optional filter below can start with " and"
        ' whichever ones are present. For example, sp_Consultar("U", , , "01") ends with where
        ' Propietario <> 'X' and v.Pre_CodigoCatastral like '01%' and pre_tipo = 'U' order by
        ' v.Pre_CodigoCatastral.
        sentencia.Append(" where Propietario <> 'X' ")
        If CLAVE <> "" Then
            sentencia.Append(" and v.Pre_CodigoCatastral like '" & EscapaTexto(CLAVE) & "%'")
        End If
        If TipoPredio <> "TODOS" Then
            sentencia.Append(" and pre_tipo = '" + EscapaTexto(TipoPredio) + "'")
        End If
        If dominio <> "TODOS" Then
            sentencia.Append(" and pre_dominio = '" + EscapaTexto(dominio) + "'")
        End If
        If Propietario <> "0" Then
            sentencia.Append(" and Propietario = '" + EscapaTexto(Propietario) + "'")
        End If
        If txt_prop <> "" Then
            sentencia.Append(" and Nombre like '" + EscapaTexto(txt_prop) + "%'")
        End If
        If txt_CI <> "" Then
            sentencia.Append(" and RUC_CI like '" + EscapaTexto(txt_CI) + "%'")
        End If
        If SNE = "1" Then
            sentencia.Append(" and SNE.Pre_CodigoCatastral = v.Pre_CodigoCatastral")
        End If

        ' Only the exact value "Cul" adds this subquery. It keeps claves whose PROPIETARIO row,
        ' matched to PREDIO on both cédula and RUC, links through INSTITUCION to a
        ' TIPO_ORGANIZACION with parent code '06', '11' or '05'. The nested parentheses around
        ' each INNER JOIN follow the form Access requires when more than two tables are joined.
        If otros = "Cul" Then
            sentencia.Append(" AND v.Pre_CodigoCatastral in")
            sentencia.Append(" (SELECT PREDIO.Pre_CodigoCatastral")
            sentencia.Append(" FROM TIPO_ORGANIZACION INNER JOIN")
            sentencia.Append(" ((INSTITUCION INNER JOIN PROPIETARIO ON INSTITUCION.Ins_Ruc = PROPIETARIO.Ins_Ruc) ")
            sentencia.Append(" INNER JOIN PREDIO ON (PROPIETARIO.Ciu_Cedula = PREDIO.Ciu_Cedula) ")
            sentencia.Append(" AND (PROPIETARIO.Ins_Ruc = PREDIO.Pro_RucPropietario)) ON")
            sentencia.Append(" TIPO_ORGANIZACION.TipOr_Codigo = INSTITUCION.TipOr_Codigo")
            sentencia.Append("  WHERE (((TIPO_ORGANIZACION.TipOr_CodigoPadre)='06'")
            sentencia.Append("  Or (TIPO_ORGANIZACION.TipOr_CodigoPadre)='11'")
            sentencia.Append("  Or (TIPO_ORGANIZACION.TipOr_CodigoPadre)='05')))")
        End If

        ' The order by has to stay last, so any new filter must be appended before this line.
        sentencia.Append(" order by v.Pre_CodigoCatastral")
        Return sentencia.ToString
    End Function


    Public Function sp_Consultar2(Optional ByVal TipoPredio As String = "TODOS", _
                                                              Optional ByVal dominio As String = "TODOS", _
                                                              Optional ByVal Propietario As String = "0", _
                                                              Optional ByVal CLAVE As String = "", _
                                                              Optional ByVal txt_prop As String = "", _
                                                              Optional ByVal txt_CI As String = "", _
                                                              Optional ByVal SNE As String = "", _
                                                              Optional ByVal otros As String = "") As String
        Dim ado As New ado
        Dim dtConsulta As DataTable
        Dim numRegistros As Boolean = True
        Dim Vista As New Bdd_Vistas

        Dim sp_Vista As String

        sentencia = New System.Text.StringBuilder(String.Empty)


        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor

        ' Takes the same parameters, defaults and filter logic as sp_Consultar, including the SNE
        ' derived table and the "Cul" subquery. Only this select list and the second view differ,
        ' so a change to a filter in one method usually has to be repeated in the other.
        sentencia.Append("select distinct Propietario, v.Pre_CodigoCatastral, RUC_CI, Nombre, LeyA50, PTM, terrAgrU")
        sentencia.Append(" ,Riesgo, Desas ")
        sentencia.Append(" from " + Vista.VISTA_EX_RECARGOS_AFECT2 + " v")

        ' As in sp_Consultar, this FROM part and the join condition under the later SNE test
        ' belong together.
        If SNE = "1" Then
            sentencia.Append(" ,(")
            sentencia.Append(" select NE.Pre_CodigoCatastral ")
            sentencia.Append(" FROM ")
            sentencia.Append(" (select  Pre_CodigoCatastral, DesTe_Codigo ")
            sentencia.Append("  from DESC_TERRENO_PREDIO DT ")
            sentencia.Append("  where  ")
            sentencia.Append("  DesTe_Codigo = '0101') NE, ")
            sentencia.Append(" (SELECT DISTINCT A.Pre_CodigoCatastral ")
            sentencia.Append(" FROM ")
            If Nombrebdd = "ACCESS" Then
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0201' AND MID(ISP.InfSe_Codigo,1,2) = '02' ) A, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <>'0301' AND MID(ISP.InfSe_Codigo,1,2) = '03') B, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0401' AND MID(ISP.InfSe_Codigo,1,2) = '04') C ")
            Else
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0201' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '02' ) A, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <>'0301' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '03') B, ")
                sentencia.Append(" (select ISP.Pre_CodigoCatastral, ISP.InfSe_Codigo " & _
                                 " from INFRA_SERV_PREDIO ISP ")
                sentencia.Append("            where   ISP.InfSe_Codigo <> '0401' AND SUBSTRING(ISP.InfSe_Codigo,1,2) = '04') C ")
            End If
            sentencia.Append(" WHERE ")
            sentencia.Append(" A.Pre_CodigoCatastral =B.Pre_CodigoCatastral AND ")
            sentencia.Append(" A.Pre_CodigoCatastral =C.Pre_CodigoCatastral) SB ")
            sentencia.Append(" WHERE ")
            sentencia.Append(" NE.Pre_CodigoCatastral= SB.Pre_CodigoCatastral ")
            sentencia.Append(" ) SNE ")

        End If


        sentencia.Append(" where Propietario <> 'X' ")
        If CLAVE <> "" Then
            sentencia.Append(" and v.Pre_CodigoCatastral like '" & EscapaTexto(CLAVE) & "%'")
        End If
        If TipoPredio <> "TODOS" Then
            sentencia.Append(" and pre_tipo = '" + EscapaTexto(TipoPredio) + "'")
        End If
        If dominio <> "TODOS" Then
            sentencia.Append(" and pre_dominio = '" + EscapaTexto(dominio) + "'")
        End If
        If Propietario <> "0" Then
            sentencia.Append(" and Propietario = '" + EscapaTexto(Propietario) + "'")
        End If
        If txt_prop <> "" Then
            sentencia.Append(" and Nombre like '" + EscapaTexto(txt_prop) + "%'")
        End If
        If txt_CI <> "" Then
            sentencia.Append(" and RUC_CI like '" + EscapaTexto(txt_CI) + "%'")
        End If
        If SNE = "1" Then
            sentencia.Append(" and SNE.Pre_CodigoCatastral = v.Pre_CodigoCatastral")
        End If


        If otros = "Cul" Then
            sentencia.Append(" AND v.Pre_CodigoCatastral in")
            sentencia.Append(" (SELECT PREDIO.Pre_CodigoCatastral")
            sentencia.Append(" FROM TIPO_ORGANIZACION INNER JOIN")
            sentencia.Append(" ((INSTITUCION INNER JOIN PROPIETARIO ON INSTITUCION.Ins_Ruc = PROPIETARIO.Ins_Ruc) ")
            sentencia.Append(" INNER JOIN PREDIO ON (PROPIETARIO.Ciu_Cedula = PREDIO.Ciu_Cedula) ")
            sentencia.Append(" AND (PROPIETARIO.Ins_Ruc = PREDIO.Pro_RucPropietario)) ON")
            sentencia.Append(" TIPO_ORGANIZACION.TipOr_Codigo = INSTITUCION.TipOr_Codigo")
            sentencia.Append("  WHERE (((TIPO_ORGANIZACION.TipOr_CodigoPadre)='06'")
            sentencia.Append("  Or (TIPO_ORGANIZACION.TipOr_CodigoPadre)='11'")
            sentencia.Append("  Or (TIPO_ORGANIZACION.TipOr_CodigoPadre)='05')))")
        End If


        sentencia.Append(" order by v.Pre_CodigoCatastral")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Inserta el valor a algun código en la tabla "Parámetros por predio"
    ''' </summary>
    Function sp_IngresoExcAfectacionesValor() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' Bind the clave, the parameter code, then the value. The date column is not set here;
        ' sp_IngresoExcAfectacionesFecha writes a row with the date instead.
        sql.Append("insert into PARAMETROS_DETERM_PREDIO ")
        sql.Append(" (Pre_CodigoCatastral,ParDe_Codigo,ParDeP_valor) values")
        sql.Append(" (?,?,?) ")
        Return sql.ToString
    End Function

    ''' <summary>
    ''' Modificar el valor de algun codigo en la tabla "Parámetros por predio"
    ''' </summary>
    Function sp_ModificacionExcAfectacionesValor() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' The placeholder order differs from the insert: the new value comes first, then the clave
        ' and the code. An update that matches no row changes nothing and raises no error, so a
        ' missing row has to be written with the Ingreso variant.
        sql.Append("update PARAMETROS_DETERM_PREDIO ")
        sql.Append(" set ParDeP_valor  = ? ")
        sql.Append(" where ")
        sql.Append(" Pre_CodigoCatastral = ?   ")
        sql.Append(" and ParDe_Codigo = ?   ")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Inserta la fecha a algun código en la tabla "Parámetros por predio"
    ''' </summary>
    Function sp_IngresoExcAfectacionesFecha() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' Works like the value insert but writes ParDeP_fecha. The order is clave, code, then
        ' date.
        sql.Append("insert into PARAMETROS_DETERM_PREDIO ")
        sql.Append(" (Pre_CodigoCatastral,ParDe_Codigo,ParDeP_fecha) values")
        sql.Append(" (?,?,?) ")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Modificar la fecha de algun codigo en la tabla "Parámetros por predio"
    ''' </summary>
    Function sp_ModificacionExcAfectacionesFecha() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' The date comes first, then the clave and the code, mirroring
        ' sp_ModificacionExcAfectacionesValor.
        sql.Append("update PARAMETROS_DETERM_PREDIO ")
        sql.Append(" set ParDeP_fecha  = ? ")
        sql.Append(" where ")
        sql.Append(" Pre_CodigoCatastral = ?   ")
        sql.Append(" and ParDe_Codigo = ?   ")

        Return sql.ToString
    End Function

    ''' <summary>
    ''' Eliminar la excenciòn de tal predio con tal codigo
    ''' </summary>

    Function sp_EliminarExcAfectaciones() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' Removes the row for one clave and one code, with the clave bound first. Other codes of
        ' the same predio stay.
        sql.Append("delete from PARAMETROS_DETERM_PREDIO ")
        sql.Append(" where ")
        sql.Append(" Pre_CodigoCatastral = ?   ")
        sql.Append(" and ParDe_Codigo = ?   ")

        Return sql.ToString
    End Function


    Function sp_SeleccionExcAfectaciones() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        ' Returns both the value and the date columns, so one query serves rows written by either
        ' insert. Bind the clave, then the code.
        sql.Append(" select [Pre_CodigoCatastral], [ParDe_Codigo], [ParDeP_valor], [ParDeP_fecha]")
        sql.Append(" from PARAMETROS_DETERM_PREDIO  ")
        sql.Append(" where ")
        sql.Append(" Pre_CodigoCatastral = ?   ")
        sql.Append(" and ParDe_Codigo = ?   ")

        Return sql.ToString
    End Function

    Function sp_SeleccionParametrosGenerales() As String
        Dim Sql As New System.Text.StringBuilder(String.Empty)

        ' One ? for the parameter code. Only its value column is returned.
        Sql.Append(" select CoeDeE_valor from PARAMETROS_GENERALES ")
        Sql.Append(" where ")
        Sql.Append(" CoeDeE_codigo = ?   ")

        Return Sql.ToString
    End Function

    ''' <summary>
    ''' desc is escaped and matched anywhere in the description, while anio goes through CInt, so
    ''' non-numeric text throws InvalidCastException before any SQL is built. For example, desc
    ''' "Rural" and anio "2006" give like '%Rural%' and CoeDeE_valor like '2006%', with only the
    ''' estado bound. CInt also drops leading zeros, so "0099" becomes like '99%'.
    ''' </summary>
    Function sp_SeleccionParametrosGeneralesCierreE(ByVal desc As String, ByVal anio As String) As String
        Dim Sql As New System.Text.StringBuilder(String.Empty)

        Sql.Append(" select CoeDeE_valor from PARAMETROS_GENERALES ")
        Sql.Append(" where ")
        Sql.Append("  CoeDeE_Descripcion like '%" + EscapaTexto(desc) + "%'")
        Sql.Append("  and  CoeDeE_valor like '" & CInt(anio) & "%'")
        Sql.Append("  and  CoeDeE_Estado = ? ")
        Sql.Append(" and CoeDeE_codigoPadre = '04' ")

        Return Sql.ToString
    End Function

    Function sp_InsertarPrestamosHipotecarios() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' Seven placeholders in the order of the column list: clave, loan code, amount,
        ' concession, term, entity and exemption.
        sentencia.Append(" insert into PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" ([Pre_CodigoCatastral], [PreHi_Codigo], [PreHi_Monto], [PreHi_Concesion], [PreHi_Plazo], [PreHi_Entidad], [preHi_Excencion])")
        sentencia.Append("  values  ")
        sentencia.Append(" (?,?,?,?,?,?,?)  ")

        Return sentencia.ToString
    End Function

    Function sp_ModificarPrestamosHipotecarios() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' The five new values come first, then the clave and the loan code in the WHERE, seven
        ' placeholders in all. The clave and loan code themselves are never changed here.
        sentencia.Append(" update PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" set  ")
        sentencia.Append(" PreHi_Monto = ?, ")
        sentencia.Append(" PreHi_Concesion = ?, ")
        sentencia.Append(" PreHi_Plazo = ?, ")
        sentencia.Append(" PreHi_Entidad = ?, ")
        sentencia.Append(" preHi_Excencion = ?")
        sentencia.Append(" Where  ")
        sentencia.Append(" Pre_CodigoCatastral = ? and ")
        sentencia.Append(" PreHi_Codigo = ? ")

        Return sentencia.ToString
    End Function

    Function sp_ConsultarPrestamosHipotecariosInd() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' Fetches one loan by clave and loan code. Unlike the per-predio queries, it leaves out
        ' preHi_Excencion.
        sentencia.Append(" select ")
        sentencia.Append(" [Pre_CodigoCatastral], [PreHi_Codigo], [PreHi_Monto], [PreHi_Concesion], [PreHi_Plazo], [PreHi_Entidad]")
        sentencia.Append(" from PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? and ")
        sentencia.Append(" PreHi_Codigo = ? ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' max(PreHi_Codigo)+1 over the loans of one clave gives that predio's next loan code, so codes
    ''' 1, 2 and 4 give 5. A predio with no loans has no max, so the result is NULL and the caller
    ''' has to choose the first code itself. Codes count per predio, not across the table.
    ''' </summary>
    Function sp_CodigoPrestamos() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select ")
        sentencia.Append(" max(PreHi_Codigo)+1")
        sentencia.Append(" from PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Returns all loans of one clave with every column. sp_ConsultaPrestHipt builds the same
    ''' select.
    ''' </summary>
    Function sp_ConsultarPrestamosHipotecariosPredios() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select ")
        sentencia.Append(" [Pre_CodigoCatastral], [PreHi_Codigo], [PreHi_Monto],  ")
        sentencia.Append(" [PreHi_Concesion], [PreHi_Plazo], [PreHi_Entidad], [preHi_Excencion] ")
        sentencia.Append(" from PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Only the clave is in the WHERE, so this deletes every loan of the predio at once, not a
    ''' single loan code.
    ''' </summary>
    Function sp_EliminarPrestamosHipotecarios() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" delete from PRESTAMOS_HIPOTECARIOS  ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' One ? for the predio type. Returns every exemption and surcharge flag of the first view for
    ''' each predio of that type, ordered by clave.
    ''' </summary>
    Function sp_ConsultaVistaDeterm() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim Vista As New Bdd_Vistas

        sentencia.Append(" select  ")
        sentencia.Append(" Propietario, Pre_CodigoCatastral, RUC_CI, Nombre,pre_dominio, pre_tipo,  ")
        sentencia.Append(" LeyA, Turismo,Artesanos, minusvalido, Culto, SNEImp, ConsObs,   ")
        sentencia.Append(" SolarNE, PatrimonioC, ConstFondP, DisminucionP, EdificacionFP,PrestamosH, pre_urbmarginal  ")
        sentencia.Append(" from " + Vista.VISTA_EX_RECARGOS_AFECT + " v")
        sentencia.Append(" where ")
        sentencia.Append(" v.pre_tipo  = ?")
        sentencia.Append(" order by v.Pre_CodigoCatastral")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Has the same shape against the second view, with its own flag columns. The ? is again the
    ''' predio type.
    ''' </summary>
    Function sp_ConsultaVistaDeterm2() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim Vista As New Bdd_Vistas

        sentencia.Append(" SELECT Propietario, Pre_CodigoCatastral, RUC_CI,  " & _
                                " Nombre, pre_dominio, pre_tipo, ")
        sentencia.Append(" LeyA50, PTM, terrAgrU, " & _
                                " Riesgo, Desas ")
        sentencia.Append(" from " + Vista.VISTA_EX_RECARGOS_AFECT2 + " v")
        sentencia.Append(" where ")
        sentencia.Append(" pre_tipo  = ?")
        sentencia.Append(" order by v.Pre_CodigoCatastral")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Takes no parameters and returns the description and value of each general parameter whose
    ''' parent code is '02', in code order.
    ''' </summary>
    Function sp_ConsultaParamGeneral() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select  ")
        sentencia.Append(" CoeDeE_descripcion, CoeDeE_Valor  ")
        sentencia.Append(" from PARAMETROS_GENERALES ")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_CodigoPadre = '02'  ")
        sentencia.Append(" order by CoeDeE_Codigo  ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Same text as sp_ConsultarPrestamosHipotecariosPredios apart from spacing, with one ? for the
    ''' clave.
    ''' </summary>
    Function sp_ConsultaPrestHipt() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select  ")
        sentencia.Append(" [Pre_CodigoCatastral], [PreHi_Codigo], [PreHi_Monto], ")
        sentencia.Append(" [PreHi_Concesion], [PreHi_Plazo], [PreHi_Entidad], [preHi_Excencion]")
        sentencia.Append(" from PRESTAMOS_HIPOTECARIOS ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ?   ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Returns the next title sequence number for a predio type and year. Characters 6 to 11 of
    ''' TitPr_NumTitulo are taken as text, the largest is picked, and the database adds 1. Because
    ''' max compares text, it follows numeric order only while those six characters are zero-padded
    ''' to the same width. For example, the max of '000123' and '000099' is '000123', giving 124.
    ''' </summary>
    Function sp_generaClave(ByVal TipoPredio As String, ByVal anio As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select ")
        ' MID for Access and SUBSTRING otherwise, both with start 6 and length 6.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" (max(MID(TitPr_NumTitulo,6,6)) + 1)  as codigo   ")
        Else
            sentencia.Append(" (max(SUBSTRING(TitPr_NumTitulo,6,6)) + 1)  as codigo   ")
        End If
        sentencia.Append(" from TITULOS_PREDIO ")
        sentencia.Append(" where ")
        ' Both inputs are escaped and spliced in as literals. Only titles whose last three
        ' characters equal TipoPredio and whose first four equal anio count, so a TipoPredio that
        ' is not three characters long matches nothing. With no match, max is NULL and so is
        ' codigo.
        sentencia.Append(" RIGHT(TitPr_NumTitulo,3) = '" + EscapaTexto(TipoPredio) + "' ")
        sentencia.Append(" and LEFT(TitPr_NumTitulo,4) = '" + EscapaTexto(anio) + "' ")

        Return sentencia.ToString

    End Function

    Function sp_GrabarValoresDeterminacion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' Eight new values, then the clave, nine placeholders in all. With only the clave in the
        ' WHERE, this writes every VALORES_PREDIO row of the predio;
        ' sp_GrabarValoresDeterminacionAño narrows it to one PerCa_Codigo.
        sentencia.Append(" UPDATE VALORES_PREDIO  ")
        sentencia.Append(" SET ")
        sentencia.Append(" ValPr_BaseImponible =?, ")
        sentencia.Append(" ValPr_IPU =?, ")
        sentencia.Append(" ValPr_SolNoEdif =?, ")
        sentencia.Append(" ValPr_Bomberos =?, ")
        sentencia.Append(" ValPr_ValorEmitido =?, ")
        sentencia.Append(" ValPr_RebajaHipotec =?, ")
        sentencia.Append(" ValPr_ConstObsoleta =?, ")
        sentencia.Append(" ValPr_SNERecargo =? ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ?   ")

        Return sentencia.ToString
    End Function

    ' sp_GrabarValoresDeterminacion en la fila de un solo año: el año va tras la clave.
    Function sp_GrabarValoresDeterminacionAño() As String
        ' The base text ends with the clave condition, so appending an "and" extends its WHERE.
        ' Adding anything after that condition in the base method would misplace this filter.
        ' There are ten placeholders in all.
        Return sp_GrabarValoresDeterminacion() & " and PerCa_Codigo = ? "
    End Function

    ''' <summary>
    ''' pre_tipo is bound, while CODIGO is escaped and spliced in as a prefix. CODIGO "0102" gives
    ''' like '0102%', and an empty CODIGO gives like '%', which matches every clave of the type.
    ''' </summary>
    Function sp_ConsultaPrediosGeneral(ByVal CODIGO As String) As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        Dim Vista As New Bdd_Vistas

        sentencia.Append(" select  ")
        sentencia.Append(" Pre_CodigoCatastral  ")
        sentencia.Append(" from " + Vista.VISTA_EX_RECARGOS_AFECT + " v")
        sentencia.Append(" where ")
        sentencia.Append(" v.pre_tipo  = ?")
        sentencia.Append(" and v.Pre_CodigoCatastral like '" & EscapaTexto(CODIGO) & "%' ")
        sentencia.Append(" order by Pre_CodigoCatastral")

        Return sentencia.ToString
    End Function

    Function sp_ConsultaValoresAcumulados() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' Sums, per owner RUC_CI, the commercial value of predios of one type (the first ?) in
        ' dominio '2'. The minimum (the second ?) is tested on each row before grouping, so it
        ' screens single predios, not the total. With a minimum of 1000, predios worth 800 and
        ' 1500 sum to 1500, not 2300. acumulado is a constant '0' text column.
        sentencia.Append(" select RUC_CI, sum(ValPr_ValComerPredio) as Valor, '0' as acumulado ")
        sentencia.Append(" from  ")
        sentencia.Append(" VISTA_PREDIOS_N_J v, VALORES_PREDIO vp")
        sentencia.Append(" where ")
        sentencia.Append(" v.Pre_CodigoCatastral = vp.Pre_CodigoCatastral  ")
        sentencia.Append(" AND pre_tipo  = ? ")
        sentencia.Append(" AND ValPr_ValComerPredio >=? ")
        sentencia.Append(" and pre_dominio = '2' ")
        sentencia.Append(" group by RUC_CI ")
        sentencia.Append(" order by RUC_CI ")

        Return sentencia.ToString

    End Function

    ' sp_ConsultaValoresAcumulados con los valores de un solo año: el año va tras el valor mínimo.
    Function sp_ConsultaValoresAcumuladosAño() As String
        ' The search text occurs only once, because the order by reads "order by RUC_CI". The
        ' condition lands at the end of the WHERE, before grouping, so rows of other years are
        ' left out before anything is summed.
        Return sp_ConsultaValoresAcumulados().Replace(" group by RUC_CI", " and vp.PerCa_Codigo = ? group by RUC_CI")
    End Function

    Function sp_GrabarValoresEmision() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        ' Twenty-seven columns and twenty-seven placeholders, five rows of five plus two. Values
        ' are bound by position in the order of the column list, so a column added here needs its
        ' ? and its value at the same spot. The vbTab in the list is only whitespace to SQL.
        sentencia.Append(" insert into TITULOS_PREDIO  ")
        sentencia.Append(" (Pre_CodigoCatastral, TitPr_NumTitulo,TitPr_ValTotalTerrPredio, ")
        sentencia.Append(" TitPr_ValTotalEdifPredio,TitPr_ValCultivos,TitPr_ValObrasInter,  ")
        sentencia.Append(" TitPr_ValOtrasInver,TitPr_ValComerPredio, ")
        sentencia.Append(" TitPr_IPU,TitPr_SolNoEdif,TitPr_Bomberos,TitPr_ValorEmitido,TitPr_FechaEmision, ")
        sentencia.Append(" TitPr_Estado, TitPr_TasaAdministrativa, ")
        sentencia.Append(" TitPr_ValForestales, TitPr_RebajaHipotec , ")
        sentencia.Append(" TitPr_BaseImponible, TitPr_ConstObsoleta , ")
        sentencia.Append(" TitPr_SNERecargo, ")
        sentencia.Append(" TitPr_Nombres, Titpr_RUC_CI,TitPr_DireccionCont," & vbTab & "TitPr_Tipo, Titpr_Propietario,")
        sentencia.Append(" TitPr_Valor1, TitPr_Valor2)")
        sentencia.Append(" values ")
        sentencia.Append(" (?,?,?,?,?, ")
        sentencia.Append(" ?,?,?,?,?, ")
        sentencia.Append(" ?,?,?,?,?, ")
        sentencia.Append(" ?,?,?,?,?, ")
        sentencia.Append(" ?,?,?,?,?, ")
        sentencia.Append(" ?,?) ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Twenty-five SET values, then the clave and the current estado, twenty-seven ? in all.
    ''' TitPr_Estado is both set (the twelfth ?) and tested (the last ?), so one call can move a
    ''' title from one estado to another. TitPr_NumTitulo is not in the WHERE, so every title of the
    ''' predio in that estado is updated. The tabs are whitespace only.
    ''' </summary>
    Function sp_ModificaValoresEmision() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" " & vbTab & " Update TITULOS_PREDIO  " & vbTab)
        sentencia.Append(" " & vbTab & " set" & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValTotalTerrPredio = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValTotalEdifPredio = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValCultivos = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValObrasInter = ?,  " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValOtrasInver = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValComerPredio = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_IPU = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_SolNoEdif = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_Bomberos = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValorEmitido = ?," & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_FechaEmision = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_Estado = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_TasaAdministrativa = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ValForestales = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_RebajaHipotec = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_BaseImponible = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_ConstObsoleta = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_SNERecargo = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_Nombres = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " Titpr_RUC_CI = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_DireccionCont = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " TitPr_Tipo = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " Titpr_Propietario = ?, " & vbTab)
        sentencia.Append(" " & vbTab & " Titpr_Valor1 = ?," & vbTab)
        sentencia.Append(" " & vbTab & " Titpr_Valor2 = ? " & vbTab)
        sentencia.Append(" " & vbTab & " where" & vbTab)
        sentencia.Append(" " & vbTab & " Pre_CodigoCatastral  = ? " & vbTab)
        sentencia.Append("   and TitPr_Estado= ? ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' The new value and the estado are bound. tipoP is escaped and matched anywhere in the
    ''' description, and año is escaped and matched as a prefix of the current value. For example,
    ''' tipoP "Urbano" with año "2007" updates parent-'04' rows that have Urbano in the description
    ''' and a value starting with 2007.
    ''' </summary>
    Function sp_ModificaParametroYAemitido(ByVal tipoP As String, ByVal año As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" Update  ")
        sentencia.Append(" PARAMETROS_GENERALES ")
        sentencia.Append(" set CoeDeE_Valor = ? ")
        sentencia.Append(" WHERE CoeDeE_Descripcion like '%" + EscapaTexto(tipoP) + "%'")
        sentencia.Append(" and CoeDeE_Estado=? ")
        sentencia.Append(" and CoeDeE_Valor like '" & EscapaTexto(año) & "%'")
        sentencia.Append(" and CoeDeE_CodigoPadre='04' ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Two ?: the predio type, then the four-character year at the start of the title number.
    ''' DISTINCT lists each clave once even when it has several titles that year.
    ''' </summary>
    Function sp_ConsultarPrediosEmitidos() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" Select distinct t.Pre_CodigoCatastral  ")
        sentencia.Append(" FROM ")
        sentencia.Append(" TITULOS_PREDIO t, predio p ")
        sentencia.Append(" where t.Pre_CodigoCatastral = p.Pre_CodigoCatastral ")
        sentencia.Append(" and p.Pre_Tipo = ?")

        ' mid$ is the Access form that returns a String. Both branches read the first four
        ' characters.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" and mid$(TitPr_Numtitulo,1,4) =?")
        Else
            sentencia.Append(" and SUBSTRING(TitPr_Numtitulo,1,4)=? ")
        End If
        sentencia.Append(" order by t.Pre_CodigoCatastral ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Uses the same filters without DISTINCT and returns one row per title with its estado, so a
    ''' predio with several titles that year appears several times.
    ''' </summary>
    Function sp_ConsultarPrediosEmitidosEstado() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" Select t.Pre_CodigoCatastral, TitPr_Estado  ")
        sentencia.Append(" FROM ")
        sentencia.Append(" TITULOS_PREDIO t, predio p ")
        sentencia.Append(" where t.Pre_CodigoCatastral = p.Pre_CodigoCatastral ")
        sentencia.Append(" and p.Pre_Tipo = ?")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" and mid$(TitPr_Numtitulo,1,4) =?")
        Else
            sentencia.Append(" and SUBSTRING(TitPr_Numtitulo,1,4)=? ")
        End If

        sentencia.Append(" order by t.Pre_CodigoCatastral ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' There is no column list, so the five values fill PARAMETROS_GENERALES in the table's own
    ''' column order. Adding or reordering columns in that table shifts which column each ? lands
    ''' in.
    ''' </summary>
    Function sp_InsertaParametroYAemitidoparroquia() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" insert into  ")
        sentencia.Append(" PARAMETROS_GENERALES ")
        sentencia.Append(" values ")
        sentencia.Append(" (?,?,?,?,?) ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Count skips NULL values, so rows under parent '04' with no CoeDeE_valor are not counted. The
    ''' +1 gives the next number, 1 when there are none, and never NULL; three counted rows give 4.
    ''' </summary>
    Function sp_ConsultaCuantosCodigosParamGenParroquia() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select Count(CoeDeE_valor) + 1 from PARAMETROS_GENERALES ")
        sql.Append(" where ")
        sql.Append(" CoeDeE_codigoPadre = '04' ")

        Return sql.ToString

    End Function

    ''' <summary>
    ''' The description is an exact match here, not a like. Bind it first, then the estado. Value
    ''' and code are returned.
    ''' </summary>
    Function sp_ConsultaEmisionParroquia() As String
        Dim sql As New System.Text.StringBuilder(String.Empty)

        sql.Append(" select CoeDeE_valor, CoeDeE_codigo ")
        sql.Append(" from PARAMETROS_GENERALES ")
        sql.Append(" where ")
        sql.Append(" CoeDeE_codigoPadre = '04' ")
        sql.Append(" and CoeDeE_Descripcion = ?   ")
        sql.Append(" and CoeDeE_Estado = ? ")


        Return sql.ToString
    End Function

    ''' <summary>
    ''' Two ?: the type, then the clave. Returns one row per title of that predio.
    ''' </summary>
    Function sp_ConsultarEstadoEmitidos() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" Select t.Pre_CodigoCatastral, TitPr_Estado  ")
        sentencia.Append(" FROM ")
        sentencia.Append(" TITULOS_PREDIO t, predio p ")
        sentencia.Append(" where t.Pre_CodigoCatastral = p.Pre_CodigoCatastral ")
        sentencia.Append(" and p.Pre_Tipo = ?")
        sentencia.Append(" and t.Pre_CodigoCatastral = ?")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' A UNION of three sources whose text contains "comuna": citizen owners by first or last name,
    ''' institution owners by organization type description, and predios by location description.
    ''' UNION also drops duplicate rows, and the final order by sorts the combined result. The
    ''' result columns take their names from the first select even where they hold a type or
    ''' location description, and the later selects fill the last column with ''.
    ''' </summary>
    Function sp_ConsultaCOMUNAS() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral, Ciu_Nombres,  Ciu_Apellidos ")
        sentencia.Append(" from PREDIO pr,  ")
        sentencia.Append(" Propietario pro, CIUDADANO C")
        sentencia.Append(" where pr.Pro_RucPropietario = pro.Ins_Ruc AND ")
        sentencia.Append(" PR.Ciu_Cedula = pro.Ciu_Cedula and")
        sentencia.Append(" (PRO.Ciu_Cedula = C.Ciu_Cedula) and ")
        sentencia.Append(" (Ciu_Nombres like '%comuna%' or ")
        sentencia.Append(" Ciu_Apellidos like '%comuna%') ")
        sentencia.Append(" union ")
        sentencia.Append(" select Pre_CodigoCatastral, TipOr_Descripcion, ''")
        sentencia.Append(" from PREDIO pr, ")
        sentencia.Append(" Propietario pro, Institucion i, TIPO_ORGANIZACION T")
        sentencia.Append(" where pr.Pro_RucPropietario = pro.Ins_Ruc AND ")
        sentencia.Append(" PR.Ciu_Cedula = pro.Ciu_Cedula and ")
        sentencia.Append(" (pro.Ins_Ruc = I.Ins_Ruc AND ")
        sentencia.Append(" I.TipOr_Codigo = T.TipOr_Codigo) ")
        sentencia.Append(" and TipOr_Descripcion like '%comuna%' ")
        sentencia.Append(" union ")
        sentencia.Append(" select Pre_CodigoCatastral,  Ubi_Descripcion, '' ")
        sentencia.Append(" from UBICACION u, PREDIO pr ")
        sentencia.Append(" where pr.Ubi_Codigo = u.Ubi_Codigo and ")
        sentencia.Append(" Ubi_Descripcion like '%comuna%' ")
        sentencia.Append(" order by Pre_CodigoCatastral ")


        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Clati_descripcion &gt;= '5' compares text, not numbers: '7' passes, while '10' fails because
    ''' '1' sorts before '5'. Rows must also have land use '03', and the predio must have a crop
    ''' code starting with '07BA'.
    ''' </summary>
    Function sp_ConsultaBosquesArtificiales() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral,TerRup_ValSubTotal ")
        sentencia.Append(" from TERRENO_RURAL_PREDIO trp, CLASE_TIERRAS ct   ")
        sentencia.Append(" where trp.ClaTi_Codigo = ct.ClaTi_Codigo and")
        sentencia.Append(" Clati_descripcion >= '5' and usoSuR_Codigo = '03' and ")
        sentencia.Append(" Pre_CodigoCatastral in")
        sentencia.Append("    (select Pre_CodigoCatastral  ")
        sentencia.Append("     from CULTIVOS_INVER_PREDIO ")
        sentencia.Append("     where TipCu_Codigo like '07BA%') ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Takes no parameters and returns one row per block whose construction type exactly equals one
    ''' of four texts, so a predio with several such blocks appears several times. There is no order
    ''' by, so row order is left to the database.
    ''' </summary>
    Function sp_ConsultaConstruccTrabaj() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral,BloPr_ValComerEdifBlo, BloPr_RTipoConstr ")
        sentencia.Append(" from BLOQUES_PREDIO   ")
        sentencia.Append(" where ")
        sentencia.Append(" BloPr_RTipoConstr = 'CASA DE TRABAJADORES' or ")
        sentencia.Append(" BloPr_RTipoConstr = 'ESCUELAS' or ")
        sentencia.Append(" BloPr_RTipoConstr = 'PUESTOS DE SALUD' or  ")
        sentencia.Append(" BloPr_RTipoConstr = 'SUBCENTROS DE SALUD' ")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Keeps works whose type code starts with '11' or '04'. There are no parameters and no
    ''' ordering.
    ''' </summary>
    Function sp_ConsultaObrasIntProducTierras() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral,ObInIP_Valor  ")
        sentencia.Append(" from OBRAS_INT_INVER_PREDIO  ")
        sentencia.Append(" where ")
        sentencia.Append(" left(TipObi_Codigo,2) = '11' or ")
        sentencia.Append(" left(TipObi_Codigo,2) = '04'  ")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' An exact match on text with accented letters, so stored values must carry the same accents
    ''' to be found.
    ''' </summary>
    Function sp_ConsultaExpAgricola() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral, BloPr_ValComerEdifBlo, BloPr_RTipoConstr ")
        sentencia.Append(" from BLOQUES_PREDIO   ")
        sentencia.Append(" where ")
        sentencia.Append(" BloPr_RTipoConstr = 'EXPERIMENTACIÓN AGRÍCOLA' ")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Same shape as sp_ConsultaExpAgricola for one construction type, without the type column in
    ''' the result.
    ''' </summary>
    Function sp_ConsultaTendOfAdmi() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral,BloPr_ValComerEdifBlo ")
        sentencia.Append(" from BLOQUES_PREDIO ")
        sentencia.Append(" where ")
        sentencia.Append(" BloPr_RTipoConstr = 'OFICINA DE ADMINISTRACION' ")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Returns crops whose type code starts with the four characters '05PA', with their surface,
    ''' one row per crop row.
    ''' </summary>
    Function sp_ConsultaPaztizalesArtificiales() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_CodigoCatastral, CulInP_Superficie  ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" CULTIVOS_INVER_PREDIO ")
        sentencia.Append(" where ")
        sentencia.Append(" left(TipCu_Codigo,4) = '05PA' ")


        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' The ORs are the whole WHERE, so grouping covers all three prefixes together. Per clave, it
    ''' sums area and value and returns them as unnamed columns read by position. For example, rows
    ''' '01..' with area 2 and value 100 and '03..' with area 1 and value 50 give 3 and 150, and a
    ''' '05PA' row is ignored.
    ''' </summary>
    Function sp_ConsultaCultivos_Areas() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT  c.Pre_CodigoCatastral, sum(CulInp_superficie), sum(CulInP_Valor)  ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" CULTIVOS_INVER_PREDIO c ")
        sentencia.Append(" where ")
        sentencia.Append(" TipCu_Codigo like  '01%' or  ")
        sentencia.Append(" TipCu_Codigo like  '02%' or   ")
        sentencia.Append(" TipCu_Codigo like  '03%' ")
        sentencia.Append(" group by  c.Pre_CodigoCatastral  ")
        sentencia.Append(" order by  c.Pre_CodigoCatastral  ")

        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' Returns one row per rural terrain row with land use '03', unsummed, so a predio with several
    ''' such rows appears several times, ordered by clave.
    ''' </summary>
    Function sp_ConsultaAreasUsoForestales() As String
        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" select Pre_codigoCatastral, TerRuP_Superficie  ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" TERRENO_RURAL_PREDIO ")
        sentencia.Append(" where ")
        sentencia.Append(" UsoSuR_Codigo = '03'  ")
        sentencia.Append(" Order by Pre_CodigoCatastral  ")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' A fixed row with no parameters. It and sp_InsertEmisionR create rows under parent '04',
    ''' which the '04' queries above read and update.
    ''' </summary>
    Function sp_InsertEmisionU() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" insert into PARAMETROS_GENERALES  ")
        consulta.Append(" (CoeDeE_Codigo,CoeDeE_CodigoPadre, CoeDeE_Descripcion, CoeDeE_Estado, CoeDeE_Valor) ")
        consulta.Append(" values  ")
        consulta.Append(" ('0401','04', 'Emitir Urbano', 'U',20060) ")


        Return consulta.ToString

    End Function

    Function sp_InsertEmisionR() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" insert into PARAMETROS_GENERALES  ")
        consulta.Append(" (CoeDeE_Codigo,CoeDeE_CodigoPadre, CoeDeE_Descripcion, CoeDeE_Estado, CoeDeE_Valor) ")
        consulta.Append(" values  ")
        consulta.Append(" ('0402','04', 'Emitir Rural', 'R',20060) ")


        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Ten placeholders in column order: period, division, the seven amounts, then EmiDiP_Tipo. The
    ''' same three keys, period, division and type, pick the row in sp_ConsultarTotalesEmision and
    ''' sp_ActualizarTotalesEmision.
    ''' </summary>
    Function sp_GrabarTotalesEmision() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append("INSERT INTO EMISION_DIVISION_PERIODO ")
        consulta.Append(" (PerCa_Codigo,DivPo_Codigo,EmiDiP_IPUR,EmiDiP_Bomberos, ")
        consulta.Append(" EmiDiP_TasaAdministrativa,EmiDiP_SolNoEdif,EmiDiP_SNERecargo, ")
        consulta.Append(" EmiDiP_ConstObsoleta,EmiDiP_ValorEmitido,EmiDiP_Tipo) ")
        consulta.Append(" VALUES(?,?,?,?,?,?,?,?,?,?) ")

        Return consulta.ToString

    End Function

    ''' <summary>
    ''' Bind period, division, then type. The type is filtered on but not returned.
    ''' </summary>
    Function sp_ConsultarTotalesEmision() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" SELECT PerCa_Codigo,DivPo_Codigo,EmiDiP_IPUR,EmiDiP_Bomberos, ")
        consulta.Append(" EmiDiP_TasaAdministrativa,EmiDiP_SolNoEdif,EmiDiP_SNERecargo, ")
        consulta.Append(" EmiDiP_ConstObsoleta,EmiDiP_ValorEmitido ")
        consulta.Append(" FROM  EMISION_DIVISION_PERIODO ")
        consulta.Append(" WHERE PerCa_Codigo=? ")
        consulta.Append(" AND DivPo_Codigo=? ")
        consulta.Append(" AND EmiDiP_Tipo=?")
        Return consulta.ToString
    End Function

    ''' <summary>
    ''' The seven amounts come first, then the three keys in the same order as the select, ten ? in
    ''' all.
    ''' </summary>
    Function sp_ActualizarTotalesEmision() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append("  UPDATE EMISION_DIVISION_PERIODO SET ")
        consulta.Append(" EmiDiP_IPUR=?, ")
        consulta.Append(" EmiDiP_Bomberos=?, ")
        consulta.Append(" EmiDiP_TasaAdministrativa=?, ")
        consulta.Append(" EmiDiP_SolNoEdif=?, ")
        consulta.Append(" EmiDiP_SNERecargo=?, ")
        consulta.Append(" EmiDiP_ConstObsoleta=?, ")
        consulta.Append(" EmiDiP_ValorEmitido=? ")
        consulta.Append(" WHERE PerCa_Codigo=? ")
        consulta.Append(" AND DivPo_Codigo=? ")
        consulta.Append(" AND EmiDiP_Tipo=?")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Takes no parameters and returns every title in estado 'E' of a dominio-'2' predio, one row
    ''' per title, ordered by clave.
    ''' </summary>
    Function sp_selectPrediosEmitidos() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" select t.Pre_CodigoCatastral, TitPr_ValComerPredio ")
        consulta.Append(" from Titulos_predio t, predio p ")
        consulta.Append(" where   ")
        consulta.Append(" t.pre_codigoCatastral = p.pre_codigoCatastral  ")
        consulta.Append(" and  Titpr_estado = 'E' ")
        consulta.Append(" and pre_dominio = '2' ")
        consulta.Append(" order by t.Pre_CodigoCatastral ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Only the clave is in the WHERE, so the new amount goes to every title of the predio whatever
    ''' its number or estado. Bind the amount, then the clave.
    ''' </summary>
    Function sp_updateTituloPredio_Bombero() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" update titulos_predio  ")
        consulta.Append(" set ")
        consulta.Append(" titpr_bomberos = ?  ")
        consulta.Append(" where pre_codigoCatastral = ? ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Follows the same pattern on VALORES_PREDIO: every row of the clave gets the amount.
    ''' </summary>
    Function sp_updateValoresPredio_Bombero() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" update valores_predio  ")
        consulta.Append(" set ")
        consulta.Append(" ValPr_Bomberos = ?  ")
        consulta.Append(" where pre_codigoCatastral = ? ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Only the code and description are given, so the other columns take whatever the table
    ''' supplies for omitted columns. The select below returns a row once this insert has run, or
    ''' whenever another row has code '06'.
    ''' </summary>
    Function sp_InsertParamGen_Bombero() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" insert into PARAMETROS_GENERALES  ")
        consulta.Append(" (CoeDeE_Codigo, CoeDeE_Descripcion) ")
        consulta.Append("  VALUES ")
        consulta.Append(" ('06','BATCH BOMBEROS') ")

        Return consulta.ToString
    End Function
    Function sp_SELECTParamGen_Bombero() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" SELECT CoeDeE_Codigo ")
        consulta.Append(" FROM PARAMETROS_GENERALES ")
        consulta.Append(" where CoeDeE_Codigo = '06' ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' One ?: the parent division code. Returns only its direct children.
    ''' </summary>
    Function sp_consultaParq() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append("  SELECT DivPo_Codigo  ")
        consulta.Append(" FROM ")
        consulta.Append(" DIVISION_POLITICA ")
        consulta.Append(" WHERE  ")
        consulta.Append(" DivPo_CodigoPadre=? ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Applies the same filters as sp_SeleccionParametrosGeneralesCierreE, but the year is escaped
    ''' text rather than CInt. A non-numeric year therefore builds a query instead of throwing, and
    ''' leading zeros are kept.
    ''' </summary>
    Function sp_consultaParqCierre(ByVal desc As String, ByVal year As String) As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" SELECT CoeDeE_Valor  ")
        consulta.Append(" FROM ")
        consulta.Append(" PARAMETROS_GENERALES ")
        consulta.Append(" WHERE ")
        consulta.Append(" CoeDeE_Descripcion like '%" + EscapaTexto(desc) + "%'")
        consulta.Append(" and CoeDeE_Estado = ? ")
        consulta.Append(" and CoeDeE_Valor like '" & EscapaTexto(year) & "%'")
        consulta.Append(" and CoeDeE_CodigoPadre = '04'")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Returns each clave with the owner's name, ID and address. Outside MySQL, a UNION of three
    ''' selects tags each row in prop: 'N' for citizen owners with a cédula other than the all-zero
    ''' one, 'J' for institution owners with a RUC other than the all-zero one, and 'PD' when both
    ''' keys are those all-zero values. A predio that passes both the N and J tests comes back twice
    ''' with different tags.
    ''' </summary>
    Function sp_COnsultaPropietarioTitulo() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)
        ' MariaDB no une textos con +: la vista VISTA_PREDIOS_N_J es esta misma unión.
        If Nombrebdd = "MySQL" Then
            ' The early Return skips everything below, so a change to the UNION must also be made
            ' in the view for MySQL.
            consulta.Append(" SELECT Pre_CodigoCatastral, Nombre, RUC_CI, Pro_DireccionDomicilio, pre_tipo, Propietario as prop ")
            consulta.Append(" FROM VISTA_PREDIOS_N_J ")
            Return consulta.ToString
        End If
        ' + joins texts on these engines, and the name reads "apellidos - nombres". A NULL part
        ' makes the whole name NULL with +.
        consulta.Append(" SELECT Pr.Pre_CodigoCatastral,  Ciu_Apellidos + ' - ' + Ciu_Nombres AS [Nombre], C.Ciu_Cedula as RUC_CI, Pro_DireccionDomicilio, pre_tipo, 'N' as prop  ")
        consulta.Append(" FROM  CIUDADANO C, PROPIETARIO P, PREDIO Pr ")
        consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula AND C.Ciu_Cedula <> '0000000000' ")
        consulta.Append(" UNION")
        consulta.Append(" SELECT pr.Pre_CodigoCatastral, TipOr_Descripcion + ' - ' + Ins_Nombre AS [Nombre] ,  Pr.Pro_RucPropietario as RUC_CI,  Pro_DireccionDomicilio, pre_tipo, 'J' as prop  ")
        consulta.Append(" FROM  INSTITUCION I, PROPIETARIO P, TIPO_ORGANIZACION T, PREDIO Pr ")
        consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ins_Ruc = I.Ins_Ruc AND T.TipOr_Codigo = I.TipOr_Codigo AND  ")
        consulta.Append(" Pr.Pro_RucPropietario <> '0000000000000' ")
        consulta.Append(" UNION")
        consulta.Append(" SELECT Pr.Pre_CodigoCatastral,  Ciu_Apellidos + ' - ' + Ciu_Nombres AS [Nombre] , C.Ciu_Cedula as RUC_CI, Pro_DireccionDomicilio, pre_tipo, 'PD' as prop   ")
        consulta.Append(" FROM  CIUDADANO C, PROPIETARIO P, PREDIO Pr")
        consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula And Pr.Pro_RucPropietario = P.Ins_Ruc And P.Ciu_Cedula = C.Ciu_Cedula And ")
        consulta.Append(" Pr.Pro_RucPropietario = '0000000000000' AND Pr.Ciu_Cedula = '0000000000' ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Totales de los títulos de un año (?, cuatro cifras), un tipo (?, la letra final del número)
    ''' y las claves que empiezan con una división (?, con su %).
    ''' </summary>
    Function sp_SumaTitulosEmision() As String
        ' Returns seven unnamed sums, read by position. When no title matches, each sum is NULL
        ' rather than 0.
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" select sum(TitPr_IPU), sum(TitPr_Bomberos), sum(TitPr_TasaAdministrativa), ")
        consulta.Append(" sum(TitPr_SolNoEdif), sum(TitPr_SNERecargo), sum(TitPr_ConstObsoleta), sum(TitPr_ValorEmitido) ")
        consulta.Append(" from TITULOS_PREDIO ")
        consulta.Append(" where LEFT(TitPr_NumTitulo,4) = ? ")
        consulta.Append(" and RIGHT(TitPr_NumTitulo,1) = ? ")
        consulta.Append(" and Pre_CodigoCatastral like ? ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Predios de un tipo (?) cuya clave empieza con una división (?, con su %), con su dueño y su
    ''' valor de la propiedad, para la hoja de valores adicionales.
    ''' </summary>
    Function sp_SelectValoresAdicionales() As String
        ' Returns one row per matching view row, so a clave the view lists more than once comes
        ' back more than once.
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" select V.Pre_CodigoCatastral, N.Nombre, N.RUC_CI, V.ValPr_ValComerPredio ")
        consulta.Append(" from VALORES_PREDIO V, VISTA_PREDIOS_N_J N ")
        consulta.Append(" where V.Pre_CodigoCatastral = N.Pre_CodigoCatastral ")
        consulta.Append(" and N.pre_tipo = ? ")
        consulta.Append(" and V.Pre_CodigoCatastral like ? ")
        consulta.Append(" order by V.Pre_CodigoCatastral ")

        Return consulta.ToString
    End Function

    ''' <summary>
    ''' Graba el primer ("valor1") o el segundo valor adicional de un predio: el valor, luego la
    ''' clave.
    ''' </summary>
    Function sp_GrabarValorAdicional(ByVal giro As String) As String
        ' Any giro other than exactly "valor1", empty or Nothing included, writes ValPr_Valor2.
        ' Only the clave is in the WHERE, so every VALORES_PREDIO row of the predio gets the
        ' value.
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" update VALORES_PREDIO ")
        If giro = "valor1" Then
            consulta.Append(" set ValPr_Valor1 = ? ")
        Else
            consulta.Append(" set ValPr_Valor2 = ? ")
        End If
        consulta.Append(" where Pre_CodigoCatastral = ? ")

        Return consulta.ToString
    End Function


    ''' <summary>
    ''' Código y coeficiente de cada descripción del terreno grabada de un predio: la clave, luego el
    ''' tipo de predio ('U' o 'R').
    ''' </summary>
    Function sp_CoeficientesTerrenoPredio() As String
        ' Returns one row per terrain description recorded for the predio. Descriptions whose
        ' DESC_TERRENO type differs from the second ? drop out.
        Dim consulta As New System.Text.StringBuilder(String.Empty)

        consulta.Append(" select D.DesTe_Codigo, D.DesTe_Coeficiente ")
        consulta.Append(" from DESC_TERRENO D, DESC_TERRENO_PREDIO DP ")
        consulta.Append(" where D.DesTe_Codigo = DP.DesTe_Codigo ")
        consulta.Append(" and DP.Pre_CodigoCatastral = ? ")
        consulta.Append(" and D.DesTe_TipoPredio = ? ")

        Return consulta.ToString
    End Function

#End Region

End Class
