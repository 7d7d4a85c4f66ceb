''' <summary>
''' Builds the read queries that load one property record for editing: main data, location, owner as
''' citizen or institution, legal representative, land and service descriptions, land use,
''' buildings, block ages and observations. Each query is keyed by the cadastral code, and some add
''' a second ? for property type. The class field sentencia is replaced with a new builder at the
''' start of every method. Where a display label joins a code and a description, the text depends on
''' Nombrebdd: MySQL gets CONCAT and other engines get the + operator.
''' </summary>
Public Class Bdd_ModificacionUrbano

    Dim sentencia As System.Text.StringBuilder

    Function sp_ClaveCatastral_DatosPrincipales() As String

        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Pre_CodigoCatastral, Pre_CodigoAnterior, ")
        sentencia.Append("Pre_Numero,Pro_RucPropietario, ")
        sentencia.Append("Ciu_Cedula,Pre_PropietarioAnterior, Pre_PropiedadHorizontal ")
        sentencia.Append("from PREDIO ")
        sentencia.Append("where Pre_CodigoCatastral =? ")
        Return sentencia.ToString

    End Function

    Function sp_Ubicacion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select S.Ubi_Descripcion As Sitio, C.Ubi_Descripcion As Calle, C.Ubi_Codigo ")
        sentencia.Append("from ")
        ' Derived table C holds the location row the property points to, and S holds every
        ' location whose code is four characters long. Joining C's parent code to S's code puts
        ' the site name beside the street name. A property whose location has no four-character
        ' parent returns no row.
        sentencia.Append("(select Ubi_Descripcion , U.Ubi_CodigoPadre, U.Ubi_Codigo ")
        sentencia.Append("from UBICACION U, PREDIO P ")
        sentencia.Append("where U.Ubi_Codigo = P.Ubi_Codigo ")
        sentencia.Append("and Pre_CodigoCatastral =?)C, ")
        sentencia.Append("(select Ubi_Descripcion , U.Ubi_codigo ")
        sentencia.Append("from UBICACION U where len(U.Ubi_Codigo) = 4)S ")
        sentencia.Append("where C.Ubi_CodigoPadre = S.Ubi_Codigo ")
        Return sentencia.ToString

    End Function

    Function sp_PropietarioCiudadano() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Ciu_Apellidos,Ciu_Nombres, Pr.Ciu_Cedula, ")
        sentencia.Append("Pro_Telefono,Pro_Email, ")
        sentencia.Append("Pro_CiudadDomicilio, ")
        sentencia.Append("Pro_DireccionDomicilio ")
        sentencia.Append("FROM PROPIETARIO P, CIUDADANO C, PREDIO Pr ")
        sentencia.Append("where ")
        ' The owner row is matched on both RUC and cedula taken from the property, and that cedula
        ' is then matched to the citizen record.
        sentencia.Append("Pr.Pro_RucPropietario = P.Ins_Ruc AND ")
        sentencia.Append("Pr.Ciu_Cedula = P.Ciu_Cedula and ")
        sentencia.Append("P.Ciu_Cedula =C.Ciu_Cedula AND ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function

    Function sp_PropietarioInstitucion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select TT.TipOr_Descripcion As tipo_org , T.TipOr_Descripcion As Apellido , T.TipOr_Codigo, ")
        sentencia.Append(" I.Ins_Nombre ,I.Ins_Ruc,  ")
        sentencia.Append("[Pro_Telefono],   ")
        sentencia.Append("[Pro_Email] ,[Pro_CiudadDomicilio], ")
        sentencia.Append("[Pro_DireccionDomicilio] ")
        sentencia.Append("from TIPO_ORGANIZACION T, ")
        sentencia.Append("INSTITUCION I, PREDIO PR, PROPIETARIO P, ")
        ' TT keeps only two-character organization codes. Joining the type's parent code to it
        ' returns the top-level type as tipo_org and the specific type as Apellido.
        sentencia.Append("(SELECT TipOr_Descripcion,TipOr_Codigo FROM TIPO_ORGANIZACION WHERE LEN(TipOr_Codigo)=2) TT ")
        sentencia.Append("where ")
        sentencia.Append("Pr.Pro_RucPropietario = P.Ins_Ruc AND ")
        sentencia.Append("Pr.Ciu_Cedula = P.Ciu_Cedula and ")
        sentencia.Append("P.Ins_Ruc = I.Ins_Ruc AND ")
        sentencia.Append("I.TipOr_Codigo = T.TipOr_Codigo AND ")
        sentencia.Append("TipOr_CodigoPadre = Tt.TipOr_Codigo AND ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function

    Function sp_RepresentanteLegal() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Ciu_Apellidos,Ciu_Nombres, Pr.Ciu_RepLegal, ")
        sentencia.Append("Pro_DireccionDomicilio ")
        sentencia.Append("FROM PROPIETARIO P, CIUDADANO C, PREDIO Pr ")
        sentencia.Append("where ")
        sentencia.Append("Pr.Ciu_RepLegal = C.Ciu_Cedula and ")
        sentencia.Append("P.Ciu_Cedula =C.Ciu_Cedula AND ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function

    Function sp_TERRENOS() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' For example, ficha code 'A1' and description 'Plano' give the label 'A1  Plano' on
        ' either branch, with two spaces between them. Parameters are the cadastral code, then the
        ' property type.
        If Nombrebdd = "MySQL" Then
            sentencia.Append("select  D.DesTe_Codigo, CONCAT(DesTe_CodigoFicha, '  ', DesTe_Descripcion) As Nombre ")
        Else
            sentencia.Append("select  D.DesTe_Codigo, (DesTe_CodigoFicha + '  ' + DesTe_Descripcion) As Nombre ")
        End If
        sentencia.Append("from DESC_TERRENO D, DESC_TERRENO_PREDIO DP ")
        sentencia.Append("where ")
        sentencia.Append("D.DesTe_Codigo = DP.DesTe_Codigo and ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        sentencia.Append("and DesTe_TipoPredio = ? ")
        Return sentencia.ToString
    End Function

    Function sp_InfraServ() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            sentencia.Append("select  I.InfSe_Codigo, CONCAT(InfSe_CodigoFicha, '  ', InfSe_Descripcion) As Nombre,InfSeP_Medidor ")
        Else
            sentencia.Append("select  I.InfSe_Codigo, (InfSe_CodigoFicha + '  ' + InfSe_Descripcion) As Nombre,InfSeP_Medidor ")
        End If
        sentencia.Append(" from INFRA_SERV I, INFRA_SERV_PREDIO IP  ")
        sentencia.Append("where ")
        sentencia.Append("I.InfSe_Codigo = IP.InfSe_Codigo and ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        sentencia.Append("and InfSe_TipoPredio = ? ")
        Return sentencia.ToString
    End Function

    Function sp_UsoSuelo() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        ' distinct collapses repeated joined rows into one row per use code and description.
        sentencia.Append("select distinct UsoSu_CodigoPadre As CodigoPadre, S.UsoSu_Codigo As codigo, UsuSu_Descripcion As nombre, UsoSu_Coeficiente As coeficiente ")
        sentencia.Append("from USO_SUELO S, USO_SUELO_PREDIO SP  ")
        sentencia.Append("where ")
        sentencia.Append("S.UsoSu_Codigo = SP.UsoSu_Codigo AND ")
        sentencia.Append("SP.Pre_CodigoCatastral  = ? ")
        Return sentencia.ToString
    End Function

    Function sp_Edificacion(ByVal tipoPredio As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select E.DesEd_Codigo As codigo, DesEd_Descripcion As nombre, ")
        ' 'U' selects the urban coefficient; any other value, including an empty string, selects
        ' the rural one.
        If tipoPredio = "U" Then
            sentencia.Append(" DesEd_CoefURb As coeficiente, ")
        Else
            sentencia.Append(" DesEd_CoefRur As coeficiente, ")
        End If
        ' Builds the label the same way as sp_TERRENOS; each row pairs a building description with
        ' its block number.
        If Nombrebdd = "MySQL" Then
            sentencia.Append("BloPr_Numero As bloque, CONCAT(DesEd_CodigoFicha, '  ', DesEd_Descripcion) As nombreLista  ")
        Else
            sentencia.Append("BloPr_Numero As bloque, (DesEd_CodigoFicha + '  ' + DesEd_Descripcion) As nombreLista  ")
        End If
        sentencia.Append("from DESC_EDIF_BLOQUE EB, DESC_EDIFICACION E ")
        sentencia.Append("where ")
        sentencia.Append("EB.DesEd_Codigo = E.DesEd_Codigo and ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function

    Function sp_EdadEdificacion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select BloPr_Numero,BloPr_EdadConstr,BloPr_EdadReparacion,  ")
        sentencia.Append("BloPr_NumPisos, BloPr_RTipoConstr,BloPr_PorcentajeReparacion ")
        sentencia.Append("from BLOQUES_PREDIO ")
        sentencia.Append("where ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        ' Descending order puts the highest block number in the first row.
        sentencia.Append("order by BloPr_Numero desc")
        Return sentencia.ToString
    End Function

    Function sp_Observaciones() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Pre_Observaciones, Pre_DimTomadoPlanos, Pre_DescnPropietario,  ")
        sentencia.Append("Pre_OtraFuenteInf,Pre_linderosDef,Pre_NumNuevoBloque, ")
        sentencia.Append("Pre_NumAmpliBloque from predio ")
        sentencia.Append("where ")
        sentencia.Append("Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function

End Class
