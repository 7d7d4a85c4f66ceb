' Edits the numeric values of material rows grouped under parent concepts, and saves them with an
' audit trail. On load, the form fills the concept list and keeps a snapshot of all material rows.
' Choosing a concept binds the grid to only that concept's materials. Grid edits are copied back
' into dtMaterial by matching column 0. On save, every row is written through a stored procedure,
' the changes are audited against the snapshot, and a new snapshot is taken.
Imports ManipulaDatos

Public Class Cat_ParamOInt
    ''' <summary>
    ''' dtMaterial holds the material rows of every concept and is the table that saving writes out;
    ''' the grid only ever shows a filtered subset of it.
    ''' </summary>
    Dim dtConcepto As New DataTable, dtMaterial As New DataTable
    Dim audi As New Clas_Auditoria
    ''' <summary>
    ''' dtOriginal is the baseline that auditing compares against; it is refreshed after each
    ''' successful save.
    ''' </summary>
    Dim dtOriginal As New DataTable, dtCambios As New DataTable

    Private Sub Cat_ParamOInt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim miado As New ADO
        Dim bdd_parametro As New Bdd_Parametros
        miado.TipoBDD = nombrebdd
        miado.DataSource = servidor
        Try

            dtConcepto = miado.EjecutaDataTable(bdd_parametro.sp_consultaConcepto)
            dtMaterial = miado.EjecutaDataTable(bdd_parametro.sp_consultaTipoMaterial)
            Dim contador As Int16
            For contador = 0 To dtConcepto.Rows.Count - 1
                lst_concepto.Items.Add(dtConcepto.Rows(contador).Item(0))
            Next
            ' The snapshot is taken before any edit, so the first audit compares against the
            ' values as loaded.
            dtOriginal = CopiarUnDatadatable(dtMaterial)

            ' Setting index 0 fires SelectedIndexChanged, which binds the first grid. With no
            ' concept rows this throws, and the catch closes the form.
            lst_concepto.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' Close is queued with BeginInvoke rather than called directly, because Load is still
            ' running.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End Try
    End Sub

    Private Sub lst_concepto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_concepto.SelectedIndexChanged
        Dim miado As New ADO
        Dim bdd_parametro As New Bdd_Parametros
        Dim dtFiltro2 As DataTable
        miado.TipoBDD = nombrebdd
        miado.DataSource = servidor
        ' Column 1 of the matched concept row is the parent code that material rows carry in
        ' TipObI_CodPadre. If nothing matches, Rows(0) throws and the grid keeps its previous
        ' binding.
        Dim dtFiltro1 As DataTable = SelectDataTable(dtConcepto, "TipObI_Descripcion = '" & lst_concepto.SelectedItem & "'", "")
        Try
            dtFiltro2 = SelectDataTable(dtMaterial, "TipObI_CodPadre = '" & dtFiltro1.Rows(0).Item(1) & "'", "")
            Dim columStilos As Clas_ColumnStyle

            Dim mySytleInternas As New DataGridTableStyle()
            ' The style only applies when MappingName equals the bound table's name.
            mySytleInternas.MappingName = dtFiltro2.TableName

            columStilos = New Clas_ColumnStyle
            mySytleInternas.GridColumnStyles.Add(columStilos.Columna(dtMaterial.Columns(2).ColumnName, "Descripción", 160, Brushes.AliceBlue, Brushes.Navy, 2))
            mySytleInternas.GridColumnStyles.Add(columStilos.Columnavalida(dtMaterial.Columns(3).ColumnName, "Valor", 75, "n4", 2, 20))
            mySytleInternas.AllowSorting = False
            Dtg_tipoMaterial.TableStyles.Clear()
            Dtg_tipoMaterial.TableStyles.Add(mySytleInternas)
            Dtg_tipoMaterial.DataSource = dtFiltro2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cerrar.Click
        Me.Close()
    End Sub


    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        Dim bdd_parametro As New Bdd_Parametros
        Dim contador As Integer, Id_internas As String, Valor As Double, mireg As Integer, seg As Object
        Try

            ' Every material row is written, not only the visible or changed ones.
            For contador = 0 To dtMaterial.Rows.Count - 1
                Dim miado As New ADO
                miado.TipoBDD = nombrebdd
                miado.DataSource = servidor
                Id_internas = dtMaterial.Rows(contador).Item(0)
                Valor = dtMaterial.Rows(contador).Item(3)
                miado.agregaParametro("@valor", OleDb.OleDbType.Double, Valor)
                miado.agregaParametro("@codigo", OleDb.OleDbType.Char, Id_internas)
                mireg = miado.EjecutaNonQuery(bdd_parametro.sp_grabar_ObInternas)
            Next


            'auditoria
            dtCambios = dtMaterial
            seg = "Actualizar Obras internas"
            ' dtCambios refers to the same table as dtMaterial, so the audit sees the current
            ' edits compared with the last snapshot.
            audi.PistasComparacionModificacionesDT(dtOriginal, dtCambios, seg, 0, 2, 3)
            ' Re-snapshotting makes the next save audit only the edits made after this one.
            dtOriginal = CopiarUnDatadatable(dtMaterial)


            MsjWin.INotification("Datos guardados exitosamente")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Dtg_tipoMaterial_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtg_tipoMaterial.CurrentCellChanged
        ' Copying on every cell move pushes an edit into dtMaterial before the grid is rebound or
        ' the data is saved.
        copiadeDT()
    End Sub

    Private Sub copiadeDT()
        Try
            Dim dataset As DataTable = CType(Dtg_tipoMaterial.DataSource, DataTable)
            Dim ua As String
            Dim ub As Double
            Dim j As Int16
            Dim i As Int16
            For j = 0 To dtMaterial.Rows.Count - 1
                For i = 0 To dataset.Rows.Count() - 1
                    ' Example: if grid row code "A" has the value 5, the dtMaterial row with code
                    ' "A" gets 5 in column 3. Rows that are not in the grid are left unchanged.
                    If dtMaterial.Rows(j).Item(0) = dataset.Rows(i).Item(0) Then
                        dtMaterial.Rows(j).Item(3) = dataset.Rows(i).Item(3)
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Dtg_tipoMaterial_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtg_tipoMaterial.Validated
        copiadeDT()
    End Sub
End Class
