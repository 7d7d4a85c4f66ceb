Imports ManipulaDatos
Imports System.Data.OleDb

''' <summary>
''' Exenciones, afectaciones y recargos de cada predio (PARAMETROS_DETERM_PREDIO, códigos '01' a
''' '18' como los da Bdd_Vistas) y sus préstamos hipotecarios (PRESTAMOS_HIPOTECARIOS), que
''' Clas_Determinacion toma al liquidar. El valor de un código es su porcentaje de exención.
''' </summary>
Public Class CatDet_Exenciones

    ''' <summary>
    ''' Connection helper used by every query on this screen. Load gives it the database type and
    ''' server, and its parameter list is cleared before each sentence's parameters are added.
    ''' </summary>
    Private con As New ado
    Private Objsp As New Bdd_Determinacion
    ''' <summary>
    ''' Result of the last search, bound to dtg_Predios. The grid's current row index is used
    ''' directly as an index into this table.
    ''' </summary>
    Private DtPredios As DataTable
    ''' <summary>
    ''' Holds one row per entry of Codigos for the loaded predio. CargarPredio rebuilds it and marks
    ''' it unchanged, so only the rows the user edits become Modified and get saved.
    ''' </summary>
    Private DtCodigos As DataTable
    ''' <summary>
    ''' Loans of the loaded predio. On save, rows added in the grid are inserted and changed rows
    ''' are updated.
    ''' </summary>
    Private DtPrestamos As DataTable
    ''' <summary>
    ''' Catastral key of the predio on screen. It stays empty until a predio is loaded, and saving
    ''' and deleting stop while it is empty.
    ''' </summary>
    Private Clave As String = ""

    ' Los códigos y los nombres de sus columnas en las vistas de Bdd_Vistas.
    Private Shared ReadOnly Codigos() As String = {"01 LeyA", "02 Culto", "03 Turismo", "04 Artesanos", "05 minusvalido", _
        "06 PatrimonioC", "07 SolarNE", "08 SNEImp", "09 ConsObs", "10 exencionesR", "11 ConstFondP", "12 DisminucionP", _
        "13 EdificacionFP", "14 LeyA50", "15 PTM", "16 terrAgrU", "17 Riesgo", "18 Desas"}

    ''' <summary>
    ''' The type list follows tipoPredialArchivo: "U" offers only URBANO, "R" only RURAL, and "I"
    ''' offers both. The first item is selected when there is any.
    ''' </summary>
    Private Sub CatDet_Exenciones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        cmb_TipoPredio.Items.Clear()
        If tipoPredialArchivo = "U" Or tipoPredialArchivo = "I" Then cmb_TipoPredio.Items.Add("URBANO")
        If tipoPredialArchivo = "R" Or tipoPredialArchivo = "I" Then cmb_TipoPredio.Items.Add("RURAL")
        If cmb_TipoPredio.Items.Count > 0 Then cmb_TipoPredio.SelectedIndex = 0
        cmb_Grupo.SelectedIndex = 0
    End Sub

    Private Sub btn_buscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_buscar.Click
        Dim sne As String = If(chk_SNE.Checked, "1", "")
        Try
            con.LimpiarParametro()
            ' Group 0 calls sp_Consultar and any other group calls sp_Consultar2, with the same
            ' arguments.
            If cmb_Grupo.SelectedIndex = 0 Then
                DtPredios = con.EjecutaDataTable(Objsp.sp_Consultar(cmb_TipoPredio.Text, "TODOS", "0", txt_clave.Text.Trim, _
                                                                  txt_nombre.Text.Trim, txt_ci.Text.Trim, sne))
            Else
                DtPredios = con.EjecutaDataTable(Objsp.sp_Consultar2(cmb_TipoPredio.Text, "TODOS", "0", txt_clave.Text.Trim, _
                                                                   txt_nombre.Text.Trim, txt_ci.Text.Trim, sne))
            End If
            dtg_Predios.DataSource = DtPredios
            stb_Cantidad.Text = DtPredios.Rows.Count & " predios"
            ' The first predio found is loaded at once, so the detail grids do not keep the codes
            ' of an earlier predio.
            If DtPredios.Rows.Count > 0 Then CargarPredio(CStr(DtPredios.Rows(0)("Pre_CodigoCatastral")))
        Catch ex As Exception
            MsgBox("Error al consultar los predios  -  " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub dtg_Predios_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Predios.CurrentCellChanged
        ' Skips the load when no search has run yet or when the index falls outside the table.
        If Not DtPredios Is Nothing AndAlso dtg_Predios.CurrentRowIndex >= 0 AndAlso dtg_Predios.CurrentRowIndex < DtPredios.Rows.Count Then
            CargarPredio(CStr(DtPredios.Rows(dtg_Predios.CurrentRowIndex)("Pre_CodigoCatastral")))
        End If
    End Sub

    ''' <summary>
    ''' Muestra los códigos y los préstamos del predio.
    ''' </summary>
    Private Sub CargarPredio(ByVal codigo As String)
        Dim dt As DataTable
        Clave = codigo
        lbl_clave.Text = codigo
        DtCodigos = New DataTable("Codigos")
        DtCodigos.Columns.Add("Codigo", GetType(String))
        DtCodigos.Columns.Add("Nombre", GetType(String))
        DtCodigos.Columns.Add("Aplica", GetType(Boolean))
        DtCodigos.Columns.Add("Valor", GetType(Double))
        DtCodigos.Columns.Add("Fecha", GetType(Date))
        ' Each code is queried on its own with the key and its two-digit prefix, so Codigos gives
        ' 18 queries per predio. A row found marks the code as applying, with its value and date.
        ' No row leaves it unchecked, with null value and date.
        For Each codigoDet As String In Codigos
            con.LimpiarParametro()
            con.agregaParametro("@clave", OleDbType.VarChar, codigo)
            con.agregaParametro("@codigo", OleDbType.VarChar, codigoDet.Substring(0, 2))
            dt = con.EjecutaDataTable(Objsp.sp_SeleccionExcAfectaciones)
            If dt.Rows.Count > 0 Then
                DtCodigos.Rows.Add(codigoDet.Substring(0, 2), codigoDet.Substring(3), True, dt.Rows(0)("ParDeP_valor"), dt.Rows(0)("ParDeP_fecha"))
            Else
                DtCodigos.Rows.Add(codigoDet.Substring(0, 2), codigoDet.Substring(3), False, DBNull.Value, DBNull.Value)
            End If
        Next
        ' Accepting here makes every row Unchanged. btn_grabar can then detect edits by RowState,
        ' and GrabarCodigo can read the loaded checkbox through the Original version.
        DtCodigos.AcceptChanges()
        dtg_Codigos.DataSource = DtCodigos
        con.LimpiarParametro()
        con.agregaParametro("@clave", OleDbType.VarChar, codigo)
        DtPrestamos = con.EjecutaDataTable(Objsp.sp_ConsultarPrestamosHipotecariosPredios)
        dtg_Prestamos.DataSource = DtPrestamos
    End Sub

    ''' <summary>
    ''' Graba los códigos marcados (con su valor y fecha), borra los desmarcados y graba los
    ''' préstamos nuevos o cambiados; la exención de un préstamo es su monto por la base porcentual
    ''' de préstamos (parámetro 0207).
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        Dim Transac As Object = Nothing
        If Clave = "" Then
            MsgBox("Seleccione un predio", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The base percentage is read once, before the transaction starts.
        Dim basePrestamos As Double = New Clas_Determinacion().ConsultarParametrogeneral("0207")
        Try
            ' Validate commits the cell still being edited, so that its value shows up in the
            ' RowState checks below.
            Me.Validate()
            If Not con.FncConexion Then Exit Sub
            ' Code writes and loan writes share one transaction. Any exception rolls everything
            ' back, so none of the predio's changes are kept.
            Transac = con.IniciaTrans
            For Each fila As DataRow In DtCodigos.Rows
                If fila.RowState = DataRowState.Modified Then GrabarCodigo(fila)
            Next
            For Each fila As DataRow In DtPrestamos.Rows
                If fila.RowState = DataRowState.Added Or fila.RowState = DataRowState.Modified Then GrabarPrestamo(fila, basePrestamos)
            Next
            Transac.Commit()
            Dim Auditoria As New Clas_Auditoria
            Auditoria.PistaAuditoria("Exenciones y Recargos", Clave, "")
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            If Not Transac Is Nothing Then Transac.Rollback()
            MsgBox("Los datos no se han guardado, verifique los valores", MsgBoxStyle.Information)
        Finally
            con.FncCierreConexion()
        End Try
        ' Reloads after both success and failure, which drops any edits that were not saved.
        CargarPredio(Clave)
    End Sub

    Private Sub GrabarCodigo(ByVal fila As DataRow)
        ' The loaded state and the current checkbox pick one of four cases. Unchecked before and
        ' now does nothing. Checked before and unchecked now deletes. Checked in both updates the
        ' value. Newly checked inserts it.
        Dim existe As Boolean = CBool(fila("Aplica", DataRowVersion.Original))
        con.LimpiarParametro()
        If Not CBool(fila("Aplica")) Then
            If Not existe Then Exit Sub
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            con.agregaParametro("@codigo", OleDbType.VarChar, fila("Codigo"))
            con.EjecutaNonQueryTrans(Objsp.sp_EliminarExcAfectaciones)
            Exit Sub
        End If
        If existe Then
            ' OleDb binds parameters by position, so the order of the adds must match the markers
            ' of each sentence. The update adds the value first and the key and code last, while
            ' the insert adds the key and code first.
            con.agregaParametro("@valor", OleDbType.Double, DatoAValor(fila("Valor")))
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            con.agregaParametro("@codigo", OleDbType.VarChar, fila("Codigo"))
            con.EjecutaNonQueryTrans(Objsp.sp_ModificacionExcAfectacionesValor)
        Else
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            con.agregaParametro("@codigo", OleDbType.VarChar, fila("Codigo"))
            con.agregaParametro("@valor", OleDbType.Double, DatoAValor(fila("Valor")))
            con.EjecutaNonQueryTrans(Objsp.sp_IngresoExcAfectacionesValor)
        End If
        ' Both the update path and the insert path then store the date with a separate sentence.
        ' The row's date goes as it is, which is DBNull when none was entered.
        con.LimpiarParametro()
        con.agregaParametro("@fecha", OleDbType.Date, fila("Fecha"))
        con.agregaParametro("@clave", OleDbType.VarChar, Clave)
        con.agregaParametro("@codigo", OleDbType.VarChar, fila("Codigo"))
        con.EjecutaNonQueryTrans(Objsp.sp_ModificacionExcAfectacionesFecha)
    End Sub

    Private Sub GrabarPrestamo(ByVal fila As DataRow, ByVal basePrestamos As Double)
        ' The amount is read once and used both as the stored amount and for the exemption.
        Dim monto As Double = CDbl(DatoAValor(fila("PreHi_Monto")))
        con.LimpiarParametro()
        If fila.RowState = DataRowState.Added Then
            Dim dt As DataTable
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            ' For a new loan, the next code is read while the key is still in the parameter list.
            ' The list is not cleared afterwards, so the insert gets the key, the new code and
            ' then the loan data. A null result gives code 1.
            dt = con.EjecutaDataTableSinConexion(Objsp.sp_CodigoPrestamos)
            con.agregaParametro("@codigo", OleDbType.Integer, If(IsDBNull(dt.Rows(0)(0)), 1, dt.Rows(0)(0)))
        End If
        con.agregaParametro("@monto", OleDbType.Double, monto)
        con.agregaParametro("@concesion", OleDbType.Date, fila("PreHi_Concesion"))
        con.agregaParametro("@plazo", OleDbType.Integer, fila("PreHi_Plazo"))
        con.agregaParametro("@entidad", OleDbType.VarChar, fila("PreHi_Entidad"))
        ' Exemption is amount times base over 100, rounded to cents with halves away from zero.
        ' For example, amount 10000 with base 15 gives 1500.00.
        con.agregaParametro("@excencion", OleDbType.Double, Math.Round(monto * basePrestamos / 100, 2, MidpointRounding.AwayFromZero))
        If fila.RowState = DataRowState.Added Then
            con.EjecutaNonQueryTrans(Objsp.sp_InsertarPrestamosHipotecarios)
        Else
            ' On update, the key and loan code are added after the data, to match the order the
            ' sentence expects.
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            con.agregaParametro("@codigo", OleDbType.Integer, fila("PreHi_Codigo"))
            con.EjecutaNonQueryTrans(Objsp.sp_ModificarPrestamosHipotecarios)
        End If
    End Sub

    ''' <summary>
    ''' Borra todos los préstamos hipotecarios del predio.
    ''' </summary>
    Private Sub btn_eliminarPrestamos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_eliminarPrestamos.Click
        If Clave = "" Then Exit Sub
        If MsgBox("¿Eliminar todos los préstamos hipotecarios del predio " & Clave & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            con.LimpiarParametro()
            con.agregaParametro("@clave", OleDbType.VarChar, Clave)
            ' Runs at once and outside any transaction. The reload that follows drops any unsaved
            ' edits.
            con.EjecutaNonQuery(Objsp.sp_EliminarPrestamosHipotecarios)
            CargarPredio(Clave)
        End If
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
