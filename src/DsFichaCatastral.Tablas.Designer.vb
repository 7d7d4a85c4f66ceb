Option Strict Off
Option Explicit On

' Miembros generados de PREDIODataTable y las otras tablas del DataSet tipado de las fichas.
Partial Public Class DsFichaCatastral
    Inherits Global.System.Data.DataSet

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub PREDIORowChangeEventHandler(ByVal sender As Object, ByVal e As PREDIORowChangeEvent)

    Partial Public Class PREDIODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCodCatastral, columnCodAnterior, columnCalle, columnNumero As Global.System.Data.DataColumn
        Private columnBarrio, columnPro_Apellidos, columnPro_Nombres, columnPro_Cedula As Global.System.Data.DataColumn
        Private columnPro_Telefono, columnPro_Correo, columnPro_Ciudad, columnPro_Direccion As Global.System.Data.DataColumn
        Private columnRep_Nombres, columnRep_Cedula, columnRep_Direccion, columnPropAnterior As Global.System.Data.DataColumn
        Private columnCTopografica, columnFAerea, columnOtros, columnCoordE As Global.System.Data.DataColumn
        Private columnCoordN, columnAreaTerreno, columnAreaConstruccion, columnFrentePrincipal As Global.System.Data.DataColumn
        Private columnColindNorte, columnColindSur, columnColindEste, columnColindOeste As Global.System.Data.DataColumn
        Private columnDominio, columnTrasDominio, columnEscritura, columnNotaria As Global.System.Data.DataColumn
        Private columnFechaNotaria, columnLugar, columnRegPropiedad, columnFechaReg As Global.System.Data.DataColumn
        Private columnEscrituraNo, columnObservaciones, columnDimensiones, columnPropietarioDesc As Global.System.Data.DataColumn
        Private columnOtraFuente, columnLinderos, columnNuevoBloque, columnAmpBloque As Global.System.Data.DataColumn
        Private columnTerreno1, columnTerreno2, columnTerreno3, columnTerreno4 As Global.System.Data.DataColumn
        Private columnTerreno5, columnTerreno6, columnInfraServ1, columnInfraServ2 As Global.System.Data.DataColumn
        Private columnInfraServ3, columnInfraServ4, columnInfraServ5, columnInfraServ6 As Global.System.Data.DataColumn
        Private columnInfraServ7, columnUsoSuelo As Global.System.Data.DataColumn

        Public Event PREDIORowChanging As PREDIORowChangeEventHandler
        Public Event PREDIORowChanged As PREDIORowChangeEventHandler
        Public Event PREDIORowDeleting As PREDIORowChangeEventHandler
        Public Event PREDIORowDeleted As PREDIORowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "PREDIO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Locale = table.Locale
            Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend ReadOnly Property CodCatastralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodCatastral
            End Get
        End Property

        Friend ReadOnly Property CodAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodAnterior
            End Get
        End Property

        Friend ReadOnly Property CalleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalle
            End Get
        End Property

        Friend ReadOnly Property NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumero
            End Get
        End Property

        Friend ReadOnly Property BarrioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarrio
            End Get
        End Property

        Friend ReadOnly Property Pro_ApellidosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Apellidos
            End Get
        End Property

        Friend ReadOnly Property Pro_NombresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Nombres
            End Get
        End Property

        Friend ReadOnly Property Pro_CedulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Cedula
            End Get
        End Property

        Friend ReadOnly Property Pro_TelefonoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Telefono
            End Get
        End Property

        Friend ReadOnly Property Pro_CorreoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Correo
            End Get
        End Property

        Friend ReadOnly Property Pro_CiudadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Ciudad
            End Get
        End Property

        Friend ReadOnly Property Pro_DireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPro_Direccion
            End Get
        End Property

        Friend ReadOnly Property Rep_NombresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRep_Nombres
            End Get
        End Property

        Friend ReadOnly Property Rep_CedulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRep_Cedula
            End Get
        End Property

        Friend ReadOnly Property Rep_DireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRep_Direccion
            End Get
        End Property

        Friend ReadOnly Property PropAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPropAnterior
            End Get
        End Property

        Friend ReadOnly Property CTopograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTopografica
            End Get
        End Property

        Friend ReadOnly Property FAereaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAerea
            End Get
        End Property

        Friend ReadOnly Property OtrosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtros
            End Get
        End Property

        Friend ReadOnly Property CoordEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoordE
            End Get
        End Property

        Friend ReadOnly Property CoordNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoordN
            End Get
        End Property

        Friend ReadOnly Property AreaTerrenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaTerreno
            End Get
        End Property

        Friend ReadOnly Property AreaConstruccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaConstruccion
            End Get
        End Property

        Friend ReadOnly Property FrentePrincipalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrentePrincipal
            End Get
        End Property

        Friend ReadOnly Property ColindNorteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColindNorte
            End Get
        End Property

        Friend ReadOnly Property ColindSurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColindSur
            End Get
        End Property

        Friend ReadOnly Property ColindEsteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColindEste
            End Get
        End Property

        Friend ReadOnly Property ColindOesteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColindOeste
            End Get
        End Property

        Friend ReadOnly Property DominioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDominio
            End Get
        End Property

        Friend ReadOnly Property TrasDominioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrasDominio
            End Get
        End Property

        Friend ReadOnly Property EscrituraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEscritura
            End Get
        End Property

        Friend ReadOnly Property NotariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotaria
            End Get
        End Property

        Friend ReadOnly Property FechaNotariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaNotaria
            End Get
        End Property

        Friend ReadOnly Property LugarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLugar
            End Get
        End Property

        Friend ReadOnly Property RegPropiedadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegPropiedad
            End Get
        End Property

        Friend ReadOnly Property FechaRegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaReg
            End Get
        End Property

        Friend ReadOnly Property EscrituraNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEscrituraNo
            End Get
        End Property

        Friend ReadOnly Property ObservacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservaciones
            End Get
        End Property

        Friend ReadOnly Property DimensionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDimensiones
            End Get
        End Property

        Friend ReadOnly Property PropietarioDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPropietarioDesc
            End Get
        End Property

        Friend ReadOnly Property OtraFuenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtraFuente
            End Get
        End Property

        Friend ReadOnly Property LinderosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinderos
            End Get
        End Property

        Friend ReadOnly Property NuevoBloqueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuevoBloque
            End Get
        End Property

        Friend ReadOnly Property AmpBloqueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmpBloque
            End Get
        End Property

        Friend ReadOnly Property Terreno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno1
            End Get
        End Property

        Friend ReadOnly Property Terreno2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno2
            End Get
        End Property

        Friend ReadOnly Property Terreno3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno3
            End Get
        End Property

        Friend ReadOnly Property Terreno4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno4
            End Get
        End Property

        Friend ReadOnly Property Terreno5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno5
            End Get
        End Property

        Friend ReadOnly Property Terreno6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerreno6
            End Get
        End Property

        Friend ReadOnly Property InfraServ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ1
            End Get
        End Property

        Friend ReadOnly Property InfraServ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ2
            End Get
        End Property

        Friend ReadOnly Property InfraServ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ3
            End Get
        End Property

        Friend ReadOnly Property InfraServ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ4
            End Get
        End Property

        Friend ReadOnly Property InfraServ5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ5
            End Get
        End Property

        Friend ReadOnly Property InfraServ6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ6
            End Get
        End Property

        Friend ReadOnly Property InfraServ7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfraServ7
            End Get
        End Property

        Friend ReadOnly Property UsoSueloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsoSuelo
            End Get
        End Property

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Friend Sub InitVars()
            Me.columnCodCatastral = MyBase.Columns("CodCatastral")
            Me.columnCodAnterior = MyBase.Columns("CodAnterior")
            Me.columnCalle = MyBase.Columns("Calle")
            Me.columnNumero = MyBase.Columns("Numero")
            Me.columnBarrio = MyBase.Columns("Barrio")
            Me.columnPro_Apellidos = MyBase.Columns("Pro_Apellidos")
            Me.columnPro_Nombres = MyBase.Columns("Pro_Nombres")
            Me.columnPro_Cedula = MyBase.Columns("Pro_Cedula")
            Me.columnPro_Telefono = MyBase.Columns("Pro_Telefono")
            Me.columnPro_Correo = MyBase.Columns("Pro_Correo")
            Me.columnPro_Ciudad = MyBase.Columns("Pro_Ciudad")
            Me.columnPro_Direccion = MyBase.Columns("Pro_Direccion")
            Me.columnRep_Nombres = MyBase.Columns("Rep_Nombres")
            Me.columnRep_Cedula = MyBase.Columns("Rep_Cedula")
            Me.columnRep_Direccion = MyBase.Columns("Rep_Direccion")
            Me.columnPropAnterior = MyBase.Columns("PropAnterior")
            Me.columnCTopografica = MyBase.Columns("CTopografica")
            Me.columnFAerea = MyBase.Columns("FAerea")
            Me.columnOtros = MyBase.Columns("Otros")
            Me.columnCoordE = MyBase.Columns("CoordE")
            Me.columnCoordN = MyBase.Columns("CoordN")
            Me.columnAreaTerreno = MyBase.Columns("AreaTerreno")
            Me.columnAreaConstruccion = MyBase.Columns("AreaConstruccion")
            Me.columnFrentePrincipal = MyBase.Columns("FrentePrincipal")
            Me.columnColindNorte = MyBase.Columns("ColindNorte")
            Me.columnColindSur = MyBase.Columns("ColindSur")
            Me.columnColindEste = MyBase.Columns("ColindEste")
            Me.columnColindOeste = MyBase.Columns("ColindOeste")
            Me.columnDominio = MyBase.Columns("Dominio")
            Me.columnTrasDominio = MyBase.Columns("TrasDominio")
            Me.columnEscritura = MyBase.Columns("Escritura")
            Me.columnNotaria = MyBase.Columns("Notaria")
            Me.columnFechaNotaria = MyBase.Columns("FechaNotaria")
            Me.columnLugar = MyBase.Columns("Lugar")
            Me.columnRegPropiedad = MyBase.Columns("RegPropiedad")
            Me.columnFechaReg = MyBase.Columns("FechaReg")
            Me.columnEscrituraNo = MyBase.Columns("EscrituraNo")
            Me.columnObservaciones = MyBase.Columns("Observaciones")
            Me.columnDimensiones = MyBase.Columns("Dimensiones")
            Me.columnPropietarioDesc = MyBase.Columns("PropietarioDesc")
            Me.columnOtraFuente = MyBase.Columns("OtraFuente")
            Me.columnLinderos = MyBase.Columns("Linderos")
            Me.columnNuevoBloque = MyBase.Columns("NuevoBloque")
            Me.columnAmpBloque = MyBase.Columns("AmpBloque")
            Me.columnTerreno1 = MyBase.Columns("Terreno1")
            Me.columnTerreno2 = MyBase.Columns("Terreno2")
            Me.columnTerreno3 = MyBase.Columns("Terreno3")
            Me.columnTerreno4 = MyBase.Columns("Terreno4")
            Me.columnTerreno5 = MyBase.Columns("Terreno5")
            Me.columnTerreno6 = MyBase.Columns("Terreno6")
            Me.columnInfraServ1 = MyBase.Columns("InfraServ1")
            Me.columnInfraServ2 = MyBase.Columns("InfraServ2")
            Me.columnInfraServ3 = MyBase.Columns("InfraServ3")
            Me.columnInfraServ4 = MyBase.Columns("InfraServ4")
            Me.columnInfraServ5 = MyBase.Columns("InfraServ5")
            Me.columnInfraServ6 = MyBase.Columns("InfraServ6")
            Me.columnInfraServ7 = MyBase.Columns("InfraServ7")
            Me.columnUsoSuelo = MyBase.Columns("UsoSuelo")
        End Sub
    End Class

    Public Class PREDIORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PREDIORow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PREDIORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PREDIORow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Base de las tablas de la ficha que no son PREDIO: columnas de texto con los nombres dados.
    ''' </summary>
    Public Class TablaFicha
        Inherits Global.System.Data.DataTable

        Friend Sub New(ByVal nombre As String, ByVal ParamArray columnas() As String)
            MyBase.New(nombre)
            For Each columna As String In columnas
                Me.Columns.Add(columna, GetType(String))
            Next
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            For Each columna As Global.System.Data.DataColumn In table.Columns
                Me.Columns.Add(columna.ColumnName, columna.DataType)
            Next
        End Sub

        Friend Sub InitVars()
        End Sub

        Friend ReadOnly Property CodCatastralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CodCatastral")
            End Get
        End Property
    End Class

    Public Class BLOQUES_PREDIODataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("BLOQUES_PREDIO", "CodCatastral", "Bloque", "Area")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class TRAS_DOMINIODataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("TRAS_DOMINIO", "CodCatastral", "A")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class ESCRITURA_NODataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("ESCRITURA_NO")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class DESCRIPCION_TERRENODataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("DESCRIPCION_TERRENO", "CodCatastral", "DesTe_Codigo", "Nombre")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class INFRA_SERVDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("INFRA_SERV", "CodCatastral", "InfSe_Codigo", "Nombre")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class EDIFICACION_PREDIODataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("EDIFICACION_PREDIO", "CodCatastral", "Bloque", "TipoConstruccion")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class DESC_EDIFICACIONDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("DESC_EDIFICACION", "CodigoFicha", "Descripcion")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class SECTORES_HOMOGENEOSDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("SECTORES_HOMOGENEOS", "CodCatastral", "SH", "CS_cod", "CS_desc", "Superficie", "VU", "VT")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class USO_SUELO_RURALDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("USO_SUELO_RURAL", "CodCatastral", "US_cod", "US_desc", "Superficie")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class CULTIVOSDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("CULTIVOS", "CodCatastral", "Codigo", "Cultivo", "Superficie", "NumPlantas", "Edad", "Conservacion_desc")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class OBRAS_INTERNASDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("OBRAS_INTERNAS", "CodCatastral", "Codigo", "Concepto", "Materiales", "Cantidad", "Unidad", "Conservacion_desc")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class OTRAS_INVERSIONESDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("OTRAS_INVERSIONES", "CodCatastral", "Inversion_cod", "codPadre", "Inversion_desc", "Cantidad", "Codigos_cod", "Codigos_desc", "CodigoFicha", "Unidad")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class DESC_OTRASINVERSIONESDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("DESC_OTRASINVERSIONES", "Codigo", "CodigoFicha", "CodigoPadre", "Descripcion")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

    Public Class IMAGENDataTable
        Inherits TablaFicha

        Public Sub New()
            MyBase.New("IMAGEN")
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table)
        End Sub
    End Class

End Class
