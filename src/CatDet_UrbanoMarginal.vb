Imports ManipulaDatos
Imports System.Data.OleDb

''' <summary>
''' Marca los predios urbanos de una parroquia como urbano marginales (PREDIO.Pre_UrbMarginal '1'),
''' los que Clas_Determinacion deja exentos del impuesto.
''' </summary>
Public Class CatDet_UrbanoMarginal

    ''' <summary>
    ''' Connection helper for the search and for each update. Load gives it the database type and
    ''' server.
    ''' </summary>
    Private con As New ado
    Private DtPredios As DataTable

    Private Sub CatDet_UrbanoMarginal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        ' Provincia y cantón fijos: solo se elige la parroquia.
        Uc_DivPo.txt_canton.Enabled = False
        Uc_DivPo.txt_prov.Enabled = False
        Uc_DivPo.cmb_canton.Enabled = False
        Uc_DivPo.cmb_prov.Enabled = False
    End Sub

    ''' <summary>
    ''' Predios urbanos de la parroquia con su dueño y su marca.
    ''' </summary>
    Private Sub btn_buscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_buscar.Click
        Dim dt As DataTable
        con.LimpiarParametro()
        ' The view is asked only for urban predios. The result is then filtered in memory to keys
        ' that begin with the typed parish code and sorted by key. For example, parish text 0150
        ' keeps only keys starting with 0150.
        con.agregaParametro("@tipo", OleDbType.VarChar, "Urbano")
        dt = SelectDataTable(con.EjecutaDataTable(New Bdd_Determinacion().sp_ConsultaVistaDeterm), _
            "Pre_CodigoCatastral like '" & DatoComillaText(Uc_DivPo.txt_parrq.Text) & "%'", "Pre_CodigoCatastral")
        DtPredios = New DataTable("Predios")
        DtPredios.Columns.Add("Clave_Catastral", GetType(String))
        DtPredios.Columns.Add("Propietario", GetType(String))
        DtPredios.Columns.Add("RUC_CI", GetType(String))
        DtPredios.Columns.Add("Marginal", GetType(Boolean))
        For Each fila As DataRow In dt.Rows
            ' Marginal is true only when pre_urbmarginal reads "1". Any other value shows the box
            ' unchecked.
            DtPredios.Rows.Add(fila("Pre_CodigoCatastral"), fila("Nombre"), fila("RUC_CI"), DatoNulo(fila("pre_urbmarginal")) = "1")
        Next
        ' Accepting the rows and disallowing new ones means only checkbox edits can become
        ' Modified rows for btn_grabar.
        DtPredios.AcceptChanges()
        DtPredios.DefaultView.AllowNew = False
        dtg_Predios.DataSource = DtPredios
        stb_Cantidad.Text = DtPredios.Rows.Count & " predios"
    End Sub

    ''' <summary>
    ''' Graba la marca de los predios que cambiaron.
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        Dim cambios As Integer = 0
        If DtPredios Is Nothing Then Exit Sub
        Try
            Me.Validate()
            ' Each changed predio is updated and audited on its own, with no transaction. If one
            ' fails, the earlier ones stay saved, AcceptChanges is skipped, and a retry sends
            ' those rows again.
            For Each fila As DataRow In DtPredios.Rows
                If fila.RowState = DataRowState.Modified Then
                    con.LimpiarParametro()
                    con.agregaParametro("@marginal", OleDbType.VarChar, If(CBool(fila("Marginal")), "1", "0"))
                    con.agregaParametro("@clave", OleDbType.VarChar, fila("Clave_Catastral"))
                    con.EjecutaNonQuery(New Bdd_UrbMarg().sp_ModificacionPredioUrbMarg)
                    Dim Auditoria As New Clas_Auditoria
                    Auditoria.PistaAuditoria("Predio Urbano Marginal", fila("Clave_Catastral"), If(CBool(fila("Marginal")), "1", "0"))
                    ' The count covers only rows written before any failure, and it is shown only
                    ' when every row succeeds.
                    cambios += 1
                End If
            Next
            DtPredios.AcceptChanges()
            MsgBox(cambios & " predios actualizados", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error al grabar  -  " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
