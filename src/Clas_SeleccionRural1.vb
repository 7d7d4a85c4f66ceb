Imports ManipulaDatos

''' <summary>
''' Terreno rural de la ficha: zonas homogéneas del cantón y la grilla de lotes (sector
''' homogéneo, clase de tierra, superficie y uso del suelo), con las columnas que devuelve
''' Bdd_Rural.sp_Consultar_Terrenos.
''' </summary>
Public Class Clas_SeleccionRural1

    Private con As New ado
    Private sp As New Bdd_SeleccionDatos1R

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

    ''' <summary>
    ''' Llena el combo con las zonas homogéneas del cantón y devuelve la vista (código,
    ''' descripción, precio base) en el orden de los elementos del combo.
    ''' </summary>
    Public Function llenarCmb_ZonaHomogenea(ByVal canton As String, ByVal cmb As ComboBox) As DataView
        Dim dv As DataView
        con.LimpiarParametro()
        con.agregaParametro("@DivPo", OleDb.OleDbType.VarChar, canton)
        dv = con.EjecutaDataViewR(sp.sp_Combo_ZonaHomogenea)
        cmb.Items.Clear()
        For Each fila As DataRowView In dv
            cmb.Items.Add(fila("ZonHo_Descripcion"))
        Next
        Return dv
    End Function

    ''' <summary>
    ''' Tabla vacía de los lotes de terreno del predio.
    ''' </summary>
    Public ReadOnly Property GrillaTerrenos() As DataTable
        Get
            Dim dt As New DataTable("R_TERRENOS")
            dt.Columns.Add("SH")
            dt.Columns.Add("CS_cod")
            dt.Columns.Add("CS_desc")
            dt.Columns.Add("Superficie", GetType(Double))
            dt.Columns.Add("US_cod")
            dt.Columns.Add("US_desc")
            dt.Columns.Add("VU", GetType(Double))
            dt.Columns.Add("VT", GetType(Double))
            Return dt
        End Get
    End Property

    ''' <summary>
    ''' Estilo de la grilla de lotes: los códigos y los valores quedan en la tabla sin mostrarse.
    ''' </summary>
    Public Sub EstiloGrillaTerrenos(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Dim dgts As New DataGridTableStyle
        Dim Columna As New Clas_ColumnStyle
        dgts.MappingName = dt.TableName
        dgts.GridColumnStyles.Add(Columna.Columna("SH", "S.H.", 110, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columna("CS_desc", "Clase de Tierra", 110, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dgts.GridColumnStyles.Add(Columna.Columnaformat("Superficie", "Sup.(Ha)", 75, Brushes.WhiteSmoke, Brushes.Black, "n4", HorizontalAlignment.Right))
        dgts.GridColumnStyles.Add(Columna.Columna("US_desc", "Uso Suelo", 150, Brushes.WhiteSmoke, Brushes.Black, HorizontalAlignment.Left))
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(dgts)
        dtg.DataSource = dt
    End Sub

End Class
