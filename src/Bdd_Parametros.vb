Option Strict Off
Option Explicit On
Imports System.Text

''' <summary>
''' Sentencias de las pantallas de parámetros: ficha municipal y división política, y los
''' parámetros de valoración (plantaciones forestales y perennes, obras internas, descripción del
''' terreno, edificación, precio base, depreciación y sectores homogéneos rurales). Los valores van
''' como parámetros (?) que el llamador agrega en el orden de los ?.
''' </summary>
Public Class Bdd_Parametros
    Dim sentencia As StringBuilder

#Region " Ficha municipal "
    ' Por posición: 0 RUC, 1 cantón, 2 nombre, 3 dirección, 4 teléfono, 5 fax, 6 correo, 7 logo.
    Public ReadOnly Property sp_consultar_municipio() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select FicMu_Ruc, DivPo_Codigo, FicMu_Nombre, FicMu_Direccion, FicMu_Telefono, ")
            sentencia.Append(" FicMu_Fax, FicMu_Email, FicMu_Path ")
            sentencia.Append(" from FICHA_MUNICIPAL ")
            Return sentencia.ToString
        End Get
    End Property

    ' Ocho parámetros, en el orden de los argumentos.
    Public Function sp_grabar_municipio(ByVal ruc As String, ByVal nombre As String, ByVal direccion As String, ByVal telefono As String, _
                                        ByVal fax As String, ByVal email As String, ByVal logo As String, ByVal canton As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" insert into FICHA_MUNICIPAL (FicMu_Ruc, FicMu_Nombre, FicMu_Direccion, FicMu_Telefono, ")
        sentencia.Append(" FicMu_Fax, FicMu_Email, FicMu_Path, DivPo_Codigo) ")
        sentencia.Append(" values (?, ?, ?, ?, ?, ?, ?, ?) ")
        Return sentencia.ToString
    End Function

    ' La ficha municipal tiene una sola fila; los mismos ocho parámetros que sp_grabar_municipio.
    Public Function sp_actualizar_municipio(ByVal ruc As String, ByVal nombre As String, ByVal direccion As String, ByVal telefono As String, _
                                            ByVal fax As String, ByVal email As String, ByVal logo As String, ByVal canton As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update FICHA_MUNICIPAL set FicMu_Ruc = ?, FicMu_Nombre = ?, FicMu_Direccion = ?, ")
        sentencia.Append(" FicMu_Telefono = ?, FicMu_Fax = ?, FicMu_Email = ?, FicMu_Path = ?, DivPo_Codigo = ? ")
        Return sentencia.ToString
    End Function
#End Region

#Region " División política "
    ''' <summary>
    ''' Siguiente número de parroquia del cantón: las urbanas van de 01 a 49 (la 50 es la cabecera
    ''' cantonal) y las rurales de 51 a 99. Devuelve '' si el cantón aún no tiene parroquias de ese tipo. Parámetros: el largo
    ''' del código de parroquia (6) y el cantón.
    ''' </summary>
    Public Function sp_GenerarCodigo(ByVal tipo As String, ByVal dp As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select coalesce(concat('', max(cast(right(DivPo_Codigo, 2) as int)) + 1), '') ")
        sentencia.Append(" from DIVISION_POLITICA ")
        sentencia.Append(" where len(DivPo_Codigo) = ? ")
        sentencia.Append(" and DivPo_Codigo like concat(?, '%') ")
        If tipo = "Urbano" Then
            sentencia.Append(" and right(DivPo_Codigo, 2) < '50' ")
        Else
            sentencia.Append(" and right(DivPo_Codigo, 2) >= '51' ")
        End If
        Return sentencia.ToString
    End Function

    ' Parroquias (Codigo, Nombre) de un cantón cuyo código tiene un largo dado. Parámetros: el
    ' cantón y el largo.
    Public Function sp_cargarparroquia(ByVal dp As String, ByVal tañ As Integer) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select DivPo_Codigo as Codigo, DivPo_Nombre as Nombre ")
        sentencia.Append(" from DIVISION_POLITICA ")
        sentencia.Append(" where DivPo_Codigo like concat(?, '%') and len(DivPo_Codigo) = ? ")
        sentencia.Append(" order by DivPo_Codigo ")
        Return sentencia.ToString
    End Function

    ' Nombre del cantón; un parámetro: su código.
    Public ReadOnly Property sp_consultar_canton() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select DivPo_Nombre from DIVISION_POLITICA where DivPo_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parámetros: nombre, código.
    Public ReadOnly Property sp_actualizar_divpol() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" update DIVISION_POLITICA set DivPo_Nombre = ? where DivPo_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parámetros: código, código del cantón, nombre, ubicación ('U' / 'R').
    Public ReadOnly Property sp_grabar_parroquia() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" insert into DIVISION_POLITICA (DivPo_Codigo, DivPo_CodigoPadre, DivPo_Nombre, DivPo_Ubicacion) ")
            sentencia.Append(" values (?, ?, ?, ?) ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parroquias del cantón con ese código o con ese nombre. Parámetros: cantón, código, nombre.
    Public ReadOnly Property sp_buscar_parroquia() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select DivPo_Codigo, DivPo_Nombre from DIVISION_POLITICA ")
            sentencia.Append(" where DivPo_CodigoPadre = ? and (DivPo_Codigo = ? or DivPo_Nombre = ?) ")
            Return sentencia.ToString
        End Get
    End Property
#End Region

#Region " Plantaciones forestales y perennes "
    ''' <summary>
    ''' Especies con valores en FORESTALES: código, descripción y el valor de cada rango de edad de
    ''' Clas_Forestal, como texto y "0" donde falta el rango. Un parámetro por rango: su edad desde.
    ''' </summary>
    Public Function sp_llenar_gridfores() As String
        Dim cadena As New System.Text.StringBuilder("select T.TipCu_Codigo, T.TipCu_Descripcion")
        For Each desde As Integer In Clas_Forestal.EdadDesde
            cadena.Append(", coalesce((select cast(max(F.For_Valor) as char) from FORESTALES F where F.TipCu_Codigo = T.TipCu_Codigo")
            cadena.Append(" and F.For_EdadDesde = ?), '0')")
        Next
        cadena.Append(" from TIPO_CULTIVO T")
        cadena.Append(" where exists (select * from FORESTALES F where F.TipCu_Codigo = T.TipCu_Codigo)")
        cadena.Append(" order by T.TipCu_Codigo")
        Return cadena.ToString
    End Function

    ''' <summary>
    ''' Especies con valores en CONSERV_CULTIVOS: código, descripción, crecimiento, producción y
    ''' decrecimiento, como texto y "0" donde falta el valor. Un parámetro por tipo de
    ''' Clas_Plantaciones.TiposConservacion: el tipo.
    ''' </summary>
    Public Function sp_llenar_gridplantaciones() As String
        Dim cadena As New System.Text.StringBuilder("select T.TipCu_Codigo, T.TipCu_Descripcion")
        For Each tipo As String In Clas_Plantaciones.TiposConservacion
            cadena.Append(", coalesce((select cast(max(C.ConCu_Valor) as char) from CONSERV_CULTIVOS C where C.TipCu_Codigo = T.TipCu_Codigo")
            cadena.Append(" and left(C.ConCu_Tipo, 3) = left(?, 3)), '0')")
        Next
        cadena.Append(" from TIPO_CULTIVO T")
        cadena.Append(" where exists (select * from CONSERV_CULTIVOS C where C.TipCu_Codigo = T.TipCu_Codigo)")
        cadena.Append(" order by T.TipCu_Codigo")
        Return cadena.ToString
    End Function

    ''' <summary>
    ''' Especies que se pueden marcar en la lista: las del grupo forestal "07BA" o, si forestal es
    ''' False, las de los demás grupos (código de más de cuatro caracteres).
    ''' </summary>
    Public Function sp_listas_plantacion(ByVal forestal As Boolean) As String
        If forestal Then
            Return "select TipCu_Codigo, TipCu_Descripcion from TIPO_CULTIVO where TipCu_CodPadre = '07BA' order by TipCu_Codigo"
        End If
        Return "select TipCu_Codigo, TipCu_Descripcion from TIPO_CULTIVO where len(TipCu_Codigo) > 4 and TipCu_CodPadre <> '07BA' order by TipCu_Codigo"
    End Function

    ''' <summary>
    ''' Grupos de plantaciones bajo el código padre (?): descripción y código, sin los forestales.
    ''' </summary>
    Public Function sp_grupos_plantacion() As String
        Return "select TipCu_Descripcion, TipCu_Codigo from TIPO_CULTIVO where TipCu_CodPadre = ? and TipCu_Codigo not like '07%' order by TipCu_Codigo"
    End Function

    ''' <summary>
    ''' Nueva especie: código, código padre y descripción (?, ?, ?). Toma el porcentaje y el
    ''' indicador de las otras especies del mismo grupo.
    ''' </summary>
    Public Function sp_agregar_plantacion() As String
        Return "insert into TIPO_CULTIVO (TipCu_Codigo, TipCu_CodPadre, TipCu_Descripcion, TipCu_Porcentaje, TipCu_Indicador) " & _
               "select n.c, n.p, n.d, coalesce(max(h.TipCu_Porcentaje), 0), coalesce(max(h.TipCu_Indicador), '0') " & _
               "from (select ? c, ? p, ? d) n left join TIPO_CULTIVO h on h.TipCu_CodPadre = n.p group by n.c, n.p, n.d"
    End Function

    ' Especie por su descripción (?).
    Public Function sp_comprobar_plantacion(ByVal descripcion As String) As String
        Return "select TipCu_Codigo from TIPO_CULTIVO where TipCu_Descripcion = ?"
    End Function

    ' Por su descripción (?); solo especies: un grupo (código de cuatro caracteres o menos) no se borra.
    Public Function sp_quitar_plantacion(ByVal descripcion As String) As String
        Return "delete from TIPO_CULTIVO where TipCu_Descripcion = ? and len(TipCu_Codigo) > 4"
    End Function

    ''' <summary>
    ''' La especie (?, su descripción) está en uso si tiene valores en tablaValores o algún predio
    ''' la tiene.
    ''' </summary>
    Private Function UtilizaPlantacion(ByVal descripcion As String, ByVal tablaValores As String) As String
        Return "select T.TipCu_Codigo from TIPO_CULTIVO T where T.TipCu_Descripcion = ?" & _
               " and (exists (select * from " & tablaValores & " V where V.TipCu_Codigo = T.TipCu_Codigo)" & _
               " or exists (select * from CULTIVOS_INVER_PREDIO P where P.TipCu_Codigo = T.TipCu_Codigo))"
    End Function

    Public Function sp_utiliza_plantacion(ByVal descripcion As String) As String
        Return UtilizaPlantacion(descripcion, "CONSERV_CULTIVOS")
    End Function

    Public Function sp_utilizaarbol_forestal(ByVal descripcion As String) As String
        Return UtilizaPlantacion(descripcion, "FORESTALES")
    End Function

    ' Mayor código de especie bajo el grupo (?).
    Public Function Obtenermaximo_plantacion(ByVal codigoPadre As String) As String
        Return "select max(TipCu_Codigo) from TIPO_CULTIVO where TipCu_CodPadre = ?"
    End Function

    ' Guardar_forestal y Guardar_Plantaciones reescriben los valores de las especies de la lista de
    ' la pantalla (sp_listas_plantacion); los de los demás códigos quedan como están.
    Public Function sp_borrar_valoresplantacion(ByVal forestal As Boolean) As String
        Return If(forestal, "delete from FORESTALES", "delete from CONSERV_CULTIVOS") & _
            " where TipCu_Codigo in (select L.TipCu_Codigo from (" & sp_listas_plantacion(forestal) & ") L)"
    End Function

    ' Código, edad desde, edad hasta y valor.
    Public Function sp_grabar_forestal() As String
        Return "insert into FORESTALES (TipCu_Codigo, For_EdadDesde, For_EdadHasta, For_Valor) values (?, ?, ?, ?)"
    End Function

    ' Código, tipo (Crecimiento, Produccion, Decrecimiento) y valor.
    Public Function sp_grabar_plantacion() As String
        Return "insert into CONSERV_CULTIVOS (TipCu_Codigo, ConCu_Tipo, ConCu_Valor) values (?, ?, ?)"
    End Function
#End Region

#Region " Obras internas "
    ' Conceptos: descripción y código (el que llevan sus materiales en TipObI_CodPadre).
    Public Function sp_consultaConcepto() As String
        Return "select TipObI_Descripcion, TipObI_Codigo from TIPO_OBRAS_INTER where coalesce(TipObI_CodPadre, '') = '' order by TipObI_Codigo"
    End Function

    ' Materiales: código, concepto, descripción y valor.
    Public Function sp_consultaTipoMaterial() As String
        Return "select TipObI_Codigo, TipObI_CodPadre, TipObI_Descripcion, TipObI_Valor from TIPO_OBRAS_INTER where coalesce(TipObI_CodPadre, '') <> '' order by TipObI_Codigo"
    End Function

    ' Valor y código.
    Public Function sp_grabar_ObInternas() As String
        Return "update TIPO_OBRAS_INTER set TipObI_Valor = ? where TipObI_Codigo = ?"
    End Function
#End Region

#Region " Tablas de parámetros en grilla (Clas_ParamGenerales.GrabarCambios) "
    ' Cada función da, en este orden, las sentencias para insertar, actualizar, borrar, el mayor
    ' código bajo un prefijo (? es el prefijo) y los predios que usan un código (? es el código).

    ''' <summary>
    ''' Descripción del terreno (tabla "T") o infraestructura y servicios ("I"): código,
    ''' descripción y coeficiente; al insertar, además el grupo y el tipo de predio.
    ''' </summary>
    Public Function sp_DescTerreno(ByVal tabla As String) As String()
        Dim t As String = "DESC_TERRENO", p As String = "DesTe"
        If tabla = "I" Then t = "INFRA_SERV" : p = "InfSe"
        Return New String() { _
            "insert into " & t & " (" & p & "_Codigo, " & p & "_Descripcion, " & p & "_Coeficiente, " & p & "_CodigoPadre, " & _
                p & "_TipoPredio, " & p & "_CodigoFicha, " & p & "_Estado) select n.c, n.d, n.v, n.p, n.t, right(n.c, 2), 'A' " & _
                "from (select ? c, ? d, ? v, ? p, ? t) n", _
            "update " & t & " set " & p & "_Descripcion = ?, " & p & "_Coeficiente = ? where " & p & "_Codigo = ?", _
            "delete from " & t & " where " & p & "_Codigo = ?", _
            "select max(" & p & "_Codigo) from " & t & " where " & p & "_Codigo like concat(?, '__')", _
            "select Pre_CodigoCatastral from " & t & "_PREDIO where " & p & "_Codigo = ?"}
    End Function

    ' Grupos de edificación: los padres de los rubros (los de seis dígitos de la ficha y los de
    ' otras inversiones, bajo 05), con su descripción (el código si no tiene fila propia).
    Public Function sp_grupos_Edificacion() As String
        Return "select distinct H.DesEd_CodigoPadre, concat(H.DesEd_CodigoPadre, '  ', coalesce(P.DesEd_Descripcion, '')) " & _
               "from DESC_EDIFICACION H left join DESC_EDIFICACION P on P.DesEd_Codigo = H.DesEd_CodigoPadre " & _
               "where len(H.DesEd_Codigo) = 6 or H.DesEd_CodigoPadre like '05%' order by H.DesEd_CodigoPadre"
    End Function

    ' Rubros de un grupo (?): código, descripción, coeficiente urbano y rural.
    Public Function sp_consultar_Edificacion() As String
        Return "select DesEd_Codigo, DesEd_Descripcion, DesEd_CoefUrb, DesEd_CoefRur from DESC_EDIFICACION where DesEd_CodigoPadre = ? order by DesEd_Codigo"
    End Function

    ' Al insertar, además el grupo.
    Public Function sp_Edificacion() As String()
        Return New String() { _
            "insert into DESC_EDIFICACION (DesEd_Codigo, DesEd_Descripcion, DesEd_CoefUrb, DesEd_CoefRur, DesEd_CodigoPadre, " & _
                "DesEd_CodigoFicha, DesEd_Unidad, DesEd_Estado) select n.c, n.d, n.u, n.r, n.p, right(n.c, 2), '', 'A' " & _
                "from (select ? c, ? d, ? u, ? r, ? p) n", _
            "update DESC_EDIFICACION set DesEd_Descripcion = ?, DesEd_CoefUrb = ?, DesEd_CoefRur = ? where DesEd_Codigo = ?", _
            "delete from DESC_EDIFICACION where DesEd_Codigo = ?", _
            "select max(DesEd_Codigo) from DESC_EDIFICACION where DesEd_Codigo like concat(?, '__')", _
            "select Pre_CodigoCatastral from DESC_EDIF_BLOQUE where DesEd_Codigo = ? " & _
                "union select Pre_CodigoCatastral from DESC_INVERSIONES_PREDIO where DesEd_Codigo = ?"}
    End Function

    ' Precio base de la parroquia (?): parroquia, zona, sector, manzana y valor del m2.
    Public Function sp_consultar_PrecioBase() As String
        Return "select DivPo_Codigo, PreBa_Zona, PreBa_Sector, PreBa_Manzana, PreBa_Valor from PRECIO_BASE " & _
               "where DivPo_Codigo = ? order by PreBa_Zona, PreBa_Sector, PreBa_Manzana"
    End Function

    Public Function sp_PrecioBase() As String()
        Const clave As String = " where DivPo_Codigo = ? and PreBa_Zona = ? and PreBa_Sector = ? and PreBa_Manzana = ?"
        Return New String() { _
            "insert into PRECIO_BASE (DivPo_Codigo, PreBa_Zona, PreBa_Sector, PreBa_Manzana, PreBa_Valor) values (?, ?, ?, ?, ?)", _
            "update PRECIO_BASE set PreBa_Valor = ?" & clave, _
            "delete from PRECIO_BASE" & clave, "", ""}
    End Function

    ' Edad desde, edad hasta y factor.
    Public Function sp_consultar_Depreciacion() As String
        Return "select Dep_EdadDesde, Dep_EdadHasta, Dep_Factor from DEPRECIACION order by Dep_EdadDesde"
    End Function

    Public Function sp_Depreciacion() As String()
        Return New String() { _
            "insert into DEPRECIACION (Dep_EdadDesde, Dep_EdadHasta, Dep_Factor) values (?, ?, ?)", _
            "update DEPRECIACION set Dep_EdadHasta = ?, Dep_Factor = ? where Dep_EdadDesde = ?", _
            "delete from DEPRECIACION where Dep_EdadDesde = ?", "", ""}
    End Function

    ' Al insertar, además la parroquia.
    Public Function sp_ZonaHomogenea() As String()
        Return New String() { _
            "insert into ZONA_HOMOGENEA (ZonHo_Codigo, ZonHo_Descripcion, ZonHo_PrecioBase, DivPo_Codigo) values (?, ?, ?, ?)", _
            "update ZONA_HOMOGENEA set ZonHo_Descripcion = ?, ZonHo_PrecioBase = ? where ZonHo_Codigo = ?", _
            "delete from ZONA_HOMOGENEA where ZonHo_Codigo = ?", _
            "select max(ZonHo_Codigo) from ZONA_HOMOGENEA where ZonHo_Codigo like concat(?, '__')", _
            "select ClaTi_Codigo from CLASE_TIERRAS where ZonHo_Codigo = ?"}
    End Function

    ' Código, descripción y zona (la de Bdd_SeleccionDatos1R.sp_Combo_CalidadSuelo).
    Public Function sp_ClaseTierras() As String()
        Return New String() { _
            "insert into CLASE_TIERRAS (ClaTi_Codigo, ClaTi_Descripcion, ZonHo_Codigo) values (?, ?, ?)", _
            "update CLASE_TIERRAS set ClaTi_Descripcion = ?, ZonHo_Codigo = ? where ClaTi_Codigo = ?", _
            "delete from CLASE_TIERRAS where ClaTi_Codigo = ?", _
            "select max(ClaTi_Codigo) from CLASE_TIERRAS where ClaTi_Codigo like concat(?, '__')", _
            "select Pre_CodigoCatastral from TERRENO_RURAL_PREDIO where ClaTi_Codigo = ?"}
    End Function

    Public Function sp_UsoSueloRural() As String()
        Return New String() { _
            "insert into USO_SUELO_RURAL (UsoSuR_Codigo, UsoSuR_Descripcion, UsoSuR_Coeficiente) values (?, ?, ?)", _
            "update USO_SUELO_RURAL set UsoSuR_Descripcion = ?, UsoSuR_Coeficiente = ? where UsoSuR_Codigo = ?", _
            "delete from USO_SUELO_RURAL where UsoSuR_Codigo = ?", _
            "select max(UsoSuR_Codigo) from USO_SUELO_RURAL where UsoSuR_Codigo like concat(?, '__')", _
            "select Pre_CodigoCatastral from TERRENO_RURAL_PREDIO where UsoSuR_Codigo = ?"}
    End Function

    ' Rangos de superficie rural: código, desde y hasta (hectáreas).
    Public Function sp_consultar_SuperficieRural() As String
        Return "select SupRu_Codigo, SupRu_ValorIni, SupRu_ValorFin from SUPERFICIE_RURAL order by SupRu_Codigo"
    End Function

    ' Valor de la hectárea de cada clase de tierra de la zona (?) por rango de superficie.
    Public Function sp_consultar_ValorAplicRural() As String
        Return "select V.ClaTi_Codigo, V.SupRu_Codigo, V.ValApR_ValorTerreno from VALOR_APLIC_RURAL V, CLASE_TIERRAS C " & _
               "where C.ClaTi_Codigo = V.ClaTi_Codigo and C.ZonHo_Codigo = ?"
    End Function

    ' Los valores de una clase (?) se reescriben al grabar.
    Public Function sp_borrar_ValorAplicRural() As String
        Return "delete from VALOR_APLIC_RURAL where ClaTi_Codigo = ?"
    End Function

    Public Function sp_grabar_ValorAplicRural() As String
        Return "insert into VALOR_APLIC_RURAL (ClaTi_Codigo, SupRu_Codigo, ValApR_ValorTerreno) values (?, ?, ?)"
    End Function

#End Region

End Class
