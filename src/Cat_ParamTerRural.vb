''' <summary>
''' Sectores homogéneos rurales: las zonas de cada parroquia con su precio base, las clases de
''' tierra de la zona con el valor de la hectárea por rango de superficie (VALOR_APLIC_RURAL) y
''' el coeficiente de cada uso del suelo rural; los lee la valoración rural.
''' </summary>
Public Class Cat_ParamTerRural
    Private objParam As New Clas_ParamGenerales
    Private bdd As New Bdd_Parametros
    Private dtZonas, dtClases, dtUsos, dtRangos As DataTable
    ''' <summary>
    ''' Grilla en la que estuvo el usuario por última vez; nuevo y eliminar obran sobre ella.
    ''' </summary>
    Private grillaActual As DataGrid
    Private Const accion As String = "Parámetros Sectores Homogéneos"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Cat_ParamTerRural_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim crep As New Clas_ColumnStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = "Zonas"
        ts.GridColumnStyles.Add(crep.Columna("ZonHo_Codigo", "Código", 70, Brushes.GhostWhite, Brushes.Navy, 2))
        ts.GridColumnStyles.Add(crep.ColumnaEscritura("ZonHo_Descripcion", "Descripción", 300, 0))
        ts.GridColumnStyles.Add(crep.Columnavalida("ZonHo_PrecioBase", "Precio base", 120, "n2", 1, 20))
        Dtg_Zonas.TableStyles.Add(ts)

        ' Una columna de valor por cada rango de superficie.
        dtRangos = objParam.Consultar(bdd.sp_consultar_SuperficieRural)
        ts = New DataGridTableStyle
        ts.MappingName = "Clases"
        ts.GridColumnStyles.Add(crep.Columna("ClaTi_Codigo", "Código", 60, Brushes.GhostWhite, Brushes.Navy, 2))
        ts.GridColumnStyles.Add(crep.ColumnaEscritura("ClaTi_Descripcion", "Clase", 150, 0))
        For Each rango As DataRow In dtRangos.Rows
            ts.GridColumnStyles.Add(crep.Columnavalida("R" & rango(0), rango(1) & " a " & rango(2) & " ha", 85, "n2", 1, 20))
        Next
        Dtg_Clases.TableStyles.Add(ts)

        ts = New DataGridTableStyle
        ts.MappingName = "UsoSuelo"
        ts.GridColumnStyles.Add(crep.ColumnaEscritura("UsoSuR_Descripcion", "Uso", 140, 0))
        ts.GridColumnStyles.Add(crep.Columnavalida("UsoSuR_Coeficiente", "Coeficiente", 90, "n4", 1, 20))
        Dtg_UsoSuelo.TableStyles.Add(ts)

        objParam.LlenarLista(lst_parroquia, objParam.Consultar(bdd.sp_cargarparroquia(DP, 6), DP, 6))
        buscar(sender, e)
        AsignarEventos(Me)
        AddHandler Uc_CabeceraP1.btn_buscar.Click, AddressOf buscar
        AddHandler Dtg_Zonas.Enter, AddressOf grilla_Enter
        AddHandler Dtg_Clases.Enter, AddressOf grilla_Enter
        AddHandler Dtg_UsoSuelo.Enter, AddressOf grilla_Enter
    End Sub

    Private Sub grilla_Enter(ByVal sender As Object, ByVal e As EventArgs)
        grillaActual = CType(sender, DataGrid)
    End Sub

    Private Sub lst_parroquia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_parroquia.SelectedIndexChanged
        If Not dtRangos Is Nothing Then buscar(sender, e)
    End Sub

    ''' <summary>
    ''' Vuelve a leer de la base las zonas de la parroquia, las clases de la primera zona y los
    ''' usos del suelo, sin los cambios no grabados.
    ''' </summary>
    Private Sub buscar(ByVal sender As Object, ByVal e As EventArgs)
        If lst_parroquia.SelectedValue Is Nothing OrElse TypeOf lst_parroquia.SelectedValue Is DataRowView Then Return
        Dim selec As New Bdd_SeleccionDatos1R
        dtZonas = objParam.Consultar(selec.sp_Combo_ZonaHomogenea, lst_parroquia.SelectedValue)
        dtZonas.TableName = "Zonas"
        Dtg_Zonas.DataSource = dtZonas
        dtUsos = objParam.Consultar(selec.sp_Lista_UsoSuelo)
        dtUsos.TableName = "UsoSuelo"
        Dtg_UsoSuelo.DataSource = dtUsos
        CargarClases()
    End Sub

    ' Código de la zona en la fila actual de Dtg_Zonas ("" si es nueva o no hay zonas).
    Private Function ZonaActual() As String
        If Dtg_Zonas.CurrentRowIndex < 0 Or Dtg_Zonas.CurrentRowIndex >= dtZonas.DefaultView.Count Then Return ""
        Return DatoNulo(dtZonas.DefaultView(Dtg_Zonas.CurrentRowIndex)(0))
    End Function

    ''' <summary>
    ''' Clases de tierra de la zona actual, con el valor de cada rango de superficie en sus
    ''' columnas R + código del rango.
    ''' </summary>
    Private Sub CargarClases()
        Dim zona As String = ZonaActual()
        dtClases = objParam.Consultar(New Bdd_SeleccionDatos1R().sp_Combo_CalidadSuelo, zona)
        dtClases.TableName = "Clases"
        dtClases.Columns(2).DefaultValue = zona
        For Each rango As DataRow In dtRangos.Rows
            dtClases.Columns.Add("R" & rango(0), GetType(Decimal)).DefaultValue = 0
        Next
        For Each valor As DataRow In objParam.Consultar(bdd.sp_consultar_ValorAplicRural, zona).Rows
            For Each clase As DataRow In dtClases.Rows
                If clase(0) = valor(0) And dtClases.Columns.Contains("R" & valor(1)) Then clase("R" & valor(1)) = valor(2)
            Next
        Next
        dtClases.AcceptChanges()
        Dtg_Clases.DataSource = dtClases
    End Sub

    Private Sub Dtg_Zonas_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtg_Zonas.CurrentCellChanged
        If dtClases Is Nothing OrElse DatoNulo(dtClases.Columns(2).DefaultValue) <> ZonaActual() Then CargarClases()
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        objParam.AgregarFila(If(grillaActual, Dtg_Zonas))
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        If grillaActual Is Dtg_Clases Then
            objParam.QuitarFila(Dtg_Clases, bdd.sp_ClaseTierras()(4))
        ElseIf grillaActual Is Dtg_UsoSuelo Then
            objParam.QuitarFila(Dtg_UsoSuelo, bdd.sp_UsoSueloRural()(4))
        Else
            objParam.QuitarFila(Dtg_Zonas, bdd.sp_ZonaHomogenea()(4))
        End If
    End Sub

    ''' <summary>
    ''' Graba las zonas, las clases de la zona actual con sus valores por rango y los usos del
    ''' suelo, y deja los cambios en la pista de auditoría.
    ''' </summary>
    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Dim quitadas As New ArrayList
        Try
            objParam.GrabarCambios(dtZonas, 1, 3, bdd.sp_ZonaHomogenea, "", New Object() {lst_parroquia.SelectedValue}, accion)
            ' Una zona nueva ya tiene su código: sus clases lo llevan.
            Dim zona As String = ZonaActual()
            dtClases.Columns(2).DefaultValue = zona
            For Each clase As DataRow In dtClases.Rows
                If clase.RowState = DataRowState.Added Then clase(2) = zona
                If clase.RowState = DataRowState.Deleted Then quitadas.Add(clase(0, DataRowVersion.Original))
            Next
            objParam.GrabarCambios(dtClases, 1, 3, bdd.sp_ClaseTierras, zona, Nothing, accion)
            GrabarValores(quitadas)
            objParam.GrabarCambios(dtUsos, 1, 3, bdd.sp_UsoSueloRural, "", Nothing, accion)
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reescribe en una transacción el valor de la hectárea de cada clase de la zona por rango de
    ''' superficie y borra los de las clases quitadas.
    ''' </summary>
    Private Sub GrabarValores(ByVal quitadas As ArrayList)
        Dim lote As New ArrayList
        For Each clase As DataRow In dtClases.Rows
            quitadas.Add(clase(0))
        Next
        For Each codigo As Object In quitadas
            lote.Add(New Object() {bdd.sp_borrar_ValorAplicRural, codigo})
        Next
        For Each clase As DataRow In dtClases.Rows
            For Each rango As DataRow In dtRangos.Rows
                lote.Add(New Object() {bdd.sp_grabar_ValorAplicRural, clase(0), rango(0), DatoACero(clase("R" & rango(0)))})
            Next
        Next
        objParam.EjecutarTransaccion(lote)
    End Sub

End Class
