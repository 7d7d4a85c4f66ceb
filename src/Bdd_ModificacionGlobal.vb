''' <summary>
''' Builds SQL text for bulk corrections to property records: it checks and updates legal-entity
''' owners, rewrites single fields of a property and its location, replaces coded characteristics,
''' and updates overdue-portfolio and rural-land rows. Most statements use positional ?
''' placeholders, and a few also embed caller text as a LIKE prefix with apostrophes doubled.
''' Several updates find the row by its old code and set a new one, so the caller passes the new
''' value first and the old one last. Some methods reassign the shared sentencia field and others
''' declare a local of the same name; either way each call starts from an empty builder and returns
''' its own string.
''' </summary>
Public Class Bdd_ModificacionGlobal

    ''' <summary>
    ''' Each method that uses this field assigns it a fresh builder rather than clearing it, so no
    ''' text carries over between calls.
    ''' </summary>
    Dim sentencia As System.Text.StringBuilder

#Region "VERIFICACION Y ACTUALIZACION DE LAS ORGANIZACIONES"

    Public Function sp_ConsultaCodigoOrganizacion(ByVal clave As String, ByVal nombres As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT VISTA_PREDIOS_N_J.Pre_CodigoCatastral, INSTITUCION.Ins_Ruc,  ")
        sentencia.Append(" TIPO_ORGANIZACION.TipOr_Descripcion, INSTITUCION.Ins_Nombre, ")
        sentencia.Append(" TIPO_ORGANIZACION.TipOr_Codigo ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" TIPO_ORGANIZACION INNER JOIN (VISTA_PREDIOS_N_J INNER JOIN INSTITUCION ON VISTA_PREDIOS_N_J.RUC_CI = INSTITUCION.Ins_Ruc) ON   ")
        sentencia.Append(" TIPO_ORGANIZACION.TipOr_Codigo = INSTITUCION.TipOr_Codigo  ")
        sentencia.Append(" WHERE  ")
        ' Both filters are prefix matches. An empty clave or nombres matches every row, and a % or
        ' _ in the input also acts as a wildcard.
        sentencia.Append(" VISTA_PREDIOS_N_J.pre_codigoCatastral like '" & Replace(clave, "'", "''") & "%' ")
        sentencia.Append(" and VISTA_PREDIOS_N_J.nombre like '" & Replace(nombres, "'", "''") & "%' ")

        ' Only rows whose owner type is 'J' remain; the single ? is the property type.
        sentencia.Append(" and VISTA_PREDIOS_N_J.Propietario='J' AND VISTA_PREDIOS_N_J.pre_tipo= ? ")

        Return sentencia.ToString
    End Function

    ' si la consulta anterior nos da como resultdos una fila, procedemos a la siguiente consulta para 

    Public Function sp_BuscoPropietario() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select Pro_RucPropietario, ciu_cedula ")
        sentencia.Append(" from predio  ")
        sentencia.Append(" WHERE  ")
        ' Takes the cadastral code and returns the RUC and cedula pair, which then serves as the
        ' key for the Propietario statements below.
        sentencia.Append(" pre_codigoCatastral = ? ")
        Return sentencia.ToString
    End Function

    ' con el RUC y la CI se busca los datos de propietario
    Public Function sp_selectPropietario() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select ")
        sentencia.Append(" Pro_CiudadDomicilio ")
        sentencia.Append(" from ")
        sentencia.Append(" Propietario  ")
        sentencia.Append(" WHERE  ")
        sentencia.Append(" Ins_Ruc = ? and ")
        sentencia.Append(" Ciu_Cedula = ? ")
        Return sentencia.ToString
    End Function

    'actualiza el registro encontrado en la base de datos

    Public Function sp_ActualizoPropietario() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update Propietario set")
        ' Parameters run city, address and phone, then the RUC and cedula of the row to change.
        sentencia.Append(" Pro_CiudadDomicilio = ?,  ")
        sentencia.Append(" Pro_DireccionDomicilio = ? , ")
        sentencia.Append(" Pro_Telefono = ?  ")
        sentencia.Append(" WHERE  ")
        sentencia.Append(" Ins_Ruc = ? and ")
        sentencia.Append(" Ciu_Cedula = ? ")
        Return sentencia.ToString
    End Function

    'actualizacion de las organizaciones

    Public Function sp_ActualizoPropietarioRUC_CI() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update Propietario set")
        ' Rewrites the key pair itself. The new RUC and cedula come first, then the current RUC
        ' and cedula that locate the row.
        sentencia.Append(" Ins_Ruc = ?, ")
        sentencia.Append(" Ciu_Cedula = ? ")
        sentencia.Append(" WHERE  ")
        sentencia.Append(" Ins_Ruc = ? and ")
        sentencia.Append(" Ciu_Cedula = ? ")
        Return sentencia.ToString
    End Function

    'inser el nuevo propietario


    Public Function sp_InsertoPropietario() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" insert into Propietario ")
        sentencia.Append(" (Ins_Ruc, Ciu_Cedula) ")
        sentencia.Append(" values  ")
        sentencia.Append(" (?,?) ")
        Return sentencia.ToString
    End Function

#End Region

#Region "ACTUALIZACION CARTOGRAFICA "

    Public Function sp_ActualizacionReferenciasCartog(ByVal campo As String) As String

        Dim sentencia As New Text.StringBuilder(String.Empty)

        sentencia.Append(" Update localizacion_predio set ")
        ' Each screen label maps to one column. Any other value appends no column and leaves the
        ' SET clause empty, so only these nine labels give a usable statement. Parameters are the
        ' new value, then the cadastral code.
        Select Case campo
            Case "C Top"
                sentencia.Append("LocPr_CartaTopografica = ? ")

            Case "F Aer"
                sentencia.Append("LocPr_FotoAerea = ? ")

            Case "Otros"
                sentencia.Append("LocPr_Otros = ? ")

            Case "Coor E"
                sentencia.Append("LocPr_CoordEste = ? ")

            Case "Coor N"
                sentencia.Append("LocPr_CoordNorte = ? ")

            Case "Col N"
                sentencia.Append("LocPr_ColindNorte = ? ")

            Case "Col S"
                sentencia.Append("LocPr_ColindSur = ? ")

            Case "Col E"
                sentencia.Append("LocPr_ColindEste = ? ")

            Case "Col O"
                sentencia.Append("LocPr_ColindOeste = ? ")
        End Select

        sentencia.Append(" where pre_codigoCatastral= ?")
        Return sentencia.ToString
    End Function

    Public Function sp_ActualizacionPredio(ByVal campoColumn As String, Optional ByVal frrelat As String = "", Optional ByVal frefond As String = "") As String
        Dim sentencia As New Text.StringBuilder(String.Empty)

        sentencia.Append(" Update PREDIO set ")

        ' Every case ends with a comma because Pre_FechaIngreso is always appended after it. For
        ' example, 'Fr Princ' gives SET Pre_FrentePrincipal, Pre_FondoRelativo, Pre_FrenteFondo,
        ' Pre_FechaIngreso, then the cadastral code, which is five parameters in that order. An
        ' unmatched label updates only the entry date.
        Select Case campoColumn
            Case "Ubicacion"

                sentencia.Append("Ubi_codigo = ?, ")

            Case "Propietario"
                sentencia.Append("Ciu_cedula = ?, ")
                sentencia.Append("Pro_RucPropietario = ?, ")


            Case "Cód Ant"
                sentencia.Append("Pre_CodigoAnterior = ?, ")


            Case "Prop Anterior"
                sentencia.Append("Pre_PropietarioAnterior = ?, ")


            ' Changing the total area also rewrites the two depth-related columns, so three values
            ' are bound here before the entry date.
            Case "Area T"
                sentencia.Append("Pre_AreaTotalTer = ?, ")
                sentencia.Append("Pre_FondoRelativo = ?, ")
                sentencia.Append("Pre_FrenteFondo = ?, ")

            Case "Fr Princ"
                sentencia.Append("Pre_FrentePrincipal = ?, ")
                sentencia.Append("Pre_FondoRelativo = ?, ")
                sentencia.Append("Pre_FrenteFondo = ?, ")

            Case "Dominio"
                sentencia.Append("Pre_Dominio = ?, ")

            Case "Escri"
                sentencia.Append("Pre_Escritura = ?, ")

            Case "Notaria"
                sentencia.Append("Pre_Notaria = ?, ")

            Case "Fecha Ins"
                sentencia.Append("Pre_FechaInscri = ?, ")

            Case "Lugar"
                sentencia.Append("Pre_LugarInscri = ?, ")

            Case "Reg prop"
                sentencia.Append("Pre_RegProp = ?, ")

            Case "Fecha reg"
                sentencia.Append("Pre_Fechareg = ?, ")

        End Select
        sentencia.Append("Pre_FechaIngreso = ? ")

        sentencia.Append(" where pre_codigoCatastral= ?")
        Return sentencia.ToString
    End Function

    'Actualizacion del campo Urbano Tras de dominio
    Public Function sp_ActualizacionTrasDominio() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update TRAS_DOMINIO_PREDIO set ")
        ' The new code comes first, then the cadastral code and the old code that identify the
        ' row. The two updates below follow the same new-then-old pattern.
        sentencia.Append(" trado_codigo = ? ")
        sentencia.Append(" where pre_codigoCatastral= ?")
        sentencia.Append(" and trado_codigo = ? ")
        Return sentencia.ToString
    End Function

    Public Function sp_BorraTrasDominio() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Delete from TRAS_DOMINIO_PREDIO  ")
        sentencia.Append(" where pre_codigoCatastral= ?")
        sentencia.Append(" and trado_codigo = ? ")
        Return sentencia.ToString
    End Function

    Public Function sp_ActualizacionDescTerrenoUrbano() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update DESC_TERRENO_PREDIO set ")
        sentencia.Append(" DesTe_codigo = ? ")
        sentencia.Append(" where pre_codigoCatastral = ?")
        sentencia.Append(" and DesTe_codigo = ?")
        Return sentencia.ToString
    End Function

    Public Function sp_ActualizacionInfraServ() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update INFRA_SERV_PREDIO set ")
        sentencia.Append(" InfSe_codigo = ? ")
        sentencia.Append(" where pre_codigoCatastral = ?")
        sentencia.Append(" and InfSe_codigo = ?")
        Return sentencia.ToString
    End Function

#Region "Funciones para Ingreso de la infraestructura y servicios U"

    Function sp_DeleteInfraServU(ByVal codigo As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("DELETE FROM INFRA_SERV_PREDIO  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        ' Removes, for one property, every service row whose code starts with codigo, so a whole
        ' branch of the code tree goes at once. The only bound parameter is the cadastral code.
        sentencia.Append(" and InfSe_codigo like '" & Replace(codigo, "'", "''") & "%'")
        Return sentencia.ToString
    End Function

    Function sp_IngresarInfraServU() As String
        'Grabar datos infraestructura y servicios
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO INFRA_SERV_PREDIO  ")
        sentencia.Append(" (Pre_CodigoCatastral, ")
        sentencia.Append("  InfSe_Codigo)")
        ' Parameters are the cadastral code and the service code, matching the column list.
        sentencia.Append(" VALUES(?,?)")

        Return sentencia.ToString

    End Function


#End Region

#Region "Funciones para Ingreso de los tipo de construccion y  rubros constructivos U"

    Function sp_ActualizarEdificacionRubros() As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" insert into DESC_EDIF_BLOQUE ")
        sentencia.Append(" (Pre_CodigoCatastral, ")
        sentencia.Append("   BloPr_Numero, ")
        sentencia.Append("   DesEd_Codigo)  ")
        sentencia.Append(" VALUES  ")
        ' Binds the cadastral code, the block number and the description code, in that order.
        sentencia.Append(" (?,?,?)  ")
        Return sentencia.ToString
    End Function

    Function sp_DeleteEdificacionRubros(ByVal codigo As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("DELETE FROM DESC_EDIF_BLOQUE  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        ' The code prefix sits in the text between the two placeholders, so the bound parameters
        ' are the cadastral code first and the block number second.
        sentencia.Append(" and DesEd_Codigo like '" & Replace(codigo, "'", "''") & "%'")
        sentencia.Append(" and BloPr_Numero = ?")
        Return sentencia.ToString
    End Function

#End Region

#End Region

#Region "ACTUALIZACION DE LA TABLA REFENTE A CARTERA VENCIDA"

    Public Function sp_ActualizaCiudCarteraVencida() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" UPDATE CARTERA_VENCIDA ")
        sentencia.Append(" SET ")
        ' Parameters are RUC, CI and names, then the cadastral code and title number that pick the
        ' row.
        sentencia.Append(" CarVe_RUC = ?, ")
        sentencia.Append(" CarVe_CI = ?, ")
        sentencia.Append(" CarVe_Nombres = ? ")
        sentencia.Append(" WHERE ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")
        sentencia.Append(" AND CarVe_NumTitulo = ? ")
        Return sentencia.ToString
    End Function
#End Region


#Region "ACTUALIZACION DEL TERRENO RURAL"

    Public Function sp_ConsultaCodigoClaseRural() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append(" SELECT C.ClaTi_Codigo, Z.ZonHo_Codigo, Z.ZonHo_Descripcion, C.ClaTi_Descripcion ")
        sentencia.Append(" FROM  ")
        sentencia.Append(" ZONA_HOMOGENEA AS Z INNER JOIN CLASE_TIERRAS AS C ")
        sentencia.Append(" ON Z.ZonHo_Codigo = C.ZonHo_Codigo  ")
        sentencia.Append(" WHERE  ")
        ' Finds codes from descriptions: the homogeneous-zone description is bound first, then the
        ' land-class description.
        sentencia.Append(" Z.ZonHo_Descripcion=?  ")
        sentencia.Append(" AND C.ClaTi_Descripcion=?   ")
        Return sentencia.ToString
    End Function

    Public Function sp_ActualizaTerrenoRural() As String

        sentencia = New System.Text.StringBuilder(String.Empty)

        sentencia.Append(" UPDATE TERRENO_RURAL_PREDIO ")
        sentencia.Append(" SET ")

        ' Takes six parameters: the new class code, new use code and area, then the cadastral code
        ' with the old class and use codes. The old codes are needed because both codes identify
        ' the row and both can change.
        sentencia.Append(" ClaTi_Codigo = ?, ")
        sentencia.Append(" UsoSuR_Codigo = ?, ")
        sentencia.Append(" TerRuP_Superficie =? ")

        sentencia.Append(" WHERE ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")
        sentencia.Append(" AND ClaTi_Codigo = ? ")
        sentencia.Append(" AND UsoSuR_Codigo = ? ")

        Return sentencia.ToString

    End Function

#End Region

End Class
