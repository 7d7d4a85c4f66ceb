''' <summary>
''' Supplies positional-parameter SQL for entering and editing urban property records and the
''' catalogues they reference: locations, organisation types, institutions, citizens, owners, the
''' property row itself, and its land, service, land-use and building child rows. Lookup statements
''' return a key for given descriptive values, so a caller can check for an existing row before
''' running the matching INSERT. Update statements take the new values first and the key last. Child
''' tables are rewritten by running the DELETE for a cadastral code and then one INSERT per item.
''' Every method rebuilds the shared sentencia builder before appending.
''' </summary>
Public Class Bdd_IngresoUrbano

    ''' <summary>
    ''' Shared by every method, and each call replaces it with a new builder, so the returned string
    ''' holds only that call's text.
    ''' </summary>
    Private sentencia As System.Text.StringBuilder

    Function sp_IUSelectSitio() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Four parameters: description, political division code, parent location code and code
        ' length. The len filter fixes the hierarchy level, so a name reused at another level,
        ' such as a 2-character code when 4 is asked for, is not matched.
        sentencia.Append("select Ubi_codigo from  ubicacion ")
        sentencia.Append("where Ubi_Descripcion = ? and ")
        sentencia.Append("DivPo_Codigo = ? and ")
        sentencia.Append("Ubi_codigoPadre= ? and ")
        sentencia.Append("len(Ubi_Codigo) = ? ")

        Return sentencia.ToString
    End Function
    Function sp_Ingresarsitio() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Values bind in the bracketed column order: code, parent code, description, division
        ' code.
        sentencia.Append("INSERT INTO ")
        sentencia.Append("UBICACION ")
        sentencia.Append("([Ubi_Codigo], [Ubi_CodigoPadre], [Ubi_Descripcion], [DivPo_Codigo]) ")
        sentencia.Append("VALUES(?,?,?,?) ")

        Return sentencia.ToString
    End Function




    Function sp_IUSelectTipoOrg() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Matches an organisation type by description at one code length. The two parameters are
        ' the description, then the length.
        sentencia.Append("select TipOr_codigo from  tipo_organizacion ")
        sentencia.Append("where TipOr_Descripcion = ? and ")
        sentencia.Append("len(TipOr_Codigo) = ? ")

        Return sentencia.ToString
    End Function
    Function sp_IngresarTipoOrg() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Three values: code, parent code, description.
        sentencia.Append("INSERT INTO ")
        sentencia.Append("tipo_organizacion ")
        sentencia.Append("([TipOr_Codigo], [TipOr_CodigoPadre], [TipOr_Descripcion]) ")
        sentencia.Append("VALUES(?,?,?) ")

        Return sentencia.ToString
    End Function


    Function sp_IUSelectInstitucion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Filters on name only, so every institution with that name is returned.
        sentencia.Append("select Ins_Ruc from  Institucion ")
        sentencia.Append("where Ins_Nombre = ?  ")

        Return sentencia.ToString
    End Function
    Function sp_IUSelectInstitucionNombre() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Builds the same text as sp_IUSelectInstitucion.
        sentencia.Append("select Ins_Ruc from  Institucion ")
        sentencia.Append("where Ins_Nombre = ?  ")
        Return sentencia.ToString
    End Function
    Function sp_IUSelectInstitucionRUC() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Ins_Ruc from  Institucion ")
        ' Looks up by the RUC itself, so a returned row only confirms that the RUC exists.
        sentencia.Append("where Ins_RUC = ?  ")
        Return sentencia.ToString
    End Function
    Function sp_IngresarInstitucion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO ")
        sentencia.Append("Institucion ")
        ' Three values: RUC, name, organisation type code.
        sentencia.Append("([Ins_RUC], [Ins_Nombre], [TipOr_Codigo]) ")
        sentencia.Append("VALUES(?,?,?) ")

        Return sentencia.ToString
    End Function

    Function sp_ModificarInstitucion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("UPDATE Institucion ")
        ' The first three parameters are the new values, including a possibly new RUC. The fourth
        ' is the current RUC that locates the row, so the same value is passed twice when the RUC
        ' does not change.
        sentencia.Append("SET Ins_RUC=?, Ins_Nombre=?, TipOr_Codigo=? ")
        sentencia.Append("WHERE Ins_RUC=?")

        Return sentencia.ToString
    End Function

    Function sp_IUSelectCiudadano() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' One parameter, the surname; every citizen who shares it is returned.
        sentencia.Append("select Ciu_Cedula from  Ciudadano ")
        sentencia.Append("where Ciu_Apellidos = ?  ")

        Return sentencia.ToString
    End Function

    Function sp_IUSelectCiudadanoRuc() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Unlike the other citizen lookups, this one also returns surnames and given names for the
        ' one cedula bound.
        sentencia.Append("select Ciu_Cedula, ciu_apellidos, ciu_Nombres from  Ciudadano ")
        sentencia.Append("where ")
        sentencia.Append(" Ciu_cedula = ?  ")

        Return sentencia.ToString
    End Function
    Function sp_IUSelectCiudadanoNombres() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Ciu_Cedula from  Ciudadano ")
        ' Two parameters: surnames, then given names.
        sentencia.Append("where Ciu_Apellidos  = ? and ")
        sentencia.Append(" Ciu_Nombres = ?  ")


        Return sentencia.ToString
    End Function
    Function sp_IUSelectCiudadanoNombresCI() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Ciu_Cedula from  Ciudadano ")
        ' Three parameters: surnames, given names and cedula. A row comes back only when all three
        ' agree.
        sentencia.Append("where Ciu_Apellidos  = ? and ")
        sentencia.Append(" Ciu_Nombres = ?  ")
        sentencia.Append(" and Ciu_Cedula = ?  ")

        Return sentencia.ToString
    End Function
    Function sp_IngresarCiudadano() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO ")
        sentencia.Append("Ciudadano ")
        ' Values: cedula, surnames, given names.
        sentencia.Append("(Ciu_Cedula, Ciu_Apellidos, Ciu_Nombres) ")
        sentencia.Append("VALUES(?,?,?) ")

        Return sentencia.ToString
    End Function
    Function sp_ModificarCiudadano() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("update Ciudadano ")
        ' Four parameters: the new cedula, surnames and given names, then the current cedula in
        ' the WHERE.
        sentencia.Append(" set Ciu_Cedula=?, Ciu_Apellidos=?, Ciu_Nombres=? ")
        sentencia.Append(" where Ciu_Cedula=?")

        Return sentencia.ToString
    End Function


    Function sp_confirmar_codigo() As String
        '=================================================================================================
        'para verificar si el predio existe o no existe
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' One parameter, the cadastral code. Rows with any estado other than 'A' are not found, so
        ' an inactive property reads as absent.
        sentencia.Append("select Pre_CodigoCatastral  ")
        sentencia.Append(" from predio ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        sentencia.Append(" and pre_estado = 'A'")
        Return sentencia.ToString
    End Function
    Function sp_IngresarPredio(ByVal band As String) As String
        '=================================================================================================
        'PREDIO
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' The column order below fixes the order in which callers must bind values.
        sentencia.Append("INSERT INTO PREDIO ")
        sentencia.Append("([Pre_CodigoCatastral], ")
        sentencia.Append("[Pre_FechaIngreso],  ")
        sentencia.Append("[DivPo_Codigo],  ")
        sentencia.Append("[Pre_CodigoAnterior], ")
        sentencia.Append("[Ubi_Codigo],  ")
        sentencia.Append("[Pre_Numero],  ")
        sentencia.Append("[Pre_NombrePredio],  ")
        sentencia.Append("[Pro_RucPropietario],  ")

        sentencia.Append("[Ciu_Cedula],  ")
        sentencia.Append("[Ciu_RepLegal],  ")
        sentencia.Append("[Pre_PropietarioAnterior], ")
        sentencia.Append("[Pre_AreaTotalTer],  ")
        sentencia.Append("[Pre_AreaTotalConst],  ")
        sentencia.Append("[Pre_FrentePrincipal],  ")
        sentencia.Append("[Pre_FondoRelativo], ")
        sentencia.Append("[Pre_FrenteFondo], ")
        sentencia.Append("[Pre_Dominio],  ")
        sentencia.Append("[Pre_Escritura],  ")
        ' When band is "F", the five registration columns and five extra placeholders are added;
        ' any other value omits both. The statement then takes 28 values without them and 33 with
        ' them, bound in column order.
        If band = "F" Then
            sentencia.Append("[Pre_Notaria],  ")
            sentencia.Append("[Pre_FechaInscri], ")
            sentencia.Append("[Pre_LugarInscri], ")
            sentencia.Append("[Pre_RegProp],  ")
            sentencia.Append("[Pre_Fechareg], ")
        End If
        sentencia.Append("[Pre_Observaciones],  ")
        sentencia.Append("[Pre_DimTomadoPlanos],  ")
        sentencia.Append("[Pre_OtraFuenteInf],  ")
        sentencia.Append("[Pre_DescnPropietario],  ")
        sentencia.Append("[Pre_linderosDef],  ")
        sentencia.Append("[Pre_NumNuevoBloque],  ")
        sentencia.Append("[Pre_NumAmpliBloque], ")
        sentencia.Append("[Pre_Tipo],  ")
        sentencia.Append("[Pre_PropiedadHorizontal], ")
        sentencia.Append("[Pre_Estado]) ")
        ' The placeholders are grouped only for counting: 5+5+6+5+5+2 gives 28, and the optional
        ' group of 5 makes 33. Their count must equal the number of listed columns, or the INSERT
        ' fails.
        sentencia.Append("VALUES(?,?,?,?,?,")
        sentencia.Append("?,?,?,?,?,")
        sentencia.Append("?,?,?,?,?,?,")
        If band = "F" Then sentencia.Append("?,?,?,?,?,")
        sentencia.Append("?,?,?,?,?,")
        sentencia.Append("?,?,?,?,?,")
        sentencia.Append("?,?)")

        Return sentencia.ToString
    End Function

    Public Function sp_ConsultarPropietario() As String
        '=================================================================================================
        'consultar propietario para urbano
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Owner rows are identified by the pair RUC and cedula; bind the RUC first.
        sentencia.Append(" select Ins_Ruc from PROPIETARIO ")
        sentencia.Append(" where Ins_Ruc=? ")
        sentencia.Append(" and Ciu_Cedula=? ")

        Return sentencia.ToString()
    End Function
    Public Function sp_IngresarPropietario() As String
        '=================================================================================================
        'Ingresar propietario para urbano
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Six values in column order: RUC, cedula, city, address, phone, email.
        sentencia.Append("INSERT INTO PROPIETARIO ")
        sentencia.Append("([Ins_Ruc], ")
        sentencia.Append("[Ciu_Cedula], ")
        sentencia.Append("[Pro_CiudadDomicilio], ")
        sentencia.Append("[Pro_DireccionDomicilio], ")
        sentencia.Append("[Pro_Telefono], [Pro_Email]) ")
        sentencia.Append("VALUES(?,?,?,?,?,?)")

        Return sentencia.ToString
    End Function
    Public Function sp_IngresarRLegal() As String
        '=================================================================================================
        'Ingresar representante legal para rural
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Only three columns are written; the remaining PROPIETARIO columns take their table
        ' defaults or NULL.
        sentencia.Append("INSERT INTO PROPIETARIO ")
        sentencia.Append("([Ins_Ruc], ")
        sentencia.Append("[Ciu_Cedula], ")
        sentencia.Append("[Pro_DireccionDomicilio]) ")
        sentencia.Append("VALUES(?,?,?)")

        Return sentencia.ToString
    End Function
    Function sp_ActualizarPropietario() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Four new values, then the RUC and cedula that find the row; the key pair itself is never
        ' changed.
        sentencia.Append("UPDATE PROPIETARIO ")
        sentencia.Append("SET  ")
        sentencia.Append(" [Pro_CiudadDomicilio]=?, ")
        sentencia.Append(" [Pro_DireccionDomicilio]=?, ")
        sentencia.Append(" [Pro_Telefono]=?, ")
        sentencia.Append(" [Pro_Email]=? ")
        sentencia.Append("WHERE ")
        sentencia.Append("[Ins_Ruc]=? and ")
        sentencia.Append("[Ciu_Cedula]=? ")

        Return sentencia.ToString
    End Function
    Function sp_ModificarPredio(ByVal band As String) As String
        '=================================================================================================
        'PREDIO
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Takes 28 or 33 SET values, as in sp_IngresarPredio, plus one for the WHERE, so 29 or 34
        ' in all. The first value is the new cadastral code and the last is the current one, which
        ' allows the key to be changed.
        sentencia.Append("UPDATE [PREDIO] SET")
        sentencia.Append("[Pre_CodigoCatastral] = ?,  ")
        sentencia.Append("[Pre_FechaIngreso] = ?,  ")
        sentencia.Append("[DivPo_Codigo] = ?,  ")
        sentencia.Append("[Pre_CodigoAnterior] = ?, ")
        sentencia.Append("[Ubi_Codigo] = ?,  ")
        sentencia.Append("[Pre_Numero] = ?,  ")
        sentencia.Append("[Pre_NombrePredio] = ?,  ")
        sentencia.Append("[Pro_RucPropietario] = ?,  ")

        sentencia.Append("[Ciu_Cedula] = ?,  ")
        sentencia.Append("[Ciu_RepLegal] = ?,  ")
        sentencia.Append("[Pre_PropietarioAnterior] = ?, ")
        sentencia.Append("[Pre_AreaTotalTer] = ?,  ")
        sentencia.Append("[Pre_AreaTotalConst] = ?,  ")
        sentencia.Append("[Pre_FrentePrincipal] = ?,  ")
        sentencia.Append("[Pre_FondoRelativo] = ?, ")
        sentencia.Append("[Pre_FrenteFondo] = ?, ")
        sentencia.Append("[Pre_Dominio] = ?,  ")
        sentencia.Append("[Pre_Escritura] = ?,  ")
        ' With any band other than "F", the five registration columns are left out of SET, so
        ' their stored values stay unchanged.
        If band = "F" Then
            sentencia.Append("[Pre_Notaria] = ?,  ")
            sentencia.Append("[Pre_FechaInscri] = ?, ")
            sentencia.Append("[Pre_LugarInscri] = ?, ")
            sentencia.Append("[Pre_RegProp] = ?,  ")
            sentencia.Append("[Pre_Fechareg] = ?, ")
        End If
        sentencia.Append("[Pre_Observaciones] = ?,  ")
        sentencia.Append("[Pre_DimTomadoPlanos] = ?,  ")
        sentencia.Append("[Pre_OtraFuenteInf] = ?,  ")
        sentencia.Append("[Pre_DescnPropietario] = ?,  ")
        sentencia.Append("[Pre_linderosDef] = ?,  ")
        sentencia.Append("[Pre_NumNuevoBloque] = ?,  ")
        sentencia.Append("[Pre_NumAmpliBloque] = ?, ")
        sentencia.Append("[Pre_Tipo] = ?,  ")
        sentencia.Append("[Pre_PropiedadHorizontal] = ?, ")
        sentencia.Append("[Pre_Estado] = ? ")

        sentencia.Append("WHERE ")
        sentencia.Append("[Pre_CodigoCatastral]=? ")

        Return sentencia.ToString
    End Function

    Function sp_DeleteTerrenoU() As String
        '=================================================================================================
        'borrado de terreno para urbano antes de actualización
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Removes every land-description row for the code, so the inserts that follow rebuild the
        ' set from scratch instead of adding to it.
        sentencia.Append("DELETE FROM DESC_TERRENO_PREDIO  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        Return sentencia.ToString
    End Function
    Function sp_IngresarTerrenoU() As String
        '=================================================================================================
        'Ingreso a tabla de terreno para urbano
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Two values: cadastral code and land-description code, one row per description code.
        sentencia.Append("INSERT INTO DESC_TERRENO_PREDIO  ")
        sentencia.Append(" ([Pre_CodigoCatastral], ")
        sentencia.Append("  [DesTe_Codigo])")
        sentencia.Append(" VALUES(?,?)")

        Return sentencia.ToString
    End Function

    Function sp_DeleteInfraServU() As String
        '=================================================================================================
        'borrado de infraestructura y servicios para urbano antes de actualización
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Clears all service rows for the code so that the inserts that follow define the full
        ' set.
        sentencia.Append("DELETE FROM INFRA_SERV_PREDIO  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        Return sentencia.ToString
    End Function
    Function sp_IngresarInfraServU() As String
        '=================================================================================================
        'Ingreso a tabla de inraestructura y servicios para urbano
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Two values: cadastral code and service code. InfSeP_Medidor is not written here.
        sentencia.Append("INSERT INTO INFRA_SERV_PREDIO  ")
        sentencia.Append(" (Pre_CodigoCatastral, ")
        sentencia.Append("  InfSe_Codigo)")
        sentencia.Append(" VALUES(?,?)")

        Return sentencia.ToString
    End Function
    Function sp_IngresarInfraServMedidorU() As String
        '=================================================================================================
        'Ingreso a tabla de inraestructura y servicios para urbano cuando es agua potable
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Same table, with a third value for InfSeP_Medidor bound after the service code.
        sentencia.Append("INSERT INTO INFRA_SERV_PREDIO  ")
        sentencia.Append(" (Pre_CodigoCatastral, ")
        sentencia.Append("  InfSe_Codigo,")
        sentencia.Append("  InfSeP_Medidor)")
        sentencia.Append(" VALUES(?,?,?)")

        Return sentencia.ToString
    End Function
    Function sp_DeleteUsoSueloU() As String
        '=================================================================================================
        'borrado de uso de suelo para urbano antes de actualización
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Clears all land-use rows for the code before they are inserted again.
        sentencia.Append("DELETE FROM USO_SUELO_PREDIO  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        Return sentencia.ToString
    End Function
    Function sp_IngresarUsoSueloU() As String
        '=================================================================================================
        'Ingreso a tabla de uso de suelo para urbano
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Two values: cadastral code and land-use code.
        sentencia.Append("INSERT INTO USO_SUELO_PREDIO  ")
        sentencia.Append(" ([Pre_CodigoCatastral], ")
        sentencia.Append("  [UsoSu_Codigo])")
        sentencia.Append(" VALUES(?,?)")

        Return sentencia.ToString
    End Function
    Function sp_DeleteEdificacionU() As String
        '=================================================================================================
        'borrado de bloques para urbano 
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Deletes the description rows of every block of the property, not just one block, so the
        ' items of all blocks must be inserted again afterwards.
        sentencia.Append("DELETE FROM DESC_EDIF_BLOQUE  ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        Return sentencia.ToString
    End Function
    Function sp_IngresarEdificacionU() As String
        '=================================================================================================
        'Ingreso a tabla de bloques para urbano 
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Three values: cadastral code, block number and description code.
        sentencia.Append("INSERT INTO DESC_EDIF_BLOQUE  ")
        sentencia.Append(" ([Pre_CodigoCatastral], ")
        sentencia.Append(" [BloPr_Numero], ")
        sentencia.Append(" [DesEd_Codigo])")
        sentencia.Append(" VALUES(?,?,?)")

        Return sentencia.ToString
    End Function
    Function sp_ActualizarEdificacionU(ByVal campo As String) As String
        '=================================================================================================
        'actualizacion a tabla de bloques para urbano cuando suma el bloque
        '=================================================================================================
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' Updates BLOQUES_PREDIO, not the DESC_EDIF_BLOQUE table that the neighbouring methods
        ' use.
        sentencia.Append("UPDATE BLOQUES_PREDIO  ")
        ' campo is spliced in as the column name because ? binds only values, so it must name a
        ' BLOQUES_PREDIO column. The parameters then follow: new value, cadastral code, block
        ' number.
        sentencia.Append(" SET " & campo & " = ? ")
        sentencia.Append(" where [Pre_CodigoCatastral]= ? ")
        sentencia.Append(" and  [BloPr_Numero]=?  ")

        Return sentencia.ToString
    End Function
End Class
