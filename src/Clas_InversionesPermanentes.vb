Imports ManipulaDatos

''' <summary>
''' Inversiones permanentes del predio rural: cultivos y forestales (TIPO_CULTIVO) y obras
''' internas (TIPO_OBRAS_INTER, CONSERV_OBRAS_INTE). Las grillas tienen las columnas que
''' devuelven Bdd_Rural.sp_Consultar_Cultivos y sp_Consultar_ObrasInternas.
''' </summary>
Public Class Clas_InversionesPermanentes

    Private con As New ado
    Private sp As New Bdd_InversionesPermanentes

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

#Region "Cultivos"
    ''' <summary>
    ''' Tabla vacía de los cultivos del predio.
    ''' </summary>
    Public ReadOnly Property GrillaCultivos() As DataTable
        Get
            Dim dt As New DataTable("R_CULTIVOS")
            dt.Columns.Add("Codigo")
            dt.Columns.Add("Cultivo")
            dt.Columns.Add("Superficie", GetType(Double))
            dt.Columns.Add("NumPlantas", GetType(Double))
            dt.Columns.Add("Edad", GetType(Double))
            dt.Columns.Add("Conservacion_desc")
            dt.Columns.Add("VU", GetType(Double))
            dt.Columns.Add("VT", GetType(Double))
            dt.Columns.Add("Porcentaje")
            dt.Columns.Add("Indicador")
            Return dt
        End Get
    End Property

    ''' <summary>
    ''' El árbol de TIPO_CULTIVO tiene tres niveles: grupo (padre vacío), clasificación (padre de
    ''' dos caracteres) y cultivo (padre de cuatro).
    ''' </summary>
    Private Function NivelCultivos(ByVal largoPadre As Integer) As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@largo", OleDb.OleDbType.Integer, largoPadre)
        Return con.EjecutaDataTable(sp.sp_Cultivos())
    End Function

    Public Function LlenarGrupo() As DataTable
        Return NivelCultivos(0)
    End Function

    Public Function LlenarClasificacion() As DataTable
        Return NivelCultivos(2)
    End Function

    ''' <summary>
    ''' Llena el combo con los cultivos, en el orden de las filas devueltas (por descripción).
    ''' </summary>
    Public Function LlenarCultivos(ByVal cmb As ComboBox) As DataTable
        Dim dt As DataTable = NivelCultivos(4)
        cmb.Items.Clear()
        For Each fila As DataRow In dt.Rows
            cmb.Items.Add(fila("TipCu_Descripcion"))
        Next
        Return dt
    End Function

    Public Sub EstiloGrillaCultivos(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Dim dgts As New DataGridTableStyle
        Dim Columna As New Clas_ColumnStyle
        dgts.MappingName = dt.TableName
        dgts.GridColumnStyles.Add(Columna.Columna("Cultivo", "Denominación", 150, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columnaformat("Superficie", "Sup.(Ha)", 70, Brushes.WhiteSmoke, Brushes.Black, "n4", HorizontalAlignment.Right))
        dgts.GridColumnStyles.Add(Columna.Columna("NumPlantas", "Plantas/Ha", 70, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Right))
        dgts.GridColumnStyles.Add(Columna.Columna("Edad", "Edad", 45, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Right))
        dgts.GridColumnStyles.Add(Columna.Columna("Conservacion_desc", "Conservación", 100, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(dgts)
        dtg.DataSource = dt
    End Sub
#End Region

#Region "Obras internas"
    ''' <summary>
    ''' Tabla vacía de las obras internas del predio.
    ''' </summary>
    Public ReadOnly Property GrillaObrasInt() As DataTable
        Get
            Dim dt As New DataTable("R_OBRASINT")
            dt.Columns.Add("Codigo")
            dt.Columns.Add("Concepto")
            dt.Columns.Add("Materiales")
            dt.Columns.Add("Cantidad", GetType(Double))
            dt.Columns.Add("Unidad")
            dt.Columns.Add("Conservacion_cod")
            dt.Columns.Add("Conservacion_desc")
            dt.Columns.Add("VU", GetType(Double))
            dt.Columns.Add("VT", GetType(Double))
            Return dt
        End Get
    End Property

    ''' <summary>
    ''' Llena el combo con los tipos de obra bajo codPadre (vacío: los conceptos; un concepto: sus
    ''' materiales) y devuelve código, descripción y unidad en el orden del combo. tipo es "O"
    ''' para los conceptos y "M" para los materiales.
    ''' </summary>
    Public Function TipoObraInt(ByVal codPadre As String, ByVal cmb As ComboBox, ByVal tipo As String) As DataTable
        Dim dt As DataTable
        con.LimpiarParametro()
        dt = con.EjecutaDataTable(sp.sp_ObrasInternas(codPadre))
        cmb.Items.Clear()
        For Each fila As DataRow In dt.Rows
            cmb.Items.Add(fila("TipObI_Descripcion"))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Llena la lista con los estados de conservación: "código  descripción".
    ''' </summary>
    Public Sub llenaCmbOIConserv(ByVal lst As ListBox)
        Dim dt As DataTable
        con.LimpiarParametro()
        dt = con.EjecutaDataTable(sp.sp_OIConservacion)
        lst.Items.Clear()
        For Each fila As DataRow In dt.Rows
            lst.Items.Add(fila("ConObi_Codigo") & "  " & fila("ConObi_Descripcion"))
        Next
    End Sub

    Public Sub EstiloGrillaObrasInternas(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Dim dgts As New DataGridTableStyle
        Dim Columna As New Clas_ColumnStyle
        dgts.MappingName = dt.TableName
        dgts.GridColumnStyles.Add(Columna.Columna("Concepto", "Concepto", 110, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columna("Materiales", "Materiales", 110, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columnaformat("Cantidad", "Cantidad", 65, Brushes.WhiteSmoke, Brushes.Black, "n2", HorizontalAlignment.Right))
        dgts.GridColumnStyles.Add(Columna.Columna("Unidad", "Unidad", 50, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columna("Conservacion_desc", "Conservación", 90, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(dgts)
        dtg.DataSource = dt
    End Sub
#End Region

End Class
